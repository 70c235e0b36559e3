' Drives a report form from the report id stored in the selected tree node's Tag, which decides
' which date controls are usable and what the filter and title labels say. The date-range menu
' items fill the from and to pickers from clsApp.DatePeriod and then rerun wp_ShowReport, while
' "all dates" unchecks both pickers. wp_ShowReport calls wp_SetFilterQuery, wp_SetFilterTitle and
' wp_SetCustomTitle in that order, after the picker states are already set, because the two title
' methods read them. Three check menu items toggle filtering, group-by and summaries on
' grdReports, and wp_SetGridInterface applies the grid's fixed colours and fonts.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmMyReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' The selected node's Tag holds the numeric report id that every Select Case in this file
    ''' branches on, so a node must be selected before any of these methods runs.
    ''' </summary>
    Friend WithEvents tvMyReports As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Grid whose display layout is restyled by wp_SetGridInterface and toggled by the three report
    ''' option menu items.
    ''' </summary>
    Friend WithEvents grdReports As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnDates As System.Windows.Forms.Button
    ''' <summary>
    ''' Its Checked state decides whether the from bound is used at all, so the title text depends
    ''' on Checked as well as on Value.
    ''' </summary>
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Checked state decides whether the to bound is used, in the same way as the from picker.
    ''' </summary>
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblRptLoadmsg As System.Windows.Forms.Label
    Friend WithEvents lblCustomTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Shows the date range of the current report, and is left unchanged for a report id that no
    ''' case in wp_SetFilterTitle matches.
    ''' </summary>
    Friend WithEvents lblFilteredBy As System.Windows.Forms.Label
    ''' <summary>
    ''' Check state mirrors whether row filtering is turned on in the grid.
    ''' </summary>
    Friend WithEvents tsmiSRFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSRGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSRAggregate As System.Windows.Forms.ToolStripMenuItem

