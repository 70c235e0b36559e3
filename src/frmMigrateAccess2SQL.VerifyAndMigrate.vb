' Copies the TimeTracker data from an Access database into a SQL Server database with the same
' tables, after first checking that both can be reached. wp_Verify opens each database with its
' own short-lived Transaction, reads the highest DataVersion, and enables btnMigrate only when
' both connect and both report version 2. wp_Migrate sets up the form-level ow_SQL and ow_Access
' objects, opens one transaction on each, and calls a fixed series of per-table steps that share
' those objects. Any exception from a step reaches wp_Migrate, which rolls back both transactions.
Imports ClsDataStore2

Partial Public Class frmMigrateAccess2SQL
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Me.Close raises FormClosing, so the handler below also runs when the form is closed this
    ''' way.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the shared reference in ObjectForm so that it no longer holds this form once it
    ''' closes.
    ''' </summary>
    Private Sub frmMigrateAccess2SQL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ObjectForm.objfrmMigrateAccess2SQL = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Errors not caught inside wp_Verify are shown here rather than left to end the event.
    ''' </summary>
    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Try
            wp_Verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a multi-line status report, shown in one message box, from two connection tests and
    ''' two version checks. It uses local Transaction objects, not the form-level ones that
    ''' wp_Migrate uses.
    ''' </summary>
    Private Sub wp_Verify()
        Dim owSQL As New Transaction
        Dim owAccess As New Transaction
        ' Both stay 0 when their query throws, so a failed connection also makes its version check
        ' below report Not OK.
        Dim sqlverDB, sqlverAccess As Long
        Dim status As String = ""
        ' Cleared by any failed test and never set back, so one failure is enough to keep
        ' btnMigrate from being enabled.
        Dim success As Boolean = True
        Try
            '----- SQL Connection Test -----
            Try
                With owSQL
                    .DatabaseType = Transaction.dbType.SQLServer
                    .ServerName = txtServerName.Text
                    .DatabaseName = txtdatabasename.Text
                    .LoginName = txtuserid.Text
                    .Password = txtpwd.Text
                    ' The transaction exists only to run the single read below and is committed
                    ' right away.
                    .BeginTransaction()
                    Dim qry As String = "SELECT MAX(davID)as maxversion FROM DataVersion"

                    ' MAX(davID) gives the highest entry in DataVersion, which serves as the
                    ' schema version of that database.
                    sqlverDB = .GetSingleValue(qry)
                    .CommitTransaction()
                End With
                status = status & "SQL Connection   ... OK" & vbCrLf
            Catch ex As Exception
                status = status & "SQL Connection   ... NOT OK" & vbCrLf
                success = False

            End Try
            '----- Access Connection Test -----
            Try
                With owAccess
                    .DatabaseType = Transaction.dbType.Access
                    .DatabasePath = txtDBPath.Text
                    .Password = "<access-db-password>"
                    .BeginTransaction()
                    Dim qry As String = "SELECT MAX(davID)as maxversion FROM DataVersion"

                    sqlverAccess = .GetSingleValue(qry)
                    .CommitTransaction()
                End With
                status = status & "Access Connection... OK" & vbCrLf
            Catch ex As Exception
                status = status & "Access Connection... NOT OK" & vbCrLf
                success = False
            End Try
            status = status & vbCrLf
            ' The expected version is the literal 2, which both comparisons below also use; all
            ' three must change together.
            status = status & "DataVersion Current... " & 2 & vbCrLf

            ' For example, a SQL database whose highest davID is 2 reports OK, while one at 1 (or
            ' 0 after a failed connection) reports Not OK.
            If sqlverDB = 2 Then
                status = status & "DataVersion SQL... OK" & vbCrLf
            Else
                status = status & "DataVersion SQL...  Not OK" & vbCrLf
                success = False
            End If
            If sqlverAccess = 2 Then
                status = status & "DataVersion Access... OK" & vbCrLf
            Else
                status = status & "DataVersion Access...  Not OK" & vbCrLf
                success = False
            End If
            ' This branch only turns the button on. A failed verification leaves btnMigrate in
            ' whatever state it already had.
            If success = True Then
                btnMigrate.Enabled = True
            End If
            MsgBox(status, MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' Catches errors raised outside the two inner Try blocks, such as while building the
            ' status text.
            MsgBox("Verification Failed", MsgBoxStyle.Critical, "TimeTracker")
        Finally
            owSQL = Nothing
            owAccess = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' wp_Migrate shows its own errors before rethrowing, so the same message may appear here a
    ''' second time.
    ''' </summary>
    Private Sub btnMigrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMigrate.Click
        Try
            wp_Migrate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole migration as one unit. Both connections get the same settings as in
    ''' wp_Verify. Each table step then runs inside the two open transactions, and success commits
    ''' both while any exception rolls back both.
    ''' </summary>
    Private Sub wp_Migrate()
        Me.Cursor = Cursors.WaitCursor
        ' The DoEvents calls below let clicks through, so these buttons stay off until the run ends.
        btnMigrate.Enabled = False
        btnVerify.Enabled = False
        btnClose.Enabled = False
        Try
            ' ow_SQL and ow_Access are form-level objects, and each wp_ table step reads from and
            ' writes to them directly.
            With ow_SQL
                .DatabaseType = Transaction.dbType.SQLServer
                .ServerName = txtServerName.Text
                .DatabaseName = txtdatabasename.Text
                .LoginName = txtuserid.Text
                .Password = txtpwd.Text
            End With
            With ow_Access
                .DatabaseType = Transaction.dbType.Access
                .DatabasePath = txtDBPath.Text
                .Password = "<access-db-password>"
            End With
            ' Both transactions must be open before the first step, so that every TRUNCATE and
            ' INSERT belongs to one SQL Server transaction and can be undone together.
            ow_SQL.BeginTransaction()
            ow_Access.BeginTransaction()
            ' Each step handles one table. DoEvents between steps lets the title-bar progress set
            ' in the steps be repainted.
            wp_AdhocEmployee()
            Application.DoEvents()
            wp_AdhocProjectEmployee()
            Application.DoEvents()
            wp_AttachmentExpense()
            Application.DoEvents()
            wp_AttachmentTimesheet()
            Application.DoEvents()
            wp_AttachmentTimesheetDetail()
            Application.DoEvents()
            wp_Employee()
            Application.DoEvents()
            wp_EmployeeLeave()
            Application.DoEvents()
            wp_EmployeeProject()
            Application.DoEvents()
            wp_EmployeeTask()
            Application.DoEvents()
            wp_Expense()
            Application.DoEvents()
            wp_ExpenseDetail()
            Application.DoEvents()
            wp_ForgotTimesheetRequest()
            Application.DoEvents()
            wp_FtpExpense()
            Application.DoEvents()
            wp_FtpTimesheet()
            Application.DoEvents()
            wp_FtpTimesheetDetail()
            Application.DoEvents()
            wp_Holiday()
            Application.DoEvents()
            wp_HolidayList()
            Application.DoEvents()
            wp_Leave()
            Application.DoEvents()
            wp_LinkExpense()
            Application.DoEvents()
            wp_LinkTimesheet()
            Application.DoEvents()
            wp_LinkTimesheetDetail()
            Application.DoEvents()
            wp_OTReasonTimesheet()
            Application.DoEvents()
            wp_Profile()
            Application.DoEvents()
            wp_ProfileRights()
            Application.DoEvents()
            wp_Project()
            Application.DoEvents()
            wp_RequestLeave()
            Application.DoEvents()
            wp_SubmitExpense()
            Application.DoEvents()
            wp_SubmitTimesheet()
            Application.DoEvents()
            wp_SubTask()
            Application.DoEvents()
            wp_sysChild()
            Application.DoEvents()
            wp_SystemSettingsChild()
            Application.DoEvents()
            wp_Task()
            Application.DoEvents()
            wp_Timesheet()
            Application.DoEvents()
            Wp_TimeSheetDetail()
            Application.DoEvents()
            wp_UserSettings()
            Application.DoEvents()
            wp_usrChild()
            Application.DoEvents()
            wp_Work()
            Application.DoEvents()
            wp_Registration()
            Application.DoEvents()
            wp_LicensedTo()
            Application.DoEvents()
            ' The Access side is only read from, so its commit just closes the transaction. The
            ' SQL Server commit is what makes the copied data permanent.
            ow_Access.CommitTransaction()
            ow_SQL.CommitTransaction()
            MsgBox("Data sucessfully Migrated", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' In SQL Server, TRUNCATE TABLE is also undone by a rollback, so a failed run leaves
            ' the target tables as they were before.
            ow_SQL.RollbackTransaction()
            ow_Access.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Runs after success or failure, so the buttons turned off above always come back,
            ' btnMigrate included.
            btnMigrate.Enabled = True
            btnVerify.Enabled = True
            btnClose.Enabled = True
            Me.Cursor = Cursors.Arrow
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Each table step follows this pattern: read every Access row, empty the SQL Server table,
    ''' switch IDENTITY_INSERT on so the original IDs are kept, insert row by row, then switch it
    ''' off. An error is passed on to wp_Migrate, which rolls back the whole migration and shows it.
    ''' </summary>
    Private Sub wp_AdhocEmployee()
        Try
            Dim dt As New DataTable
            Dim i As Integer = 0
            Dim sql As String = "SELECT * FROM AdhocEmployee"
            Dim ateID As Long
            Dim ateReportingMngr_EmpID As Long
            Dim total_rows As Long
            Dim empID As Long
            dt = ow_Access.FillStatement(sql)
            ' Counted once and used both for the loop bound and for the "i/last" progress text.
            total_rows = dt.Rows.Count
            ' Runs before the row-count check, so an empty Access table still empties the SQL
            ' Server table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE AdhocEmployee")
            If dt.Rows.Count > 0 Then
                ' SQL Server allows IDENTITY_INSERT ON for only one table per session at a time,
                ' so it has to be switched off before the next table's step, also from the Catch
                ' when an insert throws.
                ow_SQL.UpdateStatement("set identity_insert AdhocEmployee on")
                ' Rows go in index order, with one INSERT per row, each sent as its own statement.
                For i = 0 To total_rows - 1
                    ateID = dt.Rows(i)("ateID")
                    ' For 3 rows the title shows 0/2, 1/2 and 2/2, because both numbers are
                    ' zero-based.
                    Me.Text = "Processing AdhocEmployee [" & ateID & "]  " & i & "/" & total_rows - 1

                    ' A null (DBNull) in a numeric column cannot be assigned to a Long. The cast
                    ' throws, which goes to the Catch and rolls back the whole migration.
                    ateReportingMngr_EmpID = dt.Rows(i)("ateReportingMngr_EmpID")
                    empID = dt.Rows(i)("empID")


                    ' The numeric values are concatenated unquoted, and ateID is sent explicitly,
                    ' which is possible only while IDENTITY_INSERT is on.
                    sql = "INSERT INTO AdhocEmployee(ateID,ateReportingMngr_EmpID,empID) " & _
                        "VALUES(" & ateID & "," & ateReportingMngr_EmpID & "," & empID & ")"
                    ow_SQL.UpdateStatement(sql)

                Next
                ow_SQL.UpdateStatement("set identity_insert AdhocEmployee off")
            End If
        Catch ex As Exception
            ' Switches IDENTITY_INSERT off for this table before the error moves on. A bare Throw
            ' keeps the original exception and stack trace for wp_Migrate.
            wp_IdentityInsertOff("AdhocEmployee")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies AdhocProjectEmployee using the same pattern as wp_AdhocEmployee, keeping apeID and
    ''' the two numeric link columns.
    ''' </summary>
    Private Sub wp_AdhocProjectEmployee()
        Try
            Dim dt As New DataTable
            Dim i As Integer = 0
            Dim sql As String = "SELECT * FROM AdhocProjectEmployee"
            Dim apeID As Long
            Dim total_rows As Long
            Dim empID As Long
            Dim pmID As Long
            dt = ow_Access.FillStatement(sql)
            total_rows = dt.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE AdhocProjectEmployee")
            If dt.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert AdhocProjectEmployee on")
                For i = 0 To total_rows - 1
                    apeID = dt.Rows(i)("apeID")
                    Me.Text = "Processing AdhocProjectEmployee [" & apeID & "]  " & i & "/" & total_rows - 1
                    empID = dt.Rows(i)("empID")
                    pmID = dt.Rows(i)("pmID")

                    sql = "INSERT INTO AdhocProjectEmployee(apeID,empID,pmID) " & _
                        "VALUES(" & apeID & "," & empID & "," & pmID & ")"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert AdhocProjectEmployee off")
            End If
        Catch ex As Exception
            wp_IdentityInsertOff("AdhocProjectEmployee")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies AttachmentExpense rows, keeping aexID. Its two text columns are made safe for quoting
    ''' before they are placed in the INSERT.
    ''' </summary>
    Private Sub wp_AttachmentExpense()
        Try
            Dim dt As New DataTable
            Dim i As Integer = 0
            Dim total_rows As Long
            Dim sql As String
            Dim filename As String
            Dim notes As String
            Dim aexID As Long
            Dim expID As Long
            sql = "SELECT * FROM AttachmentExpense"
            dt = ow_Access.FillStatement(sql)
            total_rows = dt.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE AttachmentExpense")
            If dt.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert AttachmentExpense on")
                For i = 0 To total_rows - 1
                    aexID = dt.Rows(i)("aexID")
                    Me.Text = "Processing AttachmentExpense [" & aexID & "]  " & i & "/" & total_rows - 1
                    expID = dt.Rows(i)("expID")
                    ' Concatenating with "" turns a null column (DBNull) into an empty string, so
                    ' Replace below never runs on a null.
                    filename = dt.Rows(i)("aexFilename") & ""
                    ' Doubling single quotes keeps the value inside its SQL literal. For example,
                    ' O'Neil.pdf becomes 'O''Neil.pdf' in the statement.
                    filename = filename.Replace("'", "''")
                    notes = dt.Rows(i)("aexNotes") & ""
                    notes = notes.Replace("'", "''")
                    ' expID is written inside quotes, so the INSERT depends on SQL Server
                    ' converting that text to the column's type.
                    sql = "INSERT INTO AttachmentExpense(aexID,expID,aexFilename,aexNotes) " & _
                        "VALUES(" & aexID & ",'" & expID & "','" & filename & "','" & notes & "')"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert AttachmentExpense off")
            End If
        Catch ex As Exception
            wp_IdentityInsertOff("AttachmentExpense")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as wp_AttachmentExpense, applied to AttachmentTimesheet with atmID as the kept
    ''' identity and tmID as the quoted link value.
    ''' </summary>
    Private Sub wp_AttachmentTimesheet()
        Try
            Dim dt As New DataTable
            Dim i As Integer = 0
            Dim total_rows As Long
            Dim sql As String
            Dim filename As String
            Dim notes As String
            Dim atmID As Long
            Dim tmID As Long
            sql = "SELECT * FROM AttachmentTimesheet"
            dt = ow_Access.FillStatement(sql)
            total_rows = dt.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE AttachmentTimesheet")
            If dt.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert AttachmentTimesheet on")
                For i = 0 To total_rows - 1
                    atmID = dt.Rows(i)("atmID")
                    Me.Text = "Processing AttachmnetTimesheet [" & atmID & "]  " & i & "/" & total_rows - 1
                    tmID = dt.Rows(i)("tmID")
                    ' Null filenames and notes become empty strings, and their quotes are doubled
                    ' the same way as in wp_AttachmentExpense.
                    filename = dt.Rows(i)("atmFilename") & ""
                    filename = filename.Replace("'", "''")
                    notes = dt.Rows(i)("atmNotes") & ""
                    notes = notes.Replace("'", "''")
                    sql = "INSERT INTO AttachmentTimesheet(atmID,tmID,atmFilename,atmNotes) " & _
                        "VALUES(" & atmID & ",'" & tmID & "','" & filename & "','" & notes & "')"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert AttachmentTimesheet off")
            End If
        Catch ex As Exception
            wp_IdentityInsertOff("AttachmentTimesheet")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as wp_AttachmentExpense, applied to AttachmentTimesheetDetail with atmdID kept as
    ''' the identity and tmdID written in quotes.
    ''' </summary>
    Private Sub wp_AttachmentTimesheetDetail()
        Try
            Dim dt As New DataTable
            Dim i As Integer = 0
            Dim total_rows As Long
            Dim sql As String
            Dim filename As String
            Dim notes As String
            Dim atmdID As Long
            Dim tmdID As Long
            sql = "SELECT * FROM AttachmentTimesheetDetail"
            dt = ow_Access.FillStatement(sql)
            total_rows = dt.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE AttachmentTimesheetDetail")
            If dt.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert AttachmentTimesheetDetail on")
                For i = 0 To total_rows - 1
                    atmdID = dt.Rows(i)("atmdID")
                    Me.Text = "Processing AttachmentTimesheetDetail [" & atmdID & "]  " & i & "/" & total_rows - 1
                    tmdID = dt.Rows(i)("tmdID")
                    filename = dt.Rows(i)("atmdFilename") & ""
                    filename = filename.Replace("'", "''")
                    notes = dt.Rows(i)("atmdNotes") & ""
                    notes = notes.Replace("'", "''")
                    sql = "INSERT INTO AttachmentTimesheetDetail(atmdID,tmdID,atmdFilename,atmdNotes) " & _
                        "VALUES(" & atmdID & ",'" & tmdID & "','" & filename & "','" & notes & "')"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert AttachmentTimesheetDetail off")
            End If
        Catch ex As Exception
            ' The table name passed here must match the one switched on above, or IDENTITY_INSERT
            ' stays on and the next table's step cannot switch it on.
            wp_IdentityInsertOff("AttachmentTimesheetDetail")
            Throw
        End Try
    End Sub

End Class
