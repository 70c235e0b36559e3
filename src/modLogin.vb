''' <summary>
''' Holds the shared login and session state and the rights checks used after a user logs in.
''' gp_CheckViewRights reads every ProfileRights row for ObjectForm.gl_ProfileID and turns each
''' prCanView flag into the Enabled state of matching menu items on frmMainEnterprise. The
''' gp_CheckModuleRights overloads each read one row for a module and return its add, edit, print,
''' delete, cancel or export flags through ByRef arguments. Further helpers build date ranges and
''' write, clear or read the employee's session id through clsDataStore.Access. The eModules numbers
''' must equal the modID values stored in ProfileRights, and ObjectForm.gl_ProfileID and gl_EmpID
''' must be set before any of these routines runs.
''' </summary>
Module modLogin
    ''' <summary>
    ''' Public module field, so a single edition value is shared by the whole application; the
    ''' eProdServID members are built to be compared with it.
    ''' </summary>
    Public lg_Edition As Long
    ''' <summary>
    ''' Public and shared like lg_Edition; nothing in this module assigns or reads it.
    ''' </summary>
    Public lg_LicenseType As Long
    ''' <summary>
    ''' The session routines below read and write gs_SessionID, not this field, so changing one does
    ''' not change the other.
    ''' </summary>
    Public log_SessionID As String

    ''' <summary>
    ''' Public and not Const, so any code can change this value after it is set to 25 here.
    ''' </summary>
    Public gl_DataLock As Long = 25


    ''' <summary>
    ''' Rights come from ObjectForm.gl_ProfileID, not from a value built here. Only rows whose modID
    ''' matches one of the cases change anything. Menu items for modules with no row, or with a
    ''' modID the Select does not list, keep whatever Enabled state they already had. The menu must
    ''' therefore start in a known state before this runs. There is no Try block, so a database
    ''' error or a null flag goes to the caller.
    ''' </summary>
    Public Sub gp_CheckViewRights(ByVal ProfileID As Long)

        Dim bl_CanView As Boolean
        Dim i_cnt As Integer
        Dim l_ModID As Long
        Dim s_Sql As String
        Dim dt As New DataTable

        ' i_cnt is the row index. It runs in step with the For Each loop and is the only way the
        ' loop body reaches the current row.
        i_cnt = 0

        ' ORDER BY modID does not change the outcome, because each case sets its items on its own.
        ' If a profile had two rows for the same modID, the later row would win.
        s_Sql = "SELECT modID, prCanView from ProfileRights  WHERE profID = " & ObjectForm.gl_ProfileID & " ORDER BY modID "
        dt = clsDataStore.Access.FillStatement(s_Sql)
        For Each dr As DataRow In dt.Rows

            ' The row is read by index i_cnt, not through dr. A DBNull in modID or prCanView fails
            ' the implicit conversion here and ends the whole pass.
            l_ModID = dt.Rows(i_cnt).Item("modID")
            bl_CanView = dt.Rows(i_cnt).Item("prCanView")

            ' Each case compares against an eModules value, so the enum numbers must stay equal to
            ' the modID numbers in the table. Case order does not matter because no two cases
            ' share a value.
            Select Case l_ModID

                Case eModules.My_Timesheet_Details
                    If bl_CanView = True Then
                        ' Tools looks up the menu tool by its key string, so each key here must
                        ' match the key defined on the menu. Setting Enabled on SharedProps
                        ' changes every instance of that tool on the menu.
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetDetails").SharedProps.Enabled = False
                    End If

                Case eModules.My_Timesheet_Submit
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Enabled = False
                    End If

                Case eModules.My_Leave_Request
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyLeaveRequest").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyLeaveRequest").SharedProps.Enabled = False
                    End If

                Case eModules.My_Expense_Detail
                    If bl_CanView = True Then
                        ' These keys are used exactly as spelled. Renaming the tool on the menu
                        ' without changing this string would break the lookup.
                        frmMainEnterprise.utmMenu.Tools("mnuMyEpenseDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyEpenseDetails").SharedProps.Enabled = False
                    End If

                Case eModules.My_Expense_Submit
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyEpenseSubmit").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyEpenseSubmit").SharedProps.Enabled = False
                    End If

                Case eModules.ReportingManager_Timesheet_Approve
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetApprove").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetApprove").SharedProps.Enabled = False
                    End If

                Case eModules.ReportingManager_Leave_Approve
                    If bl_CanView = True Then
                        ' This module drives two separate items, a strip menu item and a menu
                        ' tool. Both are set on each branch so they always show the same state.
                        frmMainEnterprise.tsmiRMLvApprove.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuRMLeaveApprove").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiRMLvApprove.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuRMLeaveApprove").SharedProps.Enabled = False
                    End If

                Case eModules.ReportingManager_Expense_Approve
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMExpenseApprove").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMExpenseApprove").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Master_Project
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMMasterProject").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMMasterProject").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Master_Work
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMMasterWork").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMMasterWork").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Master_Employee
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMMasterEmployee").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMMasterEmployee").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Master_Parameter
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterParameter").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterParameter").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Master_Project
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterProject").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterProject").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Master_Work
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterWork").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterWork").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Master_Task
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterTask").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterTask").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Master_SubTask
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterSubTask").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterSubTask").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Master_Leave
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterLeave").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterLeave").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Timesheet_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuOrgTimesheetDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuOrgTimesheetDetails").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Timesheet_Monthview
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuOrgTimesheetMonthview").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuOrgTimesheetMonthview").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Expense_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuOrgExpenseDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuOrgExpenseDetails").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Leave_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.tsmiOrgLeaveDetails.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuOrgLeaveDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiOrgLeaveDetails.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuOrgLeaveDetails").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_Report
                    If bl_CanView = True Then
                        ' One right controls two tools: the report entry and the dashboard entry
                        ' are enabled or disabled together.
                        frmMainEnterprise.utmMenu.Tools("mnuOrgReportsReport").SharedProps.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuOrgReportsDashboard").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuOrgReportsReport").SharedProps.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuOrgReportsDashboard").SharedProps.Enabled = False
                    End If

                Case eModules.Organization_MIS
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuOrgReportsMIS").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuOrgReportsMIS").SharedProps.Enabled = False
                    End If

                Case eModules.AdhocGroup_Timesheet
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdhocGroupTimesheet").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdhocGroupTimesheet").SharedProps.Enabled = False
                    End If

                Case eModules.AdhocGroup_Monthview
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdhocGroupMonthview").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdhocGroupMonthview").SharedProps.Enabled = False
                    End If

                Case eModules.Admin_ProfileRights
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdminProfileRights").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdminProfileRights").SharedProps.Enabled = False
                    End If


                ' Organization_Master_Employee (28) comes after Admin_ProfileRights (26) here.
                ' Select Case matches by value, so this placement has no effect.
                Case eModules.Organization_Master_Employee
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterEmployee").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterEmployee").SharedProps.Enabled = False
                    End If


                Case eModules.Organization_Master_Holiday
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMasterHoliday").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMasterHoliday").SharedProps.Enabled = False
                    End If

                Case eModules.My_Timesheet_Monthview
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetMonthview").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetMonthview").SharedProps.Enabled = False
                    End If

                Case eModules.My_Timesheet_ForgotTimesheet
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetForgotTimesheet").SharedProps.Enabled = False
                    End If

                Case eModules.My_Report
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyReportsReport").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyReportsReport").SharedProps.Enabled = False
                    End If

                Case eModules.My_MIS
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyReportsMIS").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyReportsMIS").SharedProps.Enabled = False
                    End If

                Case eModules.My_MyProfile
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyProfile").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyProfile").SharedProps.Enabled = False
                    End If


                Case eModules.My_ChangePassword
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuMyChangePassword").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuMyChangePassword").SharedProps.Enabled = False
                    End If


                Case eModules.ProjectManager_Timesheet_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMTimesheetDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMTimesheetDetails").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Timesheet_Monthview
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMTimesheetMonthview").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMTimesheetMonthview").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Expense_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMExpenseDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMExpenseDetails").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Leave_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMLeaveDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMLeaveDetails").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_Report
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMReportsReport").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMReportsReport").SharedProps.Enabled = False
                    End If

                Case eModules.ProjectManager_MIS
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuPMReportsMIS").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuPMReportsMIS").SharedProps.Enabled = False
                    End If

                Case eModules.ReportingManager_Timesheet_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetDetails").SharedProps.Enabled = False
                    End If


                Case eModules.ReportingManager_Timesheet_Monthview
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetMonthview").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetMonthview").SharedProps.Enabled = False
                    End If

                ' ApproveForgotTimesheet is numbered 46 in eModules, after the gap that follows
                ' 42. Rows with modID 43 to 45 match no case and change nothing.
                Case eModules.ReportingManager_Timesheet_ApproveForgotTimesheet
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetApproveForgotTimesheet").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMTimesheetApproveForgotTimesheet").SharedProps.Enabled = False
                    End If


                Case eModules.ReportingManager_Expense_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.tsmiRMExpDetails.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuRMExpenseDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiRMExpDetails.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuRMExpenseDetails").SharedProps.Enabled = False
                    End If


                ' The enum member name is used exactly as it stands in eModules.
                Case eModules.ReportingManaer_Leave_Details
                    If bl_CanView = True Then
                        frmMainEnterprise.tsmiRMLvDetails.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuRMLeaveDetails").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiRMLvDetails.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuRMLeaveDetails").SharedProps.Enabled = False
                    End If


                Case eModules.ReportingManager_Master_Employee
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMMasterEmployee").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMMasterEmployee").SharedProps.Enabled = False
                    End If

                Case eModules.ReportingManager_Report
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMReportsReport").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMReportsReport").SharedProps.Enabled = False
                    End If

                Case eModules.ReportingManager_MIS
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuRMReportsMIS").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuRMReportsMIS").SharedProps.Enabled = False
                    End If

                Case eModules.My_PendingTask
                    If bl_CanView = True Then
                        ' Besides the menu tool, this case records the right in
                        ' ObjectForm.gl_pendingtask for other code to read. The flag is written on
                        ' both branches, so a value left by an earlier profile is overwritten.
                        ObjectForm.gl_pendingtask = True
                        frmMainEnterprise.utmMenu.Tools("mnuMyPendingTask").SharedProps.Enabled = True
                    Else
                        ObjectForm.gl_pendingtask = False
                        frmMainEnterprise.utmMenu.Tools("mnuMyPendingTask").SharedProps.Enabled = False
                    End If


                ' wf_GetRightsRegistration reads the same prCanView flag on its own.
                Case eModules.Admin_Settings_RegisterTo
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdminSettingsRegisteredTo").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdminSettingsRegisteredTo").SharedProps.Enabled = False
                    End If


                Case eModules.Admin_Settings_ControlPanel
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdminSettingsControlPanel").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdminSettingsControlPanel").SharedProps.Enabled = False
                    End If


                Case eModules.Admin_Data_Backup
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdminDataBackup").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdminDataBackup").SharedProps.Enabled = False
                    End If


                Case eModules.Admin_Data_Restore
                    If bl_CanView = True Then
                        frmMainEnterprise.utmMenu.Tools("mnuAdminDataRestore").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.utmMenu.Tools("mnuAdminDataRestore").SharedProps.Enabled = False
                    End If


                Case eModules.Admin_Attachment_Backup
                    If bl_CanView = True Then
                        ' Both attachment cases and Force_logout each keep a strip menu item and a
                        ' menu tool in step, like the leave and expense cases above.
                        frmMainEnterprise.tsmiAttBackup.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuAdminAttachmentBackup").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiAttBackup.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuAdminAttachmentBackup").SharedProps.Enabled = False
                    End If


                Case eModules.Admin_Attachment_Restore
                    If bl_CanView = True Then
                        frmMainEnterprise.tsmiAttRestore.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuAdminAttachmentRestore").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiAttRestore.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuAdminAttachmentRestore").SharedProps.Enabled = False
                    End If

                Case eModules.Force_logout
                    If bl_CanView = True Then
                        frmMainEnterprise.tsmiforcelogout.Enabled = True
                        frmMainEnterprise.utmMenu.Tools("mnuAdminForceLogout").SharedProps.Enabled = True
                    Else
                        frmMainEnterprise.tsmiforcelogout.Enabled = False
                        frmMainEnterprise.utmMenu.Tools("mnuAdminForceLogout").SharedProps.Enabled = False
                    End If
            End Select

            ' Must stay at the end of the loop body. Without it every pass would reread row 0 and
            ' apply that row's right to every module.
            i_cnt += 1
        Next
    End Sub

    ''' <summary>
    ''' Overload for add and edit rights only. If no row exists for this module and profile, CanAdd
    ''' and CanModify keep the values the caller passed in, so callers should set them first. The
    ''' same holds when an error is caught. Overloads differ only by the number of ByRef flags: 2
    ''' selects this one, 3 adds delete, 4 adds print and delete, 5 adds cancel, and 1 alone selects
    ''' export.
    ''' </summary>
    Public Sub gp_CheckModuleRights(ByVal modID As Long, ByRef CanAdd As Boolean, ByRef CanModify As Boolean)
        Try
            Dim s_SQL As String
            Dim data_table As New DataTable

            s_SQL = "SELECT prCanAdd, prCanEdit FROM ProfileRights " &
                    "WHERE modID = " & modID & " AND profID = " & ObjectForm.gl_ProfileID

            ' The query filters on modID and profID only, so it should return one row for a module
            ' and profile.
            data_table = clsDataStore.Access.FillStatement(s_SQL)
            ' Only the first row is used. Empty results leave every ByRef argument untouched.
            If data_table.Rows.Count > 0 Then
                ' Flags are copied one by one. If prCanEdit held DBNull, CanAdd would already hold
                ' the new value and CanModify would keep the caller's value when the Catch runs.
                CanAdd = data_table.Rows(0)("prCanAdd")
                CanModify = data_table.Rows(0)("prCanEdit")
            End If

            s_SQL = Nothing
            data_table = Nothing
        Catch ex As Exception
            ' The error is shown to the user and not rethrown, so the caller cannot tell a failed
            ' lookup from a missing row.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup with prCanDelete added. A caller passing three flags gets add, modify and delete
    ''' in that order.
    ''' </summary>
    Public Sub gp_CheckModuleRights(ByVal modID As Long, ByRef CanAdd As Boolean, ByRef CanModify As Boolean, ByRef CanDelete As Boolean)
        Try
            Dim dt As New DataTable
            Dim s_SQL As String
            s_SQL = "SELECT prCanAdd, prCanEdit, prCanDelete FROM ProfileRights " &
                    "WHERE modID = " & modID & " AND profID = " & ObjectForm.gl_ProfileID
            dt = clsDataStore.Access.FillStatement(s_SQL)
            If dt.Rows.Count > 0 Then
                CanAdd = dt.Rows(0)("prCanAdd")
                CanModify = dt.Rows(0)("prCanEdit")
                CanDelete = dt.Rows(0)("prCanDelete")
            End If
            s_SQL = Nothing
            dt = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Argument order is CanAdd, CanModify, CanPrint, CanDelete. Print comes before delete here, so
    ''' positional callers must follow this order and not the one in the three-flag overload.
    ''' </summary>
    Public Sub gp_CheckModuleRights(ByVal modID As Long, ByRef CanAdd As Boolean, ByRef CanModify As Boolean, ByRef CanPrint As Boolean, ByRef CanDelete As Boolean)
        Try
            Dim dt As New DataTable
            Dim s_SQL As String

            s_SQL = "SELECT prCanAdd, prCanEdit, prCanPrint, prCanDelete FROM ProfileRights " &
                    "WHERE modID = " & modID & " AND profID = " & ObjectForm.gl_ProfileID

            dt = clsDataStore.Access.FillStatement(s_SQL)
            If dt.Rows.Count > 0 Then
                CanAdd = dt.Rows(0)("prCanAdd")
                CanModify = dt.Rows(0)("prCanEdit")
                CanPrint = dt.Rows(0)("prCanPrint")
                CanDelete = dt.Rows(0)("prCanDelete")
            End If

            s_SQL = Nothing
            dt = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Five-flag form that also returns prCanCancel. Cancel is always the last argument.
    ''' </summary>
    Public Sub gp_CheckModuleRights(ByVal modID As Long, ByRef CanAdd As Boolean, ByRef CanModify As Boolean, ByRef CanPrint As Boolean, ByRef CanDelete As Boolean, ByRef CanCancel As Boolean)
        Try
            Dim dt As New DataTable
            Dim s_SQL As String

            ' The column order in the SELECT does not matter, because each flag is read back by
            ' column name.
            s_SQL = "SELECT prCanAdd, prCanEdit, prCanPrint, prCanDelete, prCanCancel FROM ProfileRights WHERE modID = " & modID & " AND profID = " & ObjectForm.gl_ProfileID


            dt = clsDataStore.Access.FillStatement(s_SQL)
            If dt.Rows.Count > 0 Then
                CanAdd = dt.Rows(0)("prCanAdd")
                CanModify = dt.Rows(0)("prCanEdit")
                CanPrint = dt.Rows(0)("prCanPrint")
                CanDelete = dt.Rows(0)("prCanDelete")
                CanCancel = dt.Rows(0)("prCanCancel")
            End If
            s_SQL = Nothing
            dt = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single-flag overload returning only prCanExport. It is told apart from the add/edit form
    ''' because that form takes two flags.
    ''' </summary>
    Public Sub gp_CheckModuleRights(ByVal modID As Long, ByRef CanExport As Boolean)
        Try
            Dim dt As New DataTable
            Dim s_SQL As String

            s_SQL = "SELECT prCanExport FROM ProfileRights " &
                    "WHERE modID = " & modID & " AND profID = " & ObjectForm.gl_ProfileID
            dt = clsDataStore.Access.FillStatement(s_SQL)
            If dt.Rows.Count > 0 Then
                CanExport = dt.Rows(0)("prCanExport")
            End If
            s_SQL = Nothing
            dt = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Function wf_GetUserID()

        Dim s_answer As Object = ""

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Return s_answer
    End Function

    Public Function wf_GetPassword()

        Dim s_answer As Object = ""

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Return s_answer
    End Function

    Public Function wf_GetURL()

        Dim s_answer As Object = ""

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Return s_answer
    End Function

    ''' <summary>
    ''' Returns the Sunday-to-Saturday week that contains today, with both dates at midnight because
    ''' they are built from Today.
    ''' </summary>
    Public Sub wp_GetCurrentWeekDate(ByRef FromDate As Date, ByRef ToDate As Date)

        Dim ldt_ThisWeekSunDate As Date
        Dim l_DayOfWeek As Long

        Try
            'get Sunday's date
            l_DayOfWeek = Weekday(Today, FirstDayOfWeek.Sunday)
            ' Weekday counts from 1 for Sunday, so subtracting 1 gives the days since Sunday. On a
            ' Wednesday Weekday returns 4, the offset is 3, FromDate is three days back and ToDate
            ' is three days ahead, the Saturday. On a Sunday the offset is 0, so FromDate is
            ' today.
            l_DayOfWeek -= 1

            'FromDate
            ldt_ThisWeekSunDate = Today.AddDays(0 - l_DayOfWeek)
            FromDate = ldt_ThisWeekSunDate

            'ToDate
            ToDate = FromDate.AddDays(6)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full Sunday-to-Saturday week before the current one.
    ''' </summary>
    Public Sub wp_GetLastWeekDate(ByRef FromDate As Date, ByRef ToDate As Date)

        Dim ldt_LastWeekDate As Date
        Dim ldt_ThisWeekSunDate As Date
        Dim l_DayOfWeek As Long

        Try

            'get Sunday's date
            l_DayOfWeek = Weekday(Today, FirstDayOfWeek.Sunday)
            l_DayOfWeek -= 1

            'get Sunday's date
            l_DayOfWeek = Weekday(Today, FirstDayOfWeek.Sunday)
            l_DayOfWeek -= 1

            ' On a Wednesday this week's Sunday is 3 days back. Subtracting 7 puts FromDate 10
            ' days back and ToDate 4 days back, the Saturday just before this week's Sunday.
            ldt_ThisWeekSunDate = Today.AddDays(0 - l_DayOfWeek)
            'get last week's Sunday date
            ldt_LastWeekDate = ldt_ThisWeekSunDate.AddDays(-7)

            FromDate = ldt_LastWeekDate
            ToDate = FromDate.AddDays(6)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first and last day of the current month. Both are built as year/month/day
    ''' strings and then turned into Dates.
    ''' </summary>
    Public Sub wp_GetThisMonthDate(ByRef FromDate As Date, ByRef ToDate As Date)

        Dim ldt_Date, ldt_FromDate, ldt_ToDate As Date
        Dim l_Month, l_Year, l_DaysInMonth As Long

        Try

            l_Month = Today.Month
            l_Year = Today.Year

            ' Assigning the string to a Date uses Visual Basic's implicit String-to-Date
            ' conversion, which parses the text under the current culture's settings.
            ldt_Date = l_Year & "/" & l_Month & "/" & "01"
            ldt_FromDate = ldt_Date
            ' DaysInMonth accounts for leap years. February gives 29 in a leap year and 28
            ' otherwise, and a 30-day month makes the second string end in /30.
            l_DaysInMonth = System.DateTime.DaysInMonth(CInt(l_Year), CInt(l_Month))
            ldt_Date = l_Year & "/" & l_Month & "/" & l_DaysInMonth
            ldt_ToDate = ldt_Date

            FromDate = ldt_FromDate
            ToDate = ldt_ToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Returns the first and last day of the month before the current one.
    ''' </summary>
    Public Sub wp_GetLastMonthDate(ByRef FromDate As Date, ByRef ToDate As Date)

        Dim ldt_FromDate, ldt_ToDate As Date
        Dim ld_Date As Date
        Dim l_Month, l_Year, l_DaysInMonth As Long

        Try

            ' AddMonths(-1) always lands in the previous month; if today's day number does not
            ' exist there, it uses that month's last day. In January it gives December, and the
            ' year drops by one too, so l_Year follows correctly.
            ld_Date = Today.AddMonths(-1)
            l_Month = ld_Date.Month
            l_Year = ld_Date.Year
            ldt_FromDate = l_Year & "/" & l_Month & "/" & "01"


            l_DaysInMonth = System.DateTime.DaysInMonth(CInt(l_Year), CInt(l_Month))
            ldt_ToDate = l_Year & "/" & l_Month & "/" & l_DaysInMonth

            FromDate = ldt_FromDate
            ToDate = ldt_ToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first and last day of the current calendar year. The month and day parts are
    ''' fixed, so only the year comes from today.
    ''' </summary>
    Public Sub wp_GetThisYearDate(ByRef FromDate As Date, ByRef ToDate As Date)

        Dim l_ThisYear As Long

        Try

            l_ThisYear = Today.Year

            FromDate = l_ThisYear & "/01/01"

            ToDate = l_ThisYear & "/12/31"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' AddYears(-1) is used only for its year. Even on 29 February the result keeps the right year,
    ''' because AddYears moves to the 28th of the previous year.
    ''' </summary>
    Public Sub wp_GetLastYearDate(ByRef FromDate As Date, ByRef ToDate As Date)

        Dim ldt_LastYearDate As Date
        Dim l_LastYear As Long

        Try

            ldt_LastYearDate = Today.AddYears(-1)
            l_LastYear = ldt_LastYearDate.Year

            FromDate = l_LastYear & "/01/01"

            ToDate = l_LastYear & "/12/31"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns whether the current profile holds the view right for Admin_Settings_RegisterTo. This
    ''' is the same flag gp_CheckViewRights uses for the Registered To menu tool.
    ''' </summary>
    Public Function wf_GetRightsRegistration() As Boolean

        Dim s_Sql As String
        Dim bl_CanRegister As Boolean


        Try
            ' Set before the query so that any failure caught below, including a result that
            ' cannot be converted to Boolean, returns False.
            bl_CanRegister = False

            ' Concatenating the eModules member puts its number (53) into the SQL text, not its
            ' name.
            s_Sql = "SELECT prCanView FROM ProfileRights  " &
                     "WHERE ProfID = " & ObjectForm.gl_ProfileID &
                     " AND modID = " & eModules.Admin_Settings_RegisterTo
            ' GetSingleValue's result is converted implicitly to Boolean. Only the first value of
            ' the result is read.
            bl_CanRegister = clsDataStore.Access.GetSingleValue(s_Sql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Return bl_CanRegister
    End Function
    ''' <summary>
    ''' Stores gs_SessionID in usrSessionID on the Employee row of ObjectForm.gl_EmpID, so the
    ''' database holds the id of the session now in use.
    ''' </summary>
    Public Sub wp_updatesessionID()

        Try

            Dim s_Sql As String

            ' Replace doubles each single quote so that a quote inside the session id stays part
            ' of the SQL string literal instead of ending it.
            s_Sql = "UPDATE Employee Set usrSessionID = '" & Replace(gs_SessionID, "'", "''") & "' " &
                    "Where empId = " & ObjectForm.gl_EmpID
            clsDataStore.Access.UpdateStatement(s_Sql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Counterpart of wp_updatesessionID. It overwrites usrSessionID on the current employee's row
    ''' with s_gensessionID, removing the id stored there.
    ''' </summary>
    Public Sub wp_DeletesessionID()

        Try
            Dim s_Sql As String
            Dim s_gensessionID As String = ""
            s_Sql = "UPDATE Employee Set usrSessionID = '" & s_gensessionID & "' " &
                    "Where empId = " & ObjectForm.gl_EmpID
            clsDataStore.Access.UpdateStatement(s_Sql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Reads usrSessionID for ObjectForm.gl_EmpID back into gs_SessionID, replacing the in-memory
    ''' value with whatever the database now holds.
    ''' </summary>
    Public Sub wp_getsessionID()

        Try

            Dim s_Sql As String
            s_Sql = "Select usrSessionID from Employee Where empId=" & ObjectForm.gl_EmpID
            ' The value from GetSingleValue is converted implicitly to String. If the conversion
            ' throws, the Catch shows it and gs_SessionID keeps its previous value.
            gs_SessionID = clsDataStore.Access.GetSingleValue(s_Sql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#Region "ENUM"

    ''' <summary>
    ''' Members are not listed in numeric order. Standard, Enterprise and Professional share their
    ''' values with their e-prefixed names, so converting 2, 3 or 4 back to a name may give either
    ''' spelling.
    ''' </summary>
    Enum eEdition
        Lite = 1
        Standard = 2
        MyEdition = 6
        Enterprise = 3
        Professional = 4
        Premium = 5
        Online_Standard = 7
        Basic = 8
        ' Other names of the editions above.
        eStandard = Standard
        eEnterprise = Enterprise
        eProfessional = Professional
        ' Editions that no numbering has: values that no edition uses, so they never match.
        Build = 101
        Space = 102
        Workgroup = 103
        Plus = 104
        FreeTrail = 105
        Trial = 106
        ASP = 107
        eSilver = 108
        eSilver_rui = 109
        eGold_rui = 110
        eGold = 111

    End Enum

    ''' <summary>
    ''' Compared with lg_Edition, so each member keeps the value of the eEdition member of the same
    ''' name.
    ''' </summary>
    Enum eProdServID
        eEnterprise = eEdition.eEnterprise
        eProfessional = eEdition.eProfessional
        eSilver = eEdition.eSilver
    End Enum

    ''' <summary>
    ''' FreeTrial is 0, which is also the default value of any unassigned variable of this enum
    ''' type.
    ''' </summary>
    Enum eLicenseType
        FreeTrial = 0
        Trial = 1
        OnPremise = 2
        Online = 3
        Buy = 4
        DealerCopy = 5
        ' A licence type that no numbering has: a value that no licence type uses.
        ASP = 101
    End Enum

    ''' <summary>
    ''' Each value is the modID key of a ProfileRights row, so changing a number here changes which
    ''' row every rights check reads. Numbers 43 to 45 have no member.
    ''' </summary>
    Enum eModules
        My_Timesheet_Details = 1
        My_Timesheet_Submit = 2
        My_Leave_Request = 3
        My_Expense_Detail = 4
        My_Expense_Submit = 5
        ReportingManager_Timesheet_Approve = 6
        ReportingManager_Leave_Approve = 7
        ReportingManager_Expense_Approve = 8
        ProjectManager_Master_Project = 9
        ProjectManager_Master_Work = 10
        ProjectManager_Master_Employee = 11
        Organization_Master_Parameter = 12
        Organization_Master_Project = 13
        Organization_Master_Work = 14
        Organization_Master_Task = 15
        Organization_Master_SubTask = 16
        Organization_Master_Leave = 17
        Organization_Timesheet_Details = 18
        Organization_Timesheet_Monthview = 19
        Organization_Expense_Details = 20
        Organization_Leave_Details = 21
        Organization_Report = 22
        Organization_MIS = 23
        AdhocGroup_Timesheet = 24
        AdhocGroup_Monthview = 25
        Admin_ProfileRights = 26
        Organization_Master_Holiday = 27
        Organization_Master_Employee = 28
        My_Timesheet_Monthview = 29
        My_Timesheet_ForgotTimesheet = 30
        My_Report = 31
        My_MIS = 32
        My_MyProfile = 33
        My_ChangePassword = 34
        ProjectManager_Timesheet_Details = 35
        ProjectManager_Timesheet_Monthview = 36
        ProjectManager_Expense_Details = 37
        ProjectManager_Leave_Details = 38
        ProjectManager_Report = 39
        ProjectManager_MIS = 40
        ReportingManager_Timesheet_Details = 41
        ReportingManager_Timesheet_Monthview = 42
        ReportingManager_Timesheet_ApproveForgotTimesheet = 46
        ReportingManager_Expense_Details = 47
        ReportingManaer_Leave_Details = 48
        ReportingManager_Master_Employee = 49
        ReportingManager_Report = 50
        ReportingManager_MIS = 51
        My_PendingTask = 52
        Admin_Settings_RegisterTo = 53
        Admin_Settings_ControlPanel = 54
        Admin_Data_Backup = 55
        Admin_Data_Restore = 56
        Admin_Attachment_Backup = 57
        Admin_Attachment_Restore = 58
        Force_logout = 59
        ''' <summary>
        ''' ApproveTimesheet shares the value 6 with ReportingManager_Timesheet_Approve, so either
        ''' name selects the same rights row and the same case in gp_CheckViewRights.
        ''' </summary>
        ApproveTimesheet = ReportingManager_Timesheet_Approve
    End Enum

    ''' <summary>
    ''' Numbered parent groups for system settings, 1 to 8 with no gaps.
    ''' </summary>
    Enum eSystemSettingsParent
        DMS = 1
        Attachment = 2
        AttachmentS = 3
        Link = 4
        Backup = 5
        Mail = 6
        SMS = 7
        FinancialYear = 8
    End Enum

    ''' <summary>
    ''' Setting codes 1 to 8: four FTP values, then two DMS values and two backup values.
    ''' </summary>
    Enum eSystemSettings
        FTPEnabled = 1
        FTPURL = 2
        FTPUserID = 3
        FTPPassword = 4
        DMSEnabled = 5
        DMSPath = 6
        BackupEnabled = 7
        BackupPath = 8
    End Enum

    ''' <summary>
    ''' Parent codes 1 to 5 for lists that users maintain.
    ''' </summary>
    Enum eUserParent
        WorkType = 1
        LeavingReason = 2
        Designation = 3
        ExpenseType = 4
        OTReason = 5

    End Enum

    ''' <summary>
    ''' System parent codes 1 to 3. The eSysChild codes start at 4, so the two enums do not overlap.
    ''' </summary>
    Enum eSysParent
        TimeSlot = 1
        Status = 2
        Leave = 3
    End Enum

    ''' <summary>
    ''' Status and leave codes 4 to 7, numbered after the eSysParent codes 1 to 3.
    ''' </summary>
    Enum eSysChild
        Submitted = 4
        Rejected = 5
        Approved = 6
        HalfDay = 7
        ' Other names of the statuses above.
        Submit = Submitted
        Reject = Rejected
        Approve = Approved
    End Enum
#End Region
End Module
