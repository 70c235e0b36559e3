Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts from the databases of the settings file: the Access database, and the SQL Server one
    ''' when one is set.
    ''' </summary>
    Private Sub frmMigrateAccess2SQL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The Access path box is always filled, while the SQL Server boxes keep whatever they
            ' held unless the check below passes.
            txtDBPath.Text = wf_ReadINI_DBPath()
            ' The four SQL Server boxes are filled only when the configured database name differs
            ' from the "<<Not Defined>>" marker; wp_Verify and wp_Migrate later read these boxes,
            ' not the settings file.
            If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Then
                txtServerName.Text = wf_ReadINI_SQLServer()
                txtdatabasename.Text = wf_ReadINI_SQLDBName()
                txtuserid.Text = wf_ReadINI_SQLUserID()
                txtpwd.Text = wf_ReadINI_SQLPassword()
            End If
        Catch ex As Exception
            ' An error from any read skips the reads after it, so later boxes stay as they were.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnAccessBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessBrowse.Click
        Try
            Dim lo_Open As New OpenFileDialog
            ' RestoreDirectory puts the process working directory back after the dialog closes.
            lo_Open.RestoreDirectory = True
            lo_Open.Filter = "TimeTracker DB Files (TimeTracker.mdb)|TimeTracker.mdb"
            ' Cancel leaves the current path untouched.
            If lo_Open.ShowDialog() = DialogResult.OK Then txtDBPath.Text = lo_Open.FileName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The steps of the routines above for any table: read every Access row, empty the SQL Server
    ''' table, insert each row with its key values (IDENTITY_INSERT on where the table has an
    ''' identity key), the values as parameters. Values of the TimeColumns go in as 'HH:mm' times.
    ''' </summary>
    Private Sub wp_CopyTable(ByVal Table As String, ByVal Identity As Boolean, ByVal ParamArray TimeColumns() As String)
        Try
            ' The source is read before anything on the SQL Server side changes.
            Dim dt As DataTable = ow_Access.FillStatement("SELECT * FROM " & Table)
            Dim ls_Columns As New List(Of String)
            Dim ls_Values As New List(Of String)
            Dim lo_Values() As Object
            For Each lo_Column As DataColumn In dt.Columns
                ' Each name is numbered by the list count before its column is added, so columns
                ' A, B, C pair with @p0, @p1, @p2 in column order, the same order as ItemArray
                ' below.
                ls_Values.Add("@p" & ls_Columns.Count)
                ls_Columns.Add(lo_Column.ColumnName)
            Next
            ' Runs even with zero source rows, so an empty Access table also empties the target.
            ow_SQL.UpdateStatement("TRUNCATE TABLE " & Table)
            If dt.Rows.Count > 0 Then
                ' Switched only when rows exist, matching the off at the end of this block.
                If Identity Then ow_SQL.UpdateStatement("set identity_insert " & Table & " on")
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' The first column's value is shown as the row's label, whatever that column
                    ' holds.
                    Me.Text = "Processing " & Table & " [" & dt.Rows(i)(0).ToString() & "]  " & i & "/" & dt.Rows.Count - 1
                    ' ItemArray returns a new array, so the time formatting below changes only the
                    ' values sent, not dt.
                    lo_Values = dt.Rows(i).ItemArray
                    For Each ls_Column As String In TimeColumns
                        ' A TimeColumns name the table lacks throws here, which ends the copy
                        ' through the Catch.
                        Dim li_Index As Integer = dt.Columns(ls_Column).Ordinal
                        ' A Date such as 1:05 PM becomes "13:05" (24-hour hours and minutes);
                        ' DBNull is left as it is.
                        If Not IsDBNull(lo_Values(li_Index)) Then lo_Values(li_Index) = Format(lo_Values(li_Index), "HH:mm")
                    Next
                    ' The values go alongside the @p names in the same column order built above.
                    ow_SQL.UpdateStatement("INSERT INTO " & Table & "(" & String.Join(",", ls_Columns) & ") VALUES(" & String.Join(",", ls_Values) & ")", lo_Values)
                Next
                If Identity Then ow_SQL.UpdateStatement("set identity_insert " & Table & " off")
            End If
        Catch ex As Exception
            ' This also runs when the failure came before identity insert was switched on, for
            ' example in the Access read; wp_IdentityInsertOff swallows its own error.
            If Identity Then wp_IdentityInsertOff(Table)
            ' A bare Throw keeps the original exception and stack trace for wp_Migrate.
            Throw
        End Try
    End Sub

    ''' Sets identity insert off again after a failed copy. An error here is ignored, so that
    ''' the copy's own error is the one shown.
    Private Sub wp_IdentityInsertOff(ByVal Table As String)
        Try
            ow_SQL.UpdateStatement("set identity_insert " & Table & " off")
        Catch
        End Try
    End Sub

    Private Sub wp_Employee()
        ' Each wrapper below names one table, and wp_Migrate calls them in its fixed order inside
        ' one transaction.
        wp_CopyTable("Employee", True)
    End Sub

    Private Sub wp_EmployeeLeave()
        wp_CopyTable("EmployeeLeave", True)
    End Sub

    Private Sub wp_EmployeeProject()
        wp_CopyTable("EmployeeProject", True)
    End Sub

    Private Sub wp_EmployeeTask()
        wp_CopyTable("EmployeeTask", True)
    End Sub

    Private Sub wp_Expense()
        wp_CopyTable("Expense", True)
    End Sub

    Private Sub wp_ExpenseDetail()
        wp_CopyTable("ExpenseDetail", True)
    End Sub

    Private Sub wp_ForgotTimesheetRequest()
        wp_CopyTable("ForgotTimesheetRequest", True)
    End Sub

    Private Sub wp_FtpExpense()
        wp_CopyTable("FtpExpense", True)
    End Sub

    Private Sub wp_FtpTimesheet()
        wp_CopyTable("FtpTimesheet", True)
    End Sub

    Private Sub wp_FtpTimesheetDetail()
        wp_CopyTable("FtpTimesheetDetail", True)
    End Sub

    Private Sub wp_Holiday()
        wp_CopyTable("Holiday", True)
    End Sub

    Private Sub wp_HolidayList()
        wp_CopyTable("HolidayList", True)
    End Sub

    Private Sub wp_Leave()
        wp_CopyTable("Leave", True)
    End Sub

    Private Sub wp_LinkExpense()
        wp_CopyTable("LinkExpense", True)
    End Sub

    Private Sub wp_SubmitExpense()
        wp_CopyTable("SubmitExpense", True)
    End Sub

    Private Sub wp_SubmitTimesheet()
        wp_CopyTable("SubmitTimesheet", True)
    End Sub

    Private Sub wp_SubTask()
        wp_CopyTable("SubTask", True)
    End Sub

    Private Sub wp_sysChild()
        wp_CopyTable("SysChild", True)
    End Sub

    Private Sub wp_SystemSettingsChild()
        wp_CopyTable("SystemSettingsChild", True)
    End Sub

    Private Sub wp_Task()
        wp_CopyTable("Task", True)
    End Sub

    Private Sub wp_Timesheet()
        wp_CopyTable("Timesheet", True)
    End Sub

    Private Sub Wp_TimeSheetDetail()
        ' This is the only step that passes time columns, so tmdFromTime and tmdToTime are stored
        ' as 'HH:mm' text.
        wp_CopyTable("TimesheetDetail", True, "tmdFromTime", "tmdToTime")
    End Sub

    Private Sub wp_UserSettings()
        wp_CopyTable("UserSettings", True)
    End Sub

    Private Sub wp_usrChild()
        wp_CopyTable("UsrChild", True)
    End Sub

    Private Sub wp_Work()
        wp_CopyTable("Work", True)
    End Sub

    Private Sub wp_Registration()
        wp_CopyTable("Registration", True)
    End Sub

    Private Sub wp_LicensedTo()
        ' False means LicensedTo rows are inserted without IDENTITY_INSERT, and neither the copy
        ' nor its Catch issues a switch for this table.
        wp_CopyTable("LicensedTo", False)
    End Sub

End Class
