''' <summary>
''' The reporting manager's, the project manager's and the adhoc group's jobs: team timesheets and
''' month views, approving and rejecting timesheets and leave, reports and MIS charts. Rita
''' (profile 10) manages Emil and Paul; Paul (profile 9) manages project Apollo, on which Emil
''' works; Rita's adhoc group holds Emil.
''' </summary>
Public Class ManagerJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Every test calls this first, so each one starts from the same rows under fixed keys. The
    ''' helpers and asserts below rely on those numbers: empID 3 for Emil, 2 for Rita, 4 for Paul,
    ''' project 1, task 1 and leave type 1.
    ''' </summary>
    Private Shared Sub Seed()
        TestDatabase.Create()
        ' The inserts run in this order, so each link row (EmployeeProject, EmployeeTask,
        ' EmployeeLeave, AdhocEmployee) comes after the employee, project, task or leave it names.
        For Each ls_Sql As String In New String() {
            "INSERT INTO Employee(empID,empName,empLoginID,empPassword,profID,empIsActive,empReportingMngr_empID) VALUES(2,'Rita','rita','rita',10,1,1)",
            "INSERT INTO Employee(empID,empName,empLoginID,empPassword,profID,empIsActive,empReportingMngr_empID) VALUES(3,'Emil','emil','emil',8,1,2)",
            "INSERT INTO Employee(empID,empName,empLoginID,empPassword,profID,empIsActive,empReportingMngr_empID) VALUES(4,'Paul','paul','paul',9,1,2)",
            "INSERT INTO Project(PMID,PMName,empID,PMIsActive) VALUES(1,'Apollo',4,1)",
            "INSERT INTO EmployeeProject(empID,pmID) VALUES(3,1)",
            "INSERT INTO Task(tsID,tsName,tsIsActive,tsIncludeInWrkHrs) VALUES(1,'Coding',1,1)",
            "INSERT INTO EmployeeTask(empID,tsID) VALUES(3,1)",
            "INSERT INTO Leave(lvID,lvName,lvNoOfDays,lvIsActive,lvNeedsApproval) VALUES(1,'Casual',10,1,1)",
            "INSERT INTO EmployeeLeave(empID,lvID,elvDays) VALUES(3,1,10)",
            "INSERT INTO AdhocEmployee(ateReportingMngr_EmpID,empID) VALUES(2,3)"}
            ' Each statement is plain SQL with no parameters, sent one at a time through the same
            ' insert call the helpers use.
            clsDataStore.Access.InsertStatement(ls_Sql)
        Next
    End Sub

    ''' <summary>Emil's day: hours on Coding in Apollo (or the given project), in a submitted period when StmID is above 0.</summary>
    Private Shared Sub AddDay(ByVal Day As String, ByVal Hours As Double, Optional ByVal StmID As Long = 0, Optional ByVal PMID As Long = 1)
        ' The day always belongs to empID 3 (Emil). It gets eSysChild.Submitted when a period is
        ' given and 0 otherwise. The @p markers take the trailing values by position: Day, Hours,
        ' StmID, status.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate,empID,tmNoOfHours,stmID,tmStatus_syscID) VALUES(@p0,3,@p1,@p2,@p3)", Day, Hours, StmID, If(StmID > 0, eSysChild.Submitted, 0))
        ' MAX(tmID) ties the detail to the Timesheet row inserted just above, so nothing may
        ' insert a Timesheet row between the two statements. The parameters are not in column
        ' order: @p0 is the end time, @p1 the hours and @p2 the project. For example, Hours 8
        ' gives 09:00 to 17:00, and Hours 6 gives 09:00 to 15:00.
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID,PMID,tsID,tmdFromTime,tmdToTime,tmdNoOfHours) VALUES((SELECT MAX(tmID) FROM Timesheet),@p2,1,'09:00',@p0,@p1)", Format(9 + Hours, "00") & ":00", Hours, PMID)
    End Sub

    Private Shared Function Submit(ByVal FromDate As String, ByVal ToDate As String) As Long
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitTimesheet(empID,stmDate,stmFromDate,stmToDate,stmNotes,stmStatus_syscID) VALUES(3,@p1,@p0,@p1,'',4)", FromDate, ToDate)
        Return clsDataStore.Access.GetSingleValue("SELECT MAX(stmID) FROM SubmitTimesheet")
    End Function

    ''' <summary>Signs the employee in as the login form does, under a main window.</summary>
    Private Shared Sub SignIn(ByVal EmpID As Long, Optional ByVal Edition As Long = eEdition.Lite)
        ' Rows(0) throws IndexOutOfRangeException when no employee has this ID, so only seeded IDs
        ' (2, 3, 4) can sign in.
        Dim ldr_Emp As DataRow = clsDataStore.Access.FillStatement("SELECT empName, profID FROM Employee WHERE empID = @p0", EmpID).Rows(0)
        ' These are shared, process-wide globals, so each test sets them afresh through this call
        ' before opening any form.
        gl_EmpID = EmpID : gl_ProfileID = ldr_Emp("profID") : gs_EmpName = ldr_Emp("empName")
        ' The SQL date is set to Today, which is why the month-view, MIS and report tests build
        ' their dates from Today rather than from fixed values.
        gdt_SQLDate = Today
        ' Lite is the default; only the employee-master test asks for Professional.
        lg_Edition = Edition
        ' ClickCell aims at a cell's displayed rectangle, which is empty for a cell outside the
        ' visible area. The large window keeps the tested grids' cells on screen.
        ow_Main = New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1280, 1000)}
        ' Shown so that children opened with Open appear inside it; Dispose closes it again.
        ow_Main.Show()
    End Sub

    ''' <summary>Opens the form inside the main window, as the menu does.</summary>
    Private Shared Function Open(Of T As Form)(ByVal Form As T) As T
        ' MdiParent must be set before Show for the form to open as a child of the main window.
        Form.MdiParent = ow_Main
        Form.Show()
        ' Lets queued window messages run before the test reads the form's controls.
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>Ticks or unticks a check box cell the way a mouse click does.</summary>
    Private Shared Sub ClickCell(ByVal Grid As DataGridView, ByVal Column As String, ByVal Row As Integer)
        ' Focus and CurrentCell come first, so the mouse events below land on the grid's current
        ' cell as a real click would.
        Grid.Focus()
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        ' The rectangle is in the grid's client coordinates, which is what MouseEventArgs expects.
        ' Aiming at its centre hits the check box glyph, centred by default. A cell at X 100 with
        ' width 50 is clicked at X 125.
        Dim lo_Cell As Drawing.Rectangle = Grid.GetCellDisplayRectangle(Grid.Columns(Column).Index, Row, False)
        Dim lo_Args As New MouseEventArgs(MouseButtons.Left, 1, lo_Cell.X + lo_Cell.Width \ 2, lo_Cell.Y + lo_Cell.Height \ 2, 0)
        ' Down, up and click are raised in the order a real click produces them. The check box
        ' cell toggles on the up that follows a down in the same cell. Any dialog the grid opens
        ' appears during these calls, so tests register WhenShown before calling ClickCell.
        Raise(Grid, "OnMouseDown", lo_Args)
        Raise(Grid, "OnMouseUp", lo_Args)
        Raise(Grid, "OnMouseClick", lo_Args)
    End Sub

    Private Shared Sub Raise(ByVal Control As Control, ByVal Method As String, ByVal e As EventArgs)
        ' Looks up the protected instance method with exactly one parameter of e's runtime type,
        ' declared on the control's class or inherited. A MouseEventArgs finds
        ' OnMouseDown(MouseEventArgs), and EventArgs.Empty finds OnClick(EventArgs). If no
        ' overload matches, GetMethod returns Nothing and the Invoke throws.
        Control.GetType().GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(Control, New Object() {e})
    End Sub

    Private Shared Function Status(ByVal Sql As String, ByVal ParamArray Values() As Object) As String
        ' Runs the query with Values bound to @p0, @p1 and so on, and joins only the first column
        ' of each row with commas in the order returned. For example, rows 6, 6, 4, 5 give
        ' "6,6,4,5".
        Return String.Join(",", clsDataStore.Access.FillStatement(Sql, Values).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
    End Function

    Private Shared Function Rows(ByVal Grid As DataGridView) As String
        ' Cells within a row are joined by commas and rows by semicolons, using each cell's Value.
        ' For example, two rows Apollo 6 75 and Zeus 2 25 give "Apollo,6,75;Zeus,2,25".
        Return String.Join(";", Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))))
    End Function

    ''' <summary>The view's appointments, as "yyyy-MM-dd subject".</summary>
    Private Shared Function Appointments(ByVal Info As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo) As String
        ' Walks the appointments by index in collection order, so asserts depend on the order in
        ' which the form added them. The subjects the forms build end in a space, as in
        ' "2024-03-02 8 Hrs ".
        Return String.Join(";", Enumerable.Range(0, Info.Appointments.Count).Select(Function(i) Format(Info.Appointments(i).StartDateTime, "yyyy-MM-dd") & " " & Info.Appointments(i).Subject))
    End Function

    ''' <summary>Clicks a day of a month view.</summary>
    Private Shared Sub ClickDay(ByVal View As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti, ByVal Day As Date)
        ' GetDay with True makes the Day object when the calendar has none for that date yet.
        ' Click is raised only after ActiveDay is set, and the tests read the selected day's
        ' details from the form right after this call.
        View.CalendarInfo.ActiveDay = View.CalendarInfo.GetDay(Day, True)
        Raise(View, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function ReportRows(ByVal Form As frmPMReport) As String
        ' Reads the DataTable bound to the report grid and writes each row as date, name, project
        ' and hours, separated by spaces, as in "2024-03-01 Emil Apollo 6".
        Return String.Join(";", CType(Form.grdReports.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Format(r("Date"), "yyyy-MM-dd") & " " & r("Employee Name") & " " & r("Project") & " " & r("No of Hours Worked")))
    End Function

    ''' <summary>Closes the main window of the test, and with it its forms.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The main window is a shared global, so clearing it after the test makes the next SignIn
        ' build a new one. Closing an MDI parent closes its open children.
        If ow_Main IsNot Nothing Then ow_Main.Close()
        ow_Main = Nothing
    End Sub

    <Fact>
    Public Sub ApproveTimesheet_ApprovesOnePeriodAndRejectsDaysOfAnother()
        Seed()
        ' The first period is 03-04 to 03-05 (8 + 7 hours); the second is 03-11 to 03-12 (6 + 5
        ' hours).
        Dim ll_Approve As Long = Submit("2024-03-04", "2024-03-05")
        AddDay("2024-03-04", 8, ll_Approve) : AddDay("2024-03-05", 7, ll_Approve)
        Dim ll_Reject As Long = Submit("2024-03-11", "2024-03-12")
        AddDay("2024-03-11", 6, ll_Reject) : AddDay("2024-03-12", 5, ll_Reject)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmApproveTimesheet)
            ' One row per period; the first row's total is 8 + 7 = 15.
            Assert.Equal(2, lo_Form.grdApp.Rows.Count)
            Assert.Equal(15.0, lo_Form.grdApp.Rows(0).Cells("Total Hrs").Value)

            ' Nothing ticked: refused.
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Please select Timesheet for Approval", lo_Form.epAppTimesheet.GetError(lo_Form.grdApp))

            ' Ticking Approve opens no dialog, so no WhenShown handler is needed before this
            ' click.
            ClickCell(lo_Form.grdApp, "Approve", 0)
            ' Registered before the Reject click because the dialog opens during that click.
            ' Unticking item 0 (03-11) leaves only 03-12 to be rejected.
            lo_Helper.WhenShown(Of frmRejectReason)(Sub(f)
                                                        f.txtRejectReason.Text = "Hours missing"
                                                        f.clbRejectedDates.SetItemChecked(0, False)
                                                        f.btnSave.PerformClick()
                                                    End Sub)
            ClickCell(lo_Form.grdApp, "Reject", 1)
            ' One save writes both rows, and the grid empties once both periods have a status.
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal(0, lo_Form.grdApp.Rows.Count)
        End Using
        ' The rejected period holds status 5, the reason and 2, the ID of Rita, who is signed in.
        Assert.Equal("5,Hours missing,2", Status("SELECT stmStatus_syscID || ',' || stmStatusReason || ',' || stmReportingMngr_empID FROM SubmitTimesheet WHERE stmID = @p0", ll_Reject))
        ' Traced in date order: 03-04 and 03-05 are approved (6, 6); 03-11 was unticked in the
        ' dialog and keeps its 4; 03-12 is rejected (5).
        Assert.Equal("6,6,4,5", Status("SELECT tmStatus_syscID FROM Timesheet ORDER BY tmDate"))
    End Sub

    <Fact>
    Public Sub ApproveTimesheet_RejectNeedsAReasonAndApproveAllTicksEveryPeriod()
        Seed()
        For Each ls_Day As String In New String() {"2024-03-04", "2024-03-11"}
            ' Two one-day periods of 8 hours each; the day itself is both the start and the end.
            AddDay(ls_Day, 8, Submit(ls_Day, ls_Day))
        Next
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmApproveTimesheet)
            ' The reason dialog refuses an empty reason and no day; closed without one, the tick goes.
            Dim ls_Errors As String = ""
            ' Ticking then unticking Select All leaves no date ticked. With no reason either, Save
            ' raises both errors, and Close leaves the dialog without saving.
            lo_Helper.WhenShown(Of frmRejectReason)(Sub(f)
                                                        f.chkSelectAll.Checked = True
                                                        f.chkSelectAll.Checked = False
                                                        f.btnSave.PerformClick()
                                                        ls_Errors = f.epRjRsn.GetError(f.txtRejectReason) & "/" & f.epRjRsn.GetError(f.clbRejectedDates)
                                                        f.btnClose.PerformClick()
                                                    End Sub)
            ClickCell(lo_Form.grdApp, "Reject", 0)
            ' The two errors are read in the handler, joined with "/", since the dialog is closed
            ' by the time ClickCell returns.
            Assert.Equal("Please enter the reject reason/Please select at least one date to reject", ls_Errors)
            ' The dialog was closed without saving, so the Reject tick on the row is cleared
            ' again.
            Assert.False(CBool(lo_Form.grdApp.Rows(0).Cells("Reject").Value))

            ' Setting the header box ticks Approve in every row, which the next line checks row by
            ' row.
            lo_Form.chkAppAll.Checked = True
            Assert.True(lo_Form.grdApp.Rows.Cast(Of DataGridViewRow).All(Function(r) CBool(r.Cells("Approve").Value)))
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
        End Using
        ' Both periods end approved (6), and the Reject tick cleared earlier does not stop the
        ' save.
        Assert.Equal("6,6", Status("SELECT stmStatus_syscID FROM SubmitTimesheet"))
    End Sub

    <Fact>
    Public Sub TimesheetHistory_RejectsAnApprovedPeriodAgain()
        Seed()
        Dim ll_First As Long = Submit("2024-03-04", "2024-03-05")
        AddDay("2024-03-04", 8, ll_First) : AddDay("2024-03-05", 7, ll_First)
        Dim ll_Second As Long = Submit("2024-04-01", "2024-04-01")
        AddDay("2024-04-01", 8, ll_Second)
        ' Both periods and their days are marked approved straight in the database, so the history
        ' form has approved rows to show without going through the approve form.
        clsDataStore.Access.UpdateStatement("UPDATE SubmitTimesheet SET stmStatus_syscID = 6")
        clsDataStore.Access.UpdateStatement("UPDATE Timesheet SET tmStatus_syscID = 6")
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Open(New frmApproveTimesheet).btnHistory.PerformClick()
            ' The history form opened by the button is reached through the global
            ' objfrmRMTSHistory rather than through the button.
            Dim lo_History As frmRMTSHistory = objfrmRMTSHistory
            Assert.Equal(2, lo_History.grdApprovedTimesheet.Rows.Count)

            ' The search by date: March only.
            lo_History.btnShowSearch.PerformClick()
            ' Checking each picker turns on its bound. From 03-01 to 03-31 keeps the March period
            ' and drops the one on 04-01.
            lo_History.dtpSFromDate.Checked = True : lo_History.dtpSFromDate.Value = #3/1/2024#
            lo_History.dtpSToDate.Checked = True : lo_History.dtpSToDate.Value = #3/31/2024#
            lo_History.btnSearch.PerformClick()
            Assert.Equal(1, lo_History.grdApprovedTimesheet.Rows.Count)
            ' The search leaves no row picked: refused.
            lo_History.btnReject.PerformClick()
            Assert.Equal("No Approved Timesheet selected to reject.", lo_Helper.LastMessage)

            ' Selecting the row by hand gives Reject a period to act on.
            lo_History.grdApprovedTimesheet.Rows(0).Selected = True
            Dim ls_Error As String = Nothing
            lo_Helper.WhenShown(Of frmRMTSApprovedReject)(Sub(f)
                                                               ' No reason: refused, the dialog stays.
                                                               f.btnSave.PerformClick()
                                                               ls_Error = f.epRjRsn.GetError(f.txtRejectReason)
                                                               f.txtRejectReason.Text = "Wrong task"
                                                               ' Unticking item 0 (03-04) leaves only 03-05 to be
                                                               ' rejected.
                                                               f.clbRejectedDates.SetItemChecked(0, False)
                                                               ' Saved after this action ends, so the helper can answer its message.
                                                               f.BeginInvoke(New Action(AddressOf f.btnSave.PerformClick))
                                                           End Sub)
            ' The dialog opens during this click, so the handler registered above runs inside it.
            lo_History.btnReject.PerformClick()
            Assert.Equal("Please enter the reject reason", ls_Error)
            Assert.Equal("Timesheet Rejected", lo_Helper.LastMessage)
            ' The history grid still holds one row after the rejection.
            Assert.Equal(1, lo_History.grdApprovedTimesheet.Rows.Count)
        End Using
        ' The rejected period holds status 5 and the reason typed in the dialog.
        Assert.Equal("5,Wrong task", Status("SELECT stmStatus_syscID || ',' || stmStatusReason FROM SubmitTimesheet WHERE stmID = @p0", ll_First))
        ' In date order: 03-04 stays approved (6), 03-05 is rejected (5), and 04-01 in the other
        ' period stays 6.
        Assert.Equal("6,5,6", Status("SELECT tmStatus_syscID FROM Timesheet ORDER BY tmDate"))
    End Sub

    <Fact>
    Public Sub ApproveLeave_WritesApprovedDaysButHolidaysAndRejectsWithAReason()
        Seed()
        ' Holiday list 1 marks 03-12. Giving it to Emil through hlID makes that date one of his
        ' holidays.
        clsDataStore.Access.InsertStatement("INSERT INTO Holiday(hlID,hlName,hlIsActive) VALUES(1,'Office',1)")
        clsDataStore.Access.InsertStatement("INSERT INTO HolidayList(hlID,hllDate,hllName) VALUES(1,'2024-03-12','Founders day')")
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET hlID = 1 WHERE empID = 3")
        ' The first request spans 03-11 to 03-13, with the holiday in the middle; the second is
        ' the single day 04-08. Both start with status 4.
        clsDataStore.Access.InsertStatement("INSERT INTO RequestLeave(empID,lvID,rlAppliedDate,rlFromDate,rlToDate,rlNotes,rlStatus_syscID) VALUES(3,1,'2024-03-01','2024-03-11','2024-03-13','Trip',4)")
        clsDataStore.Access.InsertStatement("INSERT INTO RequestLeave(empID,lvID,rlAppliedDate,rlFromDate,rlToDate,rlNotes,rlStatus_syscID) VALUES(3,1,'2024-03-02','2024-04-08','2024-04-08','Move',4)")
        ' A day with 2 hours and no period, on the first date of the approved leave.
        AddDay("2024-03-11", 2)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmApproveLeave)
            Assert.Equal(2, lo_Form.grdAppLeave.Rows.Count)
            ' The count includes the holiday: 03-11 to 03-13 inclusive is 3, read as a Long.
            Assert.Equal(3L, lo_Form.grdAppLeave.Rows(0).Cells("NoofDays").Value)

            ' Nothing ticked: refused.
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Please give the status to the Timesheet", lo_Form.epAppLeave.GetError(lo_Form.grdAppLeave))

            ' Row 0 is the 03-11 request, approved without a dialog.
            ClickCell(lo_Form.grdAppLeave, "Approve", 0)
            Dim ls_Error As String = Nothing
            lo_Helper.WhenShown(Of frmLeaveRejectReason)(Sub(f)
                                                              ' No reason: refused, the dialog stays.
                                                              f.btnSave.PerformClick()
                                                              ls_Error = f.epRjRsn.GetError(f.txtRejectReason)
                                                              f.txtRejectReason.Text = "Audit week"
                                                              f.btnSave.PerformClick()
                                                          End Sub)
            ' Row 1 (04-08) is rejected. The dialog handler first saves with no reason to capture
            ' the error, then saves with one.
            ClickCell(lo_Form.grdAppLeave, "Reject", 1)
            Assert.Equal("Please enter the reject reason", ls_Error)
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal(0, lo_Form.grdAppLeave.Rows.Count)
        End Using
        ' group_concat joins the statuses in row order (approved 6, then rejected 5); max picks
        ' out the one reason that was stored.
        Assert.Equal("6,5 Audit week", Status("SELECT group_concat(rlStatus_syscID) || ' ' || max(rlStatusReason) FROM RequestLeave"))
        ' The holiday is no leave day; the day with hours keeps them.
        Assert.Equal("2024-03-11 2.0 1,2024-03-13 0.0 1", Status("SELECT tmDate || ' ' || tmNoOfHours || ' ' || rlID FROM Timesheet ORDER BY tmDate"))
    End Sub

    <Fact>
    Public Sub RMTimesheetDetails_ShowsAReportsDay()
        Seed()
        ' One submitted period: 8 hours on 03-04 and 7 on 03-05, all on Coding in Apollo.
        Dim ll_Stm As Long = Submit("2024-03-04", "2024-03-05")
        AddDay("2024-03-04", 8, ll_Stm) : AddDay("2024-03-05", 7, ll_Stm)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmRMTimesheetDetails)
            ' Emil is found under the first root node by his text, so the test does not depend on
            ' where he sits among Rita's reports.
            lo_Form.tvRMTimesheet.SelectedNode = lo_Form.tvRMTimesheet.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Emil")
            ' Clicking 03-04 loads that day only, so the 7 hours of 03-05 do not appear in the
            ' total.
            ClickDay(lo_Form.umvmMonth, #3/4/2024#)
            Assert.Equal("Total hrs   8", lo_Form.lblTotal.Text)
            ' The appointment subject holds more lines after a carriage return; the first line is
            ' task then project in brackets.
            Assert.Equal("Coding (Apollo)", lo_Form.udvDay.CalendarInfo.Appointments(0).Subject.Split(CChar(vbCr))(0))
            Assert.Equal(8.0, lo_Form.grdProjectSummary.Rows(0).Cells("TmdNoOfHours").Value)
            ' Messages must stay empty, so any message box the form raised would fail the test.
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RMMonthview_ShowsHoursLeaveAndRejectedDaysMonthByMonth()
        Seed()
        ' The month view opens on the current month, so every date here is built from its first
        ' day.
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        ' Day 2 of this month gets 8 hours; day 3 gets approved leave (6) plus a Timesheet row
        ' pointing at that request, rlID 1.
        AddDay(Format(ld_First.AddDays(1), "yyyy-MM-dd"), 8)
        clsDataStore.Access.InsertStatement("INSERT INTO RequestLeave(empID,lvID,rlFromDate,rlToDate,rlStatus_syscID) VALUES(3,1,@p0,@p0,6)", Format(ld_First.AddDays(2), "yyyy-MM-dd"))
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate,empID,rlID) VALUES(@p0,3,1)", Format(ld_First.AddDays(2), "yyyy-MM-dd"))
        Dim ll_Stm As Long = Submit(Format(ld_First.AddMonths(-1), "yyyy-MM-dd"), Format(ld_First.AddMonths(-1), "yyyy-MM-dd"))
        AddDay(Format(ld_First.AddMonths(-1), "yyyy-MM-dd"), 6, ll_Stm)
        clsDataStore.Access.UpdateStatement("UPDATE Timesheet SET tmStatus_syscID = 5 WHERE stmID = @p0", ll_Stm)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmRMMonthview)
            ' The first report under the root is Emil, Rita's first seeded employee.
            lo_Form.tvRMMonthview.SelectedNode = lo_Form.tvRMMonthview.Nodes(0).Nodes(0)
            Dim lo_Look = lo_Form.UltraCalendarLook2
            ' Last month's day is listed before this month's, in the order the form added them.
            Assert.Equal(Format(ld_First.AddMonths(-1), "yyyy-MM-dd") & " 6 Hrs ;" & Format(ld_First.AddDays(1), "yyyy-MM-dd") & " 8 Hrs ", Appointments(lo_Form.UmvsMonthview.CalendarInfo))
            ' The approved leave day is green and named.
            Assert.Equal(Drawing.Color.Green, lo_Look.GetDayLook(ld_First.AddDays(2), True).Appearance.ForeColor)
            Assert.Equal("Casual", lo_Look.GetDayLook(ld_First.AddDays(2), True).Tag)
            ' Last month's rejected day is red.
            lo_Form.btnPrev.PerformClick()
            Assert.Equal(MonthName(ld_First.AddMonths(-1).Month, True) & " " & ld_First.AddMonths(-1).Year, lo_Form.lblMonth.Text)
            Assert.Equal(Drawing.Color.Red, lo_Look.GetDayLook(ld_First.AddMonths(-1), True).Appearance.ForeColor)
            ' Two Nexts from last month land on next month, as the month label shows.
            lo_Form.btnNext.PerformClick()
            lo_Form.btnNext.PerformClick()
            Assert.Equal(MonthName(ld_First.AddMonths(1).Month, True) & " " & ld_First.AddMonths(1).Year, lo_Form.lblMonth.Text)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMTimesheetDetails_ShowsAProjectMembersDay()
        Seed()
        AddDay("2024-03-04", 8)
        ' Paul manages Apollo, so he sees Emil's day through the project rather than as a report.
        SignIn(4)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmPMTimesheetDetails)
            Dim lo_Project As TreeNode = lo_Form.tvPMTimesheet.Nodes(0).Nodes(0)
            ' The project node shows its name with the manager's name in brackets.
            Assert.Equal("Apollo (Paul)", lo_Project.Text)
            lo_Form.tvPMTimesheet.SelectedNode = lo_Project.Nodes(0)
            ClickDay(lo_Form.umvmMonth, #3/4/2024#)
            Assert.Equal("Total hrs   8", lo_Form.lblTotal.Text)
            ' Hours are summed by task here, where the reporting manager's form sums them by
            ' project.
            Assert.Equal(8.0, lo_Form.grdTaskSummary.Rows(0).Cells("TmdNoOfHours").Value)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMTimesheetDetails_ADayNoLongerRejectedLosesItsRedWhenTheMonthComesBack()
        Seed()
        Dim ll_Stm As Long = Submit("2024-03-04", "2024-03-04")
        AddDay("2024-03-04", 8, ll_Stm)
        ' The day's status is set to rejected (5) straight in the database after it was submitted.
        clsDataStore.Access.UpdateStatement("UPDATE Timesheet SET tmStatus_syscID = 5")
        SignIn(4)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmPMTimesheetDetails)
            lo_Form.tvPMTimesheet.SelectedNode = lo_Form.tvPMTimesheet.Nodes(0).Nodes(0).Nodes(0)
            ClickDay(lo_Form.umvmMonth, #3/4/2024#)
            Assert.Equal(Drawing.Color.Red, lo_Form.UltraCalendarLook1.GetDayLook(#3/4/2024#, True).Appearance.ForeColor)
            ' Clicking a day in April moves the view away from March.
            ClickDay(lo_Form.umvmMonth, #4/4/2024#)
            ' The status changes while March is off screen, so the colour seen on return depends
            ' on the month being loaded again.
            clsDataStore.Access.UpdateStatement("UPDATE Timesheet SET tmStatus_syscID = 6")
            ClickDay(lo_Form.umvmMonth, #3/4/2024#)
            ' Back in March the day is black, so the red from the first load is not kept once the
            ' status has changed.
            Assert.Equal(Drawing.Color.Black, lo_Form.UltraCalendarLook1.GetDayLook(#3/4/2024#, True).Appearance.ForeColor)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AdhocTimesheet_ShowsAGroupMembersDay()
        Seed()
        ' Gives Rita Apollo as an adhoc project, adding a project branch to her tree next to the
        ' adhoc group.
        clsDataStore.Access.InsertStatement("INSERT INTO AdhocProjectEmployee(empID,pmID) VALUES(2,1)")
        AddDay("2024-03-04", 8)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmAdhocTimesheet)
            Dim lo_Root As TreeNode = lo_Form.tvAdhocTimesheet.Nodes(0)
            ' Emil is in the adhoc group, and on Apollo, the adhoc project.
            Assert.Equal("Emil", lo_Root.Nodes(1).Nodes(0).Text)
            ' The path runs root, projects branch, Apollo, Emil.
            lo_Form.tvAdhocTimesheet.SelectedNode = lo_Root.Nodes(0).Nodes(0).Nodes(0)
            ClickDay(lo_Form.umvmMonth, #3/4/2024#)
            Assert.Equal("Total hrs   8", lo_Form.lblTotal.Text)
            Assert.Equal(8.0, lo_Form.grdProjectSummary.Rows(0).Cells("TmdNoOfHours").Value)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMMonthview_ShowsAMembersHoursOnTheProjectOrOnAll()
        Seed()
        ' A second project, Zeus, also managed by Paul, with Emil on it as well.
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMID,PMName,empID,PMIsActive) VALUES(2,'Zeus',4,1)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeProject(empID,pmID) VALUES(3,2)")
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        AddDay(Format(ld_First, "yyyy-MM-dd"), 8)
        ' Day 2 gets 3 hours on Zeus (project 2), outside any period.
        AddDay(Format(ld_First.AddDays(1), "yyyy-MM-dd"), 3, 0, 2)
        SignIn(4)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmPMMonthview)
            lo_Form.tvPMMonthview.SelectedNode = lo_Form.tvPMMonthview.Nodes(0).Nodes(0).Nodes(0)
            ' Under Apollo only the Apollo day shows; Zeus's 3 hours are left out.
            Assert.Equal(Format(ld_First, "yyyy-MM-dd") & " 8 Hrs ", Appointments(lo_Form.UmvsMonthview.CalendarInfo))
            ' Once the box is ticked, Emil's hours on both of Paul's projects are listed.
            lo_Form.chkShowProject.Checked = True
            Assert.Equal(Format(ld_First, "yyyy-MM-dd") & " 8 Hrs ;" & Format(ld_First.AddDays(1), "yyyy-MM-dd") & " 3 Hrs ", Appointments(lo_Form.UmvsMonthview.CalendarInfo))
            lo_Form.btnPrev.PerformClick()
            Assert.Equal(MonthName(ld_First.AddMonths(-1).Month, True) & " " & ld_First.AddMonths(-1).Year, lo_Form.lblMonth.Text)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMMonthview_PrevAndNextMoveAMonthUnderAJapaneseLocale()
        Seed()
        SignIn(4)
        ' The thread's culture is saved here and put back in Finally, so a failed assertion cannot
        ' leave later tests in ja-JP.
        Dim lo_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        Try
            Using lo_Helper As New FormTestHelper
                Dim lo_Form = Open(New frmPMMonthview)
                Dim ld_Prev As Date = Today.AddMonths(-1)
                lo_Form.btnPrev.PerformClick()
                ' The expected text is built with MonthName under the same culture, so it checks
                ' which month is shown, not how its name is spelled.
                Assert.Equal(MonthName(ld_Prev.Month, True) & " " & ld_Prev.Year, lo_Form.lblMonth.Text)
                lo_Form.btnNext.PerformClick()
                Assert.Equal(MonthName(Today.Month, True) & " " & Today.Year, lo_Form.lblMonth.Text)
                Assert.Empty(lo_Helper.Messages)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = lo_Culture
        End Try
    End Sub

    <Fact>
    Public Sub AdhocMonthView_ShowsAGroupMembersHours()
        Seed()
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        AddDay(Format(ld_First, "yyyy-MM-dd"), 8)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmAdhocMonthView)
            ' The adhoc group is the root's second child, and Emil is its only member here.
            lo_Form.tvAdhocMonthView.SelectedNode = lo_Form.tvAdhocMonthView.Nodes(0).Nodes(1).Nodes(0)
            Assert.Equal(Format(ld_First, "yyyy-MM-dd") & " 8 Hrs ", Appointments(lo_Form.UmvsMonthview.CalendarInfo))
            lo_Form.btnNext.PerformClick()
            Assert.Equal(MonthName(ld_First.AddMonths(1).Month, True) & " " & ld_First.AddMonths(1).Year, lo_Form.lblMonth.Text)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AdhocMonthView_DropsTheFirstMembersMarksForTheNext()
        Seed()
        ' Paul joins Rita's adhoc group and gets a bare Timesheet row with no hours on day 2.
        clsDataStore.Access.InsertStatement("INSERT INTO AdhocEmployee(ateReportingMngr_EmpID,empID) VALUES(2,4)")
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        AddDay(Format(ld_First, "yyyy-MM-dd"), 8)
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate,empID) VALUES(@p0,4)", Format(ld_First.AddDays(1), "yyyy-MM-dd"))
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmAdhocMonthView)
            ' The group's members appear as Emil (0) then Paul (1).
            Dim lo_Group As TreeNode = lo_Form.tvAdhocMonthView.Nodes(0).Nodes(1)
            lo_Form.tvAdhocMonthView.SelectedNode = lo_Group.Nodes(0)
            ' Selecting Emil bolds day 1, where he has hours.
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, lo_Form.UltraCalendarLook2.DaysOfYearLook(ld_First).Appearance.FontData.Bold)
            ' Paul's day is bold, Emil's no longer.
            lo_Form.tvAdhocMonthView.SelectedNode = lo_Group.Nodes(1)
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, lo_Form.UltraCalendarLook2.DaysOfYearLook(ld_First.AddDays(1)).Appearance.FontData.Bold)
            Assert.NotEqual(Infragistics.Win.DefaultableBoolean.True, lo_Form.UltraCalendarLook2.DaysOfYearLook(ld_First).Appearance.FontData.Bold)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RMMIS_ChartsTheTeamsHoursByProject()
        Seed()
        ' A second project, Zeus, with no EmployeeProject row for Emil; the hours below are
        ' charted all the same.
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMID,PMName,empID,PMIsActive) VALUES(2,'Zeus',4,1)")
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        ' This month: 6 hours on Apollo on day 1 and 2 on Zeus on day 2. Last month's 5 hours on
        ' Apollo fall outside the month and are not counted.
        AddDay(Format(ld_First, "yyyy-MM-dd"), 6)
        AddDay(Format(ld_First.AddDays(1), "yyyy-MM-dd"), 2, 0, 2)
        AddDay(Format(ld_First.AddMonths(-1), "yyyy-MM-dd"), 5)
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmRMMIS)
            lo_Form.tvRMMIS.SelectedNode = lo_Form.tvRMMIS.Nodes(0).Nodes(0).Nodes(0)
            ' This month's hours of the team, by project, with their share.
            Assert.Equal("Apollo,6,75;Zeus,2,25", Rows(lo_Form.grdRMMIS))
            Assert.Equal("8", lo_Form.txtCount.Text)
            ' The chart is found by name among nested controls; its table has one row per project.
            Assert.Equal(2, CType(CType(lo_Form.Controls.Find("ucRMMIS", True)(0), Infragistics.Win.UltraWinChart.UltraChart).DataSource, DataTable).Rows.Count)
            ' One project against the others, through the custom search.
            lo_Form.tsmiCustom.PerformClick()
            ' With Zeus chosen, Apollo's 6 hours are grouped as Others; last month's 5 hours stay
            ' out of both rows.
            lo_Form.cboProject.SelectedValue = 2L
            lo_Form.btnShow.PerformClick()
            Assert.Equal("Zeus,2,25;Others,6,75", Rows(lo_Form.grdRMMIS))
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMMIS_ChartsTheProjectsHoursByTask()
        Seed()
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID,tsName,tsIsActive,tsIncludeInWrkHrs) VALUES(2,'Testing',1,1)")
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        AddDay(Format(ld_First, "yyyy-MM-dd"), 6)
        AddDay(Format(ld_First.AddDays(1), "yyyy-MM-dd"), 2)
        ' Only the day-2 detail has 2 hours, so that row alone moves to Testing.
        clsDataStore.Access.UpdateStatement("UPDATE TimesheetDetail SET tsID = 2 WHERE tmdNoOfHours = 2")
        SignIn(4)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmPMMIS)
            ' The project node's second child splits the hours by task: 6 on Coding, 2 on Testing.
            lo_Form.tvPMMIS.SelectedNode = lo_Form.tvPMMIS.Nodes(0).Nodes(0).Nodes(1)
            Assert.Equal("Coding,6,75;Testing,2,25", Rows(lo_Form.grdPMMIS))
            ' The first child gives one row per project: Apollo with all 8 hours, 100 percent.
            lo_Form.tvPMMIS.SelectedNode = lo_Form.tvPMMIS.Nodes(0).Nodes(0).Nodes(0)
            Assert.Equal("Apollo,8,100", Rows(lo_Form.grdPMMIS))
            Assert.Equal("8", lo_Form.txtCount.Text)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMReport_ListsTheProjectsHoursForTheMonth()
        Seed()
        Dim ld_First As New Date(Today.Year, Today.Month, 1)
        ' One day this month (6 hours) and one last month (5 hours) let the two report ranges be
        ' told apart.
        AddDay(Format(ld_First, "yyyy-MM-dd"), 6)
        AddDay(Format(ld_First.AddMonths(-1), "yyyy-MM-dd"), 5)
        SignIn(4)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmPMReport)
            lo_Form.tvMyReports.SelectedNode = lo_Form.tvMyReports.Nodes(0).Nodes(0).Nodes(1)
            Assert.Equal(Format(ld_First, "yyyy-MM-dd") & " Emil Apollo 6", ReportRows(lo_Form))
            ' The last-month option swaps the rows for last month's 5 hours on its first day.
            lo_Form.tsmiLastMonth.PerformClick()
            Assert.Equal(Format(ld_First.AddMonths(-1), "yyyy-MM-dd") & " Emil Apollo 5", ReportRows(lo_Form))
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RMEmployee_ANewEmployeeReportsToTheManager()
        Seed()
        ' Professional edition is passed here, as the only test that signs in with it.
        SignIn(2, eEdition.Professional)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmEmployee With {.LoadEmployee = eModules.ReportingManager_Master_Employee})
            lo_Form.btnNew.PerformClick()
            lo_Form.txtEmpName.Text = "Nora"
            lo_Form.txtLogin.Text = "nora"
            lo_Form.txtPassword.Text = "nora"
            ' Profile 8 is the one Emil was seeded with.
            lo_Form.cboProfile.SelectedValue = 8L
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            ' The new employee's reporting manager is 2, Rita, who is signed in.
            Assert.Equal("2", Status("SELECT empReportingMngr_empID FROM Employee WHERE empLoginID = 'nora'"))
            ' The names are sorted before joining, so the assert ignores grid order; Nora appears
            ' next to Rita's seeded reports.
            Assert.Equal("Emil,Nora,Paul", String.Join(",", lo_Form.grdEmployee.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("empName").Value).OrderBy(Function(n) n)))
        End Using
    End Sub

    <Fact>
    Public Sub ApproveTimesheet_RejectsTheDaysTickedInEachOfTwoPeriodsOnTheSameDates()
        Seed()
        Dim ll_Emil As Long = Submit("2024-03-04", "2024-03-05")
        AddDay("2024-03-04", 8, ll_Emil) : AddDay("2024-03-05", 8, ll_Emil)
        ' Paul's period covers the same two dates as Emil's and starts with status 4.
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitTimesheet(empID,stmDate,stmFromDate,stmToDate,stmNotes,stmStatus_syscID) VALUES(4,'2024-03-05','2024-03-04','2024-03-05','',4)")
        ' Copies the dates of every Timesheet row present so far, Emil's two, into 8-hour rows for
        ' Paul in the new period.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate,empID,tmNoOfHours,stmID,tmStatus_syscID) SELECT tmDate,4,8,(SELECT MAX(stmID) FROM SubmitTimesheet),4 FROM Timesheet")
        SignIn(2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form = Open(New frmApproveTimesheet)
            ' Emil's first day and Paul's second are rejected.
            For li_Row As Integer = 0 To 1
                ' Grid order is not assumed, so the row's name decides which date stays unticked:
                ' Emil keeps 03-05 out of the rejection, Paul keeps 03-04.
                Dim li_Keep As Integer = If(CStr(lo_Form.grdApp.Rows(li_Row).Cells("empName").Value) = "Emil", 1, 0)
                ' Registered anew for each row before its Reject click, since each click opens its
                ' own dialog.
                lo_Helper.WhenShown(Of frmRejectReason)(Sub(f)
                                                            f.txtRejectReason.Text = "Hours missing"
                                                            f.clbRejectedDates.SetItemChecked(li_Keep, False)
                                                            f.btnSave.PerformClick()
                                                        End Sub)
                ClickCell(lo_Form.grdApp, "Reject", li_Row)
            Next
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
        End Using
        ' Ordered by employee then date: Emil's 03-04 is rejected and 03-05 left at 4; Paul's
        ' 03-04 is left at 4 and 03-05 rejected.
        Assert.Equal("3 5,3 4,4 4,4 5", Status("SELECT empID || ' ' || tmStatus_syscID FROM Timesheet ORDER BY empID, tmDate"))
    End Sub

End Class
