' Converts values into the forms used in insert and update statements, and lets a property grid
' pick Customer's DMS_Path from a folder dialog. BooleanValue and GetdbDate both branch on the
' same shared lg_LicenseType and lg_Edition test, so their output stays consistent. Customer's
' DMS_Path attribute routes editing through FilteredFileNameEditor, which chooses its dialog from
' ObjectForm.gs_Dialog.
Imports System.ComponentModel
Imports System.Drawing.Design


Public Class ClsValueParser
    ' This class will contain method to convert different types of values to valid
    ' Insert/Update values.

    Public Shared Function BooleanValue(Value) As Object
        Try
            ' When this test holds, booleans become integers (True or 1 gives 1). Otherwise they
            ' become Boolean True or False. DBNull turns into the false form in either branch.
            If lg_LicenseType = 3 Or lg_Edition = 3 Or lg_Edition = 5 Then
                If IsDBNull(Value) Then Value = 0
                If Value = True Or Value = 1 Then
                    Value = 1
                Else
                    Value = 0
                End If
            Else
                If IsDBNull(Value) Then Value = False
                If Value = 1 Or Value = True Then
                    Value = True
                Else
                    Value = False
                End If
            End If

            Return Value
        Catch ex As Exception
            Throw ex
        Finally
            ' Return has already captured the result, so clearing Value here does not change what
            ' the caller receives.
            Value = Nothing
        End Try
    End Function

    Public Shared Function GetdbDate() As String

        GetdbDate = ""

        Try
            ' Returns the text of a date function call for embedding in SQL, using the same test
            ' as BooleanValue.
            If lg_LicenseType = 3 Or lg_Edition = 3 Or lg_Edition = 5 Then
                GetdbDate = "Getdate()"
            Else
                GetdbDate = "date()"
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class

Friend Class FilteredFileNameEditor
    Inherits UITypeEditor

    Dim ofd As New OpenFileDialog

    Public Overloads Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        ' Modal makes the grid show a button that opens EditValue.
        Return UITypeEditorEditStyle.Modal

    End Function

    Public Overloads Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
        Select Case ObjectForm.gs_Dialog
            Case "DMS"
                Dim DMSFolder As FolderBrowserDialog = New FolderBrowserDialog()

                ' If the value is Nothing, or the dialog closes with no path, SelectedPath stays
                ' empty and the base EditValue result is returned.
                If value IsNot Nothing Then
                    DMSFolder.ShowDialog()
                End If

                If DMSFolder.SelectedPath <> "" Then
                    Return DMSFolder.SelectedPath
                End If
            Case "Backup"
                Dim BackupFolder As FolderBrowserDialog = New FolderBrowserDialog()

                If value IsNot Nothing Then
                    BackupFolder.ShowDialog()
                End If

                If BackupFolder.SelectedPath <> "" Then
                    Return BackupFolder.SelectedPath
                End If

        End Select

        Return MyBase.EditValue(context, provider, value)
    End Function
End Class

Public Class Customer
    Private mpath As String


    ''' <summary>
    ''' Binds the property to FilteredFileNameEditor when it is edited in a property grid.
    ''' </summary>
    <Editor(GetType(FilteredFileNameEditor), GetType(UITypeEditor))> _
    Public Property DMS_Path() As String
        Get
            Return mpath
        End Get
        Set(ByVal value As String)
            mpath = value
        End Set
    End Property

End Class
