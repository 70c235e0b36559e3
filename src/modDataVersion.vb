' Applies numbered schema migrations. wf_DataVersion picks a migration by version number, and
' version 2 runs its steps in one transaction, rolling back and rethrowing on failure so the
' caller shows the error.
Option Explicit On
Option Strict On

Module modDataVersion

    Public Function wf_DataVersion(ByVal DataVersion As Long) As Boolean
        Try
            ' Only version 2 is handled; any other number, or a caught error, returns the default
            ' False.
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
        Dim action As New clsDataStore.Access.Transaction
        Dim db As String
        Dim sql As String
        Dim sqlI As String
        db = "leave and employeeleave table lvNoOfDays datatype change "
        sql = "29/10/2012"

        Try

            action.BeginTransaction()
            action.UpdateStatement("ALTER TABLE Leave ALTER COLUMN lvNoOfDays NUMERIC(18, 2)")
            action.UpdateStatement("ALTER TABLE EmployeeLeave ALTER COLUMN elvDays NUMERIC(18, 2) ")
            ' Records version 2 in DataVersion with the date text and description.
            sqlI = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 2 & ",'" & sql & "','" & db & "')"

            action.InsertStatement(sqlI)
            action.CommitTransaction()
            MsgBox("Database Migrated!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' Rethrowing after the rollback lets wf_DataVersion report the failure.
            action.RollbackTransaction()
            Throw (ex)
        End Try


    End Sub

End Module
