''' <summary>
''' Leave requests and their approval, the leave lists of the managers and the organization,
''' the approval of forgot-timesheet requests, and the detail forms the approval and submit forms open.
''' </summary>
Public Class LeaveTests

    ''' <summary>
    ''' The first day of the current month. Request day N is wd_Month plus N-1 days, so day 3 is the
    ''' 3rd.
    ''' </summary>
    Private Shared ReadOnly wd_Month As New Date(Today.Year, Today.Month, 1)
    ''' <summary>A submitted period lies in the past: the first week of last month.</summary>
    Private Shared ReadOnly wd_Period As Date = wd_Month.AddMonths(-1)

    ''' <summary>
    ''' Each insert is committed in its own transaction. The value returned is the new row's id,
    ''' which the tests compare with key columns such as empID and rlID.
    ''' </summary>
    Private Shared Function Insert(ByVal SQL As String, ByVal ParamArray Values() As Object) As Long
        Dim lo_Tran As New clsDataStore.Access.Transaction
        lo_Tran.BeginTransaction()
        Insert = lo_Tran.InsertStatement(SQL, Values)
        lo_Tran.CommitTransaction()
    End Function

    ''' <summary>
    ''' ManagerID fills empReportingMngr_empID; an employee's requests reach the approval list of
    ''' the employee named there.
    ''' </summary>
    Private Shared Function AddEmployee(ByVal Name As String, ByVal ProfID As Long, ByVal ManagerID As Long) As Long
        Return Insert("INSERT INTO Employee(empName, profID, empIsActive, empReportingMngr_empID) VALUES(@p0, @p1, @p2, @p3)", Name, ProfID, True, ManagerID)
    End Function

    ''' <summary>
    ''' A leave type that does not count holidays, given to the employee for Days days.
    ''' </summary>
    Private Shared Function AddLeave(ByVal EmpID As Long, ByVal Days As Double) As Long
        ' The leave type needs approval and ignores holidays. Its 12 days are not the employee's
        ' allowance: elvDays is, and it is what the balances shown in the forms are built from (10
        ' gives "Total : 10").
        AddLeave = Insert("INSERT INTO Leave(lvName, lvNotes, lvNeedsApproval, lvNoOfDays, lvIncludeHoliday, lvIsActive) VALUES('Casual', '', @p0, 12, @p1, @p0)", True, False)
        Insert("INSERT INTO EmployeeLeave(empID, lvID, elvDays) VALUES(@p0, @p1, @p2)", EmpID, AddLeave, Days)
    End Function

    Private Shared Sub SignInAs(ByVal EmpID As Long)
        gl_EmpID = EmpID
        ' Profile and name are read back from the Employee row, so the globals match that row.
        gl_ProfileID = CLng(clsDataStore.Access.GetSingleValue("SELECT profID FROM Employee WHERE empID = @p0", EmpID))
        gs_EmpName = CStr(clsDataStore.Access.GetSingleValue("SELECT empName FROM Employee WHERE empID = @p0", EmpID))
        ' The forms open on their own, without the main window around them.
        ow_Main = Nothing
    End Sub

    ''' <summary>
    ''' Opens frmRequestLeave as the menus do.
    ''' </summary>
    Private Shared Function OpenRequestLeave(ByVal ModID As eModules) As frmRequestLeave
        ' LoadRequestLeave is set before Show. It selects the mode: the employee's own requests,
        ' or a manager's or the organization's read-only list.
        Dim lo_Form As New frmRequestLeave
        lo_Form.LoadRequestLeave = ModID
        lo_Form.Show()
        Return lo_Form
    End Function

    ''' <summary>
    ''' FromDay and ToDay are 1-based days of the current month. With HalfDay set, the request
    ''' counts as half a day.
    ''' </summary>
    Private Shared Sub Request(ByVal Form As frmRequestLeave, ByVal FromDay As Integer, ByVal ToDay As Integer, ByVal HalfDay As Boolean)
        Form.dtpFromDate.Value = wd_Month.AddDays(FromDay - 1)
        Form.dtpToDate.Value = wd_Month.AddDays(ToDay - 1)
        Form.chkHalfDay.Checked = HalfDay
        Form.txtNotes.Text = "Trip"
        Form.btnSave.PerformClick()
    End Sub

    ''' <summary>
    ''' A click of the mouse in the middle of a grid cell, as the user gives it, once the cell is
    ''' scrolled into view.
    ''' </summary>
    Private Shared Sub ClickCell(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As String)
        Grid.Focus()
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        ' Refresh lays the grid out, so GetCellDisplayRectangle returns the cell's real on-screen
        ' bounds rather than an empty rectangle.
        Grid.Refresh()
        Dim lo_Rect As Drawing.Rectangle = Grid.GetCellDisplayRectangle(Grid.Columns(Column).Index, Row, True)
        ' The click point is the cell's centre, computed with integer division.
        Dim lo_Args As New MouseEventArgs(MouseButtons.Left, 1, lo_Rect.X + lo_Rect.Width \ 2, lo_Rect.Y + lo_Rect.Height \ 2, 0)
        For Each ls_Event As String In New String() {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            ' The protected handlers run in the order a real click arrives: down, up, click. The
            ' Type array selects the overload that takes MouseEventArgs.
            GetType(DataGridView).GetMethod(ls_Event, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {GetType(MouseEventArgs)}, Nothing).Invoke(Grid, New Object() {lo_Args})
        Next
    End Sub

    Private Shared Function Cells(ByVal Grid As DataGridView, ByVal Column As String) As String()
        ' FormattedValue gives the text as shown, so a row with no half day yields "".
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(Column).FormattedValue)).ToArray()
    End Function

    <Fact>
    Public Sub RequestLeave_EmployeeRequestsLeavesAndDeletesAPendingOne()
        TestDatabase.Create()
        Dim ll_Asha As Long = AddEmployee("Asha", 8, 0)
        Dim ll_Casual As Long = AddLeave(ll_Asha, 10)
        SignInAs(ll_Asha)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmRequestLeave = OpenRequestLeave(eModules.My_Leave_Request)
            Request(lo_Form, 1, 2, False)
            Request(lo_Form, 3, 3, True)
            Request(lo_Form, 5, 5, False)
            ' Each save showed one confirmation and nothing else.
            Assert.Equal(New String() {"Record Saved!", "Record Saved!", "Record Saved!"}, lo_Helper.Messages.ToArray())
            Assert.Equal(3, lo_Form.grdReqLeave.Rows.Count)

            ' The newest request is listed first: select it and delete it.
            lo_Helper.Answer = DialogResult.Yes
            ClickCell(lo_Form.grdReqLeave, 0, "Leave")
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            ' After the delete, the grid lists the remaining requests newest first: the half day
            ' on the 3rd, then the 1st to the 2nd.
            Assert.Equal(New String() {"Half Day", ""}, Cells(lo_Form.grdReqLeave, "Half Day"))
            lo_Form.Close()
        End Using
        Dim ldt_Rows As DataTable = clsDataStore.Access.FillStatement("SELECT empID, lvID, rlFromDate, rlToDate, rlType_syscID, rlNotes, rlStatus_syscID FROM RequestLeave ORDER BY rlFromDate")
        Assert.Equal(2, ldt_Rows.Rows.Count)
        ' Rows ordered by rlFromDate. A full-day request is saved with type 0 and a half day with
        ' type 7; both are saved with status 4.
        Assert.Equal(New Object() {ll_Asha, ll_Casual, wd_Month, wd_Month.AddDays(1), 0L, "Trip", 4L}, ldt_Rows.Rows(0).ItemArray)
        Assert.Equal(New Object() {ll_Asha, ll_Casual, wd_Month.AddDays(2), wd_Month.AddDays(2), 7L, "Trip", 4L}, ldt_Rows.Rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub RequestLeave_RefusesADateRangeBackwardsAndLeavePastTheBalance()
        TestDatabase.Create()
        Dim ll_Asha As Long = AddEmployee("Asha", 8, 0)
        ' The employee is given 3 days of this leave.
        Dim ll_Casual As Long = AddLeave(ll_Asha, 3)
        ' A day already taken as leave in the timesheet counts against the balance.
        Insert("INSERT INTO Timesheet(tmDate, empID, lvID, lvType_syscID) VALUES(@p0, @p1, @p2, 0)", wd_Month.AddDays(20), ll_Asha, ll_Casual)
        SignInAs(ll_Asha)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmRequestLeave = OpenRequestLeave(eModules.My_Leave_Request)
            ' From the 4th to the 2nd runs backwards, so it is refused before any balance check.
            Request(lo_Form, 4, 2, False)
            Assert.Equal("To Date should not be before From Date", lo_Helper.LastMessage)
            ' The balance is 3 days less the 1 timesheet day, which is 2. The 1st to the 3rd asks
            ' for 3 days and is refused.
            Request(lo_Form, 1, 3, False)
            Assert.Equal("The leave requested (3 days) is more than the balance of 2 days", lo_Helper.LastMessage)
            ' A pending request counts too; a half day is half a day.
            Request(lo_Form, 1, 1, False)
            Request(lo_Form, 2, 3, False)
            ' The 1-day request is saved, leaving 1 day, so the 2 days asked for here are refused.
            Assert.Equal("The leave requested (2 days) is more than the balance of 1 days", lo_Helper.LastMessage)
            Request(lo_Form, 2, 2, True)
            Request(lo_Form, 3, 3, True)
            Request(lo_Form, 4, 4, True)
            ' The two half days use the last day, so a further half day exceeds a balance of 0.
            Assert.Equal("The leave requested (0.5 days) is more than the balance of 0 days", lo_Helper.LastMessage)
            lo_Form.Close()
        End Using
        ' Only the 1st, and the half days on the 2nd and 3rd, were saved.
        Assert.Equal(3L, clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM RequestLeave"))
    End Sub

    <Fact>
    Public Sub ApproveLeave_ManagerSeesDetailsApprovesAndRejects_ApprovedDaysShowInTheMonthView()
        TestDatabase.Create()
        Dim ll_Ravi As Long = AddEmployee("Ravi", 10, 0)
        ' The employee reports to the manager, so the manager's approval list shows the employee's
        ' requests.
        Dim ll_Asha As Long = AddEmployee("Asha", 8, ll_Ravi)
        AddLeave(ll_Asha, 10)
        SignInAs(ll_Asha)
        Using lo_Helper As New FormTestHelper
            Dim lo_Request As frmRequestLeave = OpenRequestLeave(eModules.My_Leave_Request)
            Request(lo_Request, 1, 2, False)
            Request(lo_Request, 3, 3, True)
            Request(lo_Request, 4, 4, False)
            lo_Request.Close()

            SignInAs(ll_Ravi)
            Dim lo_Approve As New frmApproveLeave
            lo_Approve.Show()
            ' All three pending requests are listed for the manager.
            Assert.Equal(3, lo_Approve.grdAppLeave.Rows.Count)

            ' The context menu of a request: its details, the leave summary and the planned leaves.
            Dim ls_Details() As String = Nothing, ls_Balance As String = "", ls_Summary() As String = Nothing, li_Planned As Integer
            ' Selecting the first row gives the context-menu items a request to act on.
            ClickCell(lo_Approve.grdAppLeave, 0, "empName")
            lo_Helper.WhenShown(Of frmLeaveDetails)(Sub(f)
                                                         ls_Details = Cells(f.grdLeaveDetails, "Half Day")
                                                         ls_Balance = f.lblTotal.Text
                                                         f.Close()
                                                     End Sub)
            lo_Approve.tsmiDetails.PerformClick()
            lo_Helper.WhenShown(Of frmLeaveSummary)(Sub(f)
                                                         ls_Summary = Cells(f.grdLeaveSummary, "Outstanding")
                                                         f.Close()
                                                     End Sub)
            lo_Approve.tsmiSummary.PerformClick()
            lo_Helper.WhenShown(Of frmPlannedLeaves)(Sub(f)
                                                          li_Planned = f.grdPlannedLeaves.Rows.Count
                                                          f.Close()
                                                      End Sub)
            lo_Approve.tsmiPlannedLeaves.PerformClick()
            Assert.Equal(New String() {"", "Half Day", ""}, ls_Details)
            ' The pending total is 2 + 0.5 + 1 = 3.5, so the outstanding balance is 10 - 0 - 3.5 =
            ' 6.5.
            Assert.Equal("Total : 10   Taken : 0   Pending : 3.5   Outstanding : 6.5", ls_Balance)
            Assert.Equal(New String() {"6.5"}, ls_Summary)
            ' The expected count depends on today's date. It counts how many of days 2, 3 and 4 of
            ' this month are not yet past.
            Assert.Equal(New Integer() {2, 3, 4}.Count(Function(d) wd_Month.AddDays(d - 1) >= Today), li_Planned)

            ' Approve the first two, reject the third with a reason.
            ClickCell(lo_Approve.grdAppLeave, 0, "Approve")
            ' Rows 0 and 1 are ticked to Approve. The Reject click below opens the reason form,
            ' which the registered action fills in and saves.
            ClickCell(lo_Approve.grdAppLeave, 1, "Approve")
            lo_Helper.WhenShown(Of frmLeaveRejectReason)(Sub(f)
                                                              f.txtRejectReason.Text = "Busy week"
                                                              f.btnSave.PerformClick()
                                                          End Sub)
            ClickCell(lo_Approve.grdAppLeave, 2, "Reject")
            lo_Approve.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            ' After the save, the decided requests leave the pending list.
            Assert.Equal(0, lo_Approve.grdAppLeave.Rows.Count)
            lo_Approve.Close()
        End Using
        ' The two approved requests have status 6; the rejected one has status 5.
        Assert.Equal(New Object() {6L, 6L, 5L}, clsDataStore.Access.FillStatement("SELECT rlStatus_syscID FROM RequestLeave ORDER BY rlID").Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray())
        Assert.Equal("Busy week", clsDataStore.Access.GetSingleValue("SELECT rlStatusReason FROM RequestLeave WHERE rlStatus_syscID = 5"))

        SignInAs(ll_Asha)
        Dim lo_Month As New frmMonthView
        lo_Month.Show()
        ' Days 1 and 2 show the leave's name and day 3 has "(h)" for the half day. Day 4 has no
        ' tag, because that request was rejected.
        Assert.Equal(New Object() {"Casual", "Casual", "Casual(h)", Nothing}, Enumerable.Range(0, 4).Select(Function(d) lo_Month.UltraCalendarLook2.GetDayLook(wd_Month.AddDays(d), True).Tag).ToArray())
        lo_Month.Close()
    End Sub

    <Fact>
    Public Sub ApproveLeave_RejectClosedWithoutAReasonIsUnticked()
        TestDatabase.Create()
        Dim ll_Ravi As Long = AddEmployee("Ravi", 10, 0)
        Dim ll_Asha As Long = AddEmployee("Asha", 8, ll_Ravi)
        ' A request as frmRequestLeave saves it, with no status reason yet.
        Insert("INSERT INTO RequestLeave(empID, lvID, rlFromDate, rlToDate, rlStatus_syscID) VALUES(@p0, @p1, @p2, @p2, 4)", ll_Asha, AddLeave(ll_Asha, 5), wd_Month)
        SignInAs(ll_Ravi)
        Using lo_Helper As New FormTestHelper
            Dim lo_Approve As New frmApproveLeave
            lo_Approve.Show()
            ' The reason form is closed without a reason.
            lo_Helper.WhenShown(Of frmLeaveRejectReason)(Sub(f) f.btnClose.PerformClick())
            ClickCell(lo_Approve.grdAppLeave, 0, "Reject")
            Assert.Empty(lo_Helper.Messages)
            ' Closing without a reason leaves the Reject box unticked.
            Assert.False(CBool(lo_Approve.grdAppLeave.Item("Reject", 0).Value))
            lo_Approve.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ApproveLeave_ApproveAllAfterNewTicksEveryRowOfTheNewList()
        TestDatabase.Create()
        Dim ll_Ravi As Long = AddEmployee("Ravi", 10, 0)
        Dim ll_Asha As Long = AddEmployee("Asha", 8, ll_Ravi)
        Dim ll_Casual As Long = AddLeave(ll_Asha, 5)
        Dim ls_Sql As String = "INSERT INTO RequestLeave(empID, lvID, rlFromDate, rlToDate, rlStatus_syscID) VALUES(@p0, @p1, @p2, @p2, 4)"
        Insert(ls_Sql, ll_Asha, ll_Casual, wd_Month)
        SignInAs(ll_Ravi)
        Using lo_Helper As New FormTestHelper
            Dim lo_Approve As New frmApproveLeave
            lo_Approve.Show()
            ' A second request comes in while the form is open.
            Insert(ls_Sql, ll_Asha, ll_Casual, wd_Month.AddDays(2))
            ' btnNew reloads the list, so the select-all below ticks both rows.
            lo_Approve.btnNew.PerformClick()
            lo_Approve.chkAppAll.Checked = True
            Assert.Equal(New String() {"True", "True"}, Cells(lo_Approve.grdAppLeave, "Approve"))
            Assert.Empty(lo_Helper.Messages)
            lo_Approve.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RequestLeave_ListsTheTeamsTheProjectsAndEveryonesRequestsReadOnly()
        TestDatabase.Create()
        Dim ll_Ravi As Long = AddEmployee("Ravi", 10, 0)
        Dim ll_Priya As Long = AddEmployee("Priya", 9, 0)
        Dim ll_Asha As Long = AddEmployee("Asha", 8, ll_Ravi)
        Dim ll_Bala As Long = AddEmployee("Bala", 8, 0)
        ' The project is managed by the profile-9 employee and has the fourth employee as a
        ' member.
        Dim ll_Project As Long = Insert("INSERT INTO Project(PMName, empID, PMIsActive) VALUES('Alpha', @p0, @p1)", ll_Priya, True)
        Insert("INSERT INTO EmployeeProject(empID, pmID) VALUES(@p0, @p1)", ll_Bala, ll_Project)
        For Each ll_Emp As Long In New Long() {ll_Asha, ll_Bala}
            Insert("INSERT INTO RequestLeave(empID, lvID, rlFromDate, rlToDate, rlStatus_syscID) VALUES(@p0, @p1, @p2, @p2, 4)", ll_Emp, AddLeave(ll_Emp, 5), wd_Month)
        Next
        Using lo_Helper As New FormTestHelper
            ' The cases are: the reporting manager sees only his report; the project manager sees
            ' only the project member; employee 1 with the organization view sees both.
            For Each lo_Case In New Object()() {New Object() {ll_Ravi, eModules.ReportingManaer_Leave_Details, "Asha"}, New Object() {ll_Priya, eModules.ProjectManager_Leave_Details, "Bala"}, New Object() {1L, eModules.Organization_Leave_Details, "Asha Bala"}}
                SignInAs(lo_Case(0))
                Dim lo_Form As frmRequestLeave = OpenRequestLeave(lo_Case(1))
                Assert.Equal(lo_Case(2), String.Join(" ", Cells(lo_Form.grdReqLeave, "Employee").OrderBy(Function(s) s)))
                ' Every one of these views is read-only: the save button and the request panel are
                ' hidden.
                Assert.False(lo_Form.btnSave.Visible Or lo_Form.pnlRequest.Visible)
                lo_Form.Close()
            Next
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ApproveForgotTimesheet_ManagerApprovesOneRequestAndRejectsAnother()
        TestDatabase.Create()
        Dim ll_Ravi As Long = AddEmployee("Ravi", 10, 0)
        Dim ll_Asha As Long = AddEmployee("Asha", 8, ll_Ravi)
        Dim ll_Bala As Long = AddEmployee("Bala", 8, 0)
        For Each lo_Row In New Object()() {New Object() {ll_Asha, 3}, New Object() {ll_Asha, 4}, New Object() {ll_Bala, 3}}
            ' Each request is made today for a day 3 or 4 days back. Two belong to the manager's
            ' report and one to an employee without a manager.
            Insert("INSERT INTO ForgotTimesheetRequest(empID, ftrDate, ftrTimesheetDate, ftrReason, ftrStatus_syscID) VALUES(@p0, @p1, @p2, 'Was away', 4)", lo_Row(0), Today, Today.AddDays(-CInt(lo_Row(1))))
        Next
        SignInAs(ll_Ravi)
        Using lo_Helper As New FormTestHelper
            objfrmApproveForgotTimesheet = New frmApproveForgotTimesheet
            objfrmApproveForgotTimesheet.Show()
            Dim lo_Form As frmApproveForgotTimesheet = objfrmApproveForgotTimesheet
            ' Only the team's requests; nothing ticked is refused.
            Assert.Equal(2, lo_Form.grdAppFrgtTms.Rows.Count)
            lo_Form.btnSave.PerformClick()
            ' Saving with nothing ticked sets an error on the grid and shows no message box.
            Assert.NotEqual("", lo_Form.epAppFrgtTms.GetError(lo_Form.grdAppFrgtTms))
            ' Approve and Reject exclude each other.
            For Each ls_Column As String In New String() {"Reject", "Approve", "Reject", "Approve"}
                ClickCell(lo_Form.grdAppFrgtTms, 0, ls_Column)
            Next
            ' Once Approve is ticked, the row's Reject cell is read-only.
            Assert.True(lo_Form.grdAppFrgtTms.Item("Reject", 0).ReadOnly)
            ClickCell(lo_Form.grdAppFrgtTms, 1, "Reject")
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal(0, lo_Form.grdAppFrgtTms.Rows.Count)
            lo_Form.Close()
            ' Closing the form clears the global that points to it.
            Assert.Null(objfrmApproveForgotTimesheet)
        End Using
        ' The approved day is the one frmTimeSheet opens for entry: status 6, not yet used.
        Dim ldt_Rows As DataTable = clsDataStore.Access.FillStatement("SELECT ftrTimesheetDate, ftrStatus_syscID, ftrModifiedDate FROM ForgotTimesheetRequest WHERE empID = @p0 ORDER BY ftrTimesheetDate", ll_Asha)
        Assert.Equal(New Object() {Today.AddDays(-4), 6L, DBNull.Value}, ldt_Rows.Rows(0).ItemArray)
        ' The second request of the report, for 3 days back, was rejected and has status 5.
        Assert.Equal(5L, ldt_Rows.Rows(1)("ftrStatus_syscID"))
    End Sub

    ''' <summary>
    ''' Asha's submitted period: the 1st to the 7th of last month, 8 hours on the 1st (Alpha: Design 5,
    ''' Beta: Build 3) and 4 on the 2nd (Alpha: Build 4).
    ''' </summary>
    Private Shared Function AddSubmittedTimesheet(ByVal EmpID As Long) As Long
        ' The period covers the 1st to the 7th of last month and is saved with status 4.
        Dim ll_Stm As Long = Insert("INSERT INTO SubmitTimesheet(stmDate, stmFromDate, stmToDate, empID, stmStatus_syscID) VALUES(@p0, @p0, @p1, @p2, 4)", wd_Period, wd_Period.AddDays(6), EmpID)
        Dim ll_Alpha As Long = Insert("INSERT INTO Project(PMName, PMIsActive) VALUES('Alpha', @p0)", True)
        Dim ll_Beta As Long = Insert("INSERT INTO Project(PMName, PMIsActive) VALUES('Beta', @p0)", True)
        Dim ll_Design As Long = Insert("INSERT INTO Task(tsName, tsIsActive) VALUES('Design', @p0)", True)
        Dim ll_Build As Long = Insert("INSERT INTO Task(tsName, tsIsActive) VALUES('Build', @p0)", True)
        ' Each entry holds a day offset, the day's hours, and then project, task and hours
        ' triples.
        For Each lo_Day In New Object()() {New Object() {0, 8, New Object() {ll_Alpha, ll_Design, 5, ll_Beta, ll_Build, 3}}, New Object() {1, 4, New Object() {ll_Alpha, ll_Build, 4}}}
            Dim ll_Tm As Long = Insert("INSERT INTO Timesheet(tmDate, empID, tmNoOfHours, tmOTHours, tmStatus_syscID, stmID) VALUES(@p0, @p1, @p2, 0, 4, @p3)", wd_Period.AddDays(lo_Day(0)), EmpID, lo_Day(1), ll_Stm)
            Dim lo_Details() As Object = lo_Day(2)
            ' Step 3 walks the triples, for example (Alpha, Design, 5) and then (Beta, Build, 3)
            ' on the first day.
            For li_Item As Integer = 0 To lo_Details.Length - 1 Step 3
                Insert("INSERT INTO TimesheetDetail(tmID, PMID, tsID, tmdFromTime, tmdToTime, tmdNoOfHours) VALUES(@p0, @p1, @p2, '09:00', '17:00', @p3)", ll_Tm, lo_Details(li_Item), lo_Details(li_Item + 1), lo_Details(li_Item + 2))
            Next
        Next
        Return ll_Stm
    End Function

    <Fact>
    Public Sub ApproveTimesheet_DailyViewAndTheThreeSummariesShowTheHoursEntered()
        TestDatabase.Create()
        Dim ll_Ravi As Long = AddEmployee("Ravi", 10, 0)
        Dim ll_Asha As Long = AddEmployee("Asha", 8, ll_Ravi)
        AddSubmittedTimesheet(ll_Asha)
        SignInAs(ll_Ravi)
        Using lo_Helper As New FormTestHelper
            Dim lo_Approve As New frmApproveTimesheet
            lo_Approve.Show()
            ' Selecting the submitted period's row gives the menu items a period to open.
            ClickCell(lo_Approve.grdApp, 0, "empName")
            ' The count is taken here, so only messages raised by the daily view and the summaries
            ' are compared later.
            Dim li_Messages As Integer = lo_Helper.Messages.Count
            lo_Approve.tsmiDlyTimesheet.PerformClick()
            ' The three detail rows are Alpha 5 and Beta 3 on the 1st, then Alpha 4 on the 2nd,
            ' for a total of 12 hours.
            Assert.Equal(New String() {"Alpha", "Beta", "Alpha"}, Cells(objfrmDailyTimesheet.grdDailyTimesheet, "Project"))
            Assert.Equal("Total Hours : 12", objfrmDailyTimesheet.lblTotal.Text)
            objfrmDailyTimesheet.Close()
            ' Closing the daily view clears its global.
            Assert.Null(objfrmDailyTimesheet)

            Dim lo_Summaries As New List(Of String)
            ' The three menu items open frmSummary by date, by project and by task.
            For Each lo_Item As ToolStripMenuItem In New ToolStripMenuItem() {lo_Approve.tsmiSDW, lo_Approve.tsmiSPW, lo_Approve.tsmiSTW}
                lo_Helper.WhenShown(Of frmSummary)(Sub(f)
                                                        lo_Summaries.Add(String.Join(" ", Cells(f.grdSummary, "Hours")) & " / " & f.lblTotal.Text)
                                                        f.Close()
                                                    End Sub)
                lo_Item.PerformClick()
            Next
            ' Date-wise (the 1st, the 2nd), project-wise (Alpha, Beta), task-wise (Build, Design).
            Assert.Equal(New String() {"8 4 / Total Hours : 12", "9 3 / Total Hours : 12", "7 5 / Total Hours : 12"}, lo_Summaries.ToArray())
            ' The daily view and the summaries showed no message.
            Assert.Equal(li_Messages, lo_Helper.Messages.Count)
            lo_Approve.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SubmitTimesheet_ViewShowsTheHoursOfThePeriod()
        TestDatabase.Create()
        Dim ll_Asha As Long = AddEmployee("Asha", 8, 0)
        AddSubmittedTimesheet(ll_Asha)
        SignInAs(ll_Asha)
        Using lo_Helper As New FormTestHelper
            Dim lo_Submit As New frmSubmitTimesheet
            lo_Submit.Show()
            ' The dates chosen match the submitted period, so the view finds its two days.
            lo_Submit.dtpFromDate.Value = wd_Period
            lo_Submit.dtpToDate.Value = wd_Period.AddDays(6)
            Dim ls_Hours() As String = Nothing, ls_Total As String = ""
            lo_Helper.WhenShown(Of frmSubTmsSummary)(Sub(f)
                                                          ls_Hours = Cells(f.grdSubTmsSummary, "Hours")
                                                          ls_Total = f.lblTotal.Text
                                                          f.Close()
                                                      End Sub)
            lo_Submit.tsbView.PerformClick()
            Assert.Equal(New String() {"8", "4"}, ls_Hours)
            Assert.Equal("Total Hours : 12   OT Hours : 0", ls_Total)
            lo_Submit.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SubmitTimesheet_LinksAnApprovedOneDayLeaveToItsDay()
        TestDatabase.Create()
        Dim ll_Asha As Long = AddEmployee("Asha", 8, 0)
        ' An approved one-day leave on the 3rd of the period; the date is stored as yyyy-MM-dd
        ' text.
        Dim ll_RlID As Long = Insert("INSERT INTO RequestLeave(empID, rlFromDate, rlToDate, rlStatus_syscID) VALUES(@p0, @p1, @p1, @p2)", ll_Asha, wd_Period.AddDays(2).ToString("yyyy-MM-dd"), eSysChild.Approved)
        SignInAs(ll_Asha)
        ' Yes answers the confirmation the save asks for.
        Using lo_Helper As New FormTestHelper With {.Answer = DialogResult.Yes}
            Dim lo_Submit As New frmSubmitTimesheet
            lo_Submit.Show()
            lo_Submit.dtpFromDate.Value = wd_Period
            lo_Submit.dtpToDate.Value = wd_Period.AddDays(6)
            lo_Submit.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            lo_Submit.Close()
        End Using
        ' Submitting the period gives that day a Timesheet row that points to the approved
        ' request.
        Assert.Equal(ll_RlID, CLng(clsDataStore.Access.GetSingleValue("SELECT rlID FROM Timesheet WHERE tmDate = @p0", wd_Period.AddDays(2).ToString("yyyy-MM-dd"))))
    End Sub

End Class
