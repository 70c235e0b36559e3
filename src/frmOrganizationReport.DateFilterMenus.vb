' Handles the organization report form's date-range menus, its floating search box, the grid
' display toggles, edition-based hiding of controls and the export that opens the report as a
' spreadsheet. Each date menu handler passes two Date locals to a clsApp.DatePeriod helper, checks
' dtpFromDate and dtpToDate and copies the locals into them. The toolbar variants then call
' wp_ShowReport to reload grdReports, while the Q-prefixed variants only set the pickers. The
' search box uegbSearchBox is shown by tsmiCustom, hidden by btnSearchClose and dragged with the
' left mouse button using the shared ptmDown grab point. Most handlers switch to a wait cursor,
' show any exception in a critical message box and restore the arrow cursor after End Try, so a
' caught error does not leave the wait cursor showing.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.IO
Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Point inside uegbSearchBox where the left button went down. MouseDown sets it and MouseMove
    ''' reads it as the fixed grab point, so it only has meaning during a left-button drag.
    ''' </summary>
    Private ptmDown As Point

    ''' <summary>
    ''' Sets both pickers to the period from DatePeriod.Current.Today and reloads the report. The
    ''' two locals start at Date's default and are passed to the helper, so whatever the helper
    ''' leaves in them becomes the range.
    ''' </summary>
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Today(dtmFromDate, dtmToDate)
            ' Both pickers are checked before their values are set, so the range is checked and
            ' filled by the time wp_ShowReport runs. The All handlers undo exactly this by
            ' unchecking them.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            ' The reload sits inside the Try, so an error while loading goes to the same message
            ' box and the cursor is still reset.
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' This runs after End Try, so it is reached both after success and after a caught
        ' exception.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence as the Today handler, with DatePeriod.Current.Week supplying the bounds.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Week(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Current month version. The pickers are complete before wp_ShowReport runs.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Month(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Current year version of the same check, fill and reload sequence.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Year(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Takes its bounds from DatePeriod.Next rather than Current. Otherwise it is identical to the
    ''' current-week handler.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Next.Week(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Next month version. It reloads the report like the other toolbar period items.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Next.Month(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Next year version. Both pickers end up checked even if they were unchecked by the All choice
    ''' before.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Next.Year(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecks both pickers instead of setting dates, then reloads. The picker values are left as
    ''' they were, so checking a picker again brings back its old date.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the floating search box. It is expanded and repositioned only when it becomes
    ''' visible; hiding it keeps its last position.
    ''' </summary>
    Private Sub tsmiCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbSearchBox.Visible = Not uegbSearchBox.Visible
            If uegbSearchBox.Visible Then
                uegbSearchBox.Expanded = True
                ' The box is placed relative to the toolbar: x is tsOrgReport.Right minus 950 and
                ' y is 10 below the toolbar top. For example, a toolbar whose right edge is at
                ' 1200 puts the box at x 250.
                uegbSearchBox.Location = New Point(tsOrgReport.Right - 950, tsOrgReport.Top + 10)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The Q-prefixed handlers fill the pickers like the toolbar ones but do not call
    ''' wp_ShowReport. Choosing one changes only the pickers, not the rows in grdReports.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Previous.Week(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Previous month version. It only prepares the pickers.
    ''' </summary>
    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Previous.Month(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Previous year version. There is no reload, as with the other Q-prefixed items.
    ''' </summary>
    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Previous.Year(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same bounds as tsmiCurToday_Click, minus the reload.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Today(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same bounds as tsmiCurWeek_Click, minus the reload.
    ''' </summary>
    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Week(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same bounds as tsmiCurMonth_Click, minus the reload.
    ''' </summary>
    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Month(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Same bounds as tsmiCurYear_Click, minus the reload.
    ''' </summary>
    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Current.Year(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Next week into the pickers only. The grid is untouched.
    ''' </summary>
    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Next.Week(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Next month into the pickers only.
    ''' </summary>
    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Next.Month(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Next year into the pickers only.
    ''' </summary>
    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtmFromDate As Date
        Dim dtmToDate As Date
        Try
            clsApp.DatePeriod.Next.Year(dtmFromDate, dtmToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtmFromDate
            dtpToDate.Value = dtmToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecks both pickers without reloading. It mirrors tsmiDateFilteAll_Click minus the
    ''' wp_ShowReport call.
    ''' </summary>
    Private Sub tsmiQAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only hides the box. Picker and combo values stay, so reopening through tsmiCustom shows the
    ''' same inputs.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles column filtering on grdReports and keeps the menu tick in step by setting CheckState
    ''' itself. Only Checked and Unchecked are handled, so an Indeterminate item leaves both the
    ''' tick and the grid unchanged.
    ''' </summary>
    Private Sub tsmiSRFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRFilter.Click
        Try
            If tsmiSRFilter.CheckState = CheckState.Checked Then
                tsmiSRFilter.CheckState = CheckState.Unchecked
                grdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ElseIf tsmiSRFilter.CheckState = CheckState.Unchecked Then
                tsmiSRFilter.CheckState = CheckState.Checked
                grdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Switches grdReports between the horizontal band layout and the group-by layout according to
    ''' the tick. Unchecking always goes to Horizontal, whatever style the grid had before.
    ''' </summary>
    Private Sub tsmiSRGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRGroup.Click
        Try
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

    ''' <summary>
    ''' Turns the per-column summary option on or off with the same tick-driven pattern. It does not
    ''' touch any summaries already defined on the grid.
    ''' </summary>
    Private Sub tsmiSRAggregate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRAggregate.Click
        Try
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
    ''' Hides or moves controls according to lg_Edition. Values 1 and 8 take the broad branch and 2
    ''' the narrow one. Any other value leaves every control as designed, and nothing here shows
    ''' hidden controls again.
    ''' </summary>
    Private Sub wp_SetEdition()
        'Handel the edition setting
        'Type 1: Hide Custom, and Excel open and save as options
        'Type 2: Hide Open and Save As excel options
        Try
            Select Case lg_Edition
                Case 1, 8 'TimeTrackerXS, TimeTrackerFreelancer
                    'hide the custom date filtering options
                    tsmiPrevious.Visible = False
                    tsmiCurrent.Visible = False
                    tsmiNext.Visible = False
                    'no group option
                    tsmiSRGroup.Visible = False
                    'no filtering option
                    cboProject.Visible = False
                    lblProject.Visible = False
                    cboEmployee.Visible = False
                    lblemp.Visible = False
                    cboTask.Visible = False
                    lblTask.Visible = False
                    'move the close and refresh buttons
                    btnSearchClose.Top = 75
                    btnShow.Top = 75
                    btnShow.Left = 275
                    uegbSearchBox.Height = 140
                    'hide the date button from tollbar
                    btnDates.Visible = False
                    'hide end
                    'Hide the Open and Save As menu under export excel
                    tsmiOpen.Visible = False
                    tsmiSaveAs.Visible = False
                    ' Without the arrow, the export button no longer drops down to the hidden Open
                    ' and Save As items.
                    btnExportExcel.ShowDropDownArrow = False

                Case 2
                    'Hide the Open and Save As menu under export excel
                    tsmiOpen.Visible = False
                    tsmiSaveAs.Visible = False
                    btnExportExcel.ShowDropDownArrow = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Records the grab point in box coordinates on a left press only. Other buttons leave ptmDown
    ''' as it was.
    ''' </summary>
    Private Sub uegbSearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ptmDown = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub uegbSearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                ' e.Location is relative to the box, which moves at each step, so adding its
                ' offset from the grab point keeps the same spot under the pointer. For example,
                ' grabbed at (20,10) with the pointer now at (25,12), the box shifts by (5,2) and
                ' the pointer is again at (20,10) inside it.
                uegbSearchBox.Location += e.Location - ptmDown
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows which project, task and employee filters apply. A combo counts only if it is enabled
    ''' and its SelectedValue differs from 0. Because And is used rather than AndAlso, SelectedValue
    ''' is read even for a disabled combo.
    ''' </summary>
    Private Sub lblFilteredBy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFilteredBy.Click
        Try
            Dim strMsg As String = ""
            If cboProject.Enabled And cboProject.SelectedValue <> 0 Then
                strMsg = "Project : " & cboProject.Text & vbCrLf
            End If
            If cboTask.Enabled And cboTask.SelectedValue <> 0 Then
                strMsg = strMsg & "Task : " & cboTask.Text & vbCrLf
            End If
            If cboEmployee.Enabled And cboEmployee.SelectedValue <> 0 Then
                ' The employee line is last and gets no trailing break. If no combo qualifies, the
                ' message box appears with empty text.
                strMsg = strMsg & "Employee : " & cboEmployee.Text
            End If
            MsgBox(strMsg, MsgBoxStyle.Information, "Additional Filter")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Empty handler, so the event is never cancelled and expanding or collapsing the box proceeds
    ''' as normal.
    ''' </summary>
    Private Sub uegbSearchBox_ExpandedStateChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles uegbSearchBox.ExpandedStateChanging

    End Sub

    ''' <summary>
    ''' Forwards to the export routine, whose own Try catches its errors. This outer Catch only sees
    ''' exceptions raised outside that inner Try.
    ''' </summary>
    Private Sub tsmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpen.Click
        Try
            wp_ExportToExcel_Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Forwards to wp_ExportToExcel_SaveAs. Any exception it lets escape is shown here.
    ''' </summary>
    Private Sub tsmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSaveAs.Click
        Try
            wp_ExportToExcel_SaveAs()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes grdReports to a timestamped .xls file in a fixed folder and opens it. For edition 1
    ''' it shows a message instead, and Exit Try jumps to the cursor reset after End Try.
    ''' </summary>
    Private Sub wp_ExportToExcel_Open()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 1 Then 'TimeTrackerXS
                MsgBox("This Option is available in higher editions." & vbCrLf & _
                       "Contact sales@vendor.example for more details.", MsgBoxStyle.Information, "TimeTracker")
                Exit Try
            End If

            ' An empty grid returns without creating a file. Exit Sub skips the final cursor line,
            ' so the cursor is reset by hand first.
            If grdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            Dim strAppPath As String
            Dim strPath As String
            Dim strReportName As String
            Dim strDate As String
            Dim strTime As String

            ' Date and time come from two separate Date.Now reads. Slashes and colons become
            ' underscores, so a time of 10:05:07 AM turns into 10_05_07 AM. Any other characters
            ' from the culture's formats pass through unchanged.
            strDate = Date.Now.ToShortDateString()
            strTime = Date.Now.ToLongTimeString()
            ' The report name is the selected tree node's text. With no node selected,
            ' SelectedNode is Nothing, and the resulting exception goes to the message box.
            strReportName = tvOrgReports.SelectedNode.Text
            strDate = strDate.Replace("/", "_")
            strTime = strTime.Replace(":", "_")

            strAppPath = "C:\Temp\TimeTracker"
            ' CreateDirectory also creates missing parent folders, so only the leaf folder needs
            ' the existence check.
            If Not Directory.Exists(strAppPath) Then
                Directory.CreateDirectory(strAppPath)
            End If

            ' The name pattern is TT_<report>_<date>_<time>.xls. The time to the second keeps
            ' repeated exports apart unless two fall within the same second.
            strPath = strAppPath & "\TT_" & strReportName & "_" & strDate & "_" & strTime & ".xls"

            ' The file has to exist before wp_OpenExcelDocument is given its path, hence this
            ' order.
            ExportExcel.Export(Me.grdReports, strPath)

            wp_OpenExcelDocument(strPath)

            strDate = Nothing
            strTime = Nothing
            strPath = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


End Class
