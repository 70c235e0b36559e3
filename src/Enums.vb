' Enums that the forms compare with lg_Edition, lg_LicenseType, module IDs, status IDs and tree
' node tags. A name that means a value that already exists keeps that value (modLogin's enums, the
' numeric tags of the report trees, the designer's item order), so the comparisons hold. An edition
' or licence type that exists in no numbering gets a value that none uses (101 up): it never matches.
#Region "Editions and licence types"

Enum eLicenseEdition
    Enterprise = eEdition.Enterprise
    Entry = 101
    Value = 102
    Subscriber = 103
    Subscriber_Enterprise = 104
    Value_Enterprise = 105
    hrm = 106
    tra = 107
    prj = 108
End Enum

Enum ENTdition
    BE = 101
    PE = 102
    LE = 103
End Enum

Enum eProduct_Edition
    Basic = eEdition.Basic
    Enterprise = eEdition.Enterprise
End Enum

Enum Edition
    BASIC = eEdition.Basic
    Free = 101
End Enum

Enum EnumSoftwareEdition
    Lite = eEdition.Lite
    Standard = eEdition.Standard
    EnterPrise = eEdition.Enterprise
    StandardFTP = 101
End Enum

Enum ec_Edition
    Light = eEdition.Lite
    Standard = eEdition.Standard
    Freelancer = 101
End Enum

Enum eSysEdition
    Standard = eEdition.Standard
End Enum

Enum AppEdition
    Professional = eEdition.Professional
    Premium = eEdition.Premium
End Enum

Enum TimeTrackerEdition
    AfricanSales = 101
    MultiUser = 102
    NonProfit = 103
End Enum

Enum eType
    IHcm = 101
    Promax = 102
    ProBase = 103
End Enum

Public Class BasConstants
    Enum EnumEdition
        Standard = eEdition.Standard
        Basic = eEdition.Basic
        EnterpriseWorkFlow = 101
        EnterpriseWorkFlowProjectModule = 102
        ERP = 103
        Project = 104
    End Enum
End Class

Public Class clsAppInfo
    Enum Edition
        Standard = eEdition.Standard
        Enterprise = eEdition.Enterprise
        Professional = eEdition.Professional
        Premium = eEdition.Premium
    End Enum
End Class

''' <summary>
''' Compared with lg_LicenseType. An unregistered copy has no licence record, which is FreeTrial.
''' </summary>
Enum eLicenseModeEnum
    Unregistered = eLicenseType.FreeTrial
    Autoregister = 101
End Enum

Public Class clsLicense
    Enum LicenseType
        AMC = 101
    End Enum
End Class
#End Region

#Region "Modules, statuses and parents"

' Module IDs passed to gp_CheckModuleRights or compared with a form's module ID.
Public Class ClsSecurity
    Enum enumModule
        frmLeave = eModules.Organization_Master_Leave
    End Enum
End Class

Enum ModuleMaster
    RMMIS = eModules.ReportingManager_MIS
End Enum

Enum eDataStore
    SubmitTimesheet = eModules.My_Timesheet_Submit
End Enum

''' <summary>
''' frmEmpProject compares Timesheet with the employee master's module ID (11, 28 or 49): the project
''' manager's master lists only his own projects. Module is the LoadProject of the organization's
''' project master.
''' </summary>
Enum enumModules
    Timesheet = eModules.ProjectManager_Master_Employee
    [Module] = eModules.Organization_Master_Project
End Enum

Enum StatusID
    Submitted = eSysChild.Submitted
    Approved = eSysChild.Approved
End Enum

Enum EnumExpenseStatus
    Submitted = eSysChild.Submitted
    Rejected = eSysChild.Rejected
    Approved = eSysChild.Approved
End Enum

Enum SLeaveType
    Half = eSysChild.HalfDay
End Enum

Enum EnumuserParent
    ExpenseType = eUserParent.ExpenseType
    OverTime = eUserParent.OTReason
End Enum

Enum enumAdminMaster
    ExpenseHeadType = eUserParent.ExpenseType
End Enum

' Indexes of tsApproveTimesheet.Items in frmApproveTimesheet's designer.
Enum eAppTmsMain
    [New] = 0
    Save = 2
End Enum

' frmSummary's LoadSummary.
Enum eSummary
    DateWise = 1
    ProjectWise = 2
    TaskWise = 3
End Enum
#End Region

#Region "Report tree tags"

