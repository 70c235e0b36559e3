''' <summary>
''' Holds project-wide state as module fields, which are implicitly shared, so any code in the
''' project can read or replace them without naming the module. Each field starts at its type's
''' default (Nothing for form references and strings, 0 for Long, False for Boolean) until other
''' code assigns it. Callers must therefore check a form reference for Nothing before using it.
''' Nothing here sets an order of initialization.
''' </summary>
Module ObjectForm
    ''' <summary>
    ''' Each form field holds at most one instance, so assigning a new form replaces the previous
    ''' reference.
    ''' </summary>
    Public go_frmCpNew As frmCpNew
    Public go_frmRunScript As frmRunScript
    Public go_frmEncrypt As frmEncrypt
    ''' <summary>
    ''' gl_EmpID and gl_ProfileID read as 0 until assigned.
    ''' </summary>
    Public gl_EmpID As Long
    Public gl_ProfileID As Long
    Public gs_EmpName As String
    Public gs_Dialog As String
    ''' <summary>
    ''' Until assigned, this holds the default Date value, midnight on 1 January 0001.
    ''' </summary>
    Public gdt_SQLDate As Date
    ''' <summary>
    ''' Typed as Form, so any Form-derived instance fits, but only Form members are reachable
    ''' without a cast.
    ''' </summary>
    Public go_frmThinClient As Form
    Public go_frmLiteCError As Form
    Public wl_LvType As Long
    Public gl_lvID As Long

    Public objfrmMain As frmMainEnterprise
    Public objfrmParameter As frmParameter
    Public objfrmProject As frmProject
    Public objfrmWork As frmWork
    Public objfrmTask As frmTask
    Public objfrmSubTask As frmSubTask
    Public objfrmEmployee As frmEmployee
    Public objfrmDesignation As Form
    Public objfrmEmpProject As frmEmpProject
    Public objfrmEmpTask As frmEmpTask
    ''' <summary>
    ''' Same type as objfrmEmpProject but a separate variable, so the two can reference distinct
    ''' instances.
    ''' </summary>
    Public objfrmAhcProject As frmEmpProject
    Public objfrmAhcEmployee As frmTeamMember
    Public objfrmHoliday As frmHoliday
    Public objfrmLeave As frmLeave
    Public objfrmProfileRights As frmProfileRights
    ''' <summary>
    ''' Shares its type with objfrmOrgReports, and objfrmMyReports shares its type with
    ''' objfrmMyReport, so each pair can hold two independent instances.
    ''' </summary>
    Public objfrmReports As frmOrganizationReport
    Public objfrmMyReports As frmMyReport
    Public objfrmTimeSheet As frmTimeSheet
    Public objfrmTimeDetails As frmTimeDetails
    Public objfrmMonthview As frmMonthView
    Public objfrmChangePassword As frmChangePassword
    Public objfrmregisterTo As Form
    Public objfrmregister As frmRegister
    Public objfrmINISettings As frmINISettings
    ''' <summary>
    ''' These two share their types with objfrmPMTimesheetDetail and objfrmPMMonthview, so assigning
    ''' one variable does not update the other.
    ''' </summary>
    Public objfrmProTimesheet As frmPMTimesheetDetails
    Public objfrmProMonthView As frmPMMonthview
    Public objfrmAdhocTimeSheet As frmAdhocTimesheet
    Public objfrmAdhocMonthView As frmAdhocMonthView
    Public objfrmsplash As frmSplash
    Public ObjLicence As Form
    Public objfrmMyEmployee As Form
    Public ObjFrmLkey As Form
    Public objfrmSubmitTimesheet As frmSubmitTimesheet
    Public objfrmApproveTimesheet As frmApproveTimesheet
    Public objfrmRequestLeave As frmRequestLeave
    Public objfrmApproveLeave As frmApproveLeave
    Public objfrmExpense As frmExpense
    Public objfrmSubmitExpense As frmSubmitExpense
    Public objfrmApproveExpense As frmApproveExpense
    Public objfrmDailyTimesheet As frmDailyTimesheet
    Public objfrmForgotTimesheetRequest As frmForgotTimesheetRequest
    Public objfrmApproveForgotTimesheet As frmApproveForgotTimesheet
    Public objfrmMyReport As frmMyReport
    Public objfrmMyMIS As frmMyMIS
    Public objfrmMyProfile As frmMyProfile
    Public objfrmPMTimesheetDetail As frmPMTimesheetDetails
    Public objfrmPMMonthview As frmPMMonthview
    Public objfrmPMReport As frmPMReport
    Public objfrmPMMIS As frmPMMIS
    Public objfrmRMTimesheetDetail As frmRMTimesheetDetails
    Public objfrmRMMonthview As frmRMMonthview
    Public objfrmRMReport As frmRMReport
    Public objfrmRMMIS As frmRMMIS
    Public objfrmOrgReports As frmOrganizationReport
    Public objfrmOrgMIS As frmOrganizationMIS
    Public objfrmOrgTimesheet As frmOrganizationTimesheet
    Public objfrmOrgMonthview As frmOrganizationMonthview
    Public objfrmOrgDashboard As frmOrganizationDashboard
    Public objfrmLiteDashboard As frmLiteDashboard
    Public objfrmLiteDashboard_My As frmLiteDashboard_My
    Public objfrmMyDashboard As frmMyDashboard
    Public objfrmControlPanel As Form
    Public objfrmPopup As frmPopup
    Public objfrmRMTSApprovedReject As frmRMTSApprovedReject
    Public objfrmRMTSHistory As frmRMTSHistory
    Public objfrmWizard As frmWizard
    ''' <summary>
    ''' Despite the gl_ prefix used by the Long fields, this is a Boolean and starts False.
    ''' </summary>
    Public gl_pendingtask As Boolean
    Public objfrmLite2License As frmLite2License
    Public objfrmMigrateAccess2SQL As frmMigrateAccess2SQL

End Module
