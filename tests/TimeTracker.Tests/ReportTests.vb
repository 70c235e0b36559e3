Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Reports, MIS charts and dashboards, opened as the menu opens them, over the timesheets, leave and
''' expenses of two employees in this month and the last.
''' </summary>
Public Class ReportTests

    ''' <summary>Today's date and the first day of last month: the two days that hold work.</summary>
    Private Shared ReadOnly wd_Today As Date = Date.Today
    ''' <summary>
    ''' Built from day 1 of the current month before subtracting a month, so a run on, say, the 31st
    ''' still lands on a valid first day. Both fields are computed once, when the class is first
    ''' used.
    ''' </summary>
    Private Shared ReadOnly wd_LastMonth As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(-1)

    ''' <summary>
    ''' Employee 1 (the administrator, signed in) and employee 2, who reports to 1. Each works 5 hours
    ''' on Apollo/Design and 3 on Zeus/Testing on both days, takes a day's leave this month and spends
    ''' 100 on travel on both days.
    ''' </summary>
    Private Shared Sub wp_Seed(ByVal Edition As Integer)
        ' A new database for each test. The edition arrives as a plain Integer; callers pass 3 or
        ' eEdition.Lite.
        TestDatabase.Create()
        lg_Edition = Edition
        gl_EmpID = 1
        gl_ProfileID = 1
        gs_EmpName = "Administrator"
        ' All seed rows go through one transaction and are committed together at the end.
        Dim lo_Tran As New clsDataStore.Access.Transaction
        lo_Tran.BeginTransaction()
        ' The new employee is given the next id, 2, and reports to employee 1. The RM report
        ' therefore shows only this employee's rows.
        lo_Tran.InsertStatement("INSERT INTO Employee(empName,profID,empIsActive,empReportingMngr_empID,empCostPerHr) VALUES('Bina',8,1,1,10)")
        ' Apollo and Zeus get ids 1 and 2, and Design and Testing get tasks 1 and 2. The detail
        ' lines below use those ids.
        lo_Tran.InsertStatement("INSERT INTO Project(PMName,empID,PMIsActive) VALUES('Apollo',1,1)")
        lo_Tran.InsertStatement("INSERT INTO Project(PMName,empID,PMIsActive) VALUES('Zeus',1,1)")
        lo_Tran.InsertStatement("INSERT INTO Task(tsName,tsIsActive,tsIncludeInWrkHrs) VALUES('Design',1,1)")
        lo_Tran.InsertStatement("INSERT INTO Task(tsName,tsIsActive,tsIncludeInWrkHrs) VALUES('Testing',1,1)")
        ' Employee 1 belongs only to Apollo, and employee 2 to both projects.
        lo_Tran.InsertStatement("INSERT INTO EmployeeProject(empID,pmID) VALUES(1,1),(2,1),(2,2)")
        lo_Tran.InsertStatement("INSERT INTO EmployeeTask(empID,tsID) VALUES(1,1),(1,2),(2,1),(2,2)")
        ' InsertStatement returns the new row's id, which is kept to point the leave and the
        ' expense lines at it.
        Dim ll_Leave As Long = lo_Tran.InsertStatement("INSERT INTO Leave(lvName,lvIsActive) VALUES('Casual',1)")
        Dim ll_Travel As Long = lo_Tran.InsertStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(4,'Travel',1)")
        For Each ll_Emp As Long In New Long() {1, 2}
            lo_Tran.InsertStatement("INSERT INTO EmployeeLeave(empID,lvID,elvDays) VALUES(@p0,@p1,10)", ll_Emp, ll_Leave)
            ' The leave is a timesheet header on day 1 of this month with a leave id and no hours.
            lo_Tran.InsertStatement("INSERT INTO Timesheet(tmDate,empID,lvID) VALUES(@p0,@p1,@p2)", New Date(wd_Today.Year, wd_Today.Month, 1), ll_Emp, ll_Leave)
            For Each ld_Day As Date In New Date() {wd_Today, wd_LastMonth}
                ' Header of 8 hours = 5 on Apollo/Design + 3 on Zeus/Testing. Per month the totals
                ' are 5 Apollo hours for each employee and 10 for both together.
                Dim ll_Tm As Long = lo_Tran.InsertStatement("INSERT INTO Timesheet(tmDate,empID,tmNoOfHours) VALUES(@p0,@p1,8)", ld_Day, ll_Emp)
                ' The same @p0 binds the header id into both detail rows.
                lo_Tran.InsertStatement("INSERT INTO TimesheetDetail(tmID,PMID,tsID,tmdFromTime,tmdToTime,tmdNoOfHours) VALUES(@p0,1,1,'09:00','14:00',5),(@p0,2,2,'14:00','17:00',3)", ll_Tm)
                ' The expense total of 100 equals its single detail line of 100.
                Dim ll_Exp As Long = lo_Tran.InsertStatement("INSERT INTO Expense(expDate,empID,PMID,tsID,expTotalAmount,expDescription,expStatus_syscID) VALUES(@p0,@p1,1,1,100,'Trip',4)", ld_Day, ll_Emp)
                lo_Tran.InsertStatement("INSERT INTO ExpenseDetail(expID,exdType_usrcID,exdDescription,exdAmount) VALUES(@p0,@p1,'Train',100)", ll_Exp, ll_Travel)
            Next
        Next
        lo_Tran.CommitTransaction()
    End Sub

    ''' <summary>
    ''' Depth-first search by tag. Each node is tested before its children, and Nothing is returned
    ''' when no node matches.
    ''' </summary>
    Private Shared Function wf_Node(ByVal Nodes As TreeNodeCollection, ByVal Tag As Long) As TreeNode
        For Each lo_Node As TreeNode In Nodes
            ' CLng turns a numeric Tag into a number; a Tag that is not numeric would throw
            ' instead of being skipped.
            If CLng(lo_Node.Tag) = Tag Then Return lo_Node
            Dim lo_Found As TreeNode = wf_Node(lo_Node.Nodes, Tag)
            If lo_Found IsNot Nothing Then Return lo_Found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Unticks the column in the form's field chooser and checks the grid hides it.
    ''' </summary>
    Private Shared Sub wp_HideThroughFieldChooser(ByVal Owner As Form, ByVal Grid As UltraGrid, ByVal Column As String)
        ' Single requires exactly one chooser owned by the form, which is why it is closed at the
        ' end.
        Dim lo_Chooser As ColumnChooserDialog = Owner.OwnedForms.OfType(Of ColumnChooserDialog)().Single()
        Dim lo_List As UltraGridColumnChooser = lo_Chooser.ColumnChooserControl
        ' The chooser's items are found by the column's name. Unticking one must hide the column
        ' at once.
        lo_List.SetItemChecked(lo_List.Items.IndexOf(Column), False)
        Assert.True(Grid.DisplayLayout.Bands(0).Columns(Column).Hidden)
        lo_Chooser.Close()
    End Sub

    Private Shared Function wf_All(ByVal Parent As Control) As IEnumerable(Of Control)
        ' Flattens the control tree: each control is followed by all of its descendants,
        ' depth-first.
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(c) (New Control() {c}).Concat(wf_All(c)))
    End Function

    ''' <summary>
    ''' Answers the next file dialog as a person would: types the file name and presses Save.
    ''' </summary>
    Private Shared Sub wp_WhenSaveDialog(ByVal FileName As String)
        ' A Windows Forms timer polls every 50 ms. The dialog is modal and blocks the click that
        ' opens it, so the answer has to come from the timer ticking on the dialog's message loop.
        ' Callers start it before that click.
        Dim lo_Timer As New Timer With {.Interval = 50}
        AddHandler lo_Timer.Tick,
            Sub()
                ' The open forms are copied with ToList because the loop may close one of them.
                For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' The timer is disposed before the dialog is answered, so no later tick acts
                    ' on another dialog.
                    If lo_Form.Modal AndAlso lo_Form.GetType().Name = "DialogForm" Then
                        lo_Timer.Dispose()
                        ' The file name goes into the first control whose exact type is ComboBox
                        ' with an editable DropDown style.
                        wf_All(lo_Form).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                        wf_All(lo_Form).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                        Exit Sub
                    End If
                Next
            End Sub
        lo_Timer.Start()
    End Sub

    ''' <summary>
    ''' The spreadsheet's header row and data rows; the file is removed.
    ''' </summary>
    Private Shared Function wf_Sheet(ByVal FileName As String) As List(Of List(Of String))
        ' Reads the first sheet of an .xls workbook with NPOI, one string list per row from 0 to
        ' LastRowNum. The result is the header plus the data rows, so callers expect a count of
        ' rows + 1.
        Dim lo_Rows As New List(Of List(Of String))
        Using lo_Stream = IO.File.OpenRead(FileName)
            Dim lo_Sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(lo_Stream).GetSheetAt(0)
            For li_Row As Integer = 0 To lo_Sheet.LastRowNum
                lo_Rows.Add(lo_Sheet.GetRow(li_Row).Cells.Select(Function(c) c.ToString()).ToList())
            Next
        End Using
        ' The file is deleted after its stream is closed.
        IO.File.Delete(FileName)
        Return lo_Rows
    End Function

    ''' <summary>
    ''' A report form's job: the chosen report lists this month's rows, then those of a custom range
    ''' from last month; the field chooser hides a column; Save As exports the grid's rows.
    ''' </summary>
    Private Shared Sub wp_CheckReport(ByVal Helper As FormTestHelper, ByVal Form As Form, ByVal Tree As TreeView, ByVal Grid As UltraGrid, ByVal Tag As Long,
                                      ByVal ThisMonth As Integer, ByVal Range As Integer, ByVal Column As String)
        ' The form's first ToolStrip holds the Field Chooser, Export and Date Filter items.
        Dim lo_Tools As ToolStrip = wf_All(Form).OfType(Of ToolStrip)().First()
        Form.Show()
        ' The tag selects the report. Expected counts: two detail lines per employee per day, so
        ' one employee gives 2 this month and 4 with last month added, and two employees give 4
        ' and 8.
        Tree.SelectedNode = wf_Node(Tree.Nodes, Tag)
        Assert.Equal(ThisMonth, Grid.Rows.Count)

        ' No end date is passed, so the To picker keeps the value it already had.
        wp_Custom(Form, wd_LastMonth)
        Assert.Equal(Range, Grid.Rows.Count)

        lo_Tools.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Field Chooser").PerformClick()
        wp_HideThroughFieldChooser(Form, Grid, Column)

        ' A unique temp name, so runs never collide with an earlier file.
        Dim ls_File As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        wp_WhenSaveDialog(ls_File)
        lo_Tools.Items.OfType(Of ToolStripDropDownButton)().First(Function(b) b.Text = "Export To Excel").DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Save As").PerformClick()
        Dim lo_SheetRows = wf_Sheet(ls_File)
        ' The export holds the header plus the same rows as the filtered grid, and leaves out the
        ' hidden column.
        Assert.Equal(Range + 1, lo_SheetRows.Count)
        Assert.DoesNotContain(Column, lo_SheetRows(0))
        ' Exactly one message is expected, and only its first line is compared, trimmed.
        Assert.Equal({"Data has been successfully exported to Excel."}, Helper.Messages.Select(Function(m) m.Split(ChrW(10))(0).Trim()))
    End Sub

    Private Shared Function wf_Hours(ByVal Chart As UltraChart, ByVal Name As String) As Double
        ' The chart's table holds a name in column 0 and hours in column 1. First throws if the
        ' name is missing.
        Return CDbl(CType(Chart.DataSource, DataTable).Rows.Cast(Of DataRow)().First(Function(r) CStr(r(0)) = Name)(1))
    End Function

    Private Shared Sub wp_Click(ByVal Form As Form, ByVal Text As String)
        ' A ToolStrip item with that text is preferred, and a button is tried next. Both have
        ' PerformClick, which is reached through the Object variable.
        Dim lo_Item As Object = wf_All(Form).OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().FirstOrDefault(Function(i) i.Text = Text)
        If lo_Item Is Nothing Then lo_Item = wf_All(Form).OfType(Of Button)().First(Function(b) b.Text = Text)
        lo_Item.PerformClick()
    End Sub

    Private Shared Function wf_Picker(ByVal Form As Form, ByVal Name As String) As DateTimePicker
        ' Controls are matched by Name, ignoring case.
        Return wf_All(Form).OfType(Of DateTimePicker)().First(Function(d) d.Name.ToLower() = Name.ToLower())
    End Function

    ''' <summary>
    ''' Date Filter, Custom: the range's box opens (unless open); its dates are set and Show pressed.
    ''' </summary>
    Private Shared Sub wp_Custom(ByVal Form As Form, ByVal FromDate As Date, Optional ByVal ToDate As Date = Nothing)
        ' The range box is treated as open when the From picker's container is visible. In that
        ' case Custom is not clicked again.
        Dim lo_Filter As ToolStripDropDownButton = wf_All(Form).OfType(Of ToolStrip)().First().Items.OfType(Of ToolStripDropDownButton)().First(Function(b) b.Text = "Date Filter")
        If Not wf_Picker(Form, "dtpFromDate").Parent.Visible Then lo_Filter.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Custom").PerformClick()
        wf_Picker(Form, "dtpFromDate").Value = FromDate
        ' An omitted ToDate is Nothing, which is Date.MinValue, so the To picker is then left
        ' alone.
        If ToDate <> Nothing Then wf_Picker(Form, "dtpToDate").Value = ToDate
        wf_All(Form).OfType(Of Button)().First(Function(b) b.Name = "btnShow").PerformClick()
    End Sub

    ''' <summary>
    ''' A MIS form's job: the project summary charts this month's hours by project, then a custom
    ''' range's from last month; zoom shows the chart's table enlarged; the chart is saved as a
    ''' picture; and a range without timesheets makes the chart say there is no data.
    ''' </summary>
    Private Shared Sub wp_CheckMIS(ByVal Helper As FormTestHelper, ByVal Form As Form, ByVal Tree As TreeView, ByVal Apollo As Double, ByVal NoData As String)
        ' The first chart in the control tree is the one the checks read.
        Dim lo_Chart As UltraChart = wf_All(Form).OfType(Of UltraChart)().First()
        Dim ldt_Zoomed As DataTable = Nothing
        Dim ls_NoData As String = ""
        Form.Show()
        ' Tag 1 is the project summary. The Apollo hours passed in are this month's, and adding
        ' last month's identical day doubles them.
        Tree.SelectedNode = wf_Node(Tree.Nodes, 1)
        Assert.Equal(Apollo, wf_Hours(lo_Chart, "Apollo"))
        wp_Custom(Form, wd_LastMonth)
        Assert.Equal(2 * Apollo, wf_Hours(lo_Chart, "Apollo"))

        ' Registered before Zoom; the callback keeps the enlarged view's table and closes it.
        Helper.WhenShown(Of frmMISEnlarge)(Sub(f)
                                                ldt_Zoomed = f.DataTable
                                                f.Close()
                                            End Sub)
        wp_Click(Form, "Zoom")
        Assert.Equal(2 * Apollo, CDbl(ldt_Zoomed.Rows.Cast(Of DataRow)().First(Function(r) CStr(r(0)) = "Apollo")(1)))

        Dim ls_File As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        wp_WhenSaveDialog(ls_File)
        wp_Click(Form, "Export")
        ' The saved file must really be a PNG. The image is disposed before the delete, because an
        ' image loaded from a file keeps that file open.
        Using lo_Picture As Drawing.Image = Drawing.Image.FromFile(ls_File)
            Assert.Equal(Drawing.Imaging.ImageFormat.Png.Guid, lo_Picture.RawFormat.Guid)
        End Using
        IO.File.Delete(ls_File)

        ' A range of one day a year ahead, when no timesheets exist.
        wp_Custom(Form, wd_Today.AddYears(1), wd_Today.AddYears(1))
        ' The handler is attached before the chart's Image is read, and the text it receives must
        ' be the form's no-data wording.
        AddHandler lo_Chart.InvalidDataReceived, Sub(s, e) ls_NoData = e.Text
        lo_Chart.Image.Dispose()
        Assert.Equal(NoData, ls_NoData)
        ' After saving, the picture is opened with the program the system has for it, when it has one.
        Assert.StartsWith("MIS Save Sucessfully!", Helper.Messages(0))
    End Sub

    <Fact>
    Public Sub MyReport_ListsThisMonthAndACustomRange_HidesAColumn_Exports()
        ' Tag 5 on this form gives 2 rows this month and 4 with the range. The "Work" column is
        ' the one hidden.
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmMyReport
            wp_CheckReport(lo_Helper, lo_Form, lo_Form.tvMyReports, lo_Form.grdReports, 5, 2, 4, "Work")
            Assert.Equal("My Timesheet Details", lo_Form.lblText.Text)
            ' Open exports to the temp folder's TimeTracker folder.
            lo_Form.tsmiOpen.PerformClick()
            ' Earlier runs can leave files with the same prefix, so the one written last is taken.
            Dim ls_File As String = IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "TimeTracker"), "TT_Timesheet Details_*.xls").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
            ' Header + the 4 rows still in the grid from the custom range.
            Assert.Equal(5, wf_Sheet(ls_File).Count)
        End Using
    End Sub

    <Fact>
    Public Sub PMReport_ListsTheProjectsRows_HidesAColumn_Exports()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmPMReport
            wp_CheckReport(lo_Helper, lo_Form, lo_Form.tvMyReports, lo_Form.grdReports, 4, 4, 8, "Task")
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationReport_ListsEveryonesRows_HidesAColumn_Exports()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationReport
            wp_CheckReport(lo_Helper, lo_Form, lo_Form.tvOrgReports, lo_Form.grdReports, TreeNodeType.Report_Timesheet_TimeSheetDetails, 4, 8, "Task")
        End Using
    End Sub

    <Fact>
    Public Sub MyReport_ExpenseDetails_ShowsTwoLikeDetailLinesAsTwoRows()
        wp_Seed(3)
        ' Copies employee 1's detail line of today, giving two identical lines under one expense.
        ' The report must list both rather than merge them.
        clsDataStore.Access.InsertStatement("INSERT INTO ExpenseDetail(expID,exdType_usrcID,exdDescription,exdAmount) SELECT expID,exdType_usrcID,exdDescription,exdAmount FROM ExpenseDetail WHERE expID = (SELECT expID FROM Expense WHERE empID = 1 AND expDate = @p0)", wd_Today)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmMyReport
            lo_Form.Show()
            lo_Form.tvMyReports.SelectedNode = wf_Node(lo_Form.tvMyReports.Nodes, 42)
            Assert.Equal(2, lo_Form.grdReports.Rows.Count)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PMReport_ExpensesOfOneProject_AreListed()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmPMReport
            lo_Form.Show()
            ' The project is chosen before each report node is selected; only a non-empty result
            ' is checked.
            lo_Form.cboProject.SelectedValue = 1L
            lo_Form.tvMyReports.SelectedNode = wf_Node(lo_Form.tvMyReports.Nodes, 51)
            Assert.NotEqual(0, lo_Form.grdReports.Rows.Count)
            lo_Form.tvMyReports.SelectedNode = wf_Node(lo_Form.tvMyReports.Nodes, 52)
            Assert.NotEqual(0, lo_Form.grdReports.Rows.Count)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationReport_Lite_TimeInOutOfOneEmployee()
        wp_Seed(eEdition.Lite)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationReport
            lo_Form.Show()
            ' With one employee chosen, every row's Employee column must carry that one name,
            ' however many rows there are.
            lo_Form.cboEmployee.SelectedValue = 2L
            lo_Form.tvOrgReports.SelectedNode = wf_Node(lo_Form.tvOrgReports.Nodes, TreeNodeType.Report_Timesheet_TimeInOut)
            Assert.Equal({"Bina"}, CType(lo_Form.grdReports.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Employee"))).Distinct())
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RMReport_ListsTheTeamsRows_HidesAColumn_Exports()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmRMReport
            ' Employee 1's team is employee 2 alone: 2 rows this month and 4 with the range.
            wp_CheckReport(lo_Helper, lo_Form, lo_Form.tvRMReports, lo_Form.grdReports, 4, 2, 4, "Task")
            Assert.Equal("Timesheet Details", lo_Form.lblText.Text)
            Assert.StartsWith("TimeSheet date for the period", lo_Form.lblFilteredBy.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MyMIS_ChartsTheHoursByProject_ZoomsExportsAndSaysNoData()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmMyMIS
            ' 5 Apollo hours for employee 1 alone. The no-data wording differs between forms and
            ' is pinned exactly, as RMMIS's "No Data.." shows.
            wp_CheckMIS(lo_Helper, lo_Form, lo_Form.tvMyMIS, 5, "No Data.")
        End Using
    End Sub

    <Fact>
    Public Sub RMMIS_ChartsTheTeamsHoursByProject_ZoomsExportsAndSaysNoData()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmRMMIS
            wp_CheckMIS(lo_Helper, lo_Form, lo_Form.tvRMMIS, 5, "No Data..")
        End Using
    End Sub

    <Fact>
    Public Sub PMMIS_ChartsTheProjectsHours_ZoomsExportsAndSaysNoData()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmPMMIS
            ' Both employees work on Apollo, so the total is 10 for this month and 20 with the
            ' range.
            wp_CheckMIS(lo_Helper, lo_Form, lo_Form.tvPMMIS, 10, "No Data.")
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationMIS_ChartsEveryonesHoursByProject_ZoomsExportsAndSaysNoData()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationMIS
            wp_CheckMIS(lo_Helper, lo_Form, lo_Form.tvOrgMIS, 10, "No Data.")
        End Using
    End Sub

    ''' <summary>
    ''' The pie charts under the container give the hours of task Design and of project Apollo.
    ''' </summary>
    Private Shared Sub wp_CheckPies(ByVal Container As Control, ByVal Design As Double, ByVal Apollo As Double)
        ' Only charts bound to a DataTable are read. The first column's name tells the task pie
        ' from the project pie.
        Dim lo_Charts As List(Of UltraChart) = wf_All(Container).OfType(Of UltraChart)().Where(Function(c) TypeOf c.DataSource Is DataTable).ToList()
        Assert.Equal(Design, wf_Hours(lo_Charts.First(Function(c) CType(c.DataSource, DataTable).Columns(0).ColumnName = "Task"), "Design"))
        Assert.Equal(Apollo, wf_Hours(lo_Charts.First(Function(c) CType(c.DataSource, DataTable).Columns(0).ColumnName = "Project"), "Apollo"))
    End Sub

    ''' <summary>
    ''' The last thirteen months' hours end with last month's and this month's.
    ''' </summary>
    Private Shared Sub wp_CheckMonths(ByVal Container As Control, ByVal Hours As Double)
        ' The months chart is the one whose table has 13 rows. Rows 11 and 12 are last month and
        ' this month, and the hours come from the timesheet headers (8 per day).
        Dim ldt_Months As DataTable = CType(wf_All(Container).OfType(Of UltraChart)().First(Function(c) TypeOf c.DataSource Is DataTable AndAlso CType(c.DataSource, DataTable).Rows.Count = 13).DataSource, DataTable)
        Assert.Equal(Hours, CDbl(ldt_Months.Rows(11)("Hours")))
        Assert.Equal(Hours, CDbl(ldt_Months.Rows(12)("Hours")))
    End Sub

    <Fact>
    Public Sub MyDashboards_ShowMyHoursByProjectAndTask()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmMyDashboard
            lo_Form.Show()
            ' Today's 8 hours, 5 of them on Design and on Apollo. The month's pies show the same
            ' 5, since last month's day is outside it and the leave day has no details.
            Assert.Equal("8", lo_Form.lblTdySumHours.Text)
            Assert.Equal("8 hours", lo_Form.lblMnthProjectHours.Text)
            wp_CheckPies(lo_Form.utabpagetoday, 5, 5)
            wp_CheckPies(lo_Form.utabpagethismonth, 5, 5)
            wp_CheckMonths(lo_Form, 8)
            Assert.Empty(lo_Helper.Messages)
        End Using
        ' The edition is switched between the two forms so that the Lite dashboard is built under
        ' Lite.
        lg_Edition = eEdition.Lite
        Using lo_Helper As New FormTestHelper, lo_Form As New frmLiteDashboard_My
            lo_Form.Show()
            Assert.Equal("8 hours", lo_Form.lblMnthProjectHours.Text)
            wp_CheckPies(lo_Form, 5, 5)
            wp_CheckMonths(lo_Form, 8)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationDashboards_ShowEveryonesHoursByProjectAndTask()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationDashboard
            lo_Form.Show()
            ' Two employees worked today for 2 × 8 = 16 hours, with 2 × 5 = 10 on Design and on
            ' Apollo.
            Assert.Equal("2", lo_Form.lblTdyEmployeeCount.Text)
            Assert.Equal("16 hours", lo_Form.lblTdyEmployeeHours.Text)
            Assert.Equal("2", lo_Form.lblMnthProjectCount.Text)
            Assert.Equal("16 hours", lo_Form.lblMnthProjectHours.Text)
            wp_CheckPies(lo_Form.utabpagetoday, 10, 10)
            wp_CheckPies(lo_Form.utabpagethismonth, 10, 10)
            wp_CheckMonths(lo_Form.utabpagsummary, 16)
            Assert.Empty(lo_Helper.Messages)
        End Using
        lg_Edition = eEdition.Lite
        Using lo_Helper As New FormTestHelper, lo_Form As New frmLiteDashboard
            lo_Form.Show()
            Assert.Equal("16 hours", lo_Form.lblMnthProjectHours.Text)
            wp_CheckPies(lo_Form, 10, 10)
            wp_CheckMonths(lo_Form, 16)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    Private Shared Sub wp_Raise(ByVal Control As Control, ByVal Method As String, ByVal e As EventArgs)
        ' The On… method is looked up by the exact runtime type of the event arguments, so the
        ' right overload is chosen, for example one taking MouseEventArgs.
        Control.GetType().GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(Control, New Object() {e})
    End Sub

    ''' <summary>The charts under the container that still show hours of the given column.</summary>
    Private Shared Function wf_Pies(ByVal Container As Control, ByVal Column As String) As IEnumerable(Of UltraChart)
        ' A pie still showing hours is one whose first column is the given name and whose table
        ' has rows.
        Return wf_All(Container).OfType(Of UltraChart)().Where(Function(c) TypeOf c.DataSource Is DataTable AndAlso CType(c.DataSource, DataTable).Columns(0).ColumnName = Column AndAlso CType(c.DataSource, DataTable).Rows.Count > 0)
    End Function

    ''' <summary>
    ''' Half hours show in the months' bars; once the entries are gone, Refresh leaves the pies
    ''' without the old hours.
    ''' </summary>
    <Fact>
    Public Sub MyDashboard_ShowsHalfHours_AndRefreshWithoutEntriesClearsThePies()
        ' Header hours feed the month bars, while detail lines feed the pies. Deleting only the
        ' details lets both be checked.
        wp_Seed(3)
        ' Only employee 1's work days are changed. The leave headers have no hours, so the 8
        ' filter skips them.
        clsDataStore.Access.UpdateStatement("UPDATE Timesheet SET tmNoOfHours = 8.5 WHERE tmNoOfHours = 8 AND empID = 1")
        Using lo_Helper As New FormTestHelper, lo_Form As New frmMyDashboard
            lo_Form.Show()
            wp_CheckMonths(lo_Form, 8.5)
            clsDataStore.Access.DeleteStatement("DELETE FROM TimesheetDetail")
            wp_Raise(lo_Form.pbRefresh, "OnClick", EventArgs.Empty)
            Assert.Empty(wf_Pies(lo_Form, "Project"))
            Assert.Empty(wf_Pies(lo_Form, "Task"))
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LiteDashboard_ShowsHalfHours_AndRefreshWithoutEntriesClearsThePies()
        wp_Seed(3)
        lg_Edition = eEdition.Lite
        clsDataStore.Access.UpdateStatement("UPDATE Timesheet SET tmNoOfHours = 8.5 WHERE tmNoOfHours = 8 AND empID = 1")
        Using lo_Helper As New FormTestHelper, lo_Form As New frmLiteDashboard
            lo_Form.Show()
            ' The Lite dashboard adds up everyone: 8.5 + 8 = 16.5.
            wp_CheckMonths(lo_Form, 16.5)
            clsDataStore.Access.DeleteStatement("DELETE FROM TimesheetDetail")
            wp_Raise(lo_Form.pbRefresh, "OnClick", EventArgs.Empty)
            Assert.Empty(wf_Pies(lo_Form, "Project"))
            Assert.Empty(wf_Pies(lo_Form, "Task"))
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    ''' <summary>The project manager, on a project of their own, is listed once.</summary>
    <Fact>
    Public Sub PMMIS_ListsEachEmployeeOnce()
        ' The administrator manages both projects and is also a member of one, yet must appear
        ' only once after the "<<All>>" entry.
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmPMMIS
            lo_Form.Show()
            Assert.Equal({"<<All>>", "Administrator", "Bina"}, CType(lo_Form.cboEmployee.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("empName"))))
        End Using
    End Sub

    ''' <summary>Dragging the custom search box by 5 points moves it by 5 points.</summary>
    <Fact>
    Public Sub RMMIS_DraggingTheCustomSearchBox_MovesItWithTheMouse()
        ' Mouse down at x 20 and a move to x 25 with the left button held, y unchanged, must shift
        ' the box by (5, 0).
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmRMMIS
            lo_Form.Show()
            Dim lo_Start As Drawing.Point = lo_Form.uegbCustomSearch.Location
            wp_Raise(lo_Form.uegbCustomSearch, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 5, 0))
            wp_Raise(lo_Form.uegbCustomSearch, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 5, 0))
            Assert.Equal(lo_Start + New Drawing.Size(5, 0), lo_Form.uegbCustomSearch.Location)
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationMIS_DateFilterMenu_RedrawsAChartAndRefusesAGroup()
        wp_Seed(3)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationMIS
            Dim lo_Chart As UltraChart = wf_All(lo_Form).OfType(Of UltraChart)().First()
            lo_Form.Show()
            ' Tag 2 charts hours by task: 2 × 5 = 10 Design hours this month, and 20 once All
            ' includes last month.
            lo_Form.tvOrgMIS.SelectedNode = wf_Node(lo_Form.tvOrgMIS.Nodes, 2)
            Assert.Equal(10, wf_Hours(lo_Chart, "Design"))
            lo_Form.tsmiDateFilteAll.PerformClick()
            Assert.Equal(20, wf_Hours(lo_Chart, "Design"))
            Assert.Equal("All timesheet task summary", lo_Form.lblFilteredBy.Text)
            ' A group has no chart to filter; the period is kept for the next chart.
            lo_Form.tvOrgMIS.SelectedNode = wf_Node(lo_Form.tvOrgMIS.Nodes, 1000)
            ' Tag 1000 is a group node. The month filter pressed on it is refused with a message
            ' but kept, so the task chart shows this month's 10 again.
            lo_Form.tsmiCurMonth.PerformClick()
            Assert.Equal({"Date Filter option is not available for selected report"}, lo_Helper.Messages)
            lo_Form.tvOrgMIS.SelectedNode = wf_Node(lo_Form.tvOrgMIS.Nodes, 2)
            Assert.Equal(10, wf_Hours(lo_Chart, "Design"))
            lo_Form.tsmiCurYear.PerformClick()
            Assert.StartsWith("Timesheet date for the period", lo_Form.lblFilteredBy.Text)
            ' The year filter adds no second message.
            Assert.Single(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationDashboard_WithoutTimesheets_ShowsNoHoursAndSaysChartsHaveNoData()
        ' An empty database with no seed, so there are no timesheets at all.
        TestDatabase.Create()
        lg_Edition = eEdition.Enterprise
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationDashboard
            Dim lo_Said As New List(Of String)
            lo_Form.Show()
            Assert.Equal("0", lo_Form.lblTdyEmployeeCount.Text)
            Assert.Equal("0 hours", lo_Form.lblMnthProjectHours.Text)
            ' Only the charts on the today, this-month and summary pages are checked. All five
            ' must report the same no-data text.
            For Each lo_Chart As UltraChart In wf_All(lo_Form).OfType(Of UltraChart)().Where(Function(c) c.Parent Is lo_Form.utabpagetoday OrElse c.Parent Is lo_Form.utabpagethismonth OrElse c.Parent Is lo_Form.utabpagsummary)
                AddHandler lo_Chart.InvalidDataReceived, Sub(s, e) lo_Said.Add(e.Text)
                lo_Chart.Image.Dispose()
            Next
            Assert.Equal(Enumerable.Repeat("Chart Data Unavailable.", 5), lo_Said)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

End Class