''' <summary>
''' Tags of frmOrganizationReport's tree: the same numbers as the numeric trees of the other editions
''' and as the cases of wp_SetFilterQuery, wp_HideGridColumn and wp_SetFilterTitle.
''' </summary>
Enum TreeNodeType
    Report_Organization = 0
    Report_Timesheet = 1000
    Report_Timesheet_TimeInOut = 1001
    Report_Timesheet_TimeSheetDetails = 4
    Report_Timesheet_ProjectSummary = 5
    Report_Timesheet_TimeSheetTaskSummary = 6
    Report_Timesheet_ForgotTimesheet = 7
    Report_Timesheet_TimeSheetLastSubmitted = 8
    Report_Timesheet_TimeSheetSummary = 9
    Report_Timesheet_EmployeeCosting = 7000
    Report_Leave = 2000
    Report_Leave_Details = 21
    Report_Leave_Summary = 22
    Report_Expense = 3000
    Report_Expense_Summary = 31
    Report_Expense_Details = 32
    Report_Holiday = 4000
    Report_HolidayList_List = 41
    Report_Master = 5000
    Report_Master_Employee = 51
    Report_Master_Task = 52
    Report_Master_Subtask_TextName = 53
    Report_Master_Project = 54
    Report_Master_Work = 55
    Report_Master_Holiday = 56
    Report_Master_Leave = 57
    Report_Master_Parameter = 58
    Report_Project = 6000
    Report_Project_projectsummary = 61
    Report_Project_ProjectEmpSummary = 62
    Report_Project_ProjectDetails = 63
    Report_Designation = 8000
    Report_Designation_Summary = 8001
    Report_Designation_DesignationTask = 8002
    Report_Others = 9000
    Report_Others_LastTimesheet = 9001
End Enum

''' <summary>
''' frmOrganizationReport.wp_Query selects the report by the node's tag, so each report keeps its
''' TreeNodeType value.
''' </summary>
Public Class eWorkSpaceQuery
    Enum System
        WS_TimeIn_TimeOut = TreeNodeType.Report_Timesheet_TimeInOut
        WS_TimesheetDetails = TreeNodeType.Report_Timesheet_TimeSheetDetails
        WS_Tim_ProjectSummary = TreeNodeType.Report_Timesheet_ProjectSummary
        WS_Tim_TaskSummary = TreeNodeType.Report_Timesheet_TimeSheetTaskSummary
        WS_Tim_ForgotTimesheet = TreeNodeType.Report_Timesheet_ForgotTimesheet
        WS_Tim_LastSubTimesheet = TreeNodeType.Report_Timesheet_TimeSheetLastSubmitted
        WS_Tim_TimesheetSummary = TreeNodeType.Report_Timesheet_TimeSheetSummary
        WS_EmployeeCosting = TreeNodeType.Report_Timesheet_EmployeeCosting
        WS_Leave_LeaveDetails = TreeNodeType.Report_Leave_Details
        WS_Leave_LeaveSummary = TreeNodeType.Report_Leave_Summary
        WS_Exp_ExpenseReport = TreeNodeType.Report_Expense_Summary
        WS_Exp_ExpenseDetails = TreeNodeType.Report_Expense_Details
        WS_CalendarReport = TreeNodeType.Report_HolidayList_List
        WS_Master_EmployeeDetails = TreeNodeType.Report_Master_Employee
        WS_Master_TaskMaster = TreeNodeType.Report_Master_Task
        WS_Master_SubTask = TreeNodeType.Report_Master_Subtask_TextName
        WS_Master_Project = TreeNodeType.Report_Master_Project
        WS_Master_Work = TreeNodeType.Report_Master_Work
        WS_Master_Holiday = TreeNodeType.Report_Master_Holiday
        WS_Master_Leave = TreeNodeType.Report_Master_Leave
        WS_Master_Parameter = TreeNodeType.Report_Master_Parameter
        WS_Prj_ProjectEstimateVsActual = TreeNodeType.Report_Project_projectsummary
        WS_Prj_ProjectSummary = TreeNodeType.Report_Project_ProjectEmpSummary
        WS_Prj_ProjectDetails = TreeNodeType.Report_Project_ProjectDetails
        WS_DesignationSummary = TreeNodeType.Report_Designation_Summary
        WS_DesignationDetails = TreeNodeType.Report_Designation_DesignationTask
        WS_Others_LastTimesheetEntered = TreeNodeType.Report_Others_LastTimesheet
    End Enum
End Class

''' <summary>
''' Tags of frmRMMIS's tree: 0, 1000, 2000 and 3000 are headers; 1, 2 and 3 are the reports that
''' frmRMMIS's numeric cases draw.
''' </summary>
Enum enumMaster
    Common = 0
End Enum

Enum enumRMMIS
    Timesheet = 1000
    Project = 1
    tsk = 2
    Expense = 2000
    ExpSummary = 3
    Leave = 3000
End Enum
#End Region
