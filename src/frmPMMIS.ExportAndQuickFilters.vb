' Handles the MIS form's date-range quick filters, the draggable custom-search panel, chart zoom
' and PNG export. Each date menu item gets a from/to pair from clsApp.DatePeriod through ByRef
' outputs, ticks both date pickers and writes the range into them. The next-month, next-year and
' all items also check the selected tree node's Tag and, if the report accepts dates, call
' wp_ShowReport; the quick-menu items only change the pickers. The field lp is shared by the
' panel's MouseDown and MouseMove handlers, and odt_Table is handed to the enlarged chart window.
Imports System.IO
Imports System.IO.Path

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinTabControl

Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Partial Class frmPMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Variable"
    ''' <summary>
    ''' Only read in this part of the class, by tsbZoom_Click, which passes it to frmMISEnlarge as
    ''' that window's DataTable, so the zoomed view shows whatever rows this table holds at the
    ''' time.
    ''' </summary>
    Dim odt_Table As New DataTable
    ''' <summary>
    ''' The cursor position inside uegbCustomSearch at the moment the left button went down;
    ''' MouseMove measures every later position against it to get the drag offset.
    ''' </summary>
    Private lp As Point

#End Region

#Region "Events"

    ''' <summary>
    ''' The pickers are updated before the report check, so if no node is selected or the report
    ''' rejects dates, they still keep the new next-month range; only the wp_ShowReport call is
    ''' skipped.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(sender As System.Object, e As System.EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Next.Month(dtFrom, dtTo)

            ' Both pickers must be checked for their values to count as an active bound; the All
            ' handlers clear these flags to remove the bounds instead.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo

            ' tags is untyped, so comparing it with the numeric literals relies on late-bound
            ' conversion of the node's Tag. Tags 0, 1000, 2000 and 3000 are refused, and Exit Try
            ' still reaches the cursor reset after End Try.
            Dim tags
            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            Else
                tags = tvPMMIS.SelectedNode.Tag
                If tags = 0 OrElse tags = 1000 OrElse tags = 2000 OrElse tags = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If
            End If
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works like tsmiNextMonth_Click, with a year-long range from DatePeriod.Next.Year.
    ''' </summary>
    Private Sub tsmiNextYear_Click(sender As System.Object, e As System.EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date


            clsApp.DatePeriod.Next.Year(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo

            Dim tags

            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            Else
                tags = tvPMMIS.SelectedNode.Tag
                If tags = 0 OrElse tags = 1000 OrElse tags = 2000 OrElse tags = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If
            End If
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecking both pickers drops the date bounds, so the rerun report covers all dates. The
    ''' same report check as the next-month handler applies.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(sender As System.Object, e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

            Dim tags
            If tvPMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            Else
                tags = tvPMMIS.SelectedNode.Tag
                If tags = 0 OrElse tags = 1000 OrElse tags = 2000 OrElse tags = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If
            End If
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Each click toggles the panel. When it is shown, it is expanded and placed near the toolbar.
    ''' </summary>
    Private Sub tsmiCustom_Click(sender As System.Object, e As System.EventArgs) Handles tsmiCustom.Click
        Try
            uegbCustomSearch.Visible = Not uegbCustomSearch.Visible
            If uegbCustomSearch.Visible Then
                uegbCustomSearch.Expanded = True
                ' x is 950 pixels left of the toolbar's right edge, and y is 10 pixels below its
                ' top. For example, a toolbar with Right 1200 and Top 0 puts the panel at (250,
                ' 10).
                Me.uegbCustomSearch.Location = New Point(tsPMMIS.Right - 950, tsPMMIS.Top + 10)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only a left-button press records the anchor, so a drag started with another button leaves lp
    ''' unchanged.
    ''' </summary>
    Private Sub uegbCustomSearch_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                lp = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' e.Location is relative to the panel, and the panel moves with each event, so the offset from
    ''' the fixed anchor is the distance moved since the last event. For example, pressing at (20,5)
    ''' and moving to (30,8) shifts the panel by (10,3).
    ''' </summary>
    Private Sub uegbCustomSearch_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                uegbCustomSearch.Location += (e.Location - lp)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only hides the panel. Its picker values and location stay as they were for the next time
    ''' tsmiCustom shows it.
    ''' </summary>
    Private Sub btnSearchClose_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbCustomSearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' InitializeComponent has to run first because it creates the toolstrip and the two context
    ''' menus that get the ClsToolbarRenderer here.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Me.tsPMMIS.Renderer = New ClsToolbarRenderer
        Me.cmsDateFilter.Renderer = New ClsToolbarRenderer
        Me.cmsQuickDateQ.Renderer = New ClsToolbarRenderer
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' If no node is selected, reading SelectedNode.Tag throws, and the Catch reports the error. A
    ''' tag of 0 opens nothing. The modal window gets the export permission from this form's PNG
    ''' button state, and Using disposes it after it closes.
    ''' </summary>
    Private Sub tsbZoom_Click(sender As System.Object, e As System.EventArgs) Handles tsbZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim tags As String
            tags = tvPMMIS.SelectedNode.Tag
            ' tags is a String here, so the comparison with 0 converts it at run time; a tag that
            ' is not numeric throws and is reported by the Catch.
            If tags = 0 Then Exit Try
            Using frmChart As New frmMISEnlarge
                frmChart.LoadType = "My"
                frmChart.pCanExportToPng = Me.tsbExportToPng.Enabled
                frmChart.pTitle = Me.lblGrdName.Text
                frmChart.DataTable = odt_Table
                frmChart.Tags = tags
                frmChart.ShowDialog()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbExportToPng_Click(sender As System.Object, e As System.EventArgs) Handles tsbExportToPng.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_ExportToPng()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Setting the filter on each call limits the save dialog to PNG files. If the user cancels,
    ''' nothing is written or opened.
    ''' </summary>
    Private Sub wp_ExportToPng()
        Try
            Me.sfd_MIS.Filter = "PNG (*.png)|*.png"
            If Me.sfd_MIS.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim var As Image
                ' Working on a clone means MakeTransparent and the Using disposal affect only the
                ' copy, never the image the chart is showing.
                var = Me.ucPMMIS.Image.Clone
                ' CType throws if the clone is not a Bitmap, and the outer Catch reports it.
                Using bmp As Bitmap = CType(var, Bitmap)
                    ' Every white pixel becomes transparent in the saved file, including the chart
                    ' background.
                    bmp.MakeTransparent(Color.White)

                    bmp.Save(Me.sfd_MIS.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End Using
                MsgBox("MIS Save Sucessfully! FileName : - " & Me.sfd_MIS.FileName, MsgBoxStyle.Information, "TimeTracker")
                ' Opens the file only after Save has returned, so the viewer reads a finished
                ' file.
                Call wp_openimage(Me.sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the file through the shell, so Windows starts whatever program is associated with
    ''' .png, with a maximized window.
    ''' </summary>
    Private Sub wp_openimage(ByVal File As String)
        Try
            Dim p As Process = New Process()
            Dim startinfo As ProcessStartInfo = New ProcessStartInfo()

            startinfo.FileName = File
            startinfo.UseShellExecute = True
            startinfo.WindowStyle = ProcessWindowStyle.Maximized

            p.StartInfo = startinfo
            ' Process.Start may return Nothing when the shell hands the file to a program that is
            ' already running; a Using on Nothing is allowed. Disposing the handle does not close
            ' the viewer.
            Using started As Process = Process.Start(startinfo)
            End Using

            p.Dispose()
            startinfo = Nothing

            GC.Collect()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The quick-menu handlers from here on only set the pickers. They neither check the selected
    ''' report nor call wp_ShowReport, so the grid is not refreshed by them.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Previous.Week(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousMonth_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Previous.Month(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousYear_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Previous.Year(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Both outputs come from DatePeriod.Current.Today, so the range is whatever span that helper
    ''' returns for the current day.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Current.Today(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentWeek_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Current.Week(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentMonth_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date

            clsApp.DatePeriod.Current.Month(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentYear_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date


            clsApp.DatePeriod.Current.Year(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextWeek_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date


            clsApp.DatePeriod.Next.Week(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextMonth_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date


            clsApp.DatePeriod.Next.Month(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextYear_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date
            Dim dtTo As Date


            clsApp.DatePeriod.Next.Year(dtFrom, dtTo)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears both date bounds without rerunning the report, unlike tsmiDateFilteAll_Click.
    ''' </summary>
    Private Sub tsmiQAll_Click(sender As System.Object, e As System.EventArgs) Handles tsmiQAll.Click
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
    ''' The handler never sets e.Cancel, so every expand or collapse of the panel goes ahead.
    ''' </summary>
    Private Sub uegbCustomSearch_ExpandedStateChanging(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles uegbCustomSearch.ExpandedStateChanging

    End Sub

#End Region

End Class
