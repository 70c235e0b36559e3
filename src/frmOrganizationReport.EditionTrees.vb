' Builds the report-selection tree in tvOrgReports in one of five fixed shapes. Each method adds
' an "Organization" root, bold group nodes beneath it, and report leaves under each group. The
' only state the methods share is the tree control. Every node is appended with Nodes.Add and
' nothing here clears the tree, so running one method twice, or two different ones, leaves two
' Organization roots side by side. The integer in each node's Tag is what tells nodes apart,
' because several captions such as Project, Holiday and Leave appear at more than one level.
Imports System.Data.SqlClient


Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the smallest shape: a Timesheet group with five reports, a Master group with three
    ''' lists, and an Others group with one report, all under a single root.
    ''' </summary>
    Private Sub wp_FillOrgTree_Lite()

        ' Any exception from adding nodes or creating fonts is shown and swallowed here. Nodes
        ' added before the failure stay in the tree, so an error partway through leaves a partly
        ' built tree.
        Try

            ' The TreeNode created by New is never added; the variable is overwritten by the node
            ' that Nodes.Add returns, and only that returned node lives in the tree.
            Dim pnode As New TreeNode
            Dim cnode As TreeNode

            'main node
            pnode = Me.tvOrgReports.Nodes.Add("Main")
            ' Nodes.Add with a single string uses it as the node's text, so "Main" is only a
            ' starting caption that is replaced here. The node gets no Name to search by, and Tag
            ' is its identity.
            pnode.Text = "Organization"
            ' Tag 0 marks the root. In this tree, group nodes carry multiples of 1000 and report
            ' leaves carry other values, stored in Tag as boxed Integers.
            pnode.Tag = 0
            ' Bold Verdana 10 is set only on the root and the group nodes. Report leaves keep the
            ' TreeView's own font, which makes groups stand out from selectable reports.
            pnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)


            'timesheet node
            Dim cnodeTimesheet As New TreeNode
            ' Added under the root, not under the control. Nodes.Add appends, so the groups appear
            ' in the order they are added here: Timesheet, then Master, then Others.
            cnodeTimesheet = pnode.Nodes.Add("OrgTimesheet")
            cnodeTimesheet.Text = "Timesheet"
            ' The group uses 1000, and its first leaf continues that range as 1001. The remaining
            ' leaves use 9, 4, 5 and 6, so leaf tags within one group are neither contiguous nor
            ' in display order.
            cnodeTimesheet.Tag = 1000
            cnodeTimesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeTimeInOut As New TreeNode
            ' The starting text "Timesheet" is overwritten on the next line, so the leaf shows
            ' Time In-Out even though it was added with the group's own caption.
            cnodeTimeInOut = cnodeTimesheet.Nodes.Add("Timesheet")
            cnodeTimeInOut.Text = "Time In-Out"
            cnodeTimeInOut.Tag = 1001

            Dim cnodeTimeSheetSummary As New TreeNode
            cnodeTimeSheetSummary = cnodeTimesheet.Nodes.Add("TimesheetSummary")
            cnodeTimeSheetSummary.Text = "Timesheet Summary"
            cnodeTimeSheetSummary.Tag = 9

            ' cnode acts as a scratch variable. When it is later pointed at the Master group, this
            ' Timesheet Details leaf stays attached to Timesheet with tag 4.
            cnode = New TreeNode
            cnode = cnodeTimesheet.Nodes.Add("TimesheetDetails")
            cnode.Text = "Timesheet Details"
            cnode.Tag = 4

            Dim cnodeProjectSummary As New TreeNode
            cnodeProjectSummary = cnodeTimesheet.Nodes.Add("ProjectSummary")
            cnodeProjectSummary.Text = "Project Summary"
            cnodeProjectSummary.Tag = 5

            Dim cnodeTaskSummary As New TreeNode
            cnodeTaskSummary = cnodeTimesheet.Nodes.Add("TaskSummary")
            cnodeTaskSummary.Text = "Task Summary"
            cnodeTaskSummary.Tag = 6

            'master node
            cnode = New TreeNode
            ' cnode now refers to the Master group, so the Employee, Task and Project leaves below
            ' attach to Master rather than to the Timesheet Details leaf that cnode held before.
            cnode = pnode.Nodes.Add("Master")
            cnode.Text = "Master"
            cnode.Tag = 5000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeEmployee As New TreeNode
            cnodeEmployee = cnode.Nodes.Add("Employee")
            cnodeEmployee.Text = "Employee"
            ' Master leaves carry tags in the fifties (51, 52, 54), apart from the group's 5000.
            cnodeEmployee.Tag = 51

            Dim cnodeTask As New TreeNode
            cnodeTask = cnode.Nodes.Add("Task")
            cnodeTask.Text = "Task"
            cnodeTask.Tag = 52

            Dim cnodeProject As New TreeNode
            cnodeProject = cnode.Nodes.Add("Project")
            cnodeProject.Text = "Project"
            cnodeProject.Tag = 54

            'other node
            Dim cnodeOther As New TreeNode
            ' Added last, so Others shows below Master at the bottom of the root's children.
            cnodeOther = pnode.Nodes.Add("Others")
            cnodeOther.Text = "Others"
            cnodeOther.Tag = 9000
            cnodeOther.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLastTimeSheet As New TreeNode
            cnodeLastTimeSheet = cnodeOther.Nodes.Add("LastTimesheet")
            cnodeLastTimeSheet.Text = "Last Timesheet"
            ' 9001 follows its group's 9000 the same way Time In-Out's 1001 follows 1000.
            cnodeLastTimeSheet.Tag = 9001


        Catch ex As Exception
            ' Only ex.Message reaches the user, under the fixed title "TimeTracker". Nothing is
            ' rethrown or returned, so the caller carries on as if the fill succeeded.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Builds exactly the same tree as the Lite shape, with identical captions, tags, fonts and
    ''' order, so a change to one of the two has to be repeated in the other to keep them alike.
    ''' </summary>
    Private Sub wp_FillOrgTree_Basic()

        ' A failure here behaves as in the Lite shape: a message box, no rethrow, and any nodes
        ' already added stay in the tree.
        Try

            Dim pnode As New TreeNode
            Dim cnode As TreeNode

            'main node
            pnode = Me.tvOrgReports.Nodes.Add("Main")
            ' The "Main" passed to Add was only the starting caption; the root is shown as
            ' Organization.
            pnode.Text = "Organization"
            pnode.Tag = 0
            pnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)


            'timesheet node
            Dim cnodeTimesheet As New TreeNode
            cnodeTimesheet = pnode.Nodes.Add("OrgTimesheet")
            cnodeTimesheet.Text = "Timesheet"
            ' 1000 identifies the Timesheet group. Its leaves are 1001, 9, 4, 5 and 6 in display
            ' order.
            cnodeTimesheet.Tag = 1000
            cnodeTimesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeTimeInOut As New TreeNode
            cnodeTimeInOut = cnodeTimesheet.Nodes.Add("Timesheet")
            cnodeTimeInOut.Text = "Time In-Out"
            cnodeTimeInOut.Tag = 1001

            Dim cnodeTimeSheetSummary As New TreeNode
            cnodeTimeSheetSummary = cnodeTimesheet.Nodes.Add("TimesheetSummary")
            cnodeTimeSheetSummary.Text = "Timesheet Summary"
            cnodeTimeSheetSummary.Tag = 9

            ' cnode is used for this leaf and then reused for the Master group, so this leaf stays
            ' under Timesheet.
            cnode = New TreeNode
            cnode = cnodeTimesheet.Nodes.Add("TimesheetDetails")
            cnode.Text = "Timesheet Details"
            cnode.Tag = 4

            Dim cnodeProjectSummary As New TreeNode
            cnodeProjectSummary = cnodeTimesheet.Nodes.Add("ProjectSummary")
            cnodeProjectSummary.Text = "Project Summary"
            cnodeProjectSummary.Tag = 5

            Dim cnodeTaskSummary As New TreeNode
            cnodeTaskSummary = cnodeTimesheet.Nodes.Add("TaskSummary")
            cnodeTaskSummary.Text = "Task Summary"
            cnodeTaskSummary.Tag = 6

            'master node
            cnode = New TreeNode
            ' From here on, cnode is the Master group, and the three list leaves below attach to
            ' it.
            cnode = pnode.Nodes.Add("Master")
            cnode.Text = "Master"
            cnode.Tag = 5000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeEmployee As New TreeNode
            cnodeEmployee = cnode.Nodes.Add("Employee")
            cnodeEmployee.Text = "Employee"
            cnodeEmployee.Tag = 51

            Dim cnodeTask As New TreeNode
            cnodeTask = cnode.Nodes.Add("Task")
            cnodeTask.Text = "Task"
            cnodeTask.Tag = 52

            Dim cnodeProject As New TreeNode
            cnodeProject = cnode.Nodes.Add("Project")
            cnodeProject.Text = "Project"
            ' Project is the last Master leaf in this shape; no Holiday entry is added here.
            cnodeProject.Tag = 54

            'other node
            Dim cnodeOther As New TreeNode
            ' Others is the third and last group under the root in this shape.
            cnodeOther = pnode.Nodes.Add("Others")
            cnodeOther.Text = "Others"
            cnodeOther.Tag = 9000
            cnodeOther.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLastTimeSheet As New TreeNode
            cnodeLastTimeSheet = cnodeOther.Nodes.Add("LastTimesheet")
            cnodeLastTimeSheet.Text = "Last Timesheet"
            cnodeLastTimeSheet.Tag = 9001


        Catch ex As Exception
            ' The error is shown and dropped, the same as in the other builders.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Builds the Lite tree plus a Holiday group with a List report, placed between Timesheet and
    ''' Master, and a Holiday entry added as the fourth Master leaf.
    ''' </summary>
    Private Sub wp_FillOrgTree_standard()

        Try

            Dim pnode As New TreeNode
            Dim cnode As TreeNode

            'main node
            pnode = Me.tvOrgReports.Nodes.Add("Main")
            pnode.Text = "Organization"
            pnode.Tag = 0
            pnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)


            'timesheet node
            Dim cnodeTimesheet As New TreeNode
            cnodeTimesheet = pnode.Nodes.Add("OrgTimesheet")
            cnodeTimesheet.Text = "Timesheet"
            cnodeTimesheet.Tag = 1000
            cnodeTimesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeTimeInOut As New TreeNode
            cnodeTimeInOut = cnodeTimesheet.Nodes.Add("Timesheet")
            cnodeTimeInOut.Text = "Time In-Out"
            cnodeTimeInOut.Tag = 1001

            Dim cnodeTimeSheetSummary As New TreeNode
            cnodeTimeSheetSummary = cnodeTimesheet.Nodes.Add("TimesheetSummary")
            cnodeTimeSheetSummary.Text = "Timesheet Summary"
            ' The Timesheet group's children match the Lite and Basic shapes exactly: 1001, 9, 4,
            ' 5, 6.
            cnodeTimeSheetSummary.Tag = 9

            cnode = New TreeNode
            cnode = cnodeTimesheet.Nodes.Add("TimesheetDetails")
            cnode.Text = "Timesheet Details"
            cnode.Tag = 4

            Dim cnodeProjectSummary As New TreeNode
            cnodeProjectSummary = cnodeTimesheet.Nodes.Add("ProjectSummary")
            cnodeProjectSummary.Text = "Project Summary"
            cnodeProjectSummary.Tag = 5

            Dim cnodeTaskSummary As New TreeNode
            cnodeTaskSummary = cnodeTimesheet.Nodes.Add("TaskSummary")
            cnodeTaskSummary.Text = "Task Summary"
            cnodeTaskSummary.Tag = 6

            'holiday node
            cnode = New TreeNode
            ' This group's caption matches the Master leaf added later. Anything that tells the
            ' two apart has to use Tag (4000 against 56), not Text.
            cnode = pnode.Nodes.Add("Holiday")
            cnode.Text = "Holiday"
            cnode.Tag = 4000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeHolidayList As New TreeNode
            cnodeHolidayList = cnode.Nodes.Add("HolidayList")
            cnodeHolidayList.Text = "List"
            ' The List leaf's tag 41 takes the group's leading digit as its tens digit, the same
            ' pattern the prof and prem shapes use for Leave (21, 22) and Project (61).
            cnodeHolidayList.Tag = 41

            'master node
            cnode = New TreeNode
            ' Reassigning cnode sends the next Adds to Master. The Holiday group keeps its List
            ' child, because reassigning the variable does not detach any node.
            cnode = pnode.Nodes.Add("Master")
            cnode.Text = "Master"
            cnode.Tag = 5000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeEmployee As New TreeNode
            cnodeEmployee = cnode.Nodes.Add("Employee")
            cnodeEmployee.Text = "Employee"
            cnodeEmployee.Tag = 51

            Dim cnodeTask As New TreeNode
            cnodeTask = cnode.Nodes.Add("Task")
            cnodeTask.Text = "Task"
            cnodeTask.Tag = 52

            Dim cnodeProject As New TreeNode
            cnodeProject = cnode.Nodes.Add("Project")
            cnodeProject.Text = "Project"
            cnodeProject.Tag = 54

            Dim cnodeHoliday As New TreeNode
            cnodeHoliday = cnode.Nodes.Add("Holiday")
            cnodeHoliday.Text = "Holiday"
            ' Added after Project, so the Master list reads Employee, Task, Project, Holiday, and
            ' tag 56 sits after 54.
            cnodeHoliday.Tag = 56

            'other node
            Dim cnodeOther As New TreeNode
            cnodeOther = pnode.Nodes.Add("Others")
            cnodeOther.Text = "Others"
            cnodeOther.Tag = 9000
            ' Others keeps tag 9000 and the bold font in this shape as in every other one.
            cnodeOther.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLastTimeSheet As New TreeNode
            cnodeLastTimeSheet = cnodeOther.Nodes.Add("LastTimesheet")
            cnodeLastTimeSheet.Text = "Last Timesheet"
            cnodeLastTimeSheet.Tag = 9001


        Catch ex As Exception
            ' Same handling as the other builders: the message is shown and the partial tree is
            ' left as is.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the fullest shape, with seven groups under the root in this order: Timesheet, Leave,
    ''' Holiday, Master, Project, Designation, Others. It also adds two extra Timesheet reports and
    ''' Leave and Parameter entries under Master.
    ''' </summary>
    Private Sub wp_FillOrgTree_prof()

        ' A failure partway through leaves every node added so far in tvOrgReports and only shows
        ' the message.
        Try

            Dim pnode As New TreeNode
            Dim cnode As TreeNode

            'main node
            pnode = Me.tvOrgReports.Nodes.Add("Main")
            pnode.Text = "Organization"
            pnode.Tag = 0
            pnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)


            'timesheet node
            Dim cnodeTimesheet As New TreeNode
            cnodeTimesheet = pnode.Nodes.Add("OrgTimesheet")
            cnodeTimesheet.Text = "Timesheet"
            cnodeTimesheet.Tag = 1000
            ' The Timesheet group here has seven leaves, not five, but it keeps the same 1000 tag
            ' and bold font.
            cnodeTimesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeTimeInOut As New TreeNode
            cnodeTimeInOut = cnodeTimesheet.Nodes.Add("Timesheet")
            cnodeTimeInOut.Text = "Time In-Out"
            cnodeTimeInOut.Tag = 1001

            Dim cnodeTimeSheetSummary As New TreeNode
            cnodeTimeSheetSummary = cnodeTimesheet.Nodes.Add("TimesheetSummary")
            cnodeTimeSheetSummary.Text = "Timesheet Summary"
            cnodeTimeSheetSummary.Tag = 9

            cnode = New TreeNode
            cnode = cnodeTimesheet.Nodes.Add("TimesheetDetails")
            cnode.Text = "Timesheet Details"
            cnode.Tag = 4

            Dim cnodeTimeSheetLastSubmitted As New TreeNode
            cnodeTimeSheetLastSubmitted = cnodeTimesheet.Nodes.Add("TimesheetLastSubmitted")
            cnodeTimeSheetLastSubmitted.Text = "Last Submitted Timesheet"
            ' Tag 8 appears between tags 4 and 5 in display order, so sorting by tag would not
            ' reproduce this order.
            cnodeTimeSheetLastSubmitted.Tag = 8

            Dim cnodeProjectSummary As New TreeNode
            cnodeProjectSummary = cnodeTimesheet.Nodes.Add("ProjectSummary")
            cnodeProjectSummary.Text = "Project Summary"
            cnodeProjectSummary.Tag = 5

            Dim cnodeTaskSummary As New TreeNode
            cnodeTaskSummary = cnodeTimesheet.Nodes.Add("TaskSummary")
            cnodeTaskSummary.Text = "Task Summary"
            cnodeTaskSummary.Tag = 6

            Dim cnodeEmployeeCosting As New TreeNode
            cnodeEmployeeCosting = cnodeTimesheet.Nodes.Add("EmployeeCosting")
            cnodeEmployeeCosting.Text = "Employee Costing"
            ' Employee Costing is a leaf, yet its tag 7000 is a multiple of 1000 like the group
            ' tags. The size of a tag alone therefore does not show whether a node is a group.
            cnodeEmployeeCosting.Tag = 7000

            'leave node
            Dim cnodeLeave As New TreeNode
            cnodeLeave = pnode.Nodes.Add("Leave")
            cnodeLeave.Text = "Leave"
            ' The Leave group is added second, before Holiday, and carries tag 2000.
            cnodeLeave.Tag = 2000
            cnodeLeave.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLeaveDetails As New TreeNode
            cnodeLeaveDetails = cnodeLeave.Nodes.Add("LeaveDetails")
            cnodeLeaveDetails.Text = "Details"
            ' Details and Summary under Leave use 21 and 22, tens-pattern tags drawn from the
            ' group's leading 2.
            cnodeLeaveDetails.Tag = 21

            Dim cnodeLeaveSummary As New TreeNode
            cnodeLeaveSummary = cnodeLeave.Nodes.Add("LeaveSummary")
            cnodeLeaveSummary.Text = "Summary"
            cnodeLeaveSummary.Tag = 22

            'holiday node
            cnode = New TreeNode
            ' cnode now holds the Holiday group; the Timesheet Details leaf it held before stays
            ' under Timesheet.
            cnode = pnode.Nodes.Add("Holiday")
            cnode.Text = "Holiday"
            cnode.Tag = 4000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeHolidayList As New TreeNode
            cnodeHolidayList = cnode.Nodes.Add("HolidayList")
            cnodeHolidayList.Text = "List"
            cnodeHolidayList.Tag = 41

            'master node
            cnode = New TreeNode
            cnode = pnode.Nodes.Add("Master")
            cnode.Text = "Master"
            cnode.Tag = 5000
            ' cnode is reassigned to Master, so the six Adds that follow attach there.
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeEmployee As New TreeNode
            cnodeEmployee = cnode.Nodes.Add("Employee")
            cnodeEmployee.Text = "Employee"
            cnodeEmployee.Tag = 51

            Dim cnodeTask As New TreeNode
            cnodeTask = cnode.Nodes.Add("Task")
            cnodeTask.Text = "Task"
            cnodeTask.Tag = 52

            Dim cnodeProject As New TreeNode
            cnodeProject = cnode.Nodes.Add("Project")
            cnodeProject.Text = "Project"
            cnodeProject.Tag = 54

            Dim cnodeHoliday As New TreeNode
            cnodeHoliday = cnode.Nodes.Add("Holiday")
            cnodeHoliday.Text = "Holiday"
            cnodeHoliday.Tag = 56

            ' cnodeHoliday is reused for the Leave and Parameter leaves. Each Add creates its own
            ' node, and the Holiday leaf keeps tag 56.
            cnodeHoliday = cnode.Nodes.Add("Leave")
            cnodeHoliday.Text = "Leave"
            cnodeHoliday.Tag = 57

            cnodeHoliday = cnode.Nodes.Add("Parameter")
            cnodeHoliday.Text = "Parameter"
            ' Parameter is the sixth and last Master leaf, so Master's tags run 51, 52, 54, 56,
            ' 57, 58 in display order.
            cnodeHoliday.Tag = 58

            'project node
            cnode = New TreeNode
            ' This second node captioned "Project" is a group with tag 6000, separate from the
            ' Master leaf of the same caption with tag 54.
            cnode = pnode.Nodes.Add("Project")
            cnode.Text = "Project"
            cnode.Tag = 6000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeProjectSummary2 As New TreeNode
            cnodeProjectSummary2 = cnode.Nodes.Add("Projectsummary")
            cnodeProjectSummary2.Text = "Estimated Vs Actual"
            ' Estimated Vs Actual uses tag 61, not the 5 of the Timesheet group's Project Summary,
            ' so the two project reports stay separate entries despite similar starting texts.
            cnodeProjectSummary2.Tag = 61

            'designation node
            Dim cnodeDesignation As New TreeNode
            cnodeDesignation = pnode.Nodes.Add("Designation")
            cnodeDesignation.Text = "Designation"
            ' The Designation group carries 8000; its leaves follow the 1001 and 9001 pattern
            ' (8001, 8002) rather than the tens pattern used by Leave and Project.
            cnodeDesignation.Tag = 8000
            cnodeDesignation.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeDesignationSummary As New TreeNode
            cnodeDesignationSummary = cnodeDesignation.Nodes.Add("DesignationSummary")
            cnodeDesignationSummary.Text = "Summary"
            cnodeDesignationSummary.Tag = 8001

            Dim cnodeDesignationDetails As New TreeNode
            cnodeDesignationDetails = cnodeDesignation.Nodes.Add("DesignationTask")
            cnodeDesignationDetails.Text = "Details"
            ' Added with "DesignationTask" as its starting text, which is overwritten, so it shows
            ' as Details under Designation.
            cnodeDesignationDetails.Tag = 8002

            'other node
            Dim cnodeOther As New TreeNode
            cnodeOther = pnode.Nodes.Add("Others")
            cnodeOther.Text = "Others"
            cnodeOther.Tag = 9000
            ' Others stays the last group, below Designation.
            cnodeOther.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLastTimeSheet As New TreeNode
            cnodeLastTimeSheet = cnodeOther.Nodes.Add("LastTimesheet")
            cnodeLastTimeSheet.Text = "Last Timesheet"
            cnodeLastTimeSheet.Tag = 9001


        Catch ex As Exception
            ' Same handling as the other builders: a message box, no rethrow, and whatever was
            ' added stays in the tree.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same tree as the prof shape, with identical groups, leaves, tags, fonts and
    ''' order. Editing one of the two does not change the other.
    ''' </summary>
    Private Sub wp_FillOrgTree_prem()

        ' Errors are handled the same way as in the prof shape, so a failure leaves a partial tree
        ' behind a message box.
        Try

            Dim pnode As New TreeNode
            Dim cnode As TreeNode

            'main node
            pnode = Me.tvOrgReports.Nodes.Add("Main")
            pnode.Text = "Organization"
            pnode.Tag = 0
            pnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)


            'timesheet node
            Dim cnodeTimesheet As New TreeNode
            cnodeTimesheet = pnode.Nodes.Add("OrgTimesheet")
            cnodeTimesheet.Text = "Timesheet"
            cnodeTimesheet.Tag = 1000
            cnodeTimesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeTimeInOut As New TreeNode
            cnodeTimeInOut = cnodeTimesheet.Nodes.Add("Timesheet")
            cnodeTimeInOut.Text = "Time In-Out"
            cnodeTimeInOut.Tag = 1001

            Dim cnodeTimeSheetSummary As New TreeNode
            cnodeTimeSheetSummary = cnodeTimesheet.Nodes.Add("TimesheetSummary")
            cnodeTimeSheetSummary.Text = "Timesheet Summary"
            cnodeTimeSheetSummary.Tag = 9

            cnode = New TreeNode
            cnode = cnodeTimesheet.Nodes.Add("TimesheetDetails")
            cnode.Text = "Timesheet Details"
            cnode.Tag = 4

            Dim cnodeTimeSheetLastSubmitted As New TreeNode
            cnodeTimeSheetLastSubmitted = cnodeTimesheet.Nodes.Add("TimesheetLastSubmitted")
            cnodeTimeSheetLastSubmitted.Text = "Last Submitted Timesheet"
            ' Last Submitted Timesheet keeps tag 8 and sits third among the Timesheet leaves,
            ' matching the prof shape.
            cnodeTimeSheetLastSubmitted.Tag = 8

            Dim cnodeProjectSummary As New TreeNode
            cnodeProjectSummary = cnodeTimesheet.Nodes.Add("ProjectSummary")
            cnodeProjectSummary.Text = "Project Summary"
            cnodeProjectSummary.Tag = 5

            Dim cnodeTaskSummary As New TreeNode
            cnodeTaskSummary = cnodeTimesheet.Nodes.Add("TaskSummary")
            cnodeTaskSummary.Text = "Task Summary"
            cnodeTaskSummary.Tag = 6

            Dim cnodeEmployeeCosting As New TreeNode
            cnodeEmployeeCosting = cnodeTimesheet.Nodes.Add("EmployeeCosting")
            cnodeEmployeeCosting.Text = "Employee Costing"
            ' Tag 7000 on this leaf matches the prof shape, so a leaf with a thousands tag exists
            ' in both of the fullest shapes.
            cnodeEmployeeCosting.Tag = 7000

            'leave node
            Dim cnodeLeave As New TreeNode
            cnodeLeave = pnode.Nodes.Add("Leave")
            cnodeLeave.Text = "Leave"
            cnodeLeave.Tag = 2000
            cnodeLeave.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLeaveDetails As New TreeNode
            cnodeLeaveDetails = cnodeLeave.Nodes.Add("LeaveDetails")
            cnodeLeaveDetails.Text = "Details"
            cnodeLeaveDetails.Tag = 21

            Dim cnodeLeaveSummary As New TreeNode
            cnodeLeaveSummary = cnodeLeave.Nodes.Add("LeaveSummary")
            cnodeLeaveSummary.Text = "Summary"
            cnodeLeaveSummary.Tag = 22

            'holiday node
            cnode = New TreeNode
            cnode = pnode.Nodes.Add("Holiday")
            cnode.Text = "Holiday"
            cnode.Tag = 4000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeHolidayList As New TreeNode
            cnodeHolidayList = cnode.Nodes.Add("HolidayList")
            cnodeHolidayList.Text = "List"
            cnodeHolidayList.Tag = 41

            'master node
            cnode = New TreeNode
            cnode = pnode.Nodes.Add("Master")
            cnode.Text = "Master"
            cnode.Tag = 5000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeEmployee As New TreeNode
            cnodeEmployee = cnode.Nodes.Add("Employee")
            cnodeEmployee.Text = "Employee"
            cnodeEmployee.Tag = 51

            Dim cnodeTask As New TreeNode
            cnodeTask = cnode.Nodes.Add("Task")
            cnodeTask.Text = "Task"
            cnodeTask.Tag = 52

            Dim cnodeProject As New TreeNode
            cnodeProject = cnode.Nodes.Add("Project")
            cnodeProject.Text = "Project"
            cnodeProject.Tag = 54

            Dim cnodeHoliday As New TreeNode
            cnodeHoliday = cnode.Nodes.Add("Holiday")
            cnodeHoliday.Text = "Holiday"
            cnodeHoliday.Tag = 56

            ' Reusing cnodeHoliday adds a new Leave leaf (57) under Master; it is separate from
            ' the Leave group added earlier with tag 2000.
            cnodeHoliday = cnode.Nodes.Add("Leave")
            cnodeHoliday.Text = "Leave"
            cnodeHoliday.Tag = 57

            cnodeHoliday = cnode.Nodes.Add("Parameter")
            cnodeHoliday.Text = "Parameter"
            cnodeHoliday.Tag = 58

            'project node
            cnode = New TreeNode
            ' The Project group (6000) is added after Master, and its single leaf is Estimated Vs
            ' Actual (61).
            cnode = pnode.Nodes.Add("Project")
            cnode.Text = "Project"
            cnode.Tag = 6000
            cnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeProjectSummary2 As New TreeNode
            cnodeProjectSummary2 = cnode.Nodes.Add("Projectsummary")
            cnodeProjectSummary2.Text = "Estimated Vs Actual"
            cnodeProjectSummary2.Tag = 61

            'designation node
            Dim cnodeDesignation As New TreeNode
            cnodeDesignation = pnode.Nodes.Add("Designation")
            cnodeDesignation.Text = "Designation"
            cnodeDesignation.Tag = 8000
            ' The Designation group is bold like every other group and holds two leaves, 8001 and
            ' 8002.
            cnodeDesignation.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeDesignationSummary As New TreeNode
            cnodeDesignationSummary = cnodeDesignation.Nodes.Add("DesignationSummary")
            cnodeDesignationSummary.Text = "Summary"
            cnodeDesignationSummary.Tag = 8001

            Dim cnodeDesignationDetails As New TreeNode
            cnodeDesignationDetails = cnodeDesignation.Nodes.Add("DesignationTask")
            cnodeDesignationDetails.Text = "Details"
            cnodeDesignationDetails.Tag = 8002

            'other node
            Dim cnodeOther As New TreeNode
            cnodeOther = pnode.Nodes.Add("Others")
            cnodeOther.Text = "Others"
            cnodeOther.Tag = 9000
            cnodeOther.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim cnodeLastTimeSheet As New TreeNode
            cnodeLastTimeSheet = cnodeOther.Nodes.Add("LastTimesheet")
            cnodeLastTimeSheet.Text = "Last Timesheet"
            ' 9001 is the last node added, so Last Timesheet ends the tree in this shape as in all
            ' the others.
            cnodeLastTimeSheet.Tag = 9001


        Catch ex As Exception
            ' The caught exception's message is shown under the fixed title, and execution returns
            ' normally to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub


End Class
