' Shows a project manager, one month at a time, the daily hours, leave, holidays and rejected
' timesheets of the employees on their projects. Load builds a tree of projects and employees,
' which differs by edition, and creates odt_Date. Selecting an employee node sets wl_EmpID and
' wl_PMID, puts each day's hour total on the calendar as a locked appointment (wp_Fill), then
' colours day looks: Orange for holidays, Green for leave, Red for rejected timesheets. The Prev
' and Next buttons move one month and repeat the colouring. odt_alltable and odt_Holiday keep the
' rows coloured last, so each refresh can first turn those days back to DarkGray.
Imports System.Windows.Forms
Imports Infragistics.Win

Public Class frmPMMonthview
    Implements IMaster

#Region "Declaration"
    ''' <summary>
    ''' Employee whose month is shown. It is set from the selected tree node in
    ''' tvPMMonthview_AfterSelect and read by wp_Fill, the timesheet queries and wp_ActiveHoliday.
    ''' Until a node is picked it stays 0, so any query run earlier filters on empID 0.
    ''' </summary>
    Dim wl_EmpID As Long
    ''' <summary>
    ''' Project taken from the parent tag of the selected employee node. wp_Fill uses it only while
    ''' chkShowProject is unchecked.
    ''' </summary>
    Dim wl_PMID As Long
    ''' <summary>
    ''' Set at the start of Load. chkShowProject_CheckedChanged refills on an uncheck only once this
    ''' is True.
    ''' </summary>
    Dim wb_Load As Boolean
    ''' <summary>
    ''' Daily hour totals. wp_DataTable creates it with fixed columns and every wp_Fill clears and
    ''' refills it, so wp_DataTable must have run before the first fill.
    ''' </summary>
    Dim odt_Date As DataTable
    ''' <summary>
    ''' Timesheet and leave rows of the month coloured last. They are kept until the next refresh so
    ''' those days can be turned back to DarkGray before the table is cleared.
    ''' </summary>
    Dim odt_alltable As New DataTable
    ''' <summary>
    ''' Holiday rows coloured last by wp_ActiveHoliday, kept for the same revert step.
    ''' </summary>
    Dim odt_Holiday As New DataTable
    ''' <summary>
    ''' Scratch copy of lvType_SyscID for the row being coloured. A DBNull value becomes 0.
    ''' </summary>
    Dim wl_LvType As Long
    ''' <summary>
    ''' Year and month of the active day. They are captured before wp_ActiveHoliday and the
    ''' timesheet query run, so both look at the same month.
    ''' </summary>
    Dim wl_Year As Long
    Dim wi_Month As Integer
    ''' <summary>
    ''' Filled by wp_CheckRightsOnLoad through gp_CheckModuleRights.
    ''' </summary>
    Dim wb_Export As Boolean
