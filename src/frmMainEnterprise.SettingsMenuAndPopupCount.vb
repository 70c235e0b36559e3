' Opens the main window's report, settings, registration and control panel child forms from their
' menu items, and loads the approval requests that involve the signed-in employee for a popup.
' Most form handlers follow one pattern: while the form field is Nothing they create the form, set
' its MDI parent and show it, and once the field is set they only focus that instance. Every
' handler catches exceptions and shows the message in a box instead of rethrowing.
' wp_GetCntForPopup builds one UNION ALL query keyed on gl_EmpID and passes it to
' clsDataStore.Access.FillStatement, which fills the form-level odt_Popup table.
Imports Spinsokey.Security.Encryption
Imports IO = System.IO
Imports System.Net.Mail
Imports System.Management
Imports Microsoft.Office.Interop
Imports ZipHelpers
Imports System.Data.SqlClient

Partial Public Class frmMainEnterprise

    Inherits System.Windows.Forms.Form

#Region "Event and Function"

#Region "Report MenuStrip"
    ''' <summary>
    ''' A new organization report form is created only while objfrmOrgReports is Nothing, so later
    ''' clicks bring the held instance forward instead of opening another.
    ''' </summary>
    Private Sub tsmiOrgReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiOrgReport.Click
        Try
            If IsNothing(objfrmOrgReports) Then
                objfrmOrgReports = New frmOrganizationReport
                objfrmOrgReports.MdiParent = ow_Main
                objfrmOrgReports.Show()
            Else
                objfrmOrgReports.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' This is the same single-instance pattern for the MIS form, held in objfrmOrgMIS.
    ''' </summary>
    Private Sub tsmiOrgMIS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiOrgMIS.Click
        Try
            If IsNothing(objfrmOrgMIS) Then
                objfrmOrgMIS = New frmOrganizationMIS
                objfrmOrgMIS.MdiParent = ow_Main
                objfrmOrgMIS.Show()
            Else
                objfrmOrgMIS.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Setting MenuStrip"
    Private Sub tsmiProfileRights_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiProfileRights.Click
        ' The wait cursor is set outside the Try, and the Catch swallows errors, so the restore at
        ' the end of the method runs on success and on failure.
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmProfileRights) = True Then
                objfrmProfileRights = New frmProfileRights
                ' Unlike the report handlers, this form's MDI parent is this form itself (Me), not
                ' ow_Main.
                objfrmProfileRights.MdiParent = Me
                objfrmProfileRights.Show()
            Else
                objfrmProfileRights.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiIniSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiIniSettings.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The guard tests objfrmMain, not go_ObjFrmAdmin. When it is Nothing,
            ' gp_EditionINISettings runs before the admin form is shown.
            If IsNothing(objfrmMain) = True Then
                gp_EditionINISettings()
                ' ShowDialog is modal and blocks until the dialog closes, so the arrow cursor
                ' comes back only after the user dismisses it.
                go_ObjFrmAdmin.ShowDialog()
            Else
                go_ObjFrmAdmin.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "tsmINISettings_Click()")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiRegisterTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRegisterTo.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' frmRegister has no Nothing check. Each click sets its MDI parent and shows it again.
            frmRegister.MdiParent = ow_Main
            frmRegister.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiControlPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiControlPanel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' go_frmCpNew is the field that keeps the control panel to one instance. It is set
            ' here, and later clicks only focus it.
            If IsNothing(go_frmCpNew) Then

                go_frmCpNew = New frmCpNew
                go_frmCpNew.MdiParent = ow_Main
                go_frmCpNew.Show()
            Else
                go_frmCpNew.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

    Private Sub tsmiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        Try
            ' Close raises the form's closing events, and any exception they throw is reported
            ' here instead of ending the program.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Starts ProcessName through the shell, so a file name can open in its associated program as
    ''' well as an executable, with a maximized window requested.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim lo_Process As New System.Diagnostics.Process
            Dim lo_ProcessInfo As New System.Diagnostics.ProcessStartInfo
            lo_ProcessInfo.FileName = ProcessName
            lo_ProcessInfo.UseShellExecute = True
            lo_ProcessInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
            lo_Process.StartInfo = lo_ProcessInfo
            ' The Using block disposes the returned Process handle at once without waiting for the
            ' program. The started program keeps running on its own.
            Using lo_Started As System.Diagnostics.Process = System.Diagnostics.Process.Start(lo_ProcessInfo)
            End Using
            lo_Process.Dispose()
            lo_ProcessInfo = Nothing
        Catch ex As Exception
            ' A failed launch, such as a missing file or no associated program, is shown with the
            ' method name as the title.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_ProcessInfo()")
        End Try
    End Sub
    'Getting the approval status and forgottimeseheetrequest -variable.
    Private Sub wp_GetCntForPopup()
        Try
            Dim ls_SQL As String
            ' The query has three groups of branches. The first four return the employee's own
            ' expense, timesheet, leave and forgot-timesheet requests with status id 5, with From
            ' as the reporting manager (alias E) and To as the employee. The next four return
            ' requests with status id 4 from employees whose reporting manager is gl_EmpID, with
            ' From and To swapped so From is the submitter. The last returns the employee's own
            ' forgot-timesheet requests with status id 6 and a null ftrModifiedDate.
            ls_SQL = "SELECT e.empName AS [From],Employee.empName AS [To],'Expense' AS [Approval For], seFromDate AS [From Date],seToDate AS [To Date],sysChild.syscName AS [Status]  " & _
                    "FROM ((SubmitExpense  LEFT JOIN sysChild ON SubmitExpense.seStatus_syscID = sysChild.syscID)  " & _
                    "LEFT JOIN Employee ON SubmitExpense.empID = Employee.empID)  " & _
                    "LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID  " & _
                    "WHERE SubmitExpense.empID = " & gl_EmpID & " AND seStatus_syscID = " & 5 & " " & _
                    "UNION ALL   " & _
                    "SELECT e.empName AS [From],Employee.empName AS [To],'Timesheet' AS [Approval For],  stmFromDate AS [From Date],stmToDate AS [To Date],sysChild.syscName  AS [Status]  " & _
                    "FROM ((SubmitTimesheet   LEFT JOIN sysChild ON SubmitTimesheet.stmStatus_syscID = SysChild.syscID)  " & _
                    "LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID)  " & _
                    "LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID  " & _
                    "WHERE SubmitTimesheet.empID = " & gl_EmpID & " AND stmStatus_syscID = " & 5 & " " & _
                    "UNION ALL   " & _
                    "SELECT e.empName AS [From],Employee.empName AS [To],'Leave' AS [Approval For],  rlFromDate AS [From Date],rlToDate AS [To Date],sysChild.syscName AS [Status]  " & _
                    "FROM ((RequestLeave   LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = SysChild.syscID)  " & _
                    "LEFT JOIN Employee ON RequestLeave.empID = Employee.empID)  " & _
                    "LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID  " & _
                    "WHERE RequestLeave.empID = " & gl_EmpID & " AND rlStatus_syscID = " & 5 & " " & _
                    "UNION ALL  " & _
                    "SELECT e.empName AS [From],Employee.empName AS [To],'Forgot Timesheet' AS [Approval For],ftrTimesheetDate AS [From Date], ftrTimesheetDate AS [To Date]" & _
                    ",sysChild.syscName AS [Status]  FROM ((ForgotTimesheetRequest  LEFT JOIN SysChild ON ForgotTimesheetRequest.ftrStatus_syscID=sysChild.syscID)  " & _
                    "LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID) LEFT JOIN Employee AS E ON e.empID = Employee.empReportingMngr_empID " & _
                    " WHERE ForgotTimesheetRequest.empID = " & gl_EmpID & " AND ftrStatus_syscID = " & 5 & " " & _
                    "UNION ALL  " & _
                    "SELECT Employee.empName AS [From],e.empName AS [To], 'Expense' AS [Approval For], seFromDate AS [From Date],seToDate AS [To Date], sysChild.syscName AS [Status] " & _
                    " FROM ((SubmitExpense  LEFT JOIN sysChild ON SubmitExpense.seStatus_syscID = sysChild.syscID)  LEFT JOIN Employee ON submitExpense.empID = Employee.empID)  " & _
                    "LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                    " WHERE(Employee.empReportingMngr_empID = " & gl_EmpID & " AND seStatus_syscID = " & 4 & ") " & _
                    "UNION ALL   " & _
                    "SELECT Employee.empName AS [From],e.empName AS [To], 'Timesheet' AS [Approval For], stmFromDate AS [From Date],stmToDate AS [To Date], sysChild.syscName  AS [Status] " & _
                    " FROM ((SubmitTimesheet  LEFT JOIN sysChild ON SubmitTimesheet.stmStatus_syscID = SysChild.syscID)  LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID)  " & _
                    "LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                    " WHERE(Employee.empReportingMngr_empID = " & gl_EmpID & " AND stmStatus_syscID = " & 4 & ") " & _
                    "UNION ALL   " & _
                    "SELECT Employee.empName AS [From],e.empName AS [To], 'Leave' AS [Approval For], rlFromDate AS [From Date],rlToDate AS [To Date],sysChild.syscName  AS [Status] " & _
                    " FROM ((RequestLeave  LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = SysChild.syscID)  LEFT JOIN Employee ON RequestLeave.empID = Employee.empID)  " & _
                    "LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                    " WHERE Employee.empReportingMngr_empID = " & gl_EmpID & " AND rlStatus_syscID = " & 4 & " " & _
                    "UNION ALL  " & _
                    "SELECT Employee.empName AS [From],e.empName AS [To],'Forgot Timesheet' AS [Approval For],ftrTimesheetDate AS [From Date], ftrTimesheetDate AS [To Date]" & _
                    ",sysChild.syscName AS [Status]  FROM (( ForgotTimesheetRequest  LEFT JOIN syschild ON ForgotTimesheetrequest.ftrStatus_syscID = syschild.syscID) " & _
                    " LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID) LEFT JOIN Employee AS E ON e.empID = Employee.empReportingMngr_empID " & _
                    " WHERE Employee.empReportingMngr_empID = " & gl_EmpID & " AND ftrStatus_syscID = " & 4 & " " & _
                    "UNION ALL  " & _
                    "SELECT Employee.empName AS [From],e.empName AS [To],'Forgot Timesheet' AS [Approval For],ftrTimesheetDate AS [From Date], ftrTimesheetDate AS [To Date]" & _
                    ",sysChild.syscName AS [Status] " & _
                    "FROM ((ForgotTimesheetRequest LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = Syschild.syscID) " & _
                    "LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID) LEFT JOIN Employee AS E on e.empID = Employee.empReportingMngr_empID " & _
                    "WHERE ForgotTimesheetRequest.empID = " & gl_EmpID & " AND ftrStatus_syscID = " & 6 & " AND ftrModifiedDate IS NULL"
            ' The rows go into odt_Popup, and no count is computed in this method. The popup's
            ' count has to come from the rows in that table.
            clsDataStore.Access.FillStatement(ls_SQL, odt_Popup)

        Catch ex As Exception
            ' Query errors are shown but not rethrown, so the caller continues after a failed
            ' load.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class
