' Drives the date filters and report display of a report browser form: the selected tree node's
' Tag holds a numeric report code, and that code plus the two date pickers decide the captions
' shown above the grid. Each period menu handler fills both date pickers from clsApp.DatePeriod,
' checks that a report node is selected and that its code is not 0, 1000, 2000 or 3000, and then
' calls wp_ShowReport. wp_ShowReport runs a fixed order: date caption, filter query, grid layout,
' filter caption. Export to PNG is enabled only when gp_CheckModuleRights leaves wb_Export True.
' Each routine here catches its own exceptions and shows them in a critical message box instead of
' raising them.
Partial Public Class frmPMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Routine"
    ''' <summary>
    ''' gp_CheckModuleRights is given module number 40 and the wb_Export field. The toolbar export
    ''' button is then set to match whatever value that call leaves in wb_Export.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(40, wb_Export)
            ' The two branches cover False and True, so every call leaves the button either
            ' enabled or disabled.
            If wb_Export = False Then
                tsbExportToPng.Enabled = False
            ElseIf wb_Export = True Then
                tsbExportToPng.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try


    End Sub
    ''' <summary>
    ''' Rebuilds the report for the selected node and the current picker state. The grid layout step
    ''' comes after the query because it only styles columns once the grid has rows. The filter
    ''' caption comes last so it reflects the picker values used for the query.
    ''' </summary>
    Private Sub wp_ShowReport()
        ' wp_SetGirdInterface puts the cursor back to Arrow when it finishes, so the wait cursor
        ' is gone before wp_SetFilterTitle runs; that routine sets its own wait cursor and
        ' restores Arrow again.
        Me.Cursor = Cursors.WaitCursor
        ' Every inner routine shown here catches and reports its own errors, so a failure in one
        ' of them does not stop the later steps.
        Try
            'set report Title
            wp_SetCustomTitle()

            wp_SetFilterQuery()

            wp_SetGirdInterface()

            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetCustomTitle()
        Try
            ' The Tag is read as a String but matched against numeric cases, and VB converts the
            ' string to a number for each comparison, so a Tag of "2" picks the timesheet caption.
            ' Codes 1, 2 and 4 share the timesheet caption, 3 uses the expense caption, and any
            ' other code, such as 0 or 1000, blanks the label. With no node selected, SelectedNode
            ' is Nothing, the read throws, and the catch shows the message.
            Dim s_ReportCode As String = CStr(Me.tvPMMIS.SelectedNode.Tag)
            Select Case s_ReportCode
                Case 1, 2, 4
                    lblCustomTitle.Text = "Timesheet Date"
                Case 3
                    lblCustomTitle.Text = "Expense Date"
                Case Else
                    lblCustomTitle.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_SetFilterTitle()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Unlike wp_SetCustomTitle, the Tag is converted to Long before matching, so a
            ' non-numeric Tag fails here. Codes 0, 1000, 2000 and 3000 clear the caption. Any code
            ' with no Case, such as 5, leaves the previous caption untouched.
            Dim s_ReportCode As Long = CLng(Me.tvPMMIS.SelectedNode.Tag)
            Select Case s_ReportCode
                Case 0, 1000, 2000, 3000
                    lblFilteredBy.Text = ""
                Case 1
                    ' Each report case picks one of four captions from the Checked flags of the
                    ' two pickers. Both checked gives "for the period" with both short dates
                    ' joined by "To". Only From gives "from". Only To gives "till". Neither gives
                    ' the report's own all-records caption.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All timesheet project summary"
                    End If
                Case 2
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All timesheet task summary"
                    End If
                Case 3
                    ' Report 3 uses the same four-way choice as the timesheet reports, but with
                    ' "Expense" in place of "Timesheet" and "All expenses" when no date is
                    ' checked.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Expense date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All expenses"
                    End If
                Case 4
                    ' Report 4 produces exactly the same captions as report 1, including "All
                    ' timesheet project summary" when neither picker is checked.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All timesheet project summary"
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetGirdInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The header font is set on every call, even for an empty grid, so headers keep the
            ' bold Tahoma style whatever the row count.
            grdPMMIS.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            ' Widths and alignment are applied only when rows exist. The indexes assume at least
            ' three columns; with fewer, Columns(2) throws and the catch below reports it.
            If grdPMMIS.Rows.Count > 0 Then
                With grdPMMIS
                    ' The first column is wide and left-aligned. The next two are narrow and
                    ' centred, with matching header alignment so titles line up over their values.
                    .Columns(0).Width = 180
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(1).Width = 70
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                    .Columns(2).Width = 70
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Week Level"
    'Previous Week
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        ' The period start and end are taken from clsApp.DatePeriod.Previous.Week and copied
        ' straight into the pickers.
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Previous.Week(dtStarting, dtEnding)

            ' Both pickers are checked so that wp_SetFilterTitle takes the "for the period"
            ' branch. They are updated before the checks below, so the pickers keep the new range
            ' even when the handler stops without showing a report.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            ' Without a selected node, the Tag read below would throw. Exit Try jumps past the
            ' catch to the cursor reset, so no report is shown.
            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            ' The Tag is compared as Object with late-bound equality, so both a numeric Tag and a
            ' numeric string match. Codes 0, 1000, 2000 and 3000 have no date filter, so the
            ' handler warns and stops instead of refreshing.
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Previous Month
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' This handler follows the previous-week handler step for step; only the period taken
            ' from clsApp.DatePeriod.Previous.Month differs.
            clsApp.DatePeriod.Previous.Month(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            ' Same guard as the other period handlers: these codes have no date filter, so the
            ' report is not refreshed and the pickers keep the month range.
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Previous Year
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The year range from clsApp.DatePeriod.Previous.Year goes through the same checks
            ' before wp_ShowReport runs.
            clsApp.DatePeriod.Previous.Year(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Current Day
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The start and end from clsApp.DatePeriod.Current.Today go into both pickers, so even
            ' a single-day filter uses the "for the period" caption.
            clsApp.DatePeriod.Current.Today(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Current Week
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The current-week range is applied the same way. Selecting a report node afterwards
            ' does not call this handler again, so the pickers keep the range until another
            ' change.
            clsApp.DatePeriod.Current.Week(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Current Month
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The current-month range is handled the same way. The pickers are set before the node
            ' check, so they show the new month even when no report is selected.
            clsApp.DatePeriod.Current.Month(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Current Year
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The current-year range goes through the same flow as the other period handlers,
            ' ending in wp_ShowReport when the checks pass.
            clsApp.DatePeriod.Current.Year(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Next Week
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Dim dtStarting, dtEnding As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Next is a Visual Basic keyword, so the member must be written in brackets. Apart
            ' from that, the next-week handler matches the others.
            clsApp.DatePeriod.[Next].Week(dtStarting, dtEnding)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtStarting
            dtpToDate.Value = dtEnding

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If
            Dim s As Object = tvPMMIS.SelectedNode.Tag
            ' The guard against the no-filter codes repeats here, so adding a new code without a
            ' date filter means updating every handler, wp_SetCustomTitle and wp_SetFilterTitle
            ' together.
            If s = 0 OrElse s = 1000 OrElse s = 2000 OrElse s = 3000 Then
                MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "TimeTracker")
                Exit Try
            End If

            'show report
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "TimeTracker")
        End Try
        ' The cursor is reset outside the Try, so it returns to Arrow after an Exit Try, a caught
        ' error or a normal finish.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
End Class
