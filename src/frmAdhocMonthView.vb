''' <summary>
''' Shows one employee's month calendar of daily hours, coloured for holidays, leave and rejected
''' timesheets, with the employee chosen from a tree. On load the form builds a tree with the
''' logged-in employee, their ad hoc projects and each project's active members, and the active ad
''' hoc employees who report to them; it then creates the odt_Date schema. Selecting an employee
''' node sets wl_EmpID, and also wl_PMID when the node sits under a project. It then calls wp_Fill
''' to add bold, locked hour appointments to UmvsMonthview, and colours days through
''' wp_ActiveHoliday and a timesheet/leave query. The previous and next buttons repeat the colouring
''' for the new month. Each colouring pass first restores the days recorded in odt_alltable and
''' odt_Holiday by the last pass, so those tables must keep their rows until that reset has run.
''' </summary>
Public Class frmAdhocMonthView
    Implements ITransaction

    ''' <summary>
    ''' Employee whose data is shown. It is set from the selected tree node's Tag and used in every
    ''' timesheet and holiday query.
    ''' </summary>
    Private wl_EmpID As Long
    ''' <summary>
    ''' Project id taken from the parent node's Tag, for example "P12" gives 12. wp_Fill uses it
    ''' only when chkShowProject is visible and unchecked.
    ''' </summary>
    Private wl_PMID As Long
    ''' <summary>
    ''' Set True in Load and never set back here. After load, the unchecked branch of
    ''' chkShowProject_CheckedChanged always refills.
    ''' </summary>
    Private wb_Load As Boolean
    ''' <summary>
    ''' Per-date hour totals. wp_DataTable creates its columns during Load, so the field is Nothing
    ''' before Load and wp_Fill cannot run until then.
    ''' </summary>
    Private odt_Date As DataTable
    ''' <summary>
    ''' Timesheet rows of the month last painted. They stay after painting so the next pass can find
    ''' the Green and Red days and restore them to DarkGray.
    ''' </summary>
    Private odt_alltable As New DataTable
    ''' <summary>
    ''' Holiday rows of the month last painted. Like odt_alltable, the next pass uses them to undo
    ''' the Orange colouring before the table is cleared.
    ''' </summary>
    Private odt_Holiday As New DataTable
    ''' <summary>
    ''' lvType_SyscID of the timesheet row being painted, or 0 when that column is null. The value 7
    ''' adds "(h)" to the day's Tag.
    ''' </summary>
    Private wl_LvType As Long
    ''' <summary>
    ''' Year of the active day, used together with wi_Month to limit the holiday and timesheet
    ''' queries to the shown month.
    ''' </summary>
    Private wl_Year As Long
    Private wi_Month As Integer
    ''' <summary>
    ''' Filled through gp_CheckModuleRights in wp_CheckRightsOnLoad. The branches that test it are
    ''' empty, so it changes nothing on this form.
    ''' </summary>
    Private wb_Export As Boolean

    Public Sub New()
        InitializeComponent()
        ' Draws the toolbar with the custom ClsToolbarRenderer instead of the default renderer.
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    ''' <summary>
    ''' The body is empty, so the function returns the default False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    ''' <summary>
    ''' wp_Add, wp_Clear, wp_Delete, wp_Edit and wp_Retrieve have empty bodies; wp_Fill is the only
    ''' ITransaction member here that does any work.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub

    ''' <summary>
    ''' Rebuilds the hour appointments for wl_EmpID and then rewrites lblMonth. Neither query
    ''' filters by date, so appointments are added for every timesheet date of the employee, and
    ''' they still show after the previous and next buttons change the month without calling this
    ''' method.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ldrRow As DataRow
        Dim ldDate As Date
        Dim lsSql As String = ""
        Try
            Dim i As Integer
            Dim lsYear As String
            ' Both collections are emptied first so that hours of a previously selected employee
            ' or project filter do not remain beside the new ones.
            odt_Date.Clear()
            UmvsMonthview.CalendarInfo.Appointments.Clear()
            ' When the checkbox is hidden (the employee node is not under a project) or is
            ' checked, hours from all projects are summed. Only a visible, unchecked box restricts
            ' the sum to wl_PMID. Both queries also group by tsIncludeInWrkHrs so HAVING can keep
            ' only tasks where it is true.
            If chkShowProject.Visible = False Or chkShowProject.Checked = True Then
                lsSql = "SELECT Timesheet.tmDate, Sum(TimeSheetDetail.tmdNoOfHours) AS [HoursWorked], Timesheet.empID  FROM (Timesheet  LEFT JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID)  LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID  GROUP BY Timesheet.tmDate, Task.tsIncludeInWrkHrs, Timesheet.empID  HAVING Timesheet.empID = " & wl_EmpID & "" & " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)
            ElseIf chkShowProject.Checked = False Then
                lsSql = "SELECT Timesheet.tmDate, Sum(TimeSheetDetail.tmdNoOfHours) AS [HoursWorked], Timesheet.empID  FROM (Timesheet  LEFT JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID)  LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID  GROUP BY Timesheet.tmDate, Task.tsIncludeInWrkHrs, Timesheet.empID,PMID  HAVING Timesheet.empID = " & wl_EmpID & " AND PMID = " & wl_PMID & "" & " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)
            End If
            ' Rows are appended to odt_Date, whose TshStaticID key fills itself by auto-increment
            ' because the query does not return that column.
            clsDataStore.Access.FillStatement(lsSql, odt_Date)
            For Each ldrRow In odt_Date.Rows
                ldDate = ldrRow("TmDate")
                ' Dates whose summed hours are null get no appointment.
                If IsDBNull(ldrRow("HoursWorked")) Then
                Else
                    ' HoursWorked is a String column, so the sum is rounded and written back as
                    ' text. For example, 7.333333 becomes "7.33" and the appointment reads "7.33
                    ' Hrs ".
                    ldrRow("HoursWorked") = Math.Round(CDbl(ldrRow("HoursWorked")), 2)
                    UmvsMonthview.CalendarInfo.Appointments.Add(ldDate, ldrRow("HoursWorked") & " Hrs ").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    ' The appointment just added is the last one in the collection, so Count - 1
                    ' finds it to lock it.
                    UmvsMonthview.CalendarInfo.Appointments(UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True
                End If
            Next
            lsSql = Nothing
            ' Only the last assignment to lblMonth.Text remains. MonthName with True gives the
            ' abbreviated name, so March 2022 shows as "Mar 2022" in an English culture.
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            lsYear = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            i = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(i + 1) & " - " & lsYear
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lsYear
        Catch excError As Exception
            ' Any failure, including a query error, is shown in a message box. Appointments added
            ' before the failure stay on the calendar.
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldrRow = Nothing
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub

    ''' <summary>
    ''' The order matters: the tree is built before its root is expanded, and wp_DataTable creates
    ''' odt_Date before any node selection can reach wp_Fill.
    ''' </summary>
    Private Sub frmAdhocMonthView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            wb_Load = True
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            wp_CreateTreeView()
            wp_DataTable()
            ' Nodes(0) is the logged-in employee's root node. If wp_CreateTreeView failed before
            ' adding it, this line throws and the Catch shows the message.
            tvAdhocMonthView.Nodes(0).ExpandAll()
            wp_SetIcon()
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetIcon()
        Try
            ' Sets the toolbar title on two lines. Unlike the other handlers, the error box uses
            ' sg_ReleaseDate as its caption.
            tsptitle.Text = "Adhoc" & vbCrLf & "Monthview"
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub

    Private Sub frmAdhocMonthView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the reference to this form held in ObjectForm.objfrmAdhocMonthView.
            ObjectForm.objfrmAdhocMonthView = Nothing
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Handles a tree selection. It undoes the previous colouring, then, for an employee node,
    ''' loads hours, holidays and leave for the active month. Other nodes only update the label.
    ''' </summary>
    Private Sub tvwAdhocMonthView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAdhocMonthView.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim font As New Infragistics.Win.Appearance
        Dim llMakeNothing As Date
        Dim lvIsNumeric
        Dim lsSql As String
        Dim lsToday As String
        Dim lsCalYear As String
        Try
            ' Leave days were painted Green and rejected days Red. Both go back to DarkGray with
            ' an empty Tag, and Red days also get their White background back.
            For Each ldRowPrev As DataRow In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.Green Then
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    CType(UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
                If UltraCalendarLook2.GetDayLook(ldRowPrev("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.BackColor = Color.White
                    CType(UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
            Next
            ' Holidays were painted Orange on AntiqueWhite by wp_ActiveHoliday and are restored
            ' the same way.
            For Each ldrhld As DataRow In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.BackColor = Color.White
                    CType(UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
            Next
            ' The tables are cleared only after the reset above, because the reset needs the
            ' previous month's dates.
            odt_Holiday.Clear()
            odt_alltable.Clear()
            ' Employee nodes carry the numeric empID as Tag. Title and project nodes ("Ahc…",
            ' "ProjectTitle", "AdhocEmployee", "P…") are not numeric and take the Else branch.
            lvIsNumeric = IsNumeric(e.Node.Tag)
            If lvIsNumeric Then
                If e.Node.Tag.ToString.Length >= 1 Then
                    ' The parent Tag is read from its second character on. A project parent "P12"
                    ' gives "12", which is numeric, so wl_PMID becomes 12 and the checkbox
                    ' appears. The "AdhocEmployee" parent gives "dhocEmployee", which is not
                    ' numeric, so the checkbox is hidden.
                    lvIsNumeric = e.Node.Parent.Tag.ToString.Substring(1)
                    If IsNumeric(lvIsNumeric) Then
                        wl_PMID = lvIsNumeric
                        chkShowProject.Visible = True
                    Else
                        chkShowProject.Visible = False
                    End If
                End If
                lvIsNumeric = e.Node.Tag.ToString
                wl_EmpID = lvIsNumeric
                ' wl_EmpID and wl_PMID must be set before this call because wp_Fill builds its
                ' query from them.
                wp_Fill()
                odt_alltable.Clear()
                ' Clears per-day looks, such as last time's bold dates, before the new month is
                ' painted.
                UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
                wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
                wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
                ' Holidays are painted first so the leave loop below can recognise holiday days by
                ' their Orange ForeColor.
                wp_ActiveHoliday(wi_Month, wl_Year)
                ' Returns one row per timesheet of the employee in the active month and year. The
                ' leave columns come from the requested leave's Leave row, combined through
                ' ClsFieldParser.FieldIsNull with the timesheet's own Leave row. The outer query
                ' applies FieldIsNull with '0' to lvid, lvIncludeHoliday and lvname.
                lsSql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"
                clsDataStore.Access.FillStatement(lsSql, odt_alltable)
                For Each ldrRow As DataRow In odt_alltable.Rows
                    ' One Appearance instance is shared by every date that has a timesheet, making
                    ' those dates bold.
                    font.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    llMakeNothing = ldrRow("TmDate")
                    UltraCalendarLook2.DaysOfYearLook(llMakeNothing).Appearance = font
                    If Not IsDBNull(ldrRow("lvType_SyscID")) Then
                        ' Kept in the field only for the "(h)" test a few lines below.
                        wl_LvType = ldrRow("lvType_SyscID")
                    Else
                        wl_LvType = 0
                    End If

                    ' This chooses the day's look. On a holiday, leave with lvIncludeHoliday true
                    ' turns the day Green on White and replaces the holiday name in the Tag with
                    ' the leave name. Leave on a normal day turns Green and keeps its background.
                    ' A holiday whose leave does not include holidays stays Orange with the
                    ' holiday name.
                    If UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Orange And ldrRow("lvIncludeHoliday") = True And ldrRow("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Green
                        UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.BackColor = Color.White
                        If wl_LvType = 7 Then
                            CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname") & "(h)"
                        Else
                            CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname")
                        End If
                    ElseIf UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor <> Color.Orange And ldrRow("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname") & "(h)"
                        Else
                            CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname")
                        End If
                    End If
                    ' This check runs after the leave painting, so a rejected status turns the day
                    ' Red even if it was just painted Green. It applies only to rows with a
                    ' non-null stmID.
                    If Not IsDBNull(ldrRow("stmID")) Then
                        If ldrRow("tmStatus_SyscID") = eSysChild.Rejected Then
                            UltraCalendarLook2.GetDayLook(ldrRow("tmDate"), True).Appearance.ForeColor = Color.Red
                        End If
                    End If
                Next
                ' With no timesheets in the month, the day looks are reset once more.
                If odt_alltable.Rows.Count = 0 Then
                    UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
                End If
            Else
                ' For a non-employee node only the label changes. The colours were already
                ' restored above, while the appointments from the last employee remain on the
                ' calendar.
                lsToday = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
                lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lsToday
            End If

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "btnClose_Click()")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the calendar one month back and repeats the colouring done in
    ''' tvwAdhocMonthView_AfterSelect for the same employee. It does not call wp_Fill.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Me.Cursor = Cursors.WaitCursor
        Dim llMakeNothing As Date
        Dim lsSql As String
        Dim lsMnth As New DateTime
        Dim liYear As Integer
        Dim lvSelectDay As Date
        Dim loMonth As Integer = -1
        ' Despite its name, liYear holds the day of the month (1) used to build the target date.
        liYear = 1
        Dim font As New Infragistics.Win.Appearance
        Try
            lvSelectDay = Me.uciMonthView.ActiveDay.Date
            lsMnth = lvSelectDay.AddMonths(loMonth)
            ' The target month is rebuilt as the first day of that month. For example, an active
            ' day of 31 Mar 2022 gives AddMonths(-1) = 28 Feb 2022, which becomes 1 Feb 2022.
            lsMnth = New Date(lsMnth.Year, lsMnth.Month, liYear)
            Me.UmvsMonthview.ScrollDayIntoView(lsMnth, True)
            ' The first of the target month becomes the active day, so wp_GetMonth and the wl_Year
            ' and wi_Month reads below all see the new month.
            Me.UmvsMonthview.CalendarInfo.ActiveDay = Me.UmvsMonthview.CalendarInfo.GetDay(lsMnth, True)
            wp_GetMonth()

            ' At this point odt_alltable and odt_Holiday still hold the old month's rows, which is
            ' what lets the old colours be found and undone before the tables are cleared.
            For Each ldRowPrev As DataRow In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.Green Then
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    CType(UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
                If UltraCalendarLook2.GetDayLook(ldRowPrev("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.BackColor = Color.White
                    CType(UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
            Next

            For Each ldrhld As DataRow In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.BackColor = Color.White
                    CType(UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
            Next

            odt_Holiday.Clear()
            odt_alltable.Clear()
            wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            ' Holidays of the new month are painted before the timesheet loop, which tests for
            ' Orange.
            wp_ActiveHoliday(wi_Month, wl_Year)
            ' This is the same timesheet and leave query as on node selection, now with the new
            ' wi_Month and wl_Year. wl_EmpID stays whatever the last selected employee node set.
            lsSql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(lsSql, odt_alltable)
            For Each ldrRow As DataRow In odt_alltable.Rows
                font.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                llMakeNothing = ldrRow("TmDate")
                UltraCalendarLook2.DaysOfYearLook(llMakeNothing).Appearance = font
                If Not IsDBNull(ldrRow("lvType_SyscID")) Then
                    wl_LvType = ldrRow("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If

                ' The case rules match the selection handler: holiday plus holiday-inclusive leave
                ' gives Green on White, leave on a normal day gives Green, a Rejected status with
                ' stmID present gives Red, and lvType_SyscID 7 adds "(h)" to the Tag.
                If UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Orange And ldrRow("lvIncludeHoliday") = True And ldrRow("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Green
                    UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname") & "(h)"
                    Else
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname")
                    End If
                ElseIf UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor <> Color.Orange And ldrRow("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname") & "(h)"
                    Else
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname")
                    End If
                End If
                If Not IsDBNull(ldrRow("stmID")) Then
                    If ldrRow("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook2.GetDayLook(ldrRow("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next
            If odt_alltable.Rows.Count = 0 Then
                UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mirror of btnPrev_Click with loMonth = 1. It moves one month ahead and recolours that month
    ''' for the current wl_EmpID.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Cursor = Cursors.WaitCursor
        Dim llMakeNothing As Date
        Dim lsSql As String
        Dim lsMnth As New DateTime
        Dim liYear As Integer
        Dim lvSelectDay As Date
        Dim loMonth As Integer = 1
        liYear = 1
        Dim font As New Infragistics.Win.Appearance
        Try
            lvSelectDay = Me.uciMonthView.ActiveDay.Date
            lsMnth = lvSelectDay.AddMonths(loMonth)
            ' Same rebuild as in btnPrev, one month ahead. For example, 31 Jan 2022 gives 28 Feb
            ' 2022, which becomes 1 Feb 2022.
            lsMnth = New Date(lsMnth.Year, lsMnth.Month, liYear)
            Me.UmvsMonthview.ScrollDayIntoView(lsMnth, True)
            Me.UmvsMonthview.CalendarInfo.ActiveDay = Me.UmvsMonthview.CalendarInfo.GetDay(lsMnth, True)
            ' Sets the label from the new active day, for example "Feb 2022".
            wp_GetMonth()

            ' The old month's Green, Red and Orange days are restored before the tables are
            ' cleared and refilled, as in the other two colouring passes.
            For Each ldRowPrev As DataRow In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.Green Then
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    CType(UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
                If UltraCalendarLook2.GetDayLook(ldRowPrev("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True).Appearance.BackColor = Color.White
                    CType(UltraCalendarLook2.GetDayLook(ldRowPrev("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
            Next

            For Each ldrhld As DataRow In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True).Appearance.BackColor = Color.White
                    CType(UltraCalendarLook2.GetDayLook(ldrhld("hllDate"), True), Infragistics.Shared.SubObjectBase).Tag = ""
                End If
            Next

            odt_Holiday.Clear()
            odt_alltable.Clear()
            wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            ' Fills odt_Holiday for the new month and paints it Orange, which the leave conditions
            ' below depend on.
            wp_ActiveHoliday(wi_Month, wl_Year)
            lsSql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(lsSql, odt_alltable)
            For Each ldrRow As DataRow In odt_alltable.Rows
                font.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                llMakeNothing = ldrRow("TmDate")
                UltraCalendarLook2.DaysOfYearLook(llMakeNothing).Appearance = font
                If Not IsDBNull(ldrRow("lvType_SyscID")) Then
                    wl_LvType = ldrRow("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If

                ' A holiday stays Orange unless the leave on it has lvIncludeHoliday true. Leave
                ' on other days only changes the ForeColor and the Tag.
                If UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Orange And ldrRow("lvIncludeHoliday") = True And ldrRow("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Green
                    UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname") & "(h)"
                    Else
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname")
                    End If
                ElseIf UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor <> Color.Orange And ldrRow("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname") & "(h)"
                    Else
                        CType(UltraCalendarLook2.GetDayLook(ldrRow("TmDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("lvname")
                    End If
                End If
                If Not IsDBNull(ldrRow("stmID")) Then
                    ' Red is applied last, so a rejected timesheet wins over any leave colour on
                    ' that day.
                    If ldrRow("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook2.GetDayLook(ldrRow("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next
            If odt_alltable.Rows.Count = 0 Then
                UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Either state of the box ends in wp_Fill, which picks the project-filtered or unfiltered
    ''' query. The unchecked case waits for wb_Load. Only the hour appointments are rebuilt; the day
    ''' colouring is left as it is.
    ''' </summary>
    Private Sub chkShowProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowProject.CheckedChanged
        Try
            If chkShowProject.Checked = False And wb_Load = True Then
                wp_Fill()
            ElseIf chkShowProject.Checked = True Then
                wp_Fill()
            End If
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Updates lblMonth after a click on the calendar, first from the active day and then, when
    ''' possible, from the first selected appointment's day.
    ''' </summary>
    Private Sub UmvsMonthview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmvsMonthview.Click
        Dim i As Integer
        Dim lsYear As String
        Try
            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            lsYear = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            i = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(i + 1) & " - " & lsYear
            lblMonth.Text = MonthName(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lsYear
            ' When no appointment is selected, SelectedAppointments(0) throws, and the empty Catch
            ' keeps the label taken from the active day. Otherwise the month and year come from
            ' the selected appointment.
            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Month.ToString
            lsYear = Me.UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Date.Year
            i = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(i + 1) & " - " & lsYear
            lblMonth.Text = MonthName(Me.UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Date.Month, True) & " " & lsYear
        Catch excError As Exception

        End Try
        Try

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the selection tree whose Tags tvwAdhocMonthView_AfterSelect parses. The root is the
    ''' logged-in employee ("Ahc" + empID). Under "Adhoc Project" it adds one node per ad hoc
    ''' project ("P" + pmID) with that project's active members (Tag = empID). Under "Adhoc
    ''' Employee" it adds active employees whose reporting manager is the logged-in employee.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Dim ldrRows() As DataRow
        Dim ltAdhoc As DataTable
        Dim ltLoggedEmp As DataTable
        Dim ltProject As DataTable
        Dim ltEmp As DataTable
        Dim ldrRowPro As DataRow
        Dim ldrRowEmp As DataRow
        Dim lsSql As String
        Dim tnLoggedEmployee As TreeNode
        Try
            Dim tnMainTitleadhocEmployee As TreeNode
            Dim tnMainTitleProject As TreeNode
            Dim tnProject As TreeNode
            Dim tnEmployee As TreeNode
            Dim tnadhocEmployee As TreeNode
            ' BeginUpdate stops repainting while nodes are added. EndUpdate is called on both the
            ' normal and the error path so the tree always repaints.
            tvAdhocMonthView.BeginUpdate()
            lsSql = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
            ltLoggedEmp = clsDataStore.Access.FillStatement(lsSql)
            ' Rows(0) requires the logged-in employee's row to exist. If it does not, the
            ' exception ends the build and only the message is shown.
            tnLoggedEmployee = tvAdhocMonthView.Nodes.Add(ltLoggedEmp.Rows(0).Item("empName"))
            tnLoggedEmployee.Tag = "Ahc" & ltLoggedEmp.Rows(0).Item("empID")
            tnLoggedEmployee.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            lsSql = "SELECT AdhocProjectEmployee.pmID,Project.PMName  FROM AdhocProjectEmployee  LEFT JOIN Project ON AdhocProjectEmployee.pmID = Project.pmID  WHERE AdhocProjectEmployee.empID = " & ObjectForm.gl_EmpID
            ltProject = clsDataStore.Access.FillStatement(lsSql)
            ' Loads every active member of every ad hoc project of the logged-in employee in one
            ' query, sorted by name. The loop below splits them by project.
            lsSql = "SELECT EP.pmId, E.empName,E.empID,E.empIsActive FROM ((EmployeeProject EP INNER JOIN Employee E ON EP.empID = E.empID) INNER JOIN (SELECT PMID FROM AdhocProjectEmployee WHERE EMPID=" & ObjectForm.gl_EmpID & ")AP ON AP.PMID=EP.PMID) " & "WHERE E.empisactive=" & ClsValueParser.BooleanValue(True) & " ORDER BY E.empName"
            ltEmp = clsDataStore.Access.FillStatement(lsSql)
            tnMainTitleProject = tnLoggedEmployee.Nodes.Add("Adhoc Project")
            tnMainTitleProject.Tag = "ProjectTitle"
            tnMainTitleProject.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            For Each ldrRowPro In ltProject.Rows
                tnProject = tnMainTitleProject.Nodes.Add(ldrRowPro("PMName"))
                tnProject.Text = ldrRowPro("PMName")
                tnProject.Tag = "P" & ldrRowPro("pmID")
                ' An employee on two of these projects matches both filters and appears under both
                ' project nodes.
                ldrRows = ltEmp.Select("pmId =" & ldrRowPro("pmID"))
                For Each ldrRowEmp In ldrRows
                    ' The node is added with the empID as its text, and the text is then replaced
                    ' by the name. Only the Tag keeps the id for AfterSelect.
                    tnEmployee = tnProject.Nodes.Add(ldrRowEmp("empID"))
                    tnEmployee.Text = ldrRowEmp("empName")
                    tnEmployee.Tag = ldrRowEmp("empID")
                Next
            Next

            tnMainTitleadhocEmployee = tnLoggedEmployee.Nodes.Add("Adhoc Employee")
            tnMainTitleadhocEmployee.Tag = "AdhocEmployee"
            tnMainTitleadhocEmployee.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' The WHERE condition on AdhocEmployee.ateReportingMngr_EmpID drops every Employee row
            ' without a matching AdhocEmployee row, so only reporting ad hoc employees are listed.
            lsSql = "SELECT Employee.empName, AdhocEmployee.empID " & " FROM Employee " & " LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID " & " WHERE AdhocEmployee.ateReportingMngr_EmpID = " & ObjectForm.gl_EmpID & " and empIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY Employee.empName"
            ltAdhoc = clsDataStore.Access.FillStatement(lsSql)
            For Each ldrRowEmp In ltAdhoc.Rows
                tnadhocEmployee = tnMainTitleadhocEmployee.Nodes.Add(ldrRowEmp("empID"))
                tnadhocEmployee.Text = ldrRowEmp("empName")
                tnadhocEmployee.Tag = ldrRowEmp("empID")
            Next
            tvAdhocMonthView.EndUpdate()
        Catch excError As Exception
            tvAdhocMonthView.EndUpdate()
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldrRowPro = Nothing
            ldrRowEmp = Nothing
            lsSql = Nothing
            ltProject = Nothing
            ltEmp = Nothing
            ltAdhoc = Nothing
            tnLoggedEmployee = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Defines odt_Date's columns once during Load. wp_Fill only clears rows, so this schema stays
    ''' for the life of the form.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Date = New DataTable
            odt_Date.Columns.Add.ColumnName = "TshStaticID"
            odt_Date.Columns("TshStaticID").DataType = GetType(Long)
            ' TshStaticID is the primary key, and auto-increment from seed 1 gives each filled row
            ' a unique value even though the query never supplies it.
            odt_Date.PrimaryKey = New DataColumn() {odt_Date.Columns("TshStaticID")}
            odt_Date.Columns("TshStaticID").AutoIncrement = True
            odt_Date.Columns("TshStaticID").AutoIncrementSeed = 1
            odt_Date.Columns.Add.ColumnName = "TmDate"
            odt_Date.Columns("TmDate").DataType = GetType(Date)
            odt_Date.Columns.Add.ColumnName = "HoursWorked"
            ' HoursWorked is text with default "", so wp_Fill stores the rounded hours as strings
            ' and uses them directly in the appointment text.
            odt_Date.Columns("HoursWorked").DataType = GetType(String)
            odt_Date.Columns("HoursWorked").DefaultValue = ""
            odt_Date.Columns.Add.ColumnName = "EmpID"
            odt_Date.Columns("EmpID").DataType = GetType(Long)
            odt_Date.Columns.Add.ColumnName = "IsDeleted"
            odt_Date.Columns("IsDeleted").DataType = GetType(Boolean)
            ' IsDeleted defaults to False. The hours query does not return this column.
            odt_Date.Columns("IsDeleted").DefaultValue = False

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets lblMonth from UmvsMonthview's active day. The earlier assignments are overwritten by
    ''' the MonthName line, so a day in February 2022 shows as "Feb 2022".
    ''' </summary>
    Private Sub wp_GetMonth()
        Dim i As Integer
        Dim lsYear As String

        Try
            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString

            lsYear = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year

            i = InStr(1, lblMonth.Text, "-")

            lblMonth.Text = lblMonth.Text.Substring(i + 1) & " - " & lsYear

            lblMonth.Text = MonthName(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lsYear
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        Try
            ' Passes 25 and wb_Export to gp_CheckModuleRights. The branches below that test
            ' wb_Export are empty.
            gp_CheckModuleRights(25, wb_Export)
            If wb_Export = False Then

            ElseIf wb_Export = True Then

            End If

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The hover and leave handlers of both arrow buttons swap between the filled and plain arrow
    ''' images.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads holidays in month Mnth and year year for the holiday list linked to wl_EmpID's
    ''' Employee.hlID. It paints them Orange on AntiqueWhite and puts the holiday name in each day's
    ''' Tag. The leave pass may later replace that Tag with a leave name.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        Try
            Dim ldrRow As DataRow
            Dim lsSql As String = "SELECT hllDate,hllName FROM (HolidayList " & " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID) " & "LEFT JOIN Employee ON Holiday.hlID = Employee.hlID " & " WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & " AND empID = " & wl_EmpID
            ' Rows are appended to odt_Holiday, so every caller clears it first. The callers also
            ' rely on these rows later to undo the Orange colouring.
            clsDataStore.Access.FillStatement(lsSql, odt_Holiday)

            For Each ldrRow In odt_Holiday.Rows
                UltraCalendarLook2.GetDayLook(ldrRow("HllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook2.GetDayLook(ldrRow("HllDate"), True).Appearance.BackColor = Color.AntiqueWhite
                CType(UltraCalendarLook2.GetDayLook(ldrRow("HllDate"), True), Infragistics.Shared.SubObjectBase).Tag = ldrRow("hllName")
            Next

        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form like btnClose_Click. No Handles clause ties it to an event.
    ''' </summary>
    Private Sub btnMVclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
