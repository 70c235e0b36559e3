' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmMigrateAccess2SQL
    Private Sub wp_Employee()
    End Sub
    Private Sub wp_EmployeeLeave()
    End Sub
    Private Sub wp_EmployeeProject()
    End Sub
    Private Sub wp_EmployeeTask()
    End Sub
    Private Sub wp_Expense()
    End Sub
    Private Sub wp_ExpenseDetail()
    End Sub
    Private Sub wp_ForgotTimesheetRequest()
    End Sub
    Private Sub wp_FtpExpense()
    End Sub
    Private Sub wp_FtpTimesheet()
    End Sub
    Private Sub wp_FtpTimesheetDetail()
    End Sub
    Private Sub wp_Holiday()
    End Sub
    Private Sub wp_HolidayList()
    End Sub
    Private Sub wp_Leave()
    End Sub
    Private Sub wp_LinkExpense()
    End Sub
    Private Sub wp_SubmitExpense()
    End Sub
    Private Sub wp_SubmitTimesheet()
    End Sub
    Private Sub wp_SubTask()
    End Sub
    Private Sub wp_sysChild()
    End Sub
    Private Sub wp_SystemSettingsChild()
    End Sub
    Private Sub wp_Task()
    End Sub
    Private Sub wp_Timesheet()
    End Sub
    Private Sub Wp_TimeSheetDetail()
    End Sub
    Private Sub wp_UserSettings()
    End Sub
    Private Sub wp_usrChild()
    End Sub
    Private Sub wp_Work()
    End Sub
    Private Sub wp_Registration()
    End Sub
    Private Sub wp_LicensedTo()
    End Sub
End Class
