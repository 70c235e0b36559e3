' Handles toolbar and menu events on the MIS form: opening the selected report in an enlarged
' modal view, hiding the custom search panel, and re-running the selected report for a preset date
' range. Each date menu item asks clsApp.DatePeriod for a from/to pair and writes it into the two
' date pickers, marking them checked. It then calls wp_ShowReport, which sets the titles, the
' filter query and the grid layout in a fixed order. The zoom and date handlers take the report's
' identity from the Tag of the selected tree node, and a few tag values block date filtering. Each
' event handler shows a wait cursor, reports any exception in a critical message box, then
' restores the arrow cursor.
Option Explicit On


Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Local Variable"

#End Region

    ''' <summary>
    ''' Opens the report chosen in tvMyMIS in a frmMISEnlarge dialog, handing it the current table,
    ''' title and tag. Because the Catch absorbs any exception, control still reaches the cursor
    ''' reset after an error.
    ''' </summary>
    Private Sub tsbZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lNotesText As String

            ' The node Tag is read as a string here and is passed unchanged to the dialog's Tags
            ' property below. With no node selected, this line throws, and the Catch shows the
            ' error message.
            lNotesText = CStr(tvMyMIS.SelectedNode.Tag)
            ' The string is compared with a number, so VB converts it to a numeric value first. A
            ' Tag of "0" therefore opens nothing. A Tag that is not numeric raises a conversion
            ' error, which the Catch reports.
            If lNotesText <> 0 Then
                Dim lfrmMISEnlarge As New frmMISEnlarge
                lfrmMISEnlarge.LoadType = "My"
                ' Export to PNG in the dialog follows the toolbar button, so it is allowed only
                ' when tsbExportToPng is currently enabled on this form.
                lfrmMISEnlarge.pCanExportToPng = tsbExportToPng.Enabled
                lfrmMISEnlarge.pTitle = lblGrdName.Text
                lfrmMISEnlarge.DataTable = odt_Table
                lfrmMISEnlarge.Tags = lNotesText
                lfrmMISEnlarge.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is released
                ' here once the modal call returns.
                lfrmMISEnlarge.Dispose()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Hiding the custom search group box only changes its visibility. Its child controls keep
    ''' whatever values they held and are still there when it is shown again.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbCustomSearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Rebuilds the displayed report by calling four steps in order. If an exception reaches this
    ''' Try, the remaining steps are skipped and the message is shown instead.
    ''' </summary>
    Private Sub wp_ShowReport()
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_SetCustomTitle()
            wp_SetFilterQuery()
            ' Layout is applied after wp_SetFilterQuery, so the column widths act on the grid as
            ' that call leaves it.
            wp_SetGirdInterface()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Styles the grid: it sets a bold header font and gives the first three columns fixed widths
    ''' and alignment.
    ''' </summary>
    Private Sub wp_SetGirdInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The header font is set on every call, even when the grid has no rows.
            Me.grdMyMIS.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)

            ' Columns are sized only when the grid has at least one row. Indexing columns 0 to 2
            ' needs three columns; with fewer, an out-of-range exception is caught and shown.
            If grdMyMIS.Rows.Count > 0 Then
                With grdMyMIS
                    ' The first column is wider and left-aligned, while columns 1 and 2 are narrow
                    ' and centred. For example, the three columns span 180 + 70 + 70 = 320 pixels.
                    .Columns.Item(0).Width = 180
                    .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns.Item(1).Width = 70
                    .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                    .Columns.Item(2).Width = 70
                    .Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Item(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Date Filters"

    ''' <summary>
    ''' Sets the pickers to the previous week and, if the selected report accepts dates, re-runs it.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            ' lFromDate and lToDate are filled by this call, since they are read straight after
            ' it.
            clsApp.DatePeriod.Previous.Week(lFromDate, lToDate)
            ' Checking both pickers comes before setting their values. The pickers are updated
            ' even when a guard below then stops the refresh, so a blocked report leaves the new
            ' range on screen.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            ' Without a selected node, the Tag read below would fail, so the user is asked to pick
            ' a report and the handler stops here.
            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            ' The Tag is compared with integer cases. For a Tag of 0, 1000, 2000 or 3000, a
            ' message is shown and the report is not re-run. Any other value reaches
            ' wp_ShowReport.
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence as the previous-week handler, using the previous month's range from
    ''' clsApp.DatePeriod.Previous.Month.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Previous.Month(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the previous year's range.
    ''' </summary>
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Previous.Year(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            ' The same excluded tag set as in the other date handlers. A change to which reports
            ' accept dates must be repeated in every handler, including the all-dates one.
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select


            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with both bounds taken from clsApp.DatePeriod.Current.Today.
    ''' </summary>
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Current.Today(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select


            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the current week's range.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Current.Week(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the current month's range.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Current.Month(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the current year's range.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Current.Year(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the next week's range from clsApp.DatePeriod.Next.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Next.Week(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the next month's range.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Next.Month(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same sequence, with the next year's range.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Dim lFromDate, lToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Next.Year(lFromDate, lToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = lFromDate
            dtpToDate.Value = lToDate

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select


            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Removes the date range instead of setting one, then applies the same report guards and
    ''' refresh as the period handlers.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the Checked state is cleared. The picker Values keep the last range, so
            ' choosing a period later overwrites them anyway.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

            If IsNothing(tvMyMIS.SelectedNode) Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            ' Even when a report is excluded here, both pickers have already been unchecked above.
            Select Case tvMyMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
            End Select


            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