#Region "Report Interface - Screen Level Events"

    ''' <summary>
    ''' Builds the filter caption from the report id and the two pickers' Checked flags, with four
    ''' outcomes per report kind: both checked gives "for the period A To B", only from gives "from
    ''' A", only to gives "till B", and neither gives "All ...".
    ''' </summary>
    Private Sub wp_SetFilterTitle()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The Tag is converted to Long here, so a Tag that isn't numeric raises an error, and
            ' that error lands in the Catch below.
            Dim ltag As Long = tvMyReports.SelectedNode.Tag
            Select Case ltag
                ' These report ids never get a date caption, so any caption left from an earlier
                ' report is cleared.
                Case 8, 9, 22, 31

                    'in above cases no need of filtration
                    lblFilteredBy.Text = ""

                ' Timesheet reports; example: with both pickers checked on dates D1 and D2 the
                ' caption becomes "TimeSheet date for the period D1 To D2", using the short date
                ' format of the current culture.
                Case 1001, 4,
                     5, 6, 7, 21

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "TimeSheet date for the period " &
                                FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " &
                                   FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "TimeSheet date from " &
                                FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "TimeSheet date till " &
                                   FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All TimeSheets"
                    End If

                ' Expense reports use the same four-way rule with "Expense" wording, so a report
                ' with no checked picker reads "All Expenses".
                Case 41, 42
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date for the period " &
                                FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " &
                                   FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Expense date from " &
                                FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date till " &
                                   FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Expenses"
                    End If
            End Select

        Catch ex As Exception
            ' Errors, including a missing selected node, are shown rather than rethrown, and the
            ' cursor is still reset after the Try block.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Main refresh path used by every date menu item: it enables or disables the date controls for
    ''' the selected report, then applies the filter query and rebuilds both title labels.
    ''' </summary>
    Private Sub wp_ShowReport()
        Me.Cursor = Cursors.WaitCursor
        Dim lstrRPTName As String

        Try

            ' The Tag is read into a String here, but it is still compared against the same
            ' numeric ids used in the other methods.
            lstrRPTName = tvMyReports.SelectedNode.Tag
            Select Case lstrRPTName
                ' Only these report ids take a date range, so only they get usable pickers and
                ' buttons; the same ids are the ones that get a date caption in wp_SetFilterTitle.
                Case 4, 5, 6, 7,
                     21, 41, 42, 1001
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                Case Else
                    ' Every other report has its date controls disabled, but the pickers' Checked
                    ' flags and values are left as they were.
                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = False
            End Select

            ' Repaints the load message label at once, before the slower filtering step below
            ' runs.
            lblRptLoadmsg.Refresh()

            'apply filters and show details
            wp_SetFilterQuery()

            'Set filter title
            wp_SetFilterTitle()

            'Set custom title
            wp_SetCustomTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Pre Week Click
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        ' Each date menu handler follows the same pattern: get a start and end date from
        ' clsApp.DatePeriod, check both pickers, set their values, then call wp_ShowReport so the
        ' query and titles use the new range.
        Me.Cursor = Cursors.WaitCursor
        Dim dtPreWeekFrmDate, dtPreWeekToDate As Date
        Try
            ' The two local dates are passed in, and whatever they hold after this call becomes
            ' the picker values below.
            clsApp.DatePeriod.Previous.Week(dtPreWeekFrmDate, dtPreWeekToDate)
            ' Both pickers are checked so that wp_SetFilterTitle takes its "for the period" branch
            ' for this range.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtPreWeekFrmDate
            dtpToDate.Value = dtPreWeekToDate
            ' Runs only after both values are set, because the titles built inside read the picker
            ' state.
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Pre Month Click
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtPreMonthFrmDate, dtPreMonthToDate As Date
        Try
            ' Same sequence as the week handler, with the month period.
            clsApp.DatePeriod.Previous.Month(dtPreMonthFrmDate, dtPreMonthToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtPreMonthFrmDate
            dtpToDate.Value = dtPreMonthToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Pre Year Click
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtPreYrFrmDate, dtPreYrToDate As Date
        Try
            ' Same sequence, with the year period.
            clsApp.DatePeriod.Previous.Year(dtPreYrFrmDate, dtPreYrToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtPreYrFrmDate
            dtpToDate.Value = dtPreYrToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Cur Today Click
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtTodayFrmDate, dtTodayToDate As Date
        Try
            ' Same sequence, with today's period from the current-period group.
            clsApp.DatePeriod.Current.Today(dtTodayFrmDate, dtTodayToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtTodayFrmDate
            dtpToDate.Value = dtTodayToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Cur Week Click
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtCurWeekFrmDate, dtCurWeekToDate As Date
        Try
            ' Same sequence, with the current week.
            clsApp.DatePeriod.Current.Week(dtCurWeekFrmDate, dtCurWeekToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtCurWeekFrmDate
            dtpToDate.Value = dtCurWeekToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Cur Month Click
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtCurMonthFrmDate, dtCurMonthToDate As Date
        Try
            ' Same sequence, with the current month.
            clsApp.DatePeriod.Current.Month(dtCurMonthFrmDate, dtCurMonthToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtCurMonthFrmDate
            dtpToDate.Value = dtCurMonthToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Cur Year Click
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtCurYearFrmDate, dtCurYearToDate As Date
        Try
            ' Same sequence, with the current year.
            clsApp.DatePeriod.Current.Year(dtCurYearFrmDate, dtCurYearToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtCurYearFrmDate
            dtpToDate.Value = dtCurYearToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Next Week Click
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtNextWeekFrmDate, dtNextWeekToDate As Date
        Try
            ' Same sequence, with the week from the next-period group.
            clsApp.DatePeriod.Next.Week(dtNextWeekFrmDate, dtNextWeekToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtNextWeekFrmDate
            dtpToDate.Value = dtNextWeekToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Next Month Click
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtNextMonthFrmDate, dtNextMonthToDate As Date
        Try
            ' Same sequence, with the next month.
            clsApp.DatePeriod.Next.Month(dtNextMonthFrmDate, dtNextMonthToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtNextMonthFrmDate
            dtpToDate.Value = dtNextMonthToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Next Year Click
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtNextYearFrmDate, dtNextYearToDate As Date
        Try
            ' Same sequence, with the next year.
            clsApp.DatePeriod.Next.Year(dtNextYearFrmDate, dtNextYearToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtNextYearFrmDate
            dtpToDate.Value = dtNextYearToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Date Filter All Click
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        ' Unlike the other date handlers this one sets no wait cursor itself, and relies on the
        ' one set inside wp_ShowReport.
        Try
            ' With both pickers unchecked, dated reports get the caption "All TimeSheets" or "All
            ' Expenses", and the picker values are left as they were.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'Show Report - Filter
    Private Sub tsmiSRFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSRFilter.Click
        Try
            ' The menu's check state and the grid setting are flipped together so that they stay
            ' in step; an Indeterminate state matches neither branch, and then nothing changes.
            If tsmiSRFilter.CheckState = CheckState.Checked Then
                tsmiSRFilter.CheckState = CheckState.Unchecked
                grdReports.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.False
            ElseIf tsmiSRFilter.CheckState = CheckState.Unchecked Then
                tsmiSRFilter.CheckState = CheckState.Checked
                grdReports.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'Show Report - Group
    Private Sub tsmiSRGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSRGroup.Click
        Try
            ' Checked means the grid shows the group-by band, and unchecked returns it to the
            ' plain horizontal band view.
            If tsmiSRGroup.CheckState = CheckState.Checked Then
                tsmiSRGroup.CheckState = CheckState.Unchecked
                grdReports.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal
            ElseIf tsmiSRGroup.CheckState = CheckState.Unchecked Then
                tsmiSRGroup.CheckState = CheckState.Checked
                grdReports.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'Show Report - Aggregate
    Private Sub tsmiSRAggregate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSRAggregate.Click
        Try
            ' Checked turns on the row summaries the user can pick in the grid; unchecking removes
            ' that option.
            If tsmiSRAggregate.CheckState = CheckState.Checked Then
                tsmiSRAggregate.CheckState = CheckState.Unchecked
                grdReports.DisplayLayout.Override.AllowRowSummaries = AllowRowSummaries.False
            ElseIf tsmiSRAggregate.CheckState = CheckState.Unchecked Then
                tsmiSRAggregate.CheckState = CheckState.Checked
                grdReports.DisplayLayout.Override.AllowRowSummaries = AllowRowSummaries.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the heading shown above the date controls from the report id; unlike wp_SetFilterTitle,
    ''' its Case Else clears the heading for any report id that isn't listed.
    ''' </summary>
    Private Sub wp_SetCustomTitle()
        Dim lstrRptName As String
        Try
            lstrRptName = tvMyReports.SelectedNode.Tag

            Select Case lstrRptName
                ' Report 8 is in this list, so it gets the "Timesheet Date" heading even though
                ' wp_ShowReport disables its date controls and wp_SetFilterTitle gives it an empty
                ' caption.
                Case 1001, 4, 5, 6, 7, 8, 21
                    lblCustomTitle.Text = "Timesheet Date"

                Case 41, 42
                    lblCustomTitle.Text = "Expense Date"

                Case Else
                    lblCustomTitle.Text = ""
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies one fixed visual style to grdReports through its display layout; it changes only
    ''' appearance, not data or which features are enabled.
    ''' </summary>
    Private Sub wp_SetGridInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Border apply
            grdReports.DisplayLayout.Appearance.BorderColor = Color.Gainsboro
            ' No gradient is used for the grid background, so only the flat colours and the
            ' Gainsboro border apply.
            grdReports.DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'Design Grid
            grdReports.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
            grdReports.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
            grdReports.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Color.Empty
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ' A selected row is drawn dark grey, while the active row below gets a pale background
            ' with black text, so the two states look different.
            grdReports.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
            grdReports.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)
            grdReports.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            grdReports.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black
            grdReports.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Solid
            grdReports.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Solid
            grdReports.DisplayLayout.Override.BorderStyleHeader = UIElementBorderStyle.Solid
            grdReports.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Color.Empty
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Default
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
            grdReports.DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            grdReports.DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
            grdReports.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
            grdReports.DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
            grdReports.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ' Headers use bold 10 point text, against 9 point for the rows below.
            grdReports.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            grdReports.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True
            grdReports.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            grdReports.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
            grdReports.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            grdReports.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
            grdReports.DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ' Each column starts 150 pixels wide unless a column sets its own width.
            grdReports.DisplayLayout.Override.DefaultColWidth = 150

        Catch ex As Exception
            ' A failed styling step shows a message, and the settings made before it stay in
            ' place.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
