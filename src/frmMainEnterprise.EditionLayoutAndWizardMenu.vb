' Hides the menu entries that the current edition does not offer, then adjusts the system-admin
' and licence-dependent admin entries, and opens the wizard and pending-task forms as MDI children
' of ow_Main. Every feature is hidden twice: once as a toolbar tool looked up by string key in
' utmMenu.Tools, and once as a ToolStrip item (the tsmi fields). A change to one menu therefore
' needs the matching change in the other. The choices rest on shared state read from other
' modules: modLogin.lg_Edition, modLogin.lg_LicenseType and ObjectForm.gl_EmpID. The wizard
' handler keeps its single open form in ObjectForm.objfrmWizard.
Partial Public Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

#Region " WorkProfile "

    ''' <summary>
    ''' Applies edition and licence rules to the menus in three stages: an edition switch, then the
    ''' sysadmin check, then the licence and restore checks. Inside the switch, items are only ever
    ''' set to hidden, never shown. Any exception from any step jumps straight to the Catch, so the
    ''' later steps, including the sysadmin and licence adjustments, are not applied on that call.
    ''' </summary>
    Private Sub wp_setcontroledition()
        Try
            ' An edition value that matches none of the Case labels hides nothing here, but it
            ' still goes through the sysadmin and licence checks after End Select.
            Select Case modLogin.lg_Edition
                ' Professional hides the widest set of items in this switch: all personal entries,
                ' project manager, report manager, adhoc group, every master, the organisation and
                ' admin entries, and change password.
                Case modLogin.eEdition.eProfessional
                    Me.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyProfile").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyReportsMIS").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyPendingTask").SharedProps.Visible = False

                    ' These ToolStrip items mirror the toolbar tools hidden just above, so the
                    ' feature disappears from both menus.
                    Me.tsmiSubmitTimesheet.Visible = False
                    Me.tsmiForgotTimesheet.Visible = False
                    Me.tsmiExpense.Visible = False
                    Me.tsmiLeave.Visible = False
                    Me.tsmiMyMIS.Visible = False
                    Me.tsmiMyProfile.Visible = False
                    Me.tsmiPendingTask.Visible = False

                    Me.tsmiEntProjectMngr.Visible = False
                    Me.utmMenu.Tools("mnuProjectManager").SharedProps.Visible = False

                    Me.tsmiReprtMngr.Visible = False
                    Me.utmMenu.Tools("mnuReportManager").SharedProps.Visible = False

                    Me.tsmiAdhocGroup.Visible = False
                    Me.utmMenu.Tools("mnuAdhocGroup").SharedProps.Visible = False

                    ' Professional also hides the employee and task masters, which Standard and
                    ' Enterprise leave visible.
                    Me.utmMenu.Tools("mnuMasterEmployee").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterSubTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterWork").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterHoliday").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterParameter").SharedProps.Visible = False
                    Me.tsmiMEmployee.Visible = False
                    Me.tsmiTask.Visible = False
                    Me.tsmiSubTask.Visible = False
                    Me.tsmiMWork.Visible = False
                    Me.tsmiMHoliday.Visible = False
                    Me.tsmiMLeave.Visible = False
                    Me.tsmiMParameter.Visible = False

                    ' The organisation reports tool here uses the key mnuOrgReports with
                    ' tsmiOrgReports; the later editions use mnuOrgReportsMIS with tsmiOrgMIS.
                    Me.utmMenu.Tools("mnuOrgTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgReports").SharedProps.Visible = False


                    Me.tsmiOrgTimesheet.Visible = False
                    Me.tsmiOrgExpense.Visible = False
                    Me.tsmiOrgLeave.Visible = False
                    Me.tsmiOrgReports.Visible = False

                    ' Registered-to settings are not hidden in this edition, while Standard hides
                    ' them.
                    Me.utmMenu.Tools("mnuAdminProfileRights").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminAttachment").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminSettingsDbSettings").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminForceLogout").SharedProps.Visible = False
                    Me.tsmiProfileRights.Visible = False
                    Me.tsmiAttachment.Visible = False
                    Me.tsmiIniSettings.Visible = False
                    Me.tsmiforcelogout.Visible = False

                    ' Change password is hidden in this edition and in no other case of the
                    ' switch.
                    Me.utmMenu.Tools("mnuUserChangePassword").SharedProps.Visible = False
                    Me.tsmiChangePassword.Visible = False


                ' Standard hides the same personal, project, report and adhoc items as
                ' Professional, but it keeps the employee and task masters and change password
                ' visible.
                Case modLogin.eEdition.eStandard
                    Me.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyProfile").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyReportsMIS").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyPendingTask").SharedProps.Visible = False

                    Me.tsmiSubmitTimesheet.Visible = False
                    Me.tsmiForgotTimesheet.Visible = False
                    Me.tsmiExpense.Visible = False
                    Me.tsmiLeave.Visible = False
                    Me.tsmiMyMIS.Visible = False
                    Me.tsmiMyProfile.Visible = False
                    Me.tsmiPendingTask.Visible = False

                    Me.utmMenu.Tools("mnuProjectManager").SharedProps.Visible = False
                    Me.tsmiEntProjectMngr.Visible = False

                    Me.utmMenu.Tools("mnuReportManager").SharedProps.Visible = False
                    Me.tsmiReprtMngr.Visible = False

                    Me.utmMenu.Tools("mnuAdhocGroup").SharedProps.Visible = False
                    Me.tsmiAdhocGroup.Visible = False

                    Me.utmMenu.Tools("mnuMasterSubTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterWork").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterHoliday").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterParameter").SharedProps.Visible = False
                    Me.tsmiSubTask.Visible = False
                    Me.tsmiMWork.Visible = False
                    Me.tsmiMHoliday.Visible = False
                    Me.tsmiMLeave.Visible = False
                    Me.tsmiMParameter.Visible = False

                    Me.utmMenu.Tools("mnuOrgTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgReportsMIS").SharedProps.Visible = False
                    Me.tsmiOrgTimesheet.Visible = False
                    Me.tsmiOrgExpense.Visible = False
                    Me.tsmiOrgLeave.Visible = False
                    Me.tsmiOrgMIS.Visible = False

                    ' Standard hides profile rights, attachment, database settings, registered-to
                    ' and force logout on the toolbar. On the ToolStrip side, only the attachment
                    ' item is hidden here.
                    Me.utmMenu.Tools("mnuAdminProfileRights").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminAttachment").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminSettingsDbSettings").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminSettingsRegisteredTo").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminForceLogout").SharedProps.Visible = False
                    Me.tsmiAttachment.Visible = False

                ' Enterprise hides the same set as Standard, except that the database-settings and
                ' registered-to tools stay visible. It also hides the free-software help entry.
                Case modLogin.eEdition.eEnterprise
                    Me.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyProfile").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyReportsMIS").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyPendingTask").SharedProps.Visible = False

                    Me.tsmiSubmitTimesheet.Visible = False
                    Me.tsmiForgotTimesheet.Visible = False
                    Me.tsmiExpense.Visible = False
                    Me.tsmiLeave.Visible = False
                    Me.tsmiMyMIS.Visible = False
                    Me.tsmiMyProfile.Visible = False
                    Me.tsmiPendingTask.Visible = False

                    Me.utmMenu.Tools("mnuProjectManager").SharedProps.Visible = False
                    Me.tsmiEntProjectMngr.Visible = False

                    Me.utmMenu.Tools("mnuReportManager").SharedProps.Visible = False
                    Me.tsmiReprtMngr.Visible = False

                    Me.utmMenu.Tools("mnuAdhocGroup").SharedProps.Visible = False
                    Me.tsmiAdhocGroup.Visible = False

                    Me.utmMenu.Tools("mnuMasterSubTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterWork").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterHoliday").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterParameter").SharedProps.Visible = False
                    Me.tsmiSubTask.Visible = False
                    Me.tsmiMWork.Visible = False
                    Me.tsmiMHoliday.Visible = False
                    Me.tsmiMLeave.Visible = False
                    Me.tsmiMParameter.Visible = False

                    Me.utmMenu.Tools("mnuOrgTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgReportsMIS").SharedProps.Visible = False
                    Me.tsmiOrgTimesheet.Visible = False
                    Me.tsmiOrgExpense.Visible = False
                    Me.tsmiOrgLeave.Visible = False
                    Me.tsmiOrgMIS.Visible = False

                    Me.utmMenu.Tools("mnuAdminProfileRights").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminAttachment").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuAdminForceLogout").SharedProps.Visible = False
                    Me.tsmiAttachment.Visible = False

                    ' Free-software help is hidden in every case except Professional and Standard.
                    Me.utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False

                ' Silver leaves the project-manager entry visible. It hides only some of that
                ' entry's expense, leave, MIS and master tools, along with the report manager and
                ' adhoc group.
                Case modLogin.eEdition.eSilver
                    Me.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyProfile").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyReportsMIS").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyPendingTask").SharedProps.Visible = False

                    Me.tsmiSubmitTimesheet.Visible = False
                    Me.tsmiForgotTimesheet.Visible = False
                    Me.tsmiExpense.Visible = False
                    Me.tsmiLeave.Visible = False
                    Me.tsmiMyMIS.Visible = False
                    Me.tsmiMyProfile.Visible = False
                    Me.tsmiPendingTask.Visible = False

                    Me.utmMenu.Tools("mnuReportManager").SharedProps.Visible = False
                    Me.tsmiReprtMngr.Visible = False

                    Me.utmMenu.Tools("mnuAdhocGroup").SharedProps.Visible = False
                    Me.tsmiAdhocGroup.Visible = False

                    ' Inside the project-manager menu these four tools are hidden, so its other
                    ' tools remain available in Silver.
                    Me.utmMenu.Tools("mnuPMExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMReportsMIS").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMMaster").SharedProps.Visible = False

                    Me.tsmiPExpense.Visible = False
                    Me.tsmiPLeave.Visible = False
                    Me.tsmiPMMIS.Visible = False
                    Me.tsmiProMaster.Visible = False

                    ' The holiday master is not in this list, so it stays visible in Silver,
                    ' unlike Standard and Enterprise.
                    Me.utmMenu.Tools("mnuMasterSubTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterWork").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterParameter").SharedProps.Visible = False
                    Me.tsmiSubTask.Visible = False
                    Me.tsmiMWork.Visible = False
                    Me.tsmiMLeave.Visible = False
                    Me.tsmiMParameter.Visible = False

                    Me.utmMenu.Tools("mnuOrgTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgReportsMIS").SharedProps.Visible = False
                    Me.tsmiOrgTimesheet.Visible = False
                    Me.tsmiOrgExpense.Visible = False
                    Me.tsmiOrgLeave.Visible = False
                    Me.tsmiOrgMIS.Visible = False

                    ' Attachment is the only admin item hidden in Silver, so profile rights,
                    ' database settings and force logout keep their state.
                    Me.utmMenu.Tools("mnuAdminAttachment").SharedProps.Visible = False
                    Me.tsmiAttachment.Visible = False

                    Me.utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False

                ' eSilver_rui is the first case that leaves submit timesheet, profile, MIS and
                ' pending task visible in the personal menu. It hides only forgot-timesheet,
                ' expense and leave there.
                Case modLogin.eEdition.eSilver_rui
                    Me.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyLeave").SharedProps.Visible = False

                    Me.tsmiForgotTimesheet.Visible = False
                    Me.tsmiExpense.Visible = False
                    Me.tsmiLeave.Visible = False

                    Me.utmMenu.Tools("mnuAdhocGroup").SharedProps.Visible = False
                    Me.tsmiAdhocGroup.Visible = False

                    ' Project-manager expense, leave and master are hidden, but the
                    ' project-manager MIS tool stays visible, unlike in Silver.
                    Me.utmMenu.Tools("mnuPMExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMMaster").SharedProps.Visible = False

                    Me.tsmiPExpense.Visible = False
                    Me.tsmiPLeave.Visible = False
                    Me.tsmiProMaster.Visible = False

                    ' The mnuRM group loses its expense, leave and master tools plus the
                    ' forgot-timesheet approval tool, each matched by a tsmiRM item below.
                    Me.utmMenu.Tools("mnuRMExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuRMLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuRMMaster").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuRMTimesheetApproveForgotTimesheet").SharedProps.Visible = False

                    Me.tsmiRMExpense.Visible = False
                    Me.tsmiRMLeave.Visible = False
                    Me.tsmiRMMaster.Visible = False
                    Me.tsmiRMTmsAppFrgtTms.Visible = False


                    ' Only the sub-task and work masters are hidden, so employee, task, holiday,
                    ' leave and parameter masters remain.
                    Me.utmMenu.Tools("mnuMasterSubTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterWork").SharedProps.Visible = False

                    Me.tsmiSubTask.Visible = False
                    Me.tsmiMWork.Visible = False

                    ' Organisation timesheet and reports stay visible; only organisation expense
                    ' and leave are hidden.
                    Me.utmMenu.Tools("mnuOrgExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgLeave").SharedProps.Visible = False

                    Me.tsmiOrgExpense.Visible = False
                    Me.tsmiOrgLeave.Visible = False

                    Me.utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False

                ' eGold_rui hides exactly the same items as the eSilver_rui case, so this switch
                ' makes no distinction between the two editions.
                Case modLogin.eEdition.eGold_rui
                    Me.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMyLeave").SharedProps.Visible = False

                    Me.tsmiForgotTimesheet.Visible = False
                    Me.tsmiExpense.Visible = False
                    Me.tsmiLeave.Visible = False

                    Me.utmMenu.Tools("mnuAdhocGroup").SharedProps.Visible = False
                    Me.tsmiAdhocGroup.Visible = False

                    Me.utmMenu.Tools("mnuPMExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuPMMaster").SharedProps.Visible = False

                    Me.tsmiPExpense.Visible = False
                    Me.tsmiPLeave.Visible = False
                    Me.tsmiProMaster.Visible = False

                    Me.utmMenu.Tools("mnuRMExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuRMLeave").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuRMMaster").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuRMTimesheetApproveForgotTimesheet").SharedProps.Visible = False

                    Me.tsmiRMExpense.Visible = False
                    Me.tsmiRMLeave.Visible = False
                    Me.tsmiRMMaster.Visible = False
                    Me.tsmiRMTmsAppFrgtTms.Visible = False


                    Me.utmMenu.Tools("mnuMasterSubTask").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuMasterWork").SharedProps.Visible = False

                    Me.tsmiSubTask.Visible = False
                    Me.tsmiMWork.Visible = False

                    Me.utmMenu.Tools("mnuOrgExpense").SharedProps.Visible = False
                    Me.utmMenu.Tools("mnuOrgLeave").SharedProps.Visible = False

                    Me.tsmiOrgExpense.Visible = False
                    Me.tsmiOrgLeave.Visible = False

                    Me.utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False

                ' Gold hides nothing but free-software help, leaving every other item in whatever
                ' state it already had.
                Case modLogin.eEdition.eGold
                    Me.utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False


            End Select

            ' The sysadmin menu is shown when gl_EmpID equals -1 and hidden for any other value.
            ' Unlike the edition switch, this step sets visibility both ways, so it overrides any
            ' earlier state of that tool.
            If ObjectForm.gl_EmpID = -1 Then
                Me.utmMenu.Tools("mnuSysadmin").SharedProps.Visible = True
            Else
                Me.utmMenu.Tools("mnuSysadmin").SharedProps.Visible = False
            End If
            ' Under the ASP licence type, the data and attachment admin tools are hidden
            ' regardless of edition. This repeats the attachment hiding done by several edition
            ' cases.
            If modLogin.lg_LicenseType = modLogin.eLicenseType.ASP Then
                Me.utmMenu.Tools("mnuAdminData").SharedProps.Visible = False
                Me.utmMenu.Tools("mnuAdminAttachment").SharedProps.Visible = False
                ' This test and the next compare lg_Edition with members of modLogin.eProdServID
                ' rather than eEdition, so they match on the underlying numeric value. The
                ' control-panel tool is hidden only when both the ASP licence and one of these two
                ' values apply.
                If ((modLogin.lg_Edition = modLogin.eProdServID.eEnterprise) Or (modLogin.lg_Edition = modLogin.eProdServID.eProfessional)) = True Then
                    Me.utmMenu.Tools("mnuAdminSettingsControlPanel").SharedProps.Visible = False
                End If
            End If

            ' Data restore is hidden for these two edition values under any licence type, after
            ' all the edition and licence steps have run.
            If (modLogin.lg_Edition = modLogin.eProdServID.eProfessional Or modLogin.lg_Edition = modLogin.eProdServID.eSilver) Then
                Me.utmMenu.Tools("mnuAdminDataRestore").SharedProps.Visible = False
            End If


        Catch ex As Exception
            ' The error is only shown to the user and not rethrown, so the form keeps running with
            ' whatever visibility changes were made before the failing step.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Keeps at most one wizard open through the shared ObjectForm.objfrmWizard reference. When it
    ''' is Nothing, a new wizard is created and shown; otherwise the existing one is focused.
    ''' Reopening after a close depends on that reference being set back to Nothing; while it still
    ''' holds a form, this handler only focuses it.
    ''' </summary>
    Private Sub WizardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardToolStripMenuItem.Click

        Try
            If IsNothing(ObjectForm.objfrmWizard) Then
                ObjectForm.objfrmWizard = New frmWizard
                ' The MDI parent is assigned before Show so the wizard opens inside the ow_Main
                ' window instead of as a separate top-level window.
                ObjectForm.objfrmWizard.MdiParent = ow_Main
                ObjectForm.objfrmWizard.Show()
            Else
                ObjectForm.objfrmWizard.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each click uses the same frmPopup reference, making it an MDI child of ow_Main and showing
    ''' it; no check is made for whether it is already open.
    ''' </summary>
    Private Sub tsmiPendingTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPendingTask.Click
        Try
            frmPopup.MdiParent = ow_Main
            frmPopup.Show()
        Catch ex As Exception
            ' Failures while opening the popup are reported in the same critical message box as
            ' the other handlers and are not rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
End Class
