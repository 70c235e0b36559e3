' Runs the main MDI window's startup and shutdown and the handlers for its personal menu items. On
' load it uses the employee ID and edition to set which admin menus show, checks view rights, and
' opens one starting dashboard or a pending-task popup, then records a session ID. On close it may
' offer a backup, clears a temporary folder, removes the session if the logout timer is running,
' passes an exit URL to wp_ProcessInfo and calls Application.Exit. The logout timer links the two:
' Load turns it off for the sysadmin login, so Close skips session removal there. Most menu
' handlers keep one instance of each child form in a shared field.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports ProjectTimeSheet.ClsXmlConfig
Imports System.Resources
Imports ProjectTimeSheet.clsXmlConfigLite
Imports System.Windows
Imports SpinsoKey
Imports Microsoft.Win32

Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data.Provider
Imports Infragistics.UltraChart.Resources.Appearance

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Excel
Imports TimetrackerTools
Partial Public Class frmMainEnterprise
    Inherits Form

   Private Sub frmMainEnterprise_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
      ' ra_Rnd is created here but not read anywhere in this method.
      Dim ra_Rnd As New Random
      Try
         ' The backup prompt is skipped when either the license type or the edition is 3; the Or
         ' means both sides are evaluated.
         If lg_LicenseType = 3 Or lg_Edition = 3 Then
         'do nothing
      Else
         Dim ls_Sql As String
         ' Reads the view right for module 55 of the current profile; the backup prompt appears
         ' only when that right is set and BackupEnable is also true.
         ls_Sql = "SELECT prCanView FROM ProfileRights WHERE modID=" & 55 & " AND ProfID=" & gl_ProfileID
          Dim lbl_View As Boolean
          ' The single value is converted to Boolean, so a stored zero means no prompt.
          lbl_View = clsDataStore.Access.GetSingleValue(ls_Sql)
          If lbl_View And BackupEnable Then
              ' The default button is No, so pressing Enter on the dialog skips the backup and
              ' closing continues.
              If System.Windows.Forms.MessageBox.Show("Do you wish to take backup now ?", "Backup Reminder", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                  wp_BackUp()
              End If
          End If
      End If
         Try
            ' The second argument 1 converts to True, so the folder is deleted with everything
            ' inside it.
            If System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS") Then
               System.IO.Directory.Delete("C:\Temp\TimeTracker_DMS", 1)
            End If
         Catch ex As Exception
            ' Err.Number is filled from the caught exception, so only error 57 is passed over
            ' silently and any other failure is shown before shutdown carries on.
            If Err.Number <> 57 Then    'in this case file is in use 
               MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End If
         End Try
         ' Load disables this timer for the sysadmin login (gl_EmpID = -1), so only ordinary users
         ' reach wp_DeletesessionID here.
         If tmrlogout.Enabled = True Then
            wp_DeletesessionID()
         End If
         ' License type 0 always sends the full exit URL; any other type sends a URL only when the
         ' license is close to expiry.
         If lg_LicenseType = 0 Then
            Dim URL As String = clsApp.Application.ExitURLFull()
            wp_ProcessInfo(URL)
         Else
            ' The check includes the boundary: 30 remaining days sends the URL, 31 does not. The
            ' product ID is appended after an underscore, e.g. base URL plus "_" plus ProID.
            If og_License.GetExpiryDays <= 30 Then
               Dim URL As String = clsApp.Application.ExitURL_Exp() & "_" & og_License.ProID
               wp_ProcessInfo(URL)
            End If
         End If
         ' This second delete is outside the inner Try, so an exception here goes to the outer
         ' handler and Application.Exit below is not reached.
         If System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS") Then
            System.IO.Directory.Delete("C:\Temp\TimeTracker_DMS", 1)
         End If
         ' Application.Exit closes every open form, including the MDI children opened from this
         ' window.
         System.Windows.Forms.Application.Exit()
      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
      End Try
   End Sub
    Private Sub frmMainEnterprise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor is reset at the end of the method; because every exception is caught
        ' below, the reset runs on failure as well.
        Cursor = Cursors.WaitCursor
        Try
            ' The logout timer starts enabled for everyone and is switched off again just below
            ' for the sysadmin login.
            tmrlogout.Enabled = True
            ' An employee ID of -1 is handled as the sysadmin login: it gets a fixed display name,
            ' no logout timer and the upgrade and sysadmin menus.
            If gl_EmpID = -1 Then

                gs_EmpName = " sysadmin "
                tmrlogout.Enabled = False
                UpgradeDatabaseToolStripMenuItem.Visible = True
                tsmSysAdmin.Visible = True
                ' Only edition 3 changes the sysadmin menus; other editions keep the designer
                ' defaults for these tools.
                Select Case lg_Edition
                    Case 3
                        utmMenu.Tools.Item("mnuSysadminCreateDatabase").SharedProps.Enabled = True
                        utmMenu.Tools.Item("mnuAdminData").SharedProps.Enabled = False
                        tsmCreateDatabase.Visible = True
                        tsmiData.Visible = False
                End Select
            End If
            ' Built after the name is chosen, so a sysadmin title ends with "[ sysadmin ]", spaces
            ' included.
            Me.Text = Product_Name & " - " & Product_Version & " " & Product_Edition & " [" & gs_EmpName & "]"
            If gl_EmpID <> -1 Then
                tsmSysAdmin.Visible = False
                Select Case lg_Edition
                    Case 3
                        utmMenu.Tools.Item("mnuAdminData").SharedProps.Enabled = True
                        utmMenu.Tools.Item("mnuAdminDataRestore").SharedProps.Enabled = False
                        tsmiData.Visible = True
                        tsmiRestore.Visible = False
                    Case 5
                        utmMenu.Tools.Item("mnuAdminDataRestore").SharedProps.Enabled = False
                        tsmiRestore.Visible = False
                End Select
                ' Runs before the dashboard choice below, which reads the enabled state of
                ' mnuOrgReportsDashboard.
                gp_CheckViewRights(gl_EmpID)
                ' Editions 1, 2 and 8 always open a Lite dashboard; every other edition goes
                ' through the pending-task branch and may open nothing.
                If lg_Edition = 1 Or lg_Edition = 8 Or lg_Edition = 2 Then
                    Try
                        ' An enabled organisation-dashboard tool selects the organisation Lite
                        ' dashboard, otherwise the personal one is opened.
                        If utmMenu.Tools.Item("mnuOrgReportsDashboard").SharedProps.Enabled Then

                            ' A form already held in the shared field is focused instead of
                            ' creating a second copy.
                            If IsNothing(objfrmLiteDashboard) Then
                                objfrmLiteDashboard = New frmLiteDashboard
                                objfrmLiteDashboard.MdiParent = ow_Main
                                objfrmLiteDashboard.Show()
                            Else
                                objfrmLiteDashboard.Focus()
                            End If
                        Else
                            If IsNothing(objfrmLiteDashboard_My) Then
                                objfrmLiteDashboard_My = New frmLiteDashboard_My
                                objfrmLiteDashboard_My.MdiParent = ow_Main
                                objfrmLiteDashboard_My.Show()
                            Else
                                objfrmLiteDashboard_My.Focus()
                            End If
                        End If
                    Catch Exp As Exception
                        MsgBox(Exp.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                Else
                    ' When gl_pendingtask is false, no dashboard or popup is opened for these
                    ' editions.
                    If gl_pendingtask Then
                        ' Fills odt_Popup; any row there shows the popup in place of a dashboard.
                        wp_GetCntForPopup()
                        If odt_Popup.Rows.Count > 0 Then
                            ' frmPopup is used through its default instance rather than a stored
                            ' field, unlike the dashboards.
                            frmPopup.MdiParent = ow_Main
                            frmPopup.Show()
                        Else
                            If utmMenu.Tools.Item("mnuOrgReportsDashboard").SharedProps.Enabled Then

                                Try
                                    If IsNothing(objfrmOrgDashboard) Then
                                        objfrmOrgDashboard = New frmOrganizationDashboard
                                        objfrmOrgDashboard.MdiParent = ow_Main
                                        objfrmOrgDashboard.Show()
                                    Else
                                        objfrmOrgDashboard.Focus()
                                    End If
                                Catch Exp As Exception
                                    MsgBox(Exp.Message, MsgBoxStyle.Critical, "TimeTracker")
                                End Try
                            Else
                                If IsNothing(objfrmMyDashboard) Then
                                    objfrmMyDashboard = New frmMyDashboard
                                    objfrmMyDashboard.MdiParent = ow_Main
                                    objfrmMyDashboard.Show()
                                Else
                                    objfrmMyDashboard.Focus()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' The toolstrip item and the utmMenu tool are switched together so both menus agree on
            ' whether attachments are available.
            If DMSEnable Then
                tsmiAttachment.Visible = True
                utmMenu.Tools.Item("mnuAdminAttachment").SharedProps.Enabled = True
            Else
                tsmiAttachment.Visible = False
                utmMenu.Tools.Item("mnuAdminAttachment").SharedProps.Enabled = False
            End If
            wp_setcontroledition()
            ' A session ID is recorded only for non-sysadmin users outside edition 3.
            If lg_Edition = 3 Then
                'do nothing
            Else
                If gl_EmpID = -1 Then
                    'do nothing
                Else
                    ' An ID is fetched only when none is held yet, so a second load in the same
                    ' run keeps and reuses the existing session.
                    If gs_SessionID = "" Then
                        gs_SessionID = og_License.GetSessionID()
                        wp_updatesessionID()
                    End If
                End If
            End If
            ' Uses the same gs_EmpName as the title, so the sysadmin caption also carries the
            ' padded name.
            utmMenu.Tools("mnuUserName").SharedProps.Caption = "Logged in as " & gs_EmpName
            Me.Icon = My.Resources.TT_Logo_2026_New
        Catch ex As Exception
            ' The caption names this routine so load failures can be told apart from the generic
            ' message boxes elsewhere.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmMain_Load()")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the timesheet as an MDI child of ow_Main on first use and only focuses it on later
    ''' clicks, so one instance is kept in objfrmTimeSheet.
    ''' </summary>
    Private Sub tsmiDTimesheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDTimesheet.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmTimeSheet) Then
                objfrmTimeSheet = New frmTimeSheet
                objfrmTimeSheet.MdiParent = ow_Main
                objfrmTimeSheet.Show()
            Else
                objfrmTimeSheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same single-instance pattern, held in objfrmSubmitTimesheet.
    ''' </summary>
    Private Sub tsmiSubmitTimesheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSubmitTimesheet.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmSubmitTimesheet) Then
                objfrmSubmitTimesheet = New frmSubmitTimesheet
                objfrmSubmitTimesheet.MdiParent = ow_Main
                objfrmSubmitTimesheet.Show()
            Else
                objfrmSubmitTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Unlike most handlers here, a new form is created on every click with this window as parent,
    ''' so several leave-request windows can be open at once.
    ''' </summary>
    Private Sub tsmiLeaveRequest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiLeaveRequest.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim _objfrmRequestLeave As New frmRequestLeave
            _objfrmRequestLeave.MdiParent = Me
            ' The value 3 is set before Show so the form already has it when it loads.
            _objfrmRequestLeave.LoadRequestLeave = 3
            _objfrmRequestLeave.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Also creates a fresh form per click; LoadExpDetail is set to 4 before Show so the form's
    ''' load sees it.
    ''' </summary>
    Private Sub tsmiExpenseDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiExpenseDetail.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim _objExpense As New frmExpense
            _objExpense.MdiParent = Me
            _objExpense.LoadExpDetail = 4
            _objExpense.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Single-instance pattern again, held in objfrmSubmitExpense with ow_Main as parent.
    ''' </summary>
    Private Sub tsmiExpenseSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiExpenseSubmit.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmSubmitExpense) Then
                objfrmSubmitExpense = New frmSubmitExpense
                objfrmSubmitExpense.MdiParent = ow_Main
                objfrmSubmitExpense.Show()
            Else
                objfrmSubmitExpense.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reuses objfrmMonthview when set; otherwise creates and shows it under ow_Main.
    ''' </summary>
    Private Sub tsmiMonthView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMonthView.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmMonthview) Then
                objfrmMonthview = New frmMonthView
                objfrmMonthview.MdiParent = ow_Main
                objfrmMonthview.Show()
            Else
                objfrmMonthview.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The forgot-timesheet request form is kept in one shared field and focused on repeat clicks.
    ''' </summary>
    Private Sub tsmiForgotTimesheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiForgotTimesheet.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmForgotTimesheetRequest) Then
                objfrmForgotTimesheetRequest = New frmForgotTimesheetRequest
                objfrmForgotTimesheetRequest.MdiParent = ow_Main
                objfrmForgotTimesheetRequest.Show()
            Else
                objfrmForgotTimesheetRequest.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same single-instance pattern for the personal report form.
    ''' </summary>
    Private Sub tsmiMyReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMyReport.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmMyReport) Then
                objfrmMyReport = New frmMyReport
                objfrmMyReport.MdiParent = ow_Main
                objfrmMyReport.Show()
            Else
                objfrmMyReport.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same single-instance pattern, held in objfrmMyMIS.
    ''' </summary>
    Private Sub tsmiMyMIS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMyMIS.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmMyMIS) Then
                objfrmMyMIS = New frmMyMIS
                objfrmMyMIS.MdiParent = ow_Main
                objfrmMyMIS.Show()
            Else
                objfrmMyMIS.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens or focuses the single profile form under ow_Main.
    ''' </summary>
    Private Sub tsmiMyProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMyProfile.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmMyProfile) Then
                objfrmMyProfile = New frmMyProfile
                objfrmMyProfile.MdiParent = ow_Main
                objfrmMyProfile.Show()
            Else
                objfrmMyProfile.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The change-password form follows the same pattern, so a second click focuses the open
    ''' window.
    ''' </summary>
    Private Sub tsmiChangePassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiChangePassword.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmChangePassword) Then
                objfrmChangePassword = New frmChangePassword
                objfrmChangePassword.MdiParent = ow_Main
                objfrmChangePassword.Show()
            Else
                objfrmChangePassword.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Despite its name, this routine handles clicks on tsmiPMTmsDetails and opens the PM timesheet
    ''' details form.
    ''' </summary>
    Private Sub tsmiAppTimesheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPMTmsDetails.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmPMTimesheetDetail) Then
                objfrmPMTimesheetDetail = New frmPMTimesheetDetails
                objfrmPMTimesheetDetail.MdiParent = ow_Main
                objfrmPMTimesheetDetail.Show()
            Else
                objfrmPMTimesheetDetail.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Last of the single-instance handlers, holding the PM month view in objfrmPMMonthview.
    ''' </summary>
    Private Sub tsmiPMMonthview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPMMonthview.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmPMMonthview) Then
                objfrmPMMonthview = New frmPMMonthview
                objfrmPMMonthview.MdiParent = ow_Main
                objfrmPMMonthview.Show()
            Else
                objfrmPMMonthview.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

End Class
