Partial Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("My")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMy")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuProjectManager")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuReportManager")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdhocGroup")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrganization")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMaster")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdmin")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuSysadmin")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuHelp")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuUser")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMy")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyTimesheet")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyExpense")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyLeave")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyReports")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyProfile")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyPendingTask")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuProjectManager")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMTimesheet")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMExpense")
        Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMLeave")
        Dim PopupMenuTool20 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMMaster")
        Dim PopupMenuTool21 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMReports")
        Dim PopupMenuTool22 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuReportManager")
        Dim PopupMenuTool23 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMTimesheet")
        Dim PopupMenuTool24 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMExpense")
        Dim PopupMenuTool25 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMLeave")
        Dim PopupMenuTool26 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMMaster")
        Dim PopupMenuTool27 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMReports")
        Dim PopupMenuTool28 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdhocGroup")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdhocGroupTimesheet")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdhocGroupMonthview")
        Dim PopupMenuTool29 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrganization")
        Dim PopupMenuTool30 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgTimesheet")
        Dim PopupMenuTool31 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgExpense")
        Dim PopupMenuTool32 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgLeave")
        Dim PopupMenuTool33 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgReports")
        Dim PopupMenuTool34 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMaster")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterEmployee")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterProject")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterWork")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterTask")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterSubTask")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterHoliday")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterLeave")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterParameter")
        Dim PopupMenuTool35 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdmin")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminProfileRights")
        Dim PopupMenuTool36 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdminSetting")
        Dim PopupMenuTool37 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdminData")
        Dim PopupMenuTool38 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdminAttachment")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminForceLogout")
        Dim PopupMenuTool39 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuSysadmin")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminLite2License")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminMigrateAccesstoSQL")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminRunScript")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminEncrypt")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminWizard")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminCreateDatabase")
        Dim PopupMenuTool40 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuSysadminUpgradeDatabase")
        Dim PopupMenuTool41 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuHelp")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpOnlinetutorialVideo")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebsite")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpGettingstarted")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpGalbetia")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpTimeTracker")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpFreeSoftware")
        Dim PopupMenuTool42 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuUser")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuUserName")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuUserChangePassword")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuUserExit")
        Dim PopupMenuTool43 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyTimesheet")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetDetails")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetSubmit")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetMonthview")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetForgotTimesheet")
        Dim PopupMenuTool44 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyExpense")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyEpenseDetails")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyEpenseSubmit")
        Dim PopupMenuTool45 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyLeave")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyLeaveRequest")
        Dim PopupMenuTool46 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuMyReports")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyReportsReport")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyReportsMIS")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyReportsDashboard")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyProfile")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyChangePassword")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyPendingTask")
        Dim PopupMenuTool47 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMTimesheet")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMTimesheetDetails")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMTimesheetMonthview")
        Dim PopupMenuTool48 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMExpense")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMExpenseDetails")
        Dim PopupMenuTool49 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMLeave")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMLeaveDetails")
        Dim PopupMenuTool50 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMMaster")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMMasterProject")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMMasterWork")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMMasterEmployee")
        Dim PopupMenuTool51 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuPMReports")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMReportsReport")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMReportsMIS")
        Dim PopupMenuTool52 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMTimesheet")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetDetails")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetApprove")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetMonthview")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetApproveForgotTimesheet")
        Dim PopupMenuTool53 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMExpense")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMExpenseDetails")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMExpenseApprove")
        Dim PopupMenuTool54 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMLeave")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMLeaveDetails")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMLeaveApprove")
        Dim PopupMenuTool55 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMMaster")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMMAsterEmployee")
        Dim PopupMenuTool56 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuRMReports")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMReportsReport")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMReportsMIS")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdhocGroupTimesheet")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdhocGroupMonthview")
        Dim PopupMenuTool57 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgTimesheet")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgTimesheetDetails")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgTimesheetMonthview")
        Dim PopupMenuTool58 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgExpense")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgExpenseDetails")
        Dim PopupMenuTool59 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgLeave")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgLeaveDetails")
        Dim PopupMenuTool60 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuOrgReports")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgReportsReport")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgReportsMIS")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgReportsDashboard")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterEmployee")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterProject")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterWork")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterTask")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterSubTask")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterHoliday")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterLeave")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMasterParameter")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminProfileRights")
        Dim PopupMenuTool61 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdminSetting")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminSettingsRegisteredTo")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminSettingsDbSettings")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminSettingsControlPanel")
        Dim PopupMenuTool62 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdminData")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminDataBackup")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminDataRestore")
        Dim PopupMenuTool63 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuAdminAttachment")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminAttachmentBackup")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminAttachmentRestore")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminWizard")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminForceLogout")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminLite2License")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminMigrateAccesstoSQL")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminRunScript")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminEncrypt")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminWizard")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminCreateDatabase")
        Dim PopupMenuTool64 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuSysadminUpgradeDatabase")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminUpgradeDbCurrentdataversion")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminUpgradeDatabaseFrom1To2")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminUpgradeDbCurrentdataversion")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuSysadminUpgradeDatabaseFrom1To2")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpGettingstarted")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpOnlinetutorialVideo")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebsiteGalbetia")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebsiteGalbetiaTimetracker")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuUserName")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool1")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuUserChangePassword")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuUserExit")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetDetails")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetMonthview")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetForgotTimesheet")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyEpenseDetails")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyEpenseSubmit")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyLeaveRequest")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyReportsReport")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyReportsMIS")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMTimesheetDetails")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMTimesheetMonthview")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMExpenseDetails")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMLeaveDetails")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMMasterProject")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMMasterWork")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMMasterEmployee")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMReportsReport")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuPMReportsMIS")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetDetails")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetApprove")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetMonthview")
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMTimesheetApproveForgotTimesheet")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMExpenseDetails")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMExpenseApprove")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMLeaveDetails")
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMLeaveApprove")
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMMAsterEmployee")
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMReportsReport")
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuRMReportsMIS")
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgTimesheetDetails")
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgTimesheetMonthview")
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgExpenseDetails")
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgLeaveDetails")
        Dim ButtonTool140 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgReportsReport")
        Dim ButtonTool141 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgReportsMIS")
        Dim ButtonTool142 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminSettingsDbSettings")
        Dim ButtonTool143 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminSettingsRegisteredTo")
        Dim ButtonTool144 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminSettingsControlPanel")
        Dim ButtonTool145 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminDataRestore")
        Dim ButtonTool146 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminAttachmentBackup")
        Dim ButtonTool147 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminAttachmentRestore")
        Dim ButtonTool148 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuAdminDataBackup")
        Dim ButtonTool149 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyTimesheetSubmit")
        Dim ButtonTool150 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuOrgReportsDashboard")
        Dim ButtonTool151 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebsite")
        Dim ButtonTool152 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpGalbetia")
        Dim ButtonTool153 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpTimeTracker")
        Dim ButtonTool154 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpFreeSoftware")
        Dim ButtonTool155 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuMyReportsDashboard")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainEnterprise))
        Me.mnuEnterprise = New System.Windows.Forms.MenuStrip()
        Me.tsmiMy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMyTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSubmitTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMonthView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiForgotTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpenseDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpenseSubmit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLeaveRequest = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMyReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMyReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMyMIS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMyProfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPendingTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEntProjectMngr = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMTmsDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMMonthview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMExpDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMLvDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiProMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPWork = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPEmployee = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPMMIS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReprtMngr = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMTmsDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMTmsApprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMTmsMonthview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMTmsAppFrgtTms = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMExpDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMExpApprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMLvDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMLvApprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMMEmployee = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRMMIS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdhocGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAGTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAGMonthview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrganization = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMEmployee = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMWork = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSubTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMHoliday = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMParameter = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgTimesheetDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgTimesheetMonthview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgExpDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgLeaveDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrgMIS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiProfileRights = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIniSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRegisterTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiControlPanel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachment = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.WizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCreateDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpgradeDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCurrentDataVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmUpgradeDatabaseFrom1To2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiforcelogout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSysAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmLite2License = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmMigrateAccess2SQL = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRunScript = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEncrypt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGalbetia = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiwwwTT = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGettingStarted = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOTV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrlogout = New System.Windows.Forms.Timer(Me.components)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.utmMenu = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.mnuEnterprise.SuspendLayout()
        CType(Me.utmMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuEnterprise
        '
        Me.mnuEnterprise.BackColor = System.Drawing.Color.White
        Me.mnuEnterprise.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMy, Me.tsmiEntProjectMngr, Me.tsmiReprtMngr, Me.tsmiAdhocGroup, Me.tsmiOrganization, Me.tsmiAdmin, Me.tsmSysAdmin, Me.tsmiHelp, Me.tsmiExit})
        Me.mnuEnterprise.Location = New System.Drawing.Point(0, 54)
        Me.mnuEnterprise.Name = "mnuEnterprise"
        Me.mnuEnterprise.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.mnuEnterprise.Size = New System.Drawing.Size(804, 24)
        Me.mnuEnterprise.TabIndex = 1
        Me.mnuEnterprise.Text = "Menu Enterprise"
        Me.mnuEnterprise.Visible = False
        '
        'tsmiMy
        '
        Me.tsmiMy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMyTimesheet, Me.tsmiExpense, Me.tsmiLeave, Me.tsmiMyReports, Me.tsmiMyProfile, Me.tsmiChangePassword, Me.tsmiPendingTask})
        Me.tsmiMy.Name = "tsmiMy"
        Me.tsmiMy.Size = New System.Drawing.Size(36, 20)
        Me.tsmiMy.Text = "My"
        '
        'tsmiMyTimesheet
        '
        Me.tsmiMyTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiMyTimesheet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDTimesheet, Me.tsmiSubmitTimesheet, Me.tsmiMonthView, Me.tsmiForgotTimesheet})
        Me.tsmiMyTimesheet.Name = "tsmiMyTimesheet"
        Me.tsmiMyTimesheet.Size = New System.Drawing.Size(168, 22)
        Me.tsmiMyTimesheet.Text = "Timesheet"
        '
        'tsmiDTimesheet
        '
        Me.tsmiDTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiDTimesheet.Name = "tsmiDTimesheet"
        Me.tsmiDTimesheet.Size = New System.Drawing.Size(167, 22)
        Me.tsmiDTimesheet.Text = "Details"
        '
        'tsmiSubmitTimesheet
        '
        Me.tsmiSubmitTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiSubmitTimesheet.Name = "tsmiSubmitTimesheet"
        Me.tsmiSubmitTimesheet.Size = New System.Drawing.Size(167, 22)
        Me.tsmiSubmitTimesheet.Text = "Submit"
        '
        'tsmiMonthView
        '
        Me.tsmiMonthView.BackColor = System.Drawing.Color.White
        Me.tsmiMonthView.Name = "tsmiMonthView"
        Me.tsmiMonthView.Size = New System.Drawing.Size(167, 22)
        Me.tsmiMonthView.Text = "Monthview"
        '
        'tsmiForgotTimesheet
        '
        Me.tsmiForgotTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiForgotTimesheet.Name = "tsmiForgotTimesheet"
        Me.tsmiForgotTimesheet.Size = New System.Drawing.Size(167, 22)
        Me.tsmiForgotTimesheet.Text = "Forgot Timesheet"
        '
        'tsmiExpense
        '
        Me.tsmiExpense.BackColor = System.Drawing.Color.White
        Me.tsmiExpense.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExpenseDetail, Me.tsmiExpenseSubmit})
        Me.tsmiExpense.Name = "tsmiExpense"
        Me.tsmiExpense.Size = New System.Drawing.Size(168, 22)
        Me.tsmiExpense.Text = "Expense"
        '
        'tsmiExpenseDetail
        '
        Me.tsmiExpenseDetail.BackColor = System.Drawing.Color.White
        Me.tsmiExpenseDetail.Name = "tsmiExpenseDetail"
        Me.tsmiExpenseDetail.Size = New System.Drawing.Size(112, 22)
        Me.tsmiExpenseDetail.Text = "Details"
        '
        'tsmiExpenseSubmit
        '
        Me.tsmiExpenseSubmit.BackColor = System.Drawing.Color.White
        Me.tsmiExpenseSubmit.Name = "tsmiExpenseSubmit"
        Me.tsmiExpenseSubmit.Size = New System.Drawing.Size(112, 22)
        Me.tsmiExpenseSubmit.Text = "Submit"
        '
        'tsmiLeave
        '
        Me.tsmiLeave.BackColor = System.Drawing.Color.White
        Me.tsmiLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLeaveRequest})
        Me.tsmiLeave.Name = "tsmiLeave"
        Me.tsmiLeave.Size = New System.Drawing.Size(168, 22)
        Me.tsmiLeave.Text = "Leave"
        '
        'tsmiLeaveRequest
        '
        Me.tsmiLeaveRequest.BackColor = System.Drawing.Color.White
        Me.tsmiLeaveRequest.Name = "tsmiLeaveRequest"
        Me.tsmiLeaveRequest.Size = New System.Drawing.Size(116, 22)
        Me.tsmiLeaveRequest.Text = "Request"
        '
        'tsmiMyReports
        '
        Me.tsmiMyReports.BackColor = System.Drawing.Color.White
        Me.tsmiMyReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMyReport, Me.tsmiMyMIS})
        Me.tsmiMyReports.Name = "tsmiMyReports"
        Me.tsmiMyReports.Size = New System.Drawing.Size(168, 22)
        Me.tsmiMyReports.Text = "Reports"
        '
        'tsmiMyReport
        '
        Me.tsmiMyReport.BackColor = System.Drawing.Color.White
        Me.tsmiMyReport.Name = "tsmiMyReport"
        Me.tsmiMyReport.Size = New System.Drawing.Size(109, 22)
        Me.tsmiMyReport.Text = "Report"
        '
        'tsmiMyMIS
        '
        Me.tsmiMyMIS.BackColor = System.Drawing.Color.White
        Me.tsmiMyMIS.Name = "tsmiMyMIS"
        Me.tsmiMyMIS.Size = New System.Drawing.Size(109, 22)
        Me.tsmiMyMIS.Text = "MIS"
        '
        'tsmiMyProfile
        '
        Me.tsmiMyProfile.BackColor = System.Drawing.Color.White
        Me.tsmiMyProfile.Name = "tsmiMyProfile"
        Me.tsmiMyProfile.Size = New System.Drawing.Size(168, 22)
        Me.tsmiMyProfile.Text = "My Profile"
        '
        'tsmiChangePassword
        '
        Me.tsmiChangePassword.BackColor = System.Drawing.Color.White
        Me.tsmiChangePassword.Name = "tsmiChangePassword"
        Me.tsmiChangePassword.Size = New System.Drawing.Size(168, 22)
        Me.tsmiChangePassword.Text = "Change Password"
        '
        'tsmiPendingTask
        '
        Me.tsmiPendingTask.BackColor = System.Drawing.Color.White
        Me.tsmiPendingTask.Name = "tsmiPendingTask"
        Me.tsmiPendingTask.Size = New System.Drawing.Size(168, 22)
        Me.tsmiPendingTask.Text = "Pending Task"
        '
        'tsmiEntProjectMngr
        '
        Me.tsmiEntProjectMngr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTimesheet, Me.tsmiPExpense, Me.tsmiPLeave, Me.tsmiProMaster, Me.tsmiPMReports})
        Me.tsmiEntProjectMngr.Name = "tsmiEntProjectMngr"
        Me.tsmiEntProjectMngr.Size = New System.Drawing.Size(106, 20)
        Me.tsmiEntProjectMngr.Text = "Project Manager"
        '
        'tsmiTimesheet
        '
        Me.tsmiTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiTimesheet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPMTmsDetails, Me.tsmiPMMonthview})
        Me.tsmiTimesheet.Name = "tsmiTimesheet"
        Me.tsmiTimesheet.Size = New System.Drawing.Size(129, 22)
        Me.tsmiTimesheet.Text = "Timesheet"
        '
        'tsmiPMTmsDetails
        '
        Me.tsmiPMTmsDetails.BackColor = System.Drawing.Color.White
        Me.tsmiPMTmsDetails.Name = "tsmiPMTmsDetails"
        Me.tsmiPMTmsDetails.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPMTmsDetails.Text = "Details"
        '
        'tsmiPMMonthview
        '
        Me.tsmiPMMonthview.BackColor = System.Drawing.Color.White
        Me.tsmiPMMonthview.Name = "tsmiPMMonthview"
        Me.tsmiPMMonthview.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPMMonthview.Text = "Monthview"
        '
        'tsmiPExpense
        '
        Me.tsmiPExpense.BackColor = System.Drawing.Color.White
        Me.tsmiPExpense.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPMExpDetails})
        Me.tsmiPExpense.Name = "tsmiPExpense"
        Me.tsmiPExpense.Size = New System.Drawing.Size(129, 22)
        Me.tsmiPExpense.Text = "Expense"
        '
        'tsmiPMExpDetails
        '
        Me.tsmiPMExpDetails.BackColor = System.Drawing.Color.White
        Me.tsmiPMExpDetails.Name = "tsmiPMExpDetails"
        Me.tsmiPMExpDetails.Size = New System.Drawing.Size(109, 22)
        Me.tsmiPMExpDetails.Text = "Details"
        '
        'tsmiPLeave
        '
        Me.tsmiPLeave.BackColor = System.Drawing.Color.White
        Me.tsmiPLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPMLvDetails})
        Me.tsmiPLeave.Name = "tsmiPLeave"
        Me.tsmiPLeave.Size = New System.Drawing.Size(129, 22)
        Me.tsmiPLeave.Text = "Leave"
        '
        'tsmiPMLvDetails
        '
        Me.tsmiPMLvDetails.BackColor = System.Drawing.Color.White
        Me.tsmiPMLvDetails.Name = "tsmiPMLvDetails"
        Me.tsmiPMLvDetails.Size = New System.Drawing.Size(109, 22)
        Me.tsmiPMLvDetails.Text = "Details"
        '
        'tsmiProMaster
        '
        Me.tsmiProMaster.BackColor = System.Drawing.Color.White
        Me.tsmiProMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPProject, Me.tsmiPWork, Me.tsmiPEmployee})
        Me.tsmiProMaster.Name = "tsmiProMaster"
        Me.tsmiProMaster.Size = New System.Drawing.Size(129, 22)
        Me.tsmiProMaster.Text = "Master"
        '
        'tsmiPProject
        '
        Me.tsmiPProject.BackColor = System.Drawing.Color.White
        Me.tsmiPProject.Name = "tsmiPProject"
        Me.tsmiPProject.Size = New System.Drawing.Size(126, 22)
        Me.tsmiPProject.Text = "Project"
        '
        'tsmiPWork
        '
        Me.tsmiPWork.BackColor = System.Drawing.Color.White
        Me.tsmiPWork.Name = "tsmiPWork"
        Me.tsmiPWork.Size = New System.Drawing.Size(126, 22)
        Me.tsmiPWork.Text = "Work"
        '
        'tsmiPEmployee
        '
        Me.tsmiPEmployee.BackColor = System.Drawing.Color.White
        Me.tsmiPEmployee.Name = "tsmiPEmployee"
        Me.tsmiPEmployee.Size = New System.Drawing.Size(126, 22)
        Me.tsmiPEmployee.Text = "Employee"
        '
        'tsmiPMReports
        '
        Me.tsmiPMReports.BackColor = System.Drawing.Color.White
        Me.tsmiPMReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPMReport, Me.tsmiPMMIS})
        Me.tsmiPMReports.Name = "tsmiPMReports"
        Me.tsmiPMReports.Size = New System.Drawing.Size(129, 22)
        Me.tsmiPMReports.Text = "Reports"
        '
        'tsmiPMReport
        '
        Me.tsmiPMReport.BackColor = System.Drawing.Color.White
        Me.tsmiPMReport.Name = "tsmiPMReport"
        Me.tsmiPMReport.Size = New System.Drawing.Size(109, 22)
        Me.tsmiPMReport.Text = "Report"
        '
        'tsmiPMMIS
        '
        Me.tsmiPMMIS.BackColor = System.Drawing.Color.White
        Me.tsmiPMMIS.Name = "tsmiPMMIS"
        Me.tsmiPMMIS.Size = New System.Drawing.Size(109, 22)
        Me.tsmiPMMIS.Text = "MIS"
        '
        'tsmiReprtMngr
        '
        Me.tsmiReprtMngr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRMTimesheet, Me.tsmiRMExpense, Me.tsmiRMLeave, Me.tsmiRMMaster, Me.tsmiRMReports})
        Me.tsmiReprtMngr.Name = "tsmiReprtMngr"
        Me.tsmiReprtMngr.Size = New System.Drawing.Size(121, 20)
        Me.tsmiReprtMngr.Text = "Reporting Manager"
        '
        'tsmiRMTimesheet
        '
        Me.tsmiRMTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiRMTimesheet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRMTmsDetails, Me.tsmiRMTmsApprove, Me.tsmiRMTmsMonthview, Me.tsmiRMTmsAppFrgtTms})
        Me.tsmiRMTimesheet.Name = "tsmiRMTimesheet"
        Me.tsmiRMTimesheet.Size = New System.Drawing.Size(129, 22)
        Me.tsmiRMTimesheet.Text = "Timesheet"
        '
        'tsmiRMTmsDetails
        '
        Me.tsmiRMTmsDetails.BackColor = System.Drawing.Color.White
        Me.tsmiRMTmsDetails.Name = "tsmiRMTmsDetails"
        Me.tsmiRMTmsDetails.Size = New System.Drawing.Size(215, 22)
        Me.tsmiRMTmsDetails.Text = "Details"
        '
        'tsmiRMTmsApprove
        '
        Me.tsmiRMTmsApprove.BackColor = System.Drawing.Color.White
        Me.tsmiRMTmsApprove.Name = "tsmiRMTmsApprove"
        Me.tsmiRMTmsApprove.Size = New System.Drawing.Size(215, 22)
        Me.tsmiRMTmsApprove.Text = "Approve"
        '
        'tsmiRMTmsMonthview
        '
        Me.tsmiRMTmsMonthview.BackColor = System.Drawing.Color.White
        Me.tsmiRMTmsMonthview.Name = "tsmiRMTmsMonthview"
        Me.tsmiRMTmsMonthview.Size = New System.Drawing.Size(215, 22)
        Me.tsmiRMTmsMonthview.Text = "Monthview"
        '
        'tsmiRMTmsAppFrgtTms
        '
        Me.tsmiRMTmsAppFrgtTms.BackColor = System.Drawing.Color.White
        Me.tsmiRMTmsAppFrgtTms.Name = "tsmiRMTmsAppFrgtTms"
        Me.tsmiRMTmsAppFrgtTms.Size = New System.Drawing.Size(215, 22)
        Me.tsmiRMTmsAppFrgtTms.Text = "Approve Forgot Timesheet"
        '
        'tsmiRMExpense
        '
        Me.tsmiRMExpense.BackColor = System.Drawing.Color.White
        Me.tsmiRMExpense.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRMExpDetails, Me.tsmiRMExpApprove})
        Me.tsmiRMExpense.Name = "tsmiRMExpense"
        Me.tsmiRMExpense.Size = New System.Drawing.Size(129, 22)
        Me.tsmiRMExpense.Text = "Expense"
        '
        'tsmiRMExpDetails
        '
        Me.tsmiRMExpDetails.BackColor = System.Drawing.Color.White
        Me.tsmiRMExpDetails.Name = "tsmiRMExpDetails"
        Me.tsmiRMExpDetails.Size = New System.Drawing.Size(119, 22)
        Me.tsmiRMExpDetails.Text = "Details"
        '
        'tsmiRMExpApprove
        '
        Me.tsmiRMExpApprove.BackColor = System.Drawing.Color.White
        Me.tsmiRMExpApprove.Name = "tsmiRMExpApprove"
        Me.tsmiRMExpApprove.Size = New System.Drawing.Size(119, 22)
        Me.tsmiRMExpApprove.Text = "Approve"
        '
        'tsmiRMLeave
        '
        Me.tsmiRMLeave.BackColor = System.Drawing.Color.White
        Me.tsmiRMLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRMLvDetails, Me.tsmiRMLvApprove})
        Me.tsmiRMLeave.Name = "tsmiRMLeave"
        Me.tsmiRMLeave.Size = New System.Drawing.Size(129, 22)
        Me.tsmiRMLeave.Text = "Leave"
        '
        'tsmiRMLvDetails
        '
        Me.tsmiRMLvDetails.BackColor = System.Drawing.Color.White
        Me.tsmiRMLvDetails.Name = "tsmiRMLvDetails"
        Me.tsmiRMLvDetails.Size = New System.Drawing.Size(119, 22)
        Me.tsmiRMLvDetails.Text = "Details"
        '
        'tsmiRMLvApprove
        '
        Me.tsmiRMLvApprove.BackColor = System.Drawing.Color.White
        Me.tsmiRMLvApprove.Name = "tsmiRMLvApprove"
        Me.tsmiRMLvApprove.Size = New System.Drawing.Size(119, 22)
        Me.tsmiRMLvApprove.Text = "Approve"
        '
        'tsmiRMMaster
        '
        Me.tsmiRMMaster.BackColor = System.Drawing.Color.White
        Me.tsmiRMMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRMMEmployee})
        Me.tsmiRMMaster.Name = "tsmiRMMaster"
        Me.tsmiRMMaster.Size = New System.Drawing.Size(129, 22)
        Me.tsmiRMMaster.Text = "Master"
        '
        'tsmiRMMEmployee
        '
        Me.tsmiRMMEmployee.BackColor = System.Drawing.Color.White
        Me.tsmiRMMEmployee.Name = "tsmiRMMEmployee"
        Me.tsmiRMMEmployee.Size = New System.Drawing.Size(126, 22)
        Me.tsmiRMMEmployee.Text = "Employee"
        '
        'tsmiRMReports
        '
        Me.tsmiRMReports.BackColor = System.Drawing.Color.White
        Me.tsmiRMReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRMReport, Me.tsmiRMMIS})
        Me.tsmiRMReports.Name = "tsmiRMReports"
        Me.tsmiRMReports.Size = New System.Drawing.Size(129, 22)
        Me.tsmiRMReports.Text = "Reports"
        '
        'tsmiRMReport
        '
        Me.tsmiRMReport.Name = "tsmiRMReport"
        Me.tsmiRMReport.Size = New System.Drawing.Size(109, 22)
        Me.tsmiRMReport.Text = "Report"
        '
        'tsmiRMMIS
        '
        Me.tsmiRMMIS.BackColor = System.Drawing.Color.White
        Me.tsmiRMMIS.Name = "tsmiRMMIS"
        Me.tsmiRMMIS.Size = New System.Drawing.Size(109, 22)
        Me.tsmiRMMIS.Text = "MIS"
        '
        'tsmiAdhocGroup
        '
        Me.tsmiAdhocGroup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAGTimesheet, Me.tsmiAGMonthview})
        Me.tsmiAdhocGroup.Name = "tsmiAdhocGroup"
        Me.tsmiAdhocGroup.Size = New System.Drawing.Size(90, 20)
        Me.tsmiAdhocGroup.Text = "Adhoc Group"
        '
        'tsmiAGTimesheet
        '
        Me.tsmiAGTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiAGTimesheet.Name = "tsmiAGTimesheet"
        Me.tsmiAGTimesheet.Size = New System.Drawing.Size(134, 22)
        Me.tsmiAGTimesheet.Text = "Timesheet"
        '
        'tsmiAGMonthview
        '
        Me.tsmiAGMonthview.BackColor = System.Drawing.Color.White
        Me.tsmiAGMonthview.Name = "tsmiAGMonthview"
        Me.tsmiAGMonthview.Size = New System.Drawing.Size(134, 22)
        Me.tsmiAGMonthview.Text = "Monthview"
        '
        'tsmiOrganization
        '
        Me.tsmiOrganization.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOrgMaster, Me.tsmiOrgTimesheet, Me.tsmiOrgExpense, Me.tsmiOrgLeave, Me.tsmiOrgReports})
        Me.tsmiOrganization.Name = "tsmiOrganization"
        Me.tsmiOrganization.Size = New System.Drawing.Size(87, 20)
        Me.tsmiOrganization.Text = "Organization"
        '
        'tsmiOrgMaster
        '
        Me.tsmiOrgMaster.BackColor = System.Drawing.Color.White
        Me.tsmiOrgMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMEmployee, Me.tsmiMProject, Me.tsmiMWork, Me.tsmiTask, Me.tsmiSubTask, Me.tsmiMHoliday, Me.tsmiMLeave, Me.tsmiMParameter})
        Me.tsmiOrgMaster.Name = "tsmiOrgMaster"
        Me.tsmiOrgMaster.Size = New System.Drawing.Size(129, 22)
        Me.tsmiOrgMaster.Text = "Master"
        '
        'tsmiMEmployee
        '
        Me.tsmiMEmployee.BackColor = System.Drawing.Color.White
        Me.tsmiMEmployee.Name = "tsmiMEmployee"
        Me.tsmiMEmployee.Size = New System.Drawing.Size(128, 22)
        Me.tsmiMEmployee.Text = "Employee"
        '
        'tsmiMProject
        '
        Me.tsmiMProject.BackColor = System.Drawing.Color.White
        Me.tsmiMProject.Name = "tsmiMProject"
        Me.tsmiMProject.Size = New System.Drawing.Size(128, 22)
        Me.tsmiMProject.Text = "Project"
        '
        'tsmiMWork
        '
        Me.tsmiMWork.BackColor = System.Drawing.Color.White
        Me.tsmiMWork.Name = "tsmiMWork"
        Me.tsmiMWork.Size = New System.Drawing.Size(128, 22)
        Me.tsmiMWork.Text = "Work"
        '
        'tsmiTask
        '
        Me.tsmiTask.BackColor = System.Drawing.Color.White
        Me.tsmiTask.Name = "tsmiTask"
        Me.tsmiTask.Size = New System.Drawing.Size(128, 22)
        Me.tsmiTask.Text = "Task"
        '
        'tsmiSubTask
        '
        Me.tsmiSubTask.BackColor = System.Drawing.Color.White
        Me.tsmiSubTask.Name = "tsmiSubTask"
        Me.tsmiSubTask.Size = New System.Drawing.Size(128, 22)
        Me.tsmiSubTask.Text = "SubTask"
        '
        'tsmiMHoliday
        '
        Me.tsmiMHoliday.BackColor = System.Drawing.Color.White
        Me.tsmiMHoliday.Name = "tsmiMHoliday"
        Me.tsmiMHoliday.Size = New System.Drawing.Size(128, 22)
        Me.tsmiMHoliday.Text = "Holiday"
        '
        'tsmiMLeave
        '
        Me.tsmiMLeave.BackColor = System.Drawing.Color.White
        Me.tsmiMLeave.Name = "tsmiMLeave"
        Me.tsmiMLeave.Size = New System.Drawing.Size(128, 22)
        Me.tsmiMLeave.Text = "Leave"
        '
        'tsmiMParameter
        '
        Me.tsmiMParameter.BackColor = System.Drawing.Color.White
        Me.tsmiMParameter.Name = "tsmiMParameter"
        Me.tsmiMParameter.Size = New System.Drawing.Size(128, 22)
        Me.tsmiMParameter.Text = "Parameter"
        '
        'tsmiOrgTimesheet
        '
        Me.tsmiOrgTimesheet.BackColor = System.Drawing.Color.White
        Me.tsmiOrgTimesheet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOrgTimesheetDetails, Me.tsmiOrgTimesheetMonthview})
        Me.tsmiOrgTimesheet.Name = "tsmiOrgTimesheet"
        Me.tsmiOrgTimesheet.Size = New System.Drawing.Size(129, 22)
        Me.tsmiOrgTimesheet.Text = "Timesheet"
        '
        'tsmiOrgTimesheetDetails
        '
        Me.tsmiOrgTimesheetDetails.BackColor = System.Drawing.Color.White
        Me.tsmiOrgTimesheetDetails.Name = "tsmiOrgTimesheetDetails"
        Me.tsmiOrgTimesheetDetails.Size = New System.Drawing.Size(138, 22)
        Me.tsmiOrgTimesheetDetails.Text = "Details"
        '
        'tsmiOrgTimesheetMonthview
        '
        Me.tsmiOrgTimesheetMonthview.BackColor = System.Drawing.Color.White
        Me.tsmiOrgTimesheetMonthview.Name = "tsmiOrgTimesheetMonthview"
        Me.tsmiOrgTimesheetMonthview.Size = New System.Drawing.Size(138, 22)
        Me.tsmiOrgTimesheetMonthview.Text = "Month View"
        '
        'tsmiOrgExpense
        '
        Me.tsmiOrgExpense.BackColor = System.Drawing.Color.White
        Me.tsmiOrgExpense.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOrgExpDetails})
        Me.tsmiOrgExpense.Name = "tsmiOrgExpense"
        Me.tsmiOrgExpense.Size = New System.Drawing.Size(129, 22)
        Me.tsmiOrgExpense.Text = "Expense"
        '
        'tsmiOrgExpDetails
        '
        Me.tsmiOrgExpDetails.BackColor = System.Drawing.Color.White
        Me.tsmiOrgExpDetails.Name = "tsmiOrgExpDetails"
        Me.tsmiOrgExpDetails.Size = New System.Drawing.Size(109, 22)
        Me.tsmiOrgExpDetails.Text = "Details"
        '
        'tsmiOrgLeave
        '
        Me.tsmiOrgLeave.BackColor = System.Drawing.Color.White
        Me.tsmiOrgLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOrgLeaveDetails})
        Me.tsmiOrgLeave.Name = "tsmiOrgLeave"
        Me.tsmiOrgLeave.Size = New System.Drawing.Size(129, 22)
        Me.tsmiOrgLeave.Text = "Leave"
        '
        'tsmiOrgLeaveDetails
        '
        Me.tsmiOrgLeaveDetails.BackColor = System.Drawing.Color.White
        Me.tsmiOrgLeaveDetails.Name = "tsmiOrgLeaveDetails"
        Me.tsmiOrgLeaveDetails.Size = New System.Drawing.Size(109, 22)
        Me.tsmiOrgLeaveDetails.Text = "Details"
        '
        'tsmiOrgReports
        '
        Me.tsmiOrgReports.BackColor = System.Drawing.Color.White
        Me.tsmiOrgReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOrgReport, Me.tsmiOrgMIS})
        Me.tsmiOrgReports.Name = "tsmiOrgReports"
        Me.tsmiOrgReports.Size = New System.Drawing.Size(129, 22)
        Me.tsmiOrgReports.Text = "Reports"
        '
        'tsmiOrgReport
        '
        Me.tsmiOrgReport.Name = "tsmiOrgReport"
        Me.tsmiOrgReport.Size = New System.Drawing.Size(109, 22)
        Me.tsmiOrgReport.Text = "Report"
        '
        'tsmiOrgMIS
        '
        Me.tsmiOrgMIS.BackColor = System.Drawing.Color.White
        Me.tsmiOrgMIS.Name = "tsmiOrgMIS"
        Me.tsmiOrgMIS.Size = New System.Drawing.Size(109, 22)
        Me.tsmiOrgMIS.Text = "MIS"
        '
        'tsmiAdmin
        '
        Me.tsmiAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiProfileRights, Me.tsmiSettings, Me.tsmiData, Me.tsmiAttachment, Me.WizardToolStripMenuItem, Me.tsmCreateDatabase, Me.UpgradeDatabaseToolStripMenuItem, Me.tsmiforcelogout})
        Me.tsmiAdmin.Name = "tsmiAdmin"
        Me.tsmiAdmin.Size = New System.Drawing.Size(55, 20)
        Me.tsmiAdmin.Text = "Admin"
        '
        'tsmiProfileRights
        '
        Me.tsmiProfileRights.BackColor = System.Drawing.Color.White
        Me.tsmiProfileRights.Name = "tsmiProfileRights"
        Me.tsmiProfileRights.Size = New System.Drawing.Size(170, 22)
        Me.tsmiProfileRights.Text = "Profile Rights"
        '
        'tsmiSettings
        '
        Me.tsmiSettings.BackColor = System.Drawing.Color.White
        Me.tsmiSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiIniSettings, Me.tsmiRegisterTo, Me.tsmiControlPanel})
        Me.tsmiSettings.Name = "tsmiSettings"
        Me.tsmiSettings.Size = New System.Drawing.Size(170, 22)
        Me.tsmiSettings.Text = "Settings"
        '
        'tsmiIniSettings
        '
        Me.tsmiIniSettings.BackColor = System.Drawing.Color.White
        Me.tsmiIniSettings.Name = "tsmiIniSettings"
        Me.tsmiIniSettings.Size = New System.Drawing.Size(146, 22)
        Me.tsmiIniSettings.Text = "INI Settings"
        '
        'tsmiRegisterTo
        '
        Me.tsmiRegisterTo.BackColor = System.Drawing.Color.White
        Me.tsmiRegisterTo.Name = "tsmiRegisterTo"
        Me.tsmiRegisterTo.Size = New System.Drawing.Size(146, 22)
        Me.tsmiRegisterTo.Text = "Registered To"
        '
        'tsmiControlPanel
        '
        Me.tsmiControlPanel.BackColor = System.Drawing.Color.White
        Me.tsmiControlPanel.Name = "tsmiControlPanel"
        Me.tsmiControlPanel.Size = New System.Drawing.Size(146, 22)
        Me.tsmiControlPanel.Text = "Control Panel"
        '
        'tsmiData
        '
        Me.tsmiData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBackup, Me.tsmiRestore})
        Me.tsmiData.Name = "tsmiData"
        Me.tsmiData.Size = New System.Drawing.Size(170, 22)
        Me.tsmiData.Text = "Data"
        '
        'tsmiBackup
        '
        Me.tsmiBackup.Name = "tsmiBackup"
        Me.tsmiBackup.Size = New System.Drawing.Size(113, 22)
        Me.tsmiBackup.Text = "Backup"
        '
        'tsmiRestore
        '
        Me.tsmiRestore.Name = "tsmiRestore"
        Me.tsmiRestore.Size = New System.Drawing.Size(113, 22)
        Me.tsmiRestore.Text = "Restore"
        '
        'tsmiAttachment
        '
        Me.tsmiAttachment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAttBackup, Me.tsmiAttRestore})
        Me.tsmiAttachment.Name = "tsmiAttachment"
        Me.tsmiAttachment.Size = New System.Drawing.Size(170, 22)
        Me.tsmiAttachment.Text = "Attachment"
        '
        'tsmiAttBackup
        '
        Me.tsmiAttBackup.Name = "tsmiAttBackup"
        Me.tsmiAttBackup.Size = New System.Drawing.Size(113, 22)
        Me.tsmiAttBackup.Text = "Backup"
        '
        'tsmiAttRestore
        '
        Me.tsmiAttRestore.Name = "tsmiAttRestore"
        Me.tsmiAttRestore.Size = New System.Drawing.Size(113, 22)
        Me.tsmiAttRestore.Text = "Restore"
        '
        'WizardToolStripMenuItem
        '
        Me.WizardToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.WizardToolStripMenuItem.Name = "WizardToolStripMenuItem"
        Me.WizardToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.WizardToolStripMenuItem.Text = "Wizard"
        Me.WizardToolStripMenuItem.Visible = False
        '
        'tsmCreateDatabase
        '
        Me.tsmCreateDatabase.Name = "tsmCreateDatabase"
        Me.tsmCreateDatabase.Size = New System.Drawing.Size(170, 22)
        Me.tsmCreateDatabase.Text = "Create Database"
        Me.tsmCreateDatabase.Visible = False
        '
        'UpgradeDatabaseToolStripMenuItem
        '
        Me.UpgradeDatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmCurrentDataVersion, Me.tsmUpgradeDatabaseFrom1To2})
        Me.UpgradeDatabaseToolStripMenuItem.Name = "UpgradeDatabaseToolStripMenuItem"
        Me.UpgradeDatabaseToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.UpgradeDatabaseToolStripMenuItem.Text = "Upgrade Database"
        Me.UpgradeDatabaseToolStripMenuItem.Visible = False
        '
        'tsmCurrentDataVersion
        '
        Me.tsmCurrentDataVersion.Name = "tsmCurrentDataVersion"
        Me.tsmCurrentDataVersion.Size = New System.Drawing.Size(233, 22)
        Me.tsmCurrentDataVersion.Text = "Current Data Version"
        '
        'tsmUpgradeDatabaseFrom1To2
        '
        Me.tsmUpgradeDatabaseFrom1To2.Name = "tsmUpgradeDatabaseFrom1To2"
        Me.tsmUpgradeDatabaseFrom1To2.Size = New System.Drawing.Size(233, 22)
        Me.tsmUpgradeDatabaseFrom1To2.Text = "Upgrade Database From 1 to 2"
        '
        'tsmiforcelogout
        '
        Me.tsmiforcelogout.Name = "tsmiforcelogout"
        Me.tsmiforcelogout.Size = New System.Drawing.Size(170, 22)
        Me.tsmiforcelogout.Text = "Force Logout"
        '
        'tsmSysAdmin
        '
        Me.tsmSysAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmLite2License, Me.tsmMigrateAccess2SQL, Me.tsmiRunScript, Me.tsmiEncrypt})
        Me.tsmSysAdmin.Name = "tsmSysAdmin"
        Me.tsmSysAdmin.Size = New System.Drawing.Size(72, 20)
        Me.tsmSysAdmin.Text = "SysAdmin"
        '
        'tsmLite2License
        '
        Me.tsmLite2License.BackColor = System.Drawing.Color.White
        Me.tsmLite2License.Name = "tsmLite2License"
        Me.tsmLite2License.Size = New System.Drawing.Size(187, 22)
        Me.tsmLite2License.Text = "Lite 2 License"
        '
        'tsmMigrateAccess2SQL
        '
        Me.tsmMigrateAccess2SQL.Name = "tsmMigrateAccess2SQL"
        Me.tsmMigrateAccess2SQL.Size = New System.Drawing.Size(187, 22)
        Me.tsmMigrateAccess2SQL.Text = "Migrate Access 2 SQL"
        '
        'tsmiRunScript
        '
        Me.tsmiRunScript.Name = "tsmiRunScript"
        Me.tsmiRunScript.Size = New System.Drawing.Size(187, 22)
        Me.tsmiRunScript.Text = "Run Script"
        '
        'tsmiEncrypt
        '
        Me.tsmiEncrypt.Name = "tsmiEncrypt"
        Me.tsmiEncrypt.Size = New System.Drawing.Size(187, 22)
        Me.tsmiEncrypt.Text = "Encrypt"
        '
        'tsmiHelp
        '
        Me.tsmiHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiWebSite, Me.tsmiGettingStarted, Me.tsmiOTV})
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.Size = New System.Drawing.Size(44, 20)
        Me.tsmiHelp.Text = "Help"
        '
        'tsmiWebSite
        '
        Me.tsmiWebSite.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGalbetia, Me.tsmiwwwTT})
        Me.tsmiWebSite.Name = "tsmiWebSite"
        Me.tsmiWebSite.Size = New System.Drawing.Size(194, 22)
        Me.tsmiWebSite.Text = "Website"
        '
        'tsmiGalbetia
        '
        Me.tsmiGalbetia.Name = "tsmiGalbetia"
        Me.tsmiGalbetia.Size = New System.Drawing.Size(233, 22)
        Me.tsmiGalbetia.Text = "www.galbetia.com"
        '
        'tsmiwwwTT
        '
        Me.tsmiwwwTT.Name = "tsmiwwwTT"
        Me.tsmiwwwTT.Size = New System.Drawing.Size(233, 22)
        Me.tsmiwwwTT.Text = "www.galbetia.com/Timetracker"
        '
        'tsmiGettingStarted
        '
        Me.tsmiGettingStarted.Name = "tsmiGettingStarted"
        Me.tsmiGettingStarted.Size = New System.Drawing.Size(194, 22)
        Me.tsmiGettingStarted.Text = "Getting Started"
        '
        'tsmiOTV
        '
        Me.tsmiOTV.Name = "tsmiOTV"
        Me.tsmiOTV.Size = New System.Drawing.Size(194, 22)
        Me.tsmiOTV.Text = "Online Tutorial (Video)"
        '
        'tsmiExit
        '
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(37, 20)
        Me.tsmiExit.Text = "Exit"
        '
        'tmrlogout
        '
        Me.tmrlogout.Interval = 300000
        '
        '_frmMainEnterprise_Toolbars_Dock_Area_Left
        '
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.White
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.Name = "_frmMainEnterprise_Toolbars_Dock_Area_Left"
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 691)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Left.ToolbarsManager = Me.utmMenu
        '
        'utmMenu
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance1.FontData.Name = "Verdana"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utmMenu.Appearance = Appearance1
        Me.utmMenu.DesignerFlags = 1
        Me.utmMenu.DockWithinContainer = Me
        Me.utmMenu.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.utmMenu.LockToolbars = True
        Me.utmMenu.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Slide
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance2.FontData.Name = "Verdana"
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.utmMenu.MenuSettings.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.utmMenu.MenuSettings.HotTrackAppearance = Appearance3
        Me.utmMenu.ShowFullMenusDelay = 500
        Me.utmMenu.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2000
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(177, 219)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(182, 198)
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, PopupMenuTool8, PopupMenuTool9, PopupMenuTool10})
        UltraToolbar1.Text = "My"
        Me.utmMenu.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.utmMenu.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utmMenu.ToolbarSettings.HotTrackAppearance = Appearance4
        Me.utmMenu.ToolbarSettings.PaddingBottom = 2
        Me.utmMenu.ToolbarSettings.PaddingTop = 2
        Me.utmMenu.ToolbarSettings.ToolSpacing = 10
        PopupMenuTool11.SharedProps.Caption = "My"
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool12, PopupMenuTool13, PopupMenuTool14, PopupMenuTool15, ButtonTool1, ButtonTool2})
        PopupMenuTool16.SharedProps.Caption = "Project Manager"
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool17, PopupMenuTool18, PopupMenuTool19, PopupMenuTool20, PopupMenuTool21})
        PopupMenuTool22.SharedProps.Caption = "Report Manager"
        PopupMenuTool22.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool23, PopupMenuTool24, PopupMenuTool25, PopupMenuTool26, PopupMenuTool27})
        PopupMenuTool28.SharedProps.Caption = "Adhoc Group"
        PopupMenuTool28.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        PopupMenuTool29.SharedProps.Caption = "Organization"
        PopupMenuTool29.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool30, PopupMenuTool31, PopupMenuTool32, PopupMenuTool33})
        PopupMenuTool34.SharedProps.Caption = "Master"
        PopupMenuTool34.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        PopupMenuTool35.SharedProps.Caption = "Admin"
        PopupMenuTool35.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, PopupMenuTool36, PopupMenuTool37, PopupMenuTool38, ButtonTool14})
        PopupMenuTool39.SharedProps.Caption = "Sysadmin"
        PopupMenuTool39.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, PopupMenuTool40})
        PopupMenuTool41.SharedProps.Caption = "Help"
        PopupMenuTool41.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26})
        Appearance5.Image = My.Resources.Resources.user2022w
        PopupMenuTool42.SharedProps.AppearancesSmall.Appearance = Appearance5
        PopupMenuTool42.SharedProps.Caption = "User"
        PopupMenuTool42.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool42.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27, ButtonTool28, ButtonTool29})
        PopupMenuTool43.SharedProps.Caption = "Timesheet"
        PopupMenuTool43.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33})
        PopupMenuTool44.SharedProps.Caption = "Expense"
        PopupMenuTool44.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool34, ButtonTool35})
        PopupMenuTool45.SharedProps.Caption = "Leave"
        PopupMenuTool45.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool36})
        PopupMenuTool46.SharedProps.Caption = "Reports"
        PopupMenuTool46.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool37, ButtonTool38, ButtonTool39})
        ButtonTool40.SharedProps.Caption = "My Profile"
        ButtonTool41.SharedProps.Caption = "Change Password"
        ButtonTool42.SharedProps.Caption = "Pending Task"
        PopupMenuTool47.SharedProps.Caption = "Timesheet"
        PopupMenuTool47.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool43, ButtonTool44})
        PopupMenuTool48.SharedProps.Caption = "Expense"
        PopupMenuTool48.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool45})
        PopupMenuTool49.SharedProps.Caption = "Leave"
        PopupMenuTool49.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool46})
        PopupMenuTool50.SharedProps.Caption = "Master"
        PopupMenuTool50.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool47, ButtonTool48, ButtonTool49})
        PopupMenuTool51.SharedProps.Caption = "Reports"
        PopupMenuTool51.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool50, ButtonTool51})
        PopupMenuTool52.SharedProps.Caption = "Timesheet"
        PopupMenuTool52.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55})
        PopupMenuTool53.SharedProps.Caption = "Expense"
        PopupMenuTool53.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool56, ButtonTool57})
        PopupMenuTool54.SharedProps.Caption = "Leave"
        PopupMenuTool54.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool58, ButtonTool59})
        PopupMenuTool55.SharedProps.Caption = "Master"
        PopupMenuTool55.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool60})
        PopupMenuTool56.SharedProps.Caption = "Reports"
        PopupMenuTool56.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool61, ButtonTool62})
        ButtonTool63.SharedProps.Caption = "Timesheet"
        ButtonTool64.SharedProps.Caption = "Monthview"
        PopupMenuTool57.SharedProps.Caption = "Timesheet"
        PopupMenuTool57.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool65, ButtonTool66})
        PopupMenuTool58.SharedProps.Caption = "Expense"
        PopupMenuTool58.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool67})
        PopupMenuTool59.SharedProps.Caption = "Leave"
        PopupMenuTool59.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool68})
        PopupMenuTool60.SharedProps.Caption = "Reports"
        PopupMenuTool60.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool69, ButtonTool70, ButtonTool71})
        ButtonTool72.SharedProps.Caption = "Employee"
        ButtonTool73.SharedProps.Caption = "Project"
        ButtonTool74.SharedProps.Caption = "Work"
        ButtonTool75.SharedProps.Caption = "Task"
        ButtonTool76.SharedProps.Caption = "Sub Task"
        ButtonTool77.SharedProps.Caption = "Holiday"
        ButtonTool78.SharedProps.Caption = "Leave"
        ButtonTool79.SharedProps.Caption = "Parameter"
        ButtonTool80.SharedProps.Caption = "Profile Rights"
        PopupMenuTool61.SharedProps.Caption = "Settings"
        PopupMenuTool61.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool81, ButtonTool82, ButtonTool83})
        PopupMenuTool62.SharedProps.Caption = "Data"
        PopupMenuTool62.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool84, ButtonTool85})
        PopupMenuTool63.SharedProps.Caption = "Attachment"
        PopupMenuTool63.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool86, ButtonTool87})
        ButtonTool88.SharedProps.Caption = "Wizard"
        ButtonTool89.SharedProps.Caption = "Force Logout"
        ButtonTool90.SharedProps.Caption = "Lite 2 License"
        ButtonTool91.SharedProps.Caption = "Migrate Access to SQL"
        ButtonTool92.SharedProps.Caption = "RunScript"
        ButtonTool93.SharedProps.Caption = "Encrypt"
        ButtonTool94.SharedProps.Caption = "Wizard"
        ButtonTool95.SharedProps.Caption = "Create Database"
        PopupMenuTool64.SharedProps.Caption = "Upgrade Database"
        PopupMenuTool64.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool96, ButtonTool97})
        ButtonTool98.SharedProps.Caption = "Current data version"
        ButtonTool99.SharedProps.Caption = "Upgrade Database From 1 To 2"
        ButtonTool100.SharedProps.Caption = "Getting started"
        ButtonTool100.SharedProps.Visible = False
        ButtonTool101.SharedProps.Caption = "Online Help"
        ButtonTool102.SharedProps.Caption = "www.Galbetia.com"
        ButtonTool103.SharedProps.Caption = "www.Galbetia.com/TimeTracker"
        ButtonTool104.SharedProps.Caption = "User Name"
        ButtonTool105.SharedProps.Caption = "ButtonTool1"
        ButtonTool106.SharedProps.Caption = "Change Password"
        ButtonTool107.SharedProps.Caption = "Exit"
        ButtonTool108.SharedProps.Caption = "Details"
        ButtonTool109.SharedProps.Caption = "Monthview"
        ButtonTool110.SharedProps.Caption = "Forgot Timesheet"
        ButtonTool111.SharedProps.Caption = "Details"
        ButtonTool112.SharedProps.Caption = "Submit"
        ButtonTool113.SharedProps.Caption = "Request"
        ButtonTool114.SharedProps.Caption = "Smart Report"
        ButtonTool115.SharedProps.Caption = "MIS"
        ButtonTool116.SharedProps.Caption = "Details"
        ButtonTool117.SharedProps.Caption = "Monthview"
        ButtonTool118.SharedProps.Caption = "Details"
        ButtonTool119.SharedProps.Caption = "Details"
        ButtonTool120.SharedProps.Caption = "Project"
        ButtonTool121.SharedProps.Caption = "Work"
        ButtonTool122.SharedProps.Caption = "Employee"
        ButtonTool123.SharedProps.Caption = "Smart Report"
        ButtonTool124.SharedProps.Caption = "MIS"
        ButtonTool125.SharedProps.Caption = "Details"
        ButtonTool126.SharedProps.Caption = "Approve"
        ButtonTool127.SharedProps.Caption = "Monthview"
        ButtonTool128.SharedProps.Caption = "Approve Forgot Timesheet"
        ButtonTool129.SharedProps.Caption = "Details"
        ButtonTool130.SharedProps.Caption = "Approve"
        ButtonTool131.SharedProps.Caption = "Details"
        ButtonTool132.SharedProps.Caption = "Approve"
        ButtonTool133.SharedProps.Caption = "Employee"
        ButtonTool134.SharedProps.Caption = "Smart Report"
        ButtonTool135.SharedProps.Caption = "MIS"
        ButtonTool136.SharedProps.Caption = "Details"
        ButtonTool137.SharedProps.Caption = "Monthview"
        ButtonTool138.SharedProps.Caption = "Details"
        ButtonTool139.SharedProps.Caption = "Details"
        ButtonTool140.SharedProps.Caption = "Smart Report"
        ButtonTool141.SharedProps.Caption = "MIS"
        ButtonTool142.SharedProps.Caption = "Db Settings"
        ButtonTool143.SharedProps.Caption = "License"
        ButtonTool144.SharedProps.Caption = "Control Panel"
        ButtonTool145.SharedProps.Caption = "Restore"
        ButtonTool146.SharedProps.Caption = "Backup"
        ButtonTool147.SharedProps.Caption = "Restore"
        ButtonTool148.SharedProps.Caption = "Backup"
        ButtonTool149.SharedProps.Caption = "Submit"
        ButtonTool150.SharedProps.Caption = "Dashboard"
        ButtonTool151.SharedProps.Caption = "Galbetia.in (India)"
        ButtonTool152.SharedProps.Caption = "Galbetia.com"
        ButtonTool153.SharedProps.Caption = "TimeTracker"
        ButtonTool154.SharedProps.Caption = "Free Software"
        ButtonTool155.SharedProps.Caption = "Dashboard"
        Me.utmMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool11, PopupMenuTool16, PopupMenuTool22, PopupMenuTool28, PopupMenuTool29, PopupMenuTool34, PopupMenuTool35, PopupMenuTool39, PopupMenuTool41, PopupMenuTool42, PopupMenuTool43, PopupMenuTool44, PopupMenuTool45, PopupMenuTool46, ButtonTool40, ButtonTool41, ButtonTool42, PopupMenuTool47, PopupMenuTool48, PopupMenuTool49, PopupMenuTool50, PopupMenuTool51, PopupMenuTool52, PopupMenuTool53, PopupMenuTool54, PopupMenuTool55, PopupMenuTool56, ButtonTool63, ButtonTool64, PopupMenuTool57, PopupMenuTool58, PopupMenuTool59, PopupMenuTool60, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, PopupMenuTool61, PopupMenuTool62, PopupMenuTool63, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, PopupMenuTool64, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ButtonTool114, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, ButtonTool121, ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ButtonTool127, ButtonTool128, ButtonTool129, ButtonTool130, ButtonTool131, ButtonTool132, ButtonTool133, ButtonTool134, ButtonTool135, ButtonTool136, ButtonTool137, ButtonTool138, ButtonTool139, ButtonTool140, ButtonTool141, ButtonTool142, ButtonTool143, ButtonTool144, ButtonTool145, ButtonTool146, ButtonTool147, ButtonTool148, ButtonTool149, ButtonTool150, ButtonTool151, ButtonTool152, ButtonTool153, ButtonTool154, ButtonTool155})
        Me.utmMenu.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        '_frmMainEnterprise_Toolbars_Dock_Area_Right
        '
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.White
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(804, 54)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.Name = "_frmMainEnterprise_Toolbars_Dock_Area_Right"
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 691)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Right.ToolbarsManager = Me.utmMenu
        '
        '_frmMainEnterprise_Toolbars_Dock_Area_Top
        '
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.White
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.Name = "_frmMainEnterprise_Toolbars_Dock_Area_Top"
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(804, 54)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Top.ToolbarsManager = Me.utmMenu
        '
        '_frmMainEnterprise_Toolbars_Dock_Area_Bottom
        '
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.White
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 745)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.Name = "_frmMainEnterprise_Toolbars_Dock_Area_Bottom"
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(804, 0)
        Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.utmMenu
        '
        'frmMainEnterprise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Main_2024
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(804, 745)
        Me.Controls.Add(Me.mnuEnterprise)
        Me.Controls.Add(Me._frmMainEnterprise_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMainEnterprise_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMainEnterprise_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmMainEnterprise_Toolbars_Dock_Area_Bottom)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuEnterprise
        Me.Name = "frmMainEnterprise"
        Me.Text = "Time Tracker"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuEnterprise.ResumeLayout(False)
        Me.mnuEnterprise.PerformLayout()
        CType(Me.utmMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
