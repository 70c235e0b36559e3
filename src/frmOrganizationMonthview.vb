' Shows one employee's timesheet month on an Infragistics month view, next to a tree of active
' employees. Selecting an employee stores its ID and loads worked hours as locked appointments. It
' then paints that month's holidays orange, leave days green and rejected timesheet days red, and
' the previous and next buttons repeat the month part for the new month. odt_alltable and
' odt_Holiday keep the rows behind the current colouring, so each refresh first restores those
' days before clearing the tables and querying again. Holidays must be painted before the
' timesheet loop, because that loop tests for the orange holiday colour.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win


Public Class frmOrganizationMonthview
    Implements IMaster
    ''' <summary>
    ''' Employee whose month is shown. It is set only when a tree node is selected, so until then it
    ''' keeps its default of 0 and the month buttons query employee 0.
    ''' </summary>
    Dim wl_EmpID As Long
    ''' <summary>
    ''' Hours per day for the selected employee, filled by wp_Fill. Its columns are built in
    ''' wp_DataTable, which must run before wp_Fill clears or fills it.
    ''' </summary>
    Dim odt_Date As DataTable
    ''' <summary>
    ''' Timesheet rows of the shown month. It is kept after painting so the next refresh can find
    ''' the green and red days to restore.
    ''' </summary>
    Dim odt_alltable As New DataTable
    ''' <summary>
    ''' Holiday rows of the shown month, kept for the same reason as odt_alltable: the next refresh
    ''' uses them to undo the orange marking.
    ''' </summary>
    Dim odt_Holiday As New DataTable
    ''' <summary>
    ''' Leave type of the row being painted. When it is 7, "(h)" is added to the day's tag.
    ''' </summary>
    Dim wl_LvType As Long
    ''' <summary>
    ''' Year and month of the shown month, taken from the active day and used in the timesheet and
    ''' holiday queries.
    ''' </summary>
    Dim wl_Year As Long
    Dim wi_Month As Integer
    ''' <summary>
    ''' Rights from gp_CheckModuleRights. Only wb_Add and wb_Modify are filled in this form.
    ''' </summary>
    Dim wb_Add As Boolean
    Dim wb_Modify As Boolean
    Dim wb_Delete As Boolean
    ''' <summary>
    ''' Clears the global form reference, so code that reads objfrmOrgMonthview no longer sees this
    ''' closed form.
    ''' </summary>
    Private Sub frmOrganizationMonthview_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            objfrmOrgMonthview = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Load order matters: the tree must exist before its root is expanded, and odt_Date must be
    ''' built before any node selection calls wp_Fill.
    ''' </summary>
    Private Sub frmOrganizationMonthview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Try
            'Use the smaller icon to keep the file size and the install package small.
            Me.Icon = Global.TimeTracker.My.Resources.GalbetiaLogo

            wp_CheckRightsOnLoad()
            wp_CreateTreeView()
            wp_DataTable()
            tvOrgMonthview.Nodes(0).Expand()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sets the two-line strip title. Its error box uses sg_ReleaseDate as its caption, unlike the
    ''' other handlers.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "Organization" & ControlChars.NewLine & "Monthview"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Runs when a tree node is chosen. The steps are: undo the colours of the previous month,
    ''' reload hours for the new employee, paint holidays, then paint leave and rejected days for
    ''' the active month.
    ''' </summary>
    Private Sub tvOrgMonthview_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvOrgMonthview.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim Appearance As New Appearance
        Dim ls_Sql As String
        Try


            ' Removes the bold from every day of the previous result and resets only days still
            ' green or red. A red day also gets a white back colour, because it may have been a
            ' holiday painted AntiqueWhite.
            For Each DR As DataRow In odt_alltable.Rows
                UltraCalendarLook2.DaysOfYearLook.Item(CDate(DR("TmDate"))).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
                If UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green Then

                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = ""
                End If
                If UltraCalendarLook2.GetDayLook(DR("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = ""
                End If
            Next
            ' Resets holiday days only if they are still orange. A holiday that became green or
            ' red was already reset by the loop above.
            For Each DR As DataRow In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Tag = ""
                End If
            Next
            ' The tables are cleared only after both reset loops, because those loops need the old
            ' rows to know which days to restore.
            odt_Holiday.Clear()
            odt_alltable.Clear()
            ' Employee nodes carry empID in Tag. The root's Tag of 0 is numeric as well, so
            ' selecting the root runs this path with employee ID 0.
            If IsNumeric(e.Node.Tag) Then

                wl_EmpID = CLng(e.Node.Tag)
                wp_Fill()
                odt_alltable.Clear()
                wl_Year = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
                wi_Month = UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
                ' Holidays are painted orange first, because the colour test in the loop below
                ' depends on it.
                wp_ActiveHoliday(wi_Month, wl_Year)

                ' The inner query takes leave data from the request's leave (alias l) when the
                ' timesheet has a RequestLeave, otherwise from the timesheet's own Leave. The
                ' outer query turns a null lvID, lvIncludeHoliday or lvname into '0', so a day
                ' without leave has lvID 0 and fails the lvID > 0 tests.
                ls_Sql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                ClsFieldParser.FieldIsNull("lvname", "'0'") & _
                "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ," & _
                "Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & _
                "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

                clsDataStore.Access.FillStatement(ls_Sql, odt_alltable)
                ' Each timesheet day is made bold. Leave days (lvID > 0) are made green and get
                ' the leave name as tag. A holiday day turns green only when its leave has
                ' lvIncludeHoliday set, and its back colour goes back to white.
                For Each DR As DataRow In odt_alltable.Rows
                    Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Dim ld_Date As Date = DR("TmDate")
                    UltraCalendarLook2.DaysOfYearLook.Item(ld_Date).Appearance = Appearance
                    If Not IsDBNull(DR("lvType_SyscID")) Then
                        wl_LvType = DR("lvType_SyscID")
                    Else
                        wl_LvType = 0
                    End If
                    ' Example: a holiday with leave whose lvIncludeHoliday is False matches
                    ' neither branch, so it stays orange with the holiday name as its tag. The
                    ' same leave on a normal day takes the ElseIf and turns green.
                    If UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Orange And _
                                    DR("lvIncludeHoliday") = True And DR("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.BackColor = Color.White
                        If wl_LvType = 7 Then
                            UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname") & "(h)"
                        Else
                            UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname")
                        End If

                    ElseIf UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor <> Color.Orange And _
                        DR("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname") & "(h)"
                        Else
                            UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname")
                        End If
                    End If
                    ' A rejected status is checked last, so red wins over green and orange. The
                    ' tag and any AntiqueWhite back colour are left as they are, and the red reset
                    ' later sets the back colour to white.
                    If Not IsDBNull(DR("stmID")) Then
                        If DR("tmStatus_SyscID") = eSysChild.Rejected Then
                            UltraCalendarLook2.GetDayLook(DR("tmDate"), True).Appearance.ForeColor = Color.Red
                        End If
                    End If
                Next
                ' With no timesheet rows in the month, the per-day looks of the month view are
                ' reset as a whole.
                If odt_alltable.Rows.Count = 0 Then UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Moves to day 1 of the previous month, updates the label, then repeats the restore, clear,
    ''' holiday and timesheet steps of tvOrgMonthview_AfterSelect for wl_EmpID.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Me.Cursor = Cursors.WaitCursor
        Dim previousmonth As Integer = -1
        Dim currentday As Integer = 1
        Dim Appearance As New Appearance
        Dim ls_Sql As String
        Try
            ' The current date is read from uciMonthView, while the new active day is set on
            ' UmvsMonthview.CalendarInfo.
            Dim ld_CurrentDate As Date = uciMonthView.ActiveDay.Date
            Dim ld_NextDate As DateTime = ld_CurrentDate.AddMonths(previousmonth)

            ' AddMonths keeps the day where it can and otherwise clamps it, so the date is rebuilt
            ' as day 1 of the target month. For example, 31 Mar 2022 minus one month gives 28 Feb
            ' 2022, which then gives 1 Feb 2022.
            ld_NextDate = New Date(ld_NextDate.Year, ld_NextDate.Month, currentday)
            ' The day is scrolled into view before it is made active, and wl_Year and wi_Month are
            ' read back from that active day below.
            UmvsMonthview.ScrollDayIntoView(ld_NextDate, True)
            UmvsMonthview.CalendarInfo.ActiveDay = UmvsMonthview.CalendarInfo.GetDay(ld_NextDate, True)


            'Rename Month Label
            wp_GetMonth()

            ' Unlike the tree handler, this loop does not remove the bold from the old days.
            For Each DR As DataRow In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green Then

                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = ""
                End If
                If UltraCalendarLook2.GetDayLook(DR("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = ""
                End If
            Next
            For Each DR As DataRow In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            ' Cleared after the reset loops for the same reason as in tvOrgMonthview_AfterSelect.
            odt_alltable.Clear()
            wl_Year = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            wp_ActiveHoliday(wi_Month, wl_Year)

            ' Same query as in tvOrgMonthview_AfterSelect, filtered by the new wi_Month and
            ' wl_Year. Any change to the painting rules must be made in all three copies.
            ls_Sql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                  ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                  ClsFieldParser.FieldIsNull("lvname", "'0'") & _
                  "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                  ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ," & _
                  "Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & _
                  "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                  " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                  " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(ls_Sql, odt_alltable)
            For Each DR As DataRow In odt_alltable.Rows
                Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Dim ld_Date As Date = DR("TmDate")
                UltraCalendarLook2.DaysOfYearLook.Item(ld_Date).Appearance = Appearance
                If Not IsDBNull(DR("lvType_SyscID")) Then
                    wl_LvType = DR("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                If UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Orange And _
                               DR("lvIncludeHoliday") = True And DR("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname") & "(h)"
                    Else
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname")
                    End If
                ElseIf UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor <> Color.Orange And _
                        DR("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname") & "(h)"
                    Else
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname")
                    End If
                End If
                If Not IsDBNull(DR("stmID")) Then
                    If DR("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook2.GetDayLook(DR("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next
            ' Same empty-month reset as in the tree handler.
            If odt_alltable.Rows.Count = 0 Then UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mirror of btnPrev_Click with a step of +1 month. For example, 15 Dec 2022 becomes 1 Jan
    ''' 2023, so both the month and the year used by the queries change.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Cursor = Cursors.WaitCursor
        Dim nextmonth As Integer = 1
        Dim currentday As Integer = 1
        Dim Appearance As New Appearance
        Dim ls_Sql As String
        Try
            Dim ld_CurrentDate As Date = uciMonthView.ActiveDay.Date
            Dim ld_NextDate As DateTime = ld_CurrentDate.AddMonths(nextmonth)

            ' Same rebuild as in btnPrev_Click. For example, 31 Jan 2022 plus one month is clamped
            ' to 28 Feb 2022 and becomes 1 Feb 2022.
            ld_NextDate = New Date(ld_NextDate.Year, ld_NextDate.Month, currentday)
            UmvsMonthview.ScrollDayIntoView(ld_NextDate, True)
            UmvsMonthview.CalendarInfo.ActiveDay = UmvsMonthview.CalendarInfo.GetDay(ld_NextDate, True)

            'Rename Month Label
            wp_GetMonth()
            ' Restores the previous month's green, red and orange days before the tables are
            ' cleared.
            For Each DR As DataRow In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green Then

                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = ""

                End If
                If UltraCalendarLook2.GetDayLook(DR("tmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = ""
                End If
            Next
            For Each DR As DataRow In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(DR("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()
            wl_Year = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            wp_ActiveHoliday(wi_Month, wl_Year)

            ls_Sql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                ClsFieldParser.FieldIsNull("lvname", "'0'") & _
                "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ," & _
                "Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & _
                "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            ' Fetches the new month's timesheet rows, and the loop below paints them with the same
            ' rules as the other two handlers.
            clsDataStore.Access.FillStatement(ls_Sql, odt_alltable)
            For Each DR As DataRow In odt_alltable.Rows
                Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Dim ld_Date As Date = DR("TmDate")
                UltraCalendarLook2.DaysOfYearLook.Item(ld_Date).Appearance = Appearance
                If Not IsDBNull(DR("lvType_SyscID")) Then
                    wl_LvType = DR("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                If UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Orange And _
                               DR("lvIncludeHoliday") = True And DR("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname") & "(h)"
                    Else
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname")
                    End If
                ElseIf UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor <> Color.Orange And _
                        DR("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname") & "(h)"
                    Else
                        UltraCalendarLook2.GetDayLook(DR("TmDate"), True).Tag = DR("lvname")
                    End If
                End If
                If Not IsDBNull(DR("stmID")) Then
                    If DR("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook2.GetDayLook(DR("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next
            If odt_alltable.Rows.Count = 0 Then UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Rebuilds the month label, first from the active day and then from the first selected
    ''' appointment.
    ''' </summary>
    Private Sub UmvsMonthview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UmvsMonthview.Click
        Dim yr As String
        Dim Loc As Integer
        Try
            ' Only the final MonthName assignment decides the label. For example, day 14 Mar 2023
            ' gives "Mar 2023" under an English culture.
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            yr = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Loc = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(Loc + 1) & " - " & yr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & yr

            ' With no appointment selected, SelectedAppointments(0) throws and the empty Catch
            ' swallows it, so the label keeps the active-day value.
            lblMonth.Text = UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Month.ToString
            yr = UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Date.Year
            Loc = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(Loc + 1) & " - " & yr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Date.Month, True) & " " & yr
        Catch ex As Exception

        End Try

        Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a root "Organization View" node with Tag 0 and one child per active employee, sorted
    ''' by name. Each child gets empName as text and empID as tag, which the AfterSelect handler
    ''' reads.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Dim ls_Sql As String
        Dim lnd_Root As TreeNode
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim lnd_Employee As TreeNode
        Try
            ' BeginUpdate stops repainting while nodes are added. EndUpdate is called on both the
            ' normal and the error path so the tree does not stay frozen.
            tvOrgMonthview.BeginUpdate()

            'Add the root node
            lnd_Root = tvOrgMonthview.Nodes.Add("Organization View")
            lnd_Root.Tag = 0
            lnd_Root.NodeFont = New Drawing.Font("Verdana", 10, FontStyle.Bold)

            'Add all the active employees here
            ls_Sql = "SELECT empID,empName,empLeaveDate FROM Employee WHERE empIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY empName "

            dt = clsDataStore.Access.FillStatement(ls_Sql)
            For Each dr In dt.Rows

                ' The node is first added with the empID as its text, and the next line replaces
                ' that text with the name.
                lnd_Employee = lnd_Root.Nodes.Add(dr("empID"))

                lnd_Employee.Text = dr("empName")
                lnd_Employee.Tag = dr("empID")
            Next
            tvOrgMonthview.EndUpdate()
        Catch ex As Exception
            tvOrgMonthview.EndUpdate()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Defines the columns of odt_Date: an auto-numbered key starting at 1, the date, hours as
    ''' text, the employee and a deleted flag defaulting to False.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Date = New DataTable
            odt_Date.Columns.Add.ColumnName = "TshStaticID"
            odt_Date.Columns("TshStaticID").DataType = GetType(Long)
            ' The query in wp_Fill returns no key, so the auto-increment fills TshStaticID for
            ' each loaded row.
            odt_Date.PrimaryKey = New DataColumn() {odt_Date.Columns("TshStaticID")}
            odt_Date.Columns("TshStaticID").AutoIncrement = True
            odt_Date.Columns("TshStaticID").AutoIncrementSeed = 1

            odt_Date.Columns.Add.ColumnName = "TmDate"
            odt_Date.Columns("TmDate").DataType = GetType(DateTime)

            odt_Date.Columns.Add.ColumnName = "HoursWorked"
            odt_Date.Columns("HoursWorked").DataType = GetType(String)
            odt_Date.Columns("HoursWorked").DefaultValue = ""

            odt_Date.Columns.Add.ColumnName = "EmpID"
            odt_Date.Columns("EmpID").DataType = GetType(Long)
            odt_Date.Columns.Add.ColumnName = "IsDeleted"
            odt_Date.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_Date.Columns("IsDeleted").DefaultValue = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Sets lblMonth to the abbreviated month name and year of the active day. The earlier
    ''' assignments are overwritten by the last one.
    ''' </summary>
    Private Sub wp_GetMonth()
        Dim yr As String
        Dim Loc As Integer
        Try
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            yr = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Loc = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(Loc + 1) & " - " & yr
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & yr
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A profile ID of -1 skips the check, so the toolstrip keeps its designer state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If Not gl_ProfileID = -1 Then
                ' The first argument 19 is passed as is, and the results are written into wb_Add
                ' and wb_Modify.
                gp_CheckModuleRights(19, wb_Add, wb_Modify)
                'main toolstrip
                If Not wb_Add Then
                    tsOrgMonthView.Items(0).Enabled = False
                    tsOrgMonthView.Items(2).Enabled = False
                ElseIf wb_Add Then
                    tsOrgMonthView.Items(0).Enabled = True
                    tsOrgMonthView.Items(2).Enabled = True
                End If
                If Not wb_Modify And Not wb_Add Then
                    tsOrgMonthView.Items(2).Enabled = False
                ElseIf wb_Modify And wb_Add Then
                    tsOrgMonthView.Items(2).Enabled = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The hover handlers show the filled arrow image while the pointer is over a button, and the
    ''' leave handlers restore the plain arrow.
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
    ''' Loads the holidays of the given month and year for the selected employee and paints each day
    ''' orange on AntiqueWhite, with the holiday name as its tag.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        Dim ls_Sql As String
        Try
            ' Holidays are linked to the employee through the hlID of their holiday list. The
            ' empID filter in WHERE keeps only the list assigned to wl_EmpID.
            ls_Sql = "SELECT hllDate,hllName FROM (HolidayList  LEFT JOIN" & _
                     " Holiday ON Holiday.hlID = HolidayList.hlID) LEFT JOIN" & _
                     " Employee ON Holiday.hlID = Employee.hlID  " & _
                     "WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & _
                     " AND empID = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_Sql, odt_Holiday)
            For Each dr As DataRow In odt_Holiday.Rows
                ' The column is read as "HllDate" here and as "hllDate" elsewhere, and DataRow
                ' column names match without regard to case.
                UltraCalendarLook2.GetDayLook(dr("HllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook2.GetDayLook(dr("HllDate"), True).Appearance.BackColor = Color.AntiqueWhite
                UltraCalendarLook2.GetDayLook(dr("HllDate"), True).Tag = dr("hllName")
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The renderer is set after InitializeComponent, because tsOrgMonthView is only created
        ' there.
        tsOrgMonthView.Renderer = New ClsToolbarRenderer
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnMVclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Add() Implements TimeTracker.IMaster.wp_Add

    End Sub
    Private Sub wp_Clear() Implements TimeTracker.IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements TimeTracker.IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements TimeTracker.IMaster.wp_Edit

    End Sub

    ''' <summary>
    ''' Replaces all appointments with one locked appointment per day, showing the employee's worked
    ''' hours rounded to two decimals. It is not limited to the shown month, and it ends by
    ''' refreshing lblMonth.
    ''' </summary>
    Private Sub wp_Fill() Implements TimeTracker.IMaster.wp_Fill
        Dim Appearance As New Appearance
        Dim ls_sql As String = ""
        Dim ldr_Row As DataRow
        Dim ld_DateDiff As Date
        Try
            odt_Date.Clear()
            Me.UmvsMonthview.CalendarInfo.Appointments.Clear()

            ' Task.tsIncludeInWrkHrs is in GROUP BY so that HAVING can filter on it. Only hours of
            ' tasks counted as working hours are summed, one row per date.
            ls_sql = "SELECT Timesheet.tmDate, Sum(TimeSheetDetail.tmdNoOfHours) AS [HoursWorked], Timesheet.empID " & _
                         " FROM (Timesheet " & _
                         " LEFT JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID) " & _
                         " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " & _
                         " GROUP BY Timesheet.tmDate, Task.tsIncludeInWrkHrs, Timesheet.empID " & _
                         " HAVING Timesheet.empID = " & wl_EmpID & " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)

            clsDataStore.Access.FillStatement(ls_sql, odt_Date)
            For Each ldr_Row In odt_Date.Rows
                ld_DateDiff = CDate(ldr_Row("TmDate"))

                ' A null sum adds no appointment for that date.
                If IsDBNull(ldr_Row("HoursWorked")) Then

                Else
                    ' HoursWorked is a string column, so the sum is converted, rounded and stored
                    ' back. For example, 7.456 becomes 7.46, and the appointment text is "7.46 Hrs
                    ' ".
                    ldr_Row("HoursWorked") = Math.Round(CDbl(ldr_Row("HoursWorked")), 2)
                    Me.UmvsMonthview.CalendarInfo.Appointments.Add(ld_DateDiff, ldr_Row("HoursWorked") & " Hrs ").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    ' The appointment just added is the last one in the collection, and it is
                    ' marked Locked.
                    Me.UmvsMonthview.CalendarInfo.Appointments.Item(Me.UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True
                End If

            Next
            ls_sql = Nothing

            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            Dim yr As String = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Dim Loc As Integer
            Loc = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(Loc + 1) & " - " & yr

            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & yr
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldr_Row = Nothing
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements TimeTracker.IMaster.wp_Retrieve

    End Sub

    ''' <summary>
    ''' Has no Return statement, so it returns the default value False.
    ''' </summary>
    Private Function wf_IsValid() As Boolean Implements TimeTracker.IMaster.wf_Isvalid

    End Function
End Class