#End Region
#Region " Interface Methods "
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function
    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub
    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub
    ''' <summary>
    ''' Rebuilds the hour appointments for wl_EmpID. Old rows and appointments are cleared first, so
    ''' a failing query leaves an empty calendar rather than stale totals.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim drRow As DataRow
        Dim datDate As Date
        Dim Apr As New Infragistics.Win.Appearance
        Dim msSaveString As String = ""
        Try
            odt_Date.Clear()
            Me.UmvsMonthview.CalendarInfo.Appointments.Clear()
            'Fetch only Work Hours included in Date
            If chkShowProject.Checked = True Then
                ' Checked: hours are summed per date across all of the employee's projects. Only
                ' tasks whose tsIncludeInWrkHrs is true count, because the HAVING clause filters
                ' on that column after grouping by it.
                msSaveString = "SELECT Timesheet.tmDate, Sum(TimeSheetDetail.tmdNoOfHours) AS [HoursWorked], Timesheet.empID " & _
                               " FROM (Timesheet " & _
                               " LEFT JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID) " & _
                               " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " & _
                               " GROUP BY Timesheet.tmDate, Task.tsIncludeInWrkHrs, Timesheet.empID " & _
                               " HAVING Timesheet.empID = " & wl_EmpID & "" & _
                               " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)
            ElseIf chkShowProject.Checked = False Then
                ' Unchecked: PMID joins the grouping and the HAVING clause, so only hours booked
                ' on the project above the selected tree node are summed.
                msSaveString = "SELECT Timesheet.tmDate, Sum(TimeSheetDetail.tmdNoOfHours) AS [HoursWorked], Timesheet.empID " & _
                               " FROM (Timesheet " & _
                               " LEFT JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID) " & _
                               " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " & _
                               " GROUP BY Timesheet.tmDate, Task.tsIncludeInWrkHrs, Timesheet.empID,PMID " & _
                               " HAVING Timesheet.empID = " & wl_EmpID & _
                               " AND PMID = " & wl_PMID & "" & _
                               " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)
            End If

            ' The query's tmDate, HoursWorked and empID columns go into the matching columns that
            ' wp_DataTable defined. TshStaticID numbers the rows.
            clsDataStore.Access.FillStatement(msSaveString, odt_Date)
            For Each drRow In odt_Date.Rows
                datDate = drRow("TmDate")
                ' A date whose sum is DBNull gets no appointment.
                If IsDBNull(drRow("HoursWorked")) Then Continue For
                ' Rounded to two places before display. For example, a sum of 7.456 becomes 7.46
                ' and is shown as "7.46 Hrs ".
                drRow("HoursWorked") = Math.Round(CDbl(drRow("HoursWorked")), 2)
                ' Each total becomes a bold appointment on its own date.
                Me.UmvsMonthview.CalendarInfo.Appointments.Add(datDate, drRow("HoursWorked") & " Hrs ").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' The appointment just added is the last one in the collection, so Count - 1
                ' reaches it to lock it in the view.
                Me.UmvsMonthview.CalendarInfo.Appointments(Me.UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True

            Next
            msSaveString = Nothing
            ' The label ends as the abbreviated month name and year of the active day, e.g. "Mar
            ' 2024". The MonthName assignment is last, so it decides the text whatever the earlier
            ' lines set.
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            Dim datNow As Date = UmvsMonthview.CalendarInfo.ActiveDay.Date
            Dim stryr As String = datNow.Year
            Dim postion As Integer = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(postion + 1) & " - " & stryr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & stryr

        Catch ex As Exception
            ' Any failure shows a message box and leaves the appointments added before the error.
            ' This includes odt_Date not yet being created.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            drRow = Nothing
        End Try
    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub



#End Region
    Private Sub frmPMMonthview_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Drops the shared reference that ObjectForm holds to this form once it closes.
            ObjectForm.objfrmPMMonthview = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' The order matters: the tree must exist before Nodes.Item(0) is expanded, and odt_Date is
    ''' created here before any wp_Fill can run. Both tree builders add the root node before their
    ''' first query.
    ''' </summary>
    Private Sub frmPMMonthview_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wb_Load = True
            wp_CheckRightsOnLoad()
            wp_CreateTreeView()
            wp_DataTable()
            ' Expands the root so every project and employee node is visible at start.
            tvPMMonthview.Nodes.Item(0).ExpandAll()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetIcon()
        Try
            ' The title text sits on two lines, split by vbCrLf.
            tsptitle.Text = "Project Manager" & vbCrLf & "Monthview"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' First reverts the colours of the previous selection. For an employee node it then reloads
    ''' hours, holidays and leave for the active month; root and project nodes only refresh the
    ''' label.
    ''' </summary>
    Private Sub tvPMMonthview_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvPMMonthview.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim Apps As New Infragistics.Win.Appearance
        Try
            ' This revert has to run before odt_alltable and odt_Holiday are cleared, because
            ' those rows are the only record of which days were coloured. Green leave days go
            ' DarkGray with an empty tag; Red rejected days also get a white background.
            For Each drrow As DataRow In odt_alltable.Rows
                If Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = ""
                End If
                If Me.UltraCalendarLook2.GetDayLook(drrow("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.BackColor = Color.White
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = ""
                End If
            Next
            ' Holiday days still Orange are reset the same way. A holiday that leave turned Green
            ' was already reset by the loop above.
            For Each drrow As DataRow In odt_Holiday.Rows
                If Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.BackColor = Color.White
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()
            ' Only employee nodes carry numeric tags, namely the employee ID. The root "PM" and
            ' project tags such as "P12" fail IsNumeric and go to the Else branch.
            If IsNumeric(e.Node.Tag) = True Then
                Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
                If e.Node.Tag.ToString.Length >= 1 Then
                    ' The parent project node's tag is "P" followed by the PMID, so Substring(1)
                    ' gives the ID: "P12" yields 12.
                    Dim Str As String = e.Node.Parent.Tag.ToString.Substring(1)
                    wl_PMID = CType(Str, Long)
                End If
                wl_EmpID = CLng(e.Node.Tag)
                ' wp_Fill runs only after both IDs are set, since its queries read them.
                wp_Fill()
                odt_alltable.Clear()
                ' Holidays are painted Orange before the timesheet rows are processed. The leave
                ' colouring below tests for Orange to tell whether a leave day falls on a holiday.
                Me.wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
                Me.wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
                wp_ActiveHoliday(wi_Month, wl_Year)
                ' Returns one row per timesheet date of the employee in the month, ordered by
                ' date. The inner select passes FieldIsNull the leave reached through RequestLeave
                ' together with the timesheet's own Leave row. The outer select passes '0' as the
                ' fallback for lvid, lvIncludeHoliday and lvname, so a day without leave has lvID
                ' 0 and fails the > 0 tests below.
                Dim str1 As String = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                                     ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                                     ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                                     ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                                     ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname " & _
                                     "FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                                     " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

                clsDataStore.Access.FillStatement(str1, odt_alltable)
                For Each drrow As DataRow In odt_alltable.Rows
                    ' Every day with a timesheet row gets the bold look, whether or not it has
                    ' leave.
                    Apps.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Dim DateX As Date = drrow.Item("TmDate")
                    Me.UltraCalendarLook2.DaysOfYearLook.Item(DateX).Appearance = Apps

                    If Not IsDBNull(drrow("lvType_SyscID")) Then
                        wl_LvType = drrow("lvType_SyscID")
                    Else
                        wl_LvType = 0
                    End If
                    ' Leave on an Orange holiday turns Green on white only when its
                    ' lvIncludeHoliday is true. Otherwise the day stays Orange and keeps the
                    ' holiday name as its tag.
                    If Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Orange And drrow("lvIncludeHoliday") = True And drrow("lvID") > 0 Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.BackColor = Color.White
                        ' When lvType_SyscID is 7 the tag is the leave name followed by "(h)": a
                        ' leave named X shows as "X(h)".
                        If wl_LvType = 7 Then
                            Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname") & "(h)"
                        Else
                            Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname")
                        End If

                    ElseIf Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor <> Color.Orange And drrow("lvID") > 0 Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname") & "(h)"
                        Else
                            Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname")
                        End If
                    End If
                    ' Checked last so that Red for a rejected timesheet overrides Green or Orange.
                    ' Rows with a DBNull stmID are not tested.
                    If Not IsDBNull(drrow("stmID")) Then
                        If drrow("tmStatus_SyscID") = eSysChild.Rejected Then
                            Me.UltraCalendarLook2.GetDayLook(drrow("tmDate"), True).Appearance.ForeColor = Color.Red
                        End If
                    End If


                Next
                ' When the month has no timesheet rows, the month view's day looks go back to
                ' their defaults.
                If odt_alltable.Rows.Count = 0 Then
                    Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()

                End If
            Else
                ' A root or project node only updates the month label from the active day.
                Dim datNow As Date = UmvsMonthview.CalendarInfo.ActiveDay.Date
                Dim stryr As String = datNow.Year
                lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & stryr
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checking always refills. Unchecking refills only once wb_Load is True, which Load sets.
    ''' </summary>
    Private Sub chkShowProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowProject.CheckedChanged
        Try
            If chkShowProject.Checked = False And wb_Load = True Then
                wp_Fill()
            ElseIf chkShowProject.Checked = True Then
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Moves the view to the first day of the previous month. It then repeats the revert and
    ''' colouring of tvPMMonthview_AfterSelect for the employee already chosen.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPrev.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ix As Integer = -1
        Dim month As Integer = 1
        Dim Apps As New Infragistics.Win.Appearance
        Try

            'Prev Button
            Dim dt As Date = Me.uciMonthView.ActiveDay.Date
            ' AddMonths clamps to the last valid day: 31 Mar 2024 gives 29 Feb 2024, which the
            ' next step turns into the 1st.
            dt = dt.AddMonths(ix)
            ' This rebuilds the date as the first day of that month, e.g. 1 Feb 2024.
            dt = New Date(dt.Year, dt.Month, month)
            ' The day is scrolled into view and made active first, so every ActiveDay read below
            ' gives the new month.
            Me.UmvsMonthview.ScrollDayIntoView(dt, True)
            Me.UmvsMonthview.CalendarInfo.ActiveDay = Me.UmvsMonthview.CalendarInfo.GetDay(dt, True)
            ' Updates the label to the new month, e.g. "Feb 2024".
            wp_GetMonth()
            ' These rows still belong to the month being left, so the revert must come before the
            ' Clear calls below.
            For Each drrow As DataRow In odt_alltable.Rows
                If Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = ""
                End If
                If Me.UltraCalendarLook2.GetDayLook(drrow("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.BackColor = Color.White
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = ""
                End If
            Next

            For Each drrow As DataRow In odt_Holiday.Rows
                If Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.BackColor = Color.White
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()
            ' Captured after ActiveDay has moved, so the holiday and timesheet queries target the
            ' new month.
            Me.wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Me.wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            wp_ActiveHoliday(wi_Month, wl_Year)
            ' Same query as in tvPMMonthview_AfterSelect, now for the new month and the unchanged
            ' wl_EmpID.
            Dim str1 As String = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                                 ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                                 ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                                 ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                                 ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname " & _
                                 "FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                                 " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(str1, odt_alltable)
            For Each drrow As DataRow In odt_alltable.Rows
                Apps.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Dim DateX As Date = drrow.Item("TmDate")
                Me.UltraCalendarLook2.DaysOfYearLook.Item(DateX).Appearance = Apps

                If Not IsDBNull(drrow("lvType_SyscID")) Then
                    wl_LvType = drrow("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                ' Same rules as on node selection: an Orange holiday turns Green only when
                ' lvIncludeHoliday is true and there is leave (lvID > 0); a lvType_SyscID of 7
                ' adds "(h)".
                If Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Orange And drrow("lvIncludeHoliday") = True And drrow("lvID") > 0 Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname")
                    End If
                ElseIf Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor <> Color.Orange And drrow("lvID") > 0 Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname")
                    End If
                End If
                ' Red for a rejected timesheet is applied after the leave colours so it wins.
                If Not IsDBNull(drrow("stmID")) Then
                    If drrow("tmStatus_SyscID") = eSysChild.Rejected Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next
            ' An empty month resets the month view's day looks.
            If odt_alltable.Rows.Count = 0 Then
                Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Mirror of btnPrev_Click with a step of +1 month. For example, 31 Jan 2024 becomes 29 Feb
    ''' 2024, then 1 Feb 2024.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Cursor = Cursors.WaitCursor
        Dim month As Integer = 1
        Dim ix As Integer = 1
        Dim Apps As New Infragistics.Win.Appearance
        Try
            'next button

            Dim dt As Date = Me.uciMonthView.ActiveDay.Date
            ' AddMonths clamps to the target month's length before the day is forced to 1 on the
            ' next line.
            dt = dt.AddMonths(ix)
            dt = New Date(dt.Year, dt.Month, month)
            Me.UmvsMonthview.ScrollDayIntoView(dt, True)
            ' Making the new day active is what wl_Year and wi_Month read further down.
            Me.UmvsMonthview.CalendarInfo.ActiveDay = Me.UmvsMonthview.CalendarInfo.GetDay(dt, True)
            wp_GetMonth()
            ' Reverts the colours of the month being left, using the rows it was coloured from,
            ' before they are cleared.
            For Each drrow As DataRow In odt_alltable.Rows
                If Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = ""
                End If
                If Me.UltraCalendarLook2.GetDayLook(drrow("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.BackColor = Color.White
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = ""
                End If
            Next
            'Next Button

            For Each drrow As DataRow In odt_Holiday.Rows
                ' Holidays of the old month that are still Orange go back to DarkGray on white
                ' with an empty tag.
                If Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Appearance.BackColor = Color.White
                    Me.UltraCalendarLook2.GetDayLook(drrow("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()
            Me.wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Me.wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            wp_ActiveHoliday(wi_Month, wl_Year)
            ' Timesheet and leave rows for the new month of the employee already selected, in the
            ' same shape the colouring loop expects.
            Dim str1 As String = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                                 ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                                 ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                                 ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                                 ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname " & _
                                 "FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                                 " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(str1, odt_alltable)
            For Each drrow As DataRow In odt_alltable.Rows
                ' Bold marks every day that has a timesheet row.
                Apps.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Dim DateX As Date = drrow.Item("TmDate")
                Me.UltraCalendarLook2.DaysOfYearLook.Item(DateX).Appearance = Apps

                If Not IsDBNull(drrow("lvType_SyscID")) Then
                    wl_LvType = drrow("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                ' Leave on a holiday turns Green on white only when lvIncludeHoliday is true and
                ' lvID is above the '0' fallback.
                If Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Orange _
                And drrow("lvIncludeHoliday") = True And drrow("lvID") > 0 Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname")
                    End If


                ElseIf Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor <> Color.Orange And drrow("lvID") > 0 Then
                    Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(drrow("TmDate"), True).Tag = drrow("lvname")
                    End If
                End If
                ' Rejection is tested last, so Red replaces any colour set above.
                If Not IsDBNull(drrow("stmID")) Then
                    If drrow("tmStatus_SyscID") = eSysChild.Rejected Then
                        Me.UltraCalendarLook2.GetDayLook(drrow("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If

            Next
            ' No rows for the month: the month view's day looks are reset.
            If odt_alltable.Rows.Count = 0 Then
                Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets the label first from the active day, then from the day of the first selected
    ''' appointment. If reading Item(0) fails, the empty Catch keeps the label taken from the active
    ''' day.
    ''' </summary>
    Private Sub UmvsMonthview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmvsMonthview.Click
        Dim ix As Integer
        Dim stryr As String
        Try
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            stryr = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            ix = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(ix + 1) & " - " & stryr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & stryr
            lblMonth.Text = UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Month.ToString
            stryr = UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date.Year
            ix = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(ix + 1) & " - " & stryr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date.Month, True) & " " & stryr
        Catch ex As Exception
        End Try
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Edition 2 builds the tree in which the logged-in user is the only employee; any other
    ''' edition lists the employees assigned to each project.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Try
            Select Case lg_Edition
                Case 2
                    wp_FillTreview_Standard()
                Case Else
                    wp_FillTreview()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds three levels: a root tagged "PM", one node per project managed by gl_EmpID tagged "P"
    ''' plus PMID, and under each project its active assigned employees tagged with their numeric
    ''' employee ID. tvPMMonthview_AfterSelect depends on these tag shapes.
    ''' </summary>
    Private Sub wp_FillTreview()
        Dim drRow As DataRow, drChild As DataRow
        Dim lTemp As Long = 0
        Dim msCmd As String
        Dim treenods As TreeNode
        Dim tdt_PM As DataTable
        Dim tdt_Employee As DataTable
        Dim tdr_Emp() As DataRow
        Dim treeChildNod As TreeNode
        Dim tdr_PMProj As DataRow()
        Dim treeEmpNod As TreeNode
        Try
            ' BeginUpdate is paired with EndUpdate below, and with the one in Catch on an error.
            tvPMMonthview.BeginUpdate()
            treenods = tvPMMonthview.Nodes.Add("Project Manager View")
            treenods.Tag = "PM"
            treenods.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            '///Main Projects
            msCmd = "SELECT Project.PMID, Project.PMName, Employee.empName FROM Project " & _
                    " LEFT JOIN Employee on Project.empID=Employee.empID WHERE Project.empID = " & ObjectForm.gl_EmpID & " " & _
                    "ORDER BY Project.PMName "
            ' Projects whose empID is the logged-in user, ordered by name, with that manager's
            ' name joined in for the node text.
            tdt_PM = clsDataStore.Access.FillStatement(msCmd)
            ' Assignments on those projects. The inner joins drop assignments without a matching
            ' employee or project, and only active employees are returned.
            msCmd = "SELECT EP.epID, EP.PMID as ProjectID,E.empName,E.empID as EmployeeID,empIsActive FROM ((EmployeeProject EP " & _
                    "INNER JOIN Employee E ON EP.empID = E.empID) INNER JOIN Project P ON P.PMID=EP.PMID) " & _
                    "WHERE P.empID = " & ObjectForm.gl_EmpID & " and empIsActive =" & ClsValueParser.BooleanValue(True)
            tdt_Employee = clsDataStore.Access.FillStatement(msCmd)
            For Each drRow In tdt_PM.Rows
                lTemp = drRow("PMID")
                treeChildNod = treenods.Nodes.Add(drRow("PMName"))
                treeChildNod.Text = drRow("PMName") & " (" & drRow("empName") & ")"
                treeChildNod.Tag = "P" & lTemp
                treeChildNod.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
                ' Only rows with epID above 0 become employee nodes, ordered by name.
                tdr_PMProj = tdt_Employee.Select("ProjectID =" & lTemp & " and epID=0")
                tdr_Emp = tdt_Employee.Select("ProjectID =" & lTemp & " and epID>0", "empName ASC")
                For Each drChild In tdr_Emp
                    ' The node is created with the employee ID as its text, then renamed to the
                    ' employee name.
                    treeEmpNod = treeChildNod.Nodes.Add(drChild("employeeID"))
                    treeEmpNod.Text = drChild("empName")
                    treeEmpNod.Tag = drChild("employeeID")
                Next
            Next
            ' EndUpdate is called on both paths so the tree repaints even after a failed query.
            tvPMMonthview.EndUpdate()

        Catch ex As Exception
            tvPMMonthview.EndUpdate()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Same root and project levels as wp_FillTreview, but each project's only child is the
    ''' logged-in user.
    ''' </summary>
    Private Sub wp_FillTreview_Standard()
        Dim drRow As DataRow, drChild As DataRow
        Dim lTemp As Long = 0
        Dim msCmd As String
        Dim treenods As TreeNode
        Dim tdt_PM As DataTable
        Dim tdt_Employee As DataTable
        Dim treeChildNod As TreeNode
        Dim tdr_Emp() As DataRow
        Dim treeEmpNod As TreeNode
        Try
            tvPMMonthview.BeginUpdate()
            treenods = tvPMMonthview.Nodes.Add("Project Manager View")
            treenods.Tag = "PM"
            treenods.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            '///Main Projects
            msCmd = "SELECT Project.PMID, Project.PMName, Employee.empName FROM Project " & _
                    " LEFT JOIN Employee on Project.empID=Employee.empID WHERE Project.empID = " & ObjectForm.gl_EmpID & " " & _
                    "ORDER BY Project.PMName "
            tdt_PM = clsDataStore.Access.FillStatement(msCmd)
            '///Standard version user only have right to access their own Log.
            msCmd = "SELECT E.EMPID as EmployeeID,E.EMPNAME FROM Employee e WHERE E.empIsActive =" & ClsValueParser.BooleanValue(True) & " ORDER BY empName "
            ' All active employees, from which the loop below picks only the logged-in user.
            tdt_Employee = clsDataStore.Access.FillStatement(msCmd)
            For Each drRow In tdt_PM.Rows
                lTemp = drRow("PMID")
                treeChildNod = treenods.Nodes.Add(drRow("PMName"))
                treeChildNod.Text = drRow("PMName") & " (" & drRow("empName") & ")"
                treeChildNod.Tag = "P" & lTemp
                treeChildNod.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
                ' The filter does not depend on the project, so every project node gets the same
                ' single child. An inactive user gets no child nodes.
                tdr_Emp = tdt_Employee.Select(" EmployeeID=" & ObjectForm.gl_EmpID)
                For Each drChild In tdr_Emp
                    treeEmpNod = treeChildNod.Nodes.Add(drChild("employeeID"))
                    treeEmpNod.Text = drChild("empName")
                    treeEmpNod.Tag = drChild("employeeID")
                Next
            Next
            tvPMMonthview.EndUpdate()
        Catch ex As Exception
            tvPMMonthview.EndUpdate()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Defines odt_Date's columns before wp_Fill fills it. Calling it again replaces the table with
    ''' a new, empty one.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Date = New DataTable
            With odt_Date
                .Columns.Add.ColumnName = "TshStaticID"
                .Columns("TshStaticID").DataType = GetType(Long)
                ' TshStaticID is the primary key and auto-increments from seed 1, so filled rows
                ' are numbered 1, 2, 3 and so on.
                .PrimaryKey = New DataColumn() {.Columns("TshStaticID")}
                .Columns("TshStaticID").AutoIncrement = True
                .Columns("TshStaticID").AutoIncrementSeed = 1

                .Columns.Add.ColumnName = "TmDate"
                .Columns("TmDate").DataType() = GetType(System.DateTime)

                .Columns.Add.ColumnName = "HoursWorked"
                ' HoursWorked is text, so wp_Fill's rounded Double is stored back as a string. A
                ' row with no value gets "".
                .Columns("HoursWorked").DataType = GetType(System.String)
                .Columns("HoursWorked").DefaultValue = ""

                .Columns.Add.ColumnName = "EmpID"
                .Columns("EmpID").DataType = GetType(Long)

                ' IsDeleted defaults to False for every row added.
                .Columns.Add.ColumnName = "IsDeleted"
                .Columns("IsDeleted").DataType = GetType(Boolean)
                .Columns("IsDeleted").DefaultValue = False

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Sets lblMonth to the abbreviated month name and year of the active day. Only the final
    ''' MonthName assignment survives.
    ''' </summary>
    Private Sub wp_GetMonth()
        Dim stryr As String
        Dim ix As Integer
        Try
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            stryr = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            ix = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(ix + 1) & " - " & stryr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & stryr
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_CheckRightsOnLoad()
        Try
            Call gp_CheckModuleRights(36, wb_Export)
            If wb_Export = False Then

            Else
                If wb_Export = True Then

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' On hover the Prev button shows the filled arrow image; MouseLeave puts the plain image back.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same swap for the Next button: the filled image on hover, the plain image restored on leave.
    ''' </summary>
    Private Sub btnNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Paints the holidays of the given month Orange on AntiqueWhite, with the holiday name as the
    ''' tag. Edition 2 takes every holiday in an active holiday list. Other editions take the
    ''' holiday list linked to wl_EmpID, so the employee must be set first.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        Dim st_Date As String
        Try
            If lg_Edition = 2 Then
                st_Date = "SELECT hllDate,hllName FROM HolidayList " & _
                          " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID" & _
                          " WHERE hlIsActive = " & ClsValueParser.BooleanValue(True) & " AND MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year
            Else
                st_Date = "SELECT hllDate,hllName FROM (HolidayList " & _
                          " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID) LEFT JOIN Employee ON Holiday.hlID = Employee.hlID " & _
                          " WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & " AND empID = " & wl_EmpID
            End If

            ' Fills odt_Holiday, which every caller clears beforehand. The rows are kept so the
            ' next refresh can revert these days.
            clsDataStore.Access.FillStatement(st_Date, odt_Holiday)
            For Each drrow As DataRow In odt_Holiday.Rows
                ' The date is converted with CDate, since GetDayLook needs a Date.
                Me.UltraCalendarLook2.GetDayLook(CDate(drrow("HllDate")), True).Appearance.ForeColor = Color.Orange
                Me.UltraCalendarLook2.GetDayLook(CDate(drrow("HllDate")), True).Appearance.BackColor = Color.AntiqueWhite
                Me.UltraCalendarLook2.GetDayLook(CDate(drrow("HllDate")), True).Tag = drrow("hllName")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' InitializeComponent creates tsPMMonthView, so it must run before the toolbar renderer is
    ''' replaced.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        tsPMMonthView.Renderer = New ClsToolbarRenderer
    End Sub


    ''' <summary>
    ''' Closes the form the same way btnClose_Click does.
    ''' </summary>
    Private Sub btnMVclose_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
End Class
