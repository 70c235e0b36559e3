''' <summary>
''' Runs a numbered schema migration: wf_DataVersion passes a version number to its migration
''' routine, which changes two columns and records the version inside one transaction.
''' </summary>
Module modSQLDataVersion
    ''' <summary>
    ''' Returns True only for version 2 after its migration succeeds. Any other number, or a caught
    ''' error, reaches the end and returns the default False.
    ''' </summary>
    Public Function wf_DataVersion(ByVal DataVersion As Long) As Boolean
        Try
            Select Case DataVersion
                Case 2
                    wf_DataVersion2()
                    Return True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wf_DataVersion2()
        Dim tr As New clsDataStore.Access.Transaction
        Dim dvDescription As String = "leave and employeeleave table change "
        Dim dvDate As String = "29/Oct/2012"
        Try
            tr.BeginTransaction()
            tr.UpdateStatement("ALTER TABLE Leave ALTER COLUMN lvNoOfDays NUMERIC(18, 2)")
            tr.UpdateStatement("ALTER TABLE EmployeeLeave ALTER COLUMN elvDays NUMERIC(18, 2) ")
            ' The date is parsed with the invariant culture and written as yyyy-MM-dd, so the
            ' stored value does not depend on regional settings.
            tr.UpdateStatement("INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & CStr(2) & ",'" & Format(DateTime.ParseExact(dvDate, "dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture), "yyyy-MM-dd") & "','" & dvDescription & "')")
            tr.CommitTransaction()
            MsgBox("Database Migrated!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            tr.RollbackTransaction()
            ' Rethrown so that wf_DataVersion shows the message and returns False.
            Throw ex
        End Try
    End Sub

End Module
