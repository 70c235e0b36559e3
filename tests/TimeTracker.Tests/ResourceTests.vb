''' <summary>
''' Every form of the program builds its controls with the resources its designer reads (icons,
''' images, texts), so none fails to open for want of one.
''' </summary>
Public Class ResourceTests

    <Fact>
    Public Sub EveryFormBuildsWithItsResources()
        Dim lcol_Failed As New List(Of String)
        For Each lo_Type As Type In GetType(frmMainEnterprise).Assembly.GetTypes()
            If lo_Type.IsSubclassOf(GetType(Form)) AndAlso lo_Type.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                Try
                    CType(Activator.CreateInstance(lo_Type), Form).Dispose()
                Catch ex As Exception
                    lcol_Failed.Add(lo_Type.Name & ": " & If(ex.InnerException, ex).Message)
                End Try
            End If
        Next
        Assert.Empty(lcol_Failed)
    End Sub

End Class
