' Drives the report side of the organisation MIS form: the tree node chosen in tvOrgMIS carries a
' numeric tag that selects the report, and that tag decides the caption text, whether date filters
' apply and what the zoom dialog receives. Quick date menu items set both date pickers and then
' run wp_ShowReport, which sets the title, runs the filter query, lays out the grid and writes the
' filter caption, in that order. The chart image can be saved as a PNG and opened, and the grid
' columns get fixed widths and alignments.
Imports System.Management
Imports System.Drawing.Imaging

Partial Public Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Windows Form Designer generated code "

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        tsOrgMIS.Renderer = New ClsToolbarRenderer
        cmsDateFilter.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer

    End Sub

#End Region

#Region " Global Declaration "

    ''' <summary>
    ''' Handed to frmMISEnlarge as its DataTable when the chart is zoomed, so the dialog shows
    ''' whatever rows this field holds at that moment.
    ''' </summary>
    Private odt_Table As New DataTable

#End Region

#Region " CheckRights "
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 skips the rights lookup entirely, leaving wb_Export as it was.
            If ObjectForm.gl_ProfileID <> -1 Then
                Call gp_CheckModuleRights(22, wb_Export)
                If wb_Export = False Then
                Else
                    If wb_Export = True Then
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " Add Table Style "
    Private Sub wp_AddTableStyles()
        Try
            ' Assumes the grid already has at least three columns; with fewer, Columns(n) throws
            ' and the error is shown in the message box rather than propagated.
            With grdOrgMIS
                ' These widths (150, 100, 90) are replaced by 180, 70, 70 in wp_SetGirdInterface
                ' whenever that runs on a grid with rows.
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Width = 100
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).Width = 90
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " CloseSearch Method "
    ''' <summary>
    ''' Close Search Button click: close search interface 
    ''' </summary>
    ''' <param name="sender">The Base Object that fires the event</param>
    ''' <param name="e">The Event Arguments</param>
    ''' <remarks>This function clear previous values the form deafult status</remarks>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        ' Only the search panel's visibility changes here; any values typed into it stay in place
        ' and reappear when the panel is shown again.
        Cursor = Cursors.WaitCursor
        Try
            'search close
            uegbCustomSearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Zoom Click "
    Private Sub tsbZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZoom.Click
        Cursor = Cursors.WaitCursor
        Dim wl_DataLoadType As String
        Dim frmDia As frmMISEnlarge

        Try

            ' A node without a selection makes SelectedNode Nothing, so reading Tag throws and the
            ' handler reports it in the message box.
            wl_DataLoadType = CType(tvOrgMIS.SelectedNode.Tag, String)

            Select Case wl_DataLoadType

                ' The string tag is compared with the number 0 under VB's conversion rules, so a
                ' tag of "0" opens no dialog, and a non-numeric tag throws and is reported.
                Case 0

                Case Else

                    ' The dialog receives the same title, data, tag and export permission as this
                    ' form, with the export flag mirroring the toolbar button so the enlarged view
                    ' allows PNG export only when this form does.
                    frmDia = New frmMISEnlarge
                    frmDia.LoadType = "My"
                    frmDia.pCanExportToPng = tsbExportToPng.Enabled
                    frmDia.pTitle = lblGrdName.Text
                    frmDia.DataTable = odt_Table
                    frmDia.Tags = wl_DataLoadType
                    frmDia.ShowDialog()
                    ' ShowDialog does not dispose a modal form on close, so it is disposed
                    ' explicitly once the user dismisses it.
                    frmDia.Dispose()

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Show Report "
    Private Sub wp_ShowReport()
        ' Order matters: the custom title and filter query come first, the grid layout needs the
        ' rows those steps produce, and the filter caption is written last from the current picker
        ' states.
        Cursor = Cursors.WaitCursor
        Try
            Call wp_SetCustomTitle()
            Call wp_SetFilterQuery()
            Call wp_SetGirdInterface()
            Call wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Set Custom Title"
    Private Sub wp_SetCustomTitle()
        Dim wl_DataLoadType As String
        Try
            wl_DataLoadType = CType(tvOrgMIS.SelectedNode.Tag, String)

            Select Case wl_DataLoadType

                ' Tags are matched as strings here, so "1", "2" and "4" pick the timesheet label
                ' and "3" the expense label; a tag such as "01" falls through to the empty title.
                Case CType(1, String), CType(2, String), CType(4, String) 'timesheet
                    lblCustomTitle.Text = "Timesheet Date"
                Case CType(3, String) 'expense
                    lblCustomTitle.Text = "Expense Date"
                Case Else
                    lblCustomTitle.Text = ""
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
#Region " Set Filter Title "
    Private Sub wp_SetFilterTitle()
        ' Sets the wait cursor again because wp_SetGirdInterface, run just before inside
        ' wp_ShowReport, has already reset it to the arrow.
        Cursor = Cursors.WaitCursor
        Dim wl_DataLoadType As Long
        Try

            ' CLng converts the tag numerically, unlike wp_SetCustomTitle's string match; a tag
            ' outside 0 to 4 and 1000, 2000, 3000 matches no case and leaves the previous caption
            ' on screen.
            wl_DataLoadType = CLng(tvOrgMIS.SelectedNode.Tag)

            Select Case wl_DataLoadType

                ' Tags 0, 1000, 2000 and 3000 are the reports for which the quick date handlers
                ' refuse a date filter, so their caption is cleared.
                Case 0, 1000, 2000, 3000 'organisation
                    lblFilteredBy.Text = ""

                Case 1
                    'timesheet
                    'If dates in our report are selected 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        ' Each report builds the caption from the four Checked combinations of the
                        ' two pickers, e.g. tag 3 with only the from-picker checked on a short
                        ' date of 01/02 gives "Expense date from 01/02".
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else  'neither from nor to date is selected
                        ' Tags 1 and 4 produce the same texts, including this unfiltered one,
                        ' while tag 2 differs only here with "task summary".
                        lblFilteredBy.Text = "All timesheet project summary"
                    End If

                Case 2
                    'timesheet
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else  'neither from nor to date is selected
                        lblFilteredBy.Text = "All timesheet task summary"
                    End If

                Case 3
                    'Expense 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Expense date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else  'neither from nor to date is selected
                        lblFilteredBy.Text = "All expenses"
                    End If

                Case 4
                    'Weekwise Timesheet
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else  'neither from nor to date is selected
                        lblFilteredBy.Text = "All timesheet project summary"
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " SetGirdInterface "
    Private Sub wp_SetGirdInterface()
        Cursor = Cursors.WaitCursor
        Try

            ' The bold header font is set even for an empty grid, so headers look the same whether
            ' or not the query returned rows.
            grdOrgMIS.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            ' Column sizing is skipped when there are no rows, leaving whatever widths were last
            ' applied.
            If grdOrgMIS.Rows.Count > 0 Then

                With grdOrgMIS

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
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Export to Png Method "
    Private Sub tsbExportToPng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToPng.Click
        'save chart as png
        Cursor = Cursors.WaitCursor
        Try
            ' wp_ExportToPng reports its own errors, so this outer handler only catches what
            ' escapes that method.
            wp_ExportToPng()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ExportToPng()
        Try
            ' Limits the save dialog to the PNG type so the chosen file name matches the format
            ' written below.
            sfd_MIS.Filter = "PNG (*.png)|*.png"

            If sfd_MIS.ShowDialog(Me) = DialogResult.OK Then
                'this is must
                Using odn_Bitmap As Bitmap = ucOrgMIS.Image.Clone()
                    'make transparent
                    odn_Bitmap.MakeTransparent(Color.White)
                    'save as png
                    odn_Bitmap.Save(sfd_MIS.FileName, ImageFormat.Png)
                End Using

                MsgBox("MIS Save Sucessfully! FileName : - " & sfd_MIS.FileName, MsgBoxStyle.Information, "TimeTracker")
                ' The file is opened only after the success message is dismissed, since MsgBox
                ' blocks until then.
                Call wp_openimage(sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_openimage(ByVal File As String)
        Try
            Dim wl_Process As New Process
            Dim wl_StartInfo As New ProcessStartInfo
            wl_StartInfo.FileName = File
            ' Shell execution lets Windows open the file with whatever program is associated with
            ' its extension, and the window style asks for that program to start maximised.
            wl_StartInfo.UseShellExecute = True
            wl_StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            wl_Process.StartInfo = wl_StartInfo
            ' Process.Start can return Nothing when the shell reuses an existing process; Using
            ' accepts Nothing, and disposing the returned object only releases this form's handle
            ' without closing the viewer.
            Using wl_Started As Process = Process.Start(wl_StartInfo)
            End Using
            wl_Process.Dispose()
            wl_StartInfo = Nothing
            ' Forces a garbage collection after the process objects are released.
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

  
#Region " Previous Week "
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        Dim wln_FromDate As Date
        Dim wln_ToDate As Date
        Cursor = Cursors.WaitCursor
        Try
            ' The period bounds are read from the two variables after this call and copied into
            ' the pickers.
            clsApp.DatePeriod.Previous.Week(wln_FromDate, wln_ToDate)
            ' Both pickers are checked before their values are set, so wp_SetFilterTitle later
            ' builds the "for the period ... To ..." caption.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wln_FromDate
            dtpToDate.Value = wln_ToDate
            ' The pickers are updated even when no report is selected or the report takes no
            ' dates, so the chosen period stays in place for the next report run.
            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", vbExclamation, "TimeTracker")
            Else
                Dim DataLoadType As Object = tvOrgMIS.SelectedNode.Tag
                ' The tag is compared late-bound as an Object against each excluded report number;
                ' any other tag, including 1 to 4, runs the report with the new dates.
                If DataLoadType = 0 OrElse DataLoadType = 1000 OrElse DataLoadType = 2000 OrElse DataLoadType = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", vbExclamation, "TimeTracker")
                Else
                    wp_ShowReport()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Dim wln_FromDate As Date
        Dim wln_ToDate As Date
        Cursor = Cursors.WaitCursor
        Try
            ' Same flow as the previous-week handler, with the previous month supplying both
            ' bounds.
            clsApp.DatePeriod.Previous.Month(wln_FromDate, wln_ToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wln_FromDate
            dtpToDate.Value = wln_ToDate
            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", vbExclamation, "TimeTracker")
            Else
                Dim DataLoadType As Object = tvOrgMIS.SelectedNode.Tag
                If DataLoadType = 0 OrElse DataLoadType = 1000 OrElse DataLoadType = 2000 OrElse DataLoadType = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", vbExclamation, "TimeTracker")
                Else
                    wp_ShowReport()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Dim wln_FromDate As Date
        Dim wln_ToDate As Date
        Cursor = Cursors.WaitCursor
        Try
            ' Same flow as the previous-week handler, with the previous year supplying both
            ' bounds.
            clsApp.DatePeriod.Previous.Year(wln_FromDate, wln_ToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wln_FromDate
            dtpToDate.Value = wln_ToDate
            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", vbExclamation, "TimeTracker")
            Else
                Dim DataLoadType As Object = tvOrgMIS.SelectedNode.Tag
                If DataLoadType = 0 OrElse DataLoadType = 1000 OrElse DataLoadType = 2000 OrElse DataLoadType = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", vbExclamation, "TimeTracker")
                Else
                    wp_ShowReport()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Current Today "
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Dim wln_FromDate As Date
        Dim wln_ToDate As Date
        Cursor = Cursors.WaitCursor
        Try
            ' Today's period fills both pickers, so the caption shows the same short date on both
            ' sides of "To" whenever the two bounds fall on one day.
            clsApp.DatePeriod.Current.Today(wln_FromDate, wln_ToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wln_FromDate
            dtpToDate.Value = wln_ToDate
            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", vbExclamation, "TimeTracker")
            Else
                Dim DataLoadType As Object = tvOrgMIS.SelectedNode.Tag
                If DataLoadType = 0 OrElse DataLoadType = 1000 OrElse DataLoadType = 2000 OrElse DataLoadType = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", vbExclamation, "TimeTracker")
                Else
                    wp_ShowReport()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Dim wln_FromDate As Date
        Dim wln_ToDate As Date
        Cursor = Cursors.WaitCursor
        Try
            ' Same flow as the previous-week handler, using the current week's bounds.
            clsApp.DatePeriod.Current.Week(wln_FromDate, wln_ToDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wln_FromDate
            dtpToDate.Value = wln_ToDate
            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", vbExclamation, "TimeTracker")
            Else
                Dim DataLoadType As Object = tvOrgMIS.SelectedNode.Tag
                ' Excluded reports get a warning instead of a rerun, but the pickers keep the week
                ' just set.
                If DataLoadType = 0 OrElse DataLoadType = 1000 OrElse DataLoadType = 2000 OrElse DataLoadType = 3000 Then
                    MsgBox("Date Filter option is not available for selected report", vbExclamation, "TimeTracker")
                Else
                    wp_ShowReport()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region
End Class
