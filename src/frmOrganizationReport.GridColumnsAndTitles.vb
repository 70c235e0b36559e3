' Adjusts the organization report form's grid and the labels above it to the report type, which is
' read from the Tag of the node selected in tvOrgReports. The type code decides which band-0 grid
' columns are hidden, with lg_Edition deciding extra hides for some types. It also decides what
' goes into lblCustomTitle and lblFilteredBy. wp_ShowReport runs the filter query step, then the
' filter title, then the custom title, and the three previous-period menu handlers set both date
' pickers before calling it. Each method except the constructor catches its own exceptions and
' shows them in a critical TimeTracker message box, so a failure stops only the rest of that
' method.
Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Global Variables: Form Specific "

    Dim odt_Project As DataTable = New DataTable
    Dim odt_Task As DataTable = New DataTable
    Dim odt_Employee As DataTable = New DataTable

#End Region

#Region " Pivot Grid Code "


    ''' <summary>
    ''' Hides band-0 columns for the selected report type. The tag string is compared against
    ''' numeric Case values, so it is converted to a number and a tag of "9" reaches Case 9. With no
    ''' selected node or a non-numeric tag an exception is raised and caught below. Columns are
    ''' looked up by key, so the grid must already hold them, and any exception skips the hides
    ''' still left in that case. Types 1001, 31, 32, 62, 63 and any unlisted type hide nothing.
    ''' </summary>
    Private Sub wp_HideGridColumn()
        Dim strReportType As String
        Try
            strReportType = CStr(tvOrgReports.SelectedNode.Tag)
            Select Case strReportType
                ' Types 1 and 2 hide the same four ID columns, and only edition 2 also loses
                ' Remarks.
                Case 1
                    grdReports.DisplayLayout.Bands(0).Columns("lvType_syscID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("lvID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("rlID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("hllID").Hidden = True
                    If lg_Edition = 2 Then
                        grdReports.DisplayLayout.Bands(0).Columns("Remarks").Hidden = True
                    End If

                Case 2
                    grdReports.DisplayLayout.Bands(0).Columns("lvType_syscID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("lvID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("rlID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("hllID").Hidden = True
                    If lg_Edition = 2 Then
                        grdReports.DisplayLayout.Bands(0).Columns("Remarks").Hidden = True
                    End If
                Case 1001 'Admin Reports

                Case 4    'Daily Task Report
                    ' For the daily task (4) and project (9) reports, editions 2, 4 and 5 lose two
                    ' more columns while other editions keep them.
                    Select Case lg_Edition
                        Case 2, 4, 5
                            grdReports.DisplayLayout.Bands(0).Columns("Work").Hidden = True
                            grdReports.DisplayLayout.Bands(0).Columns("Sub Task").Hidden = True
                    End Select
                Case 9    'Project Report
                    Select Case lg_Edition
                        Case 2, 4, 5
                            grdReports.DisplayLayout.Bands(0).Columns("OT Hours").Hidden = True
                            grdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True
                    End Select
                ' Reports 10 and 11 hide the overtime and total cost columns only in editions 4
                ' and 5, then hide the four ID columns in every edition. For example, edition 4 on
                ' report 10 ends with seven hidden columns, while edition 2 ends with four.
                Case 10     'Unbilled Task Report
                    If lg_Edition = 4 Or lg_Edition = 5 Then
                        grdReports.DisplayLayout.Bands(0).Columns("OT Hours").Hidden = True
                        grdReports.DisplayLayout.Bands(0).Columns("OT Cost").Hidden = True
                        grdReports.DisplayLayout.Bands(0).Columns("Total Cost").Hidden = True
                    End If
                    grdReports.DisplayLayout.Bands(0).Columns("lvType_syscID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("lvID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("rlID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("hllID").Hidden = True
                Case 11  'Billing Report
                    If lg_Edition = 4 Or lg_Edition = 5 Then
                        grdReports.DisplayLayout.Bands(0).Columns("OT Hours").Hidden = True
                        grdReports.DisplayLayout.Bands(0).Columns("OT Cost").Hidden = True
                        grdReports.DisplayLayout.Bands(0).Columns("Total Cost").Hidden = True
                    End If
                    grdReports.DisplayLayout.Bands(0).Columns("lvType_syscID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("lvID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("rlID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("hllID").Hidden = True
                Case 7000    'Project Task Rates
                    If lg_Edition = 4 Or lg_Edition = 5 Then
                        grdReports.DisplayLayout.Bands(0).Columns("OT Hours").Hidden = True
                        grdReports.DisplayLayout.Bands(0).Columns("OT Cost").Hidden = True
                        grdReports.DisplayLayout.Bands(0).Columns("Total Cost").Hidden = True
                    End If
                ' Report 21 always hides lvType_syscID but keeps the other ID columns, and Status
                ' is hidden only in editions 4 and 5.
                Case 21   'Billed Report
                    grdReports.DisplayLayout.Bands(0).Columns("lvType_syscID").Hidden = True
                    If lg_Edition = 4 Or lg_Edition = 5 Then
                        grdReports.DisplayLayout.Bands(0).Columns("Status").Hidden = True
                    End If
                Case 22    'Paid Report
                    grdReports.DisplayLayout.Bands(0).Columns("lvID").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("empID").Hidden = True
                Case 31, 32 'Expense Detail and List Report

                Case 51     'Employee Master
                    grdReports.DisplayLayout.Bands(0).Columns("Joining Date").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("Leaving Date").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("Designation").Hidden = True
                Case 52 'Task Directory Report
                    grdReports.DisplayLayout.Bands(0).Columns("Forward Capture").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("Include In Work Hrs").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True
                Case 54 'Project Director
                    grdReports.DisplayLayout.Bands(0).Columns("Start Date").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("End Date").Hidden = True
                    grdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True
                Case 61     'TimeSheet Vs BreakTime
                    grdReports.DisplayLayout.Bands(0).Columns("PMID").Hidden = True
                Case 57 'TimeSheet Approved by each supervisor
                    If lg_Edition = 4 Or lg_Edition = 5 Then
                        grdReports.DisplayLayout.Bands(0).Columns("Needs Approval").Hidden = True
                    End If
                Case 62 'TimeSheet ( Billable/Non Billable Approver) Container
                Case 63

                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a field chooser only when the grid has rows, so an empty report opens nothing. A new
    ''' dialog is built on each click and owned by the form, so it stays in front of it. It is shown
    ''' modeless and lists columns from every band with check boxes, so the user can show again
    ''' columns that wp_HideGridColumn hid.
    ''' </summary>
    Private Sub tsbFieldChooser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFieldChooser.Click
        Try
            If grdReports.Rows.Count > 0 Then
                Dim ColumnChooser As New Infragistics.Win.UltraWinGrid.ColumnChooserDialog
                ColumnChooser.Owner = Me

                With ColumnChooser.ColumnChooserControl
                    .SourceGrid = grdReports
                    .CurrentBand = grdReports.DisplayLayout.Bands(0)
                    .Style = Infragistics.Win.UltraWinGrid.ColumnChooserStyle.AllColumnsWithCheckBoxes
                    .MultipleBandSupport = Infragistics.Win.UltraWinGrid.MultipleBandSupport.DisplayColumnsFromAllBands
                End With
                ColumnChooser.Show()

                ColumnChooser.Text = "Field Chooser"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Form Specific Code "

    ''' <summary>
    ''' The renderers are assigned after InitializeComponent because the toolstrip and both context
    ''' menus are created there. Each of the three gets its own ClsToolbarRenderer instance.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        tsOrgReport.Renderer = New ClsToolbarRenderer

        cmsDateFilter.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Rebuilds the report metadata in a fixed order: the filter query, then the filter label, then
    ''' the custom title label. The two label methods catch their own exceptions, so a failure
    ''' inside them does not stop the next step. The cursor is set back to the arrow after the Try,
    ''' so it is reset even when a step fails.
    ''' </summary>
    Private Sub wp_ShowReport()
        'this is the main function that needs to be added with the reports programable objects
        Me.Cursor = Cursors.WaitCursor
        Dim strReportType As String
        Try
            'Meta Data
            wp_SetFilterQuery()
            wp_SetFilterTitle()
            wp_SetCustomTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Sets the caption naming which date the pickers filter on. Its timesheet list matches the one
    ''' in wp_SetFilterTitle, so a type added to date filtering must go into both methods to keep
    ''' the two labels in step. For example, tag "31" gives "Expense Date" and tag "51" gives an
    ''' empty caption.
    ''' </summary>
    Private Sub wp_SetCustomTitle()
        Dim strReportType As String
        Try
            strReportType = CStr(tvOrgReports.SelectedNode.Tag)
            Select Case strReportType

                Case 1001, 4, 5, 6, 9, 21, 63, 7000, 8001, 8002
                    lblCustomTitle.Text = "Timesheet Date"
                Case 31, 32
                    lblCustomTitle.Text = "Expense Date"
                Case Else
                    lblCustomTitle.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Builds the lblFilteredBy text from the report type, the two date pickers and the three
    ''' filter combos. The tag is converted with CLng here, so a non-numeric tag throws before any
    ''' assignment and the label keeps its previous text.
    ''' </summary>
    Private Sub wp_SetFilterTitle()

        Me.Cursor = Cursors.WaitCursor
        Dim strReportType As Long

        Try
            strReportType = CLng(tvOrgReports.SelectedNode.Tag)
            Select Case strReportType
                ' Types listed here get no date wording, whatever the pickers show.
                Case 7, 8, 22, 41, 51, 52, 53, 54, 55, 56, 57, 58, 61, 62, 9000, 9001
                    lblFilteredBy.Text = ""
                ' Report types in neither list, such as 1, 2, 10 and 11, clear the label text
                ' before the " + " step.
                Case Else
                    Select Case strReportType

                        Case 1001, 4, 5, 6, 9, 21, 63, 7000, 8001, 8002
                            ' The checked states of the two pickers choose one of four texts. For
                            ' example, with only the To picker checked, report 31 gets "Expense
                            ' date till " plus the To date in short-date form. With neither picker
                            ' checked, the text becomes "All Timesheets" or "All Expenses".
                            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                                lblFilteredBy.Text = "TimeSheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                            ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                                lblFilteredBy.Text = "TimeSheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                            ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                                lblFilteredBy.Text = "TimeSheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                            Else
                                lblFilteredBy.Text = "All Timesheets"
                            End If
                        Case 31, 32
                            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                                lblFilteredBy.Text = "Expense date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                            ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                                lblFilteredBy.Text = "Expense date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                            ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                                lblFilteredBy.Text = "Expense date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                            Else
                                lblFilteredBy.Text = "All Expenses"
                            End If
                        Case Else
                            lblFilteredBy.Text = ""

                    End Select

            End Select

            ' At most one " + " is appended, because of the ElseIf chain: it is added for the
            ' first enabled combo with a non-zero value, checked in the order project, task,
            ' employee. And does not short-circuit, so SelectedValue is read even for a disabled
            ' combo. For example, report 51 with a project chosen ends with the label " + ".
            If cboProject.Enabled And cboProject.SelectedValue <> 0 Then
                lblFilteredBy.Text = lblFilteredBy.Text & " + "
            ElseIf cboTask.Enabled And cboTask.SelectedValue <> 0 Then
                lblFilteredBy.Text = lblFilteredBy.Text & " + "
            ElseIf cboEmployee.Enabled And cboEmployee.SelectedValue <> 0 Then
                lblFilteredBy.Text = lblFilteredBy.Text & " + "
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills both pickers with the start and end dates given by clsApp.DatePeriod.Previous.Week and
    ''' reruns the report. Checking both pickers makes wp_SetFilterTitle use its "for the period"
    ''' wording. If any step throws, the report is not rerun, and the cursor is still reset
    ''' afterwards.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtstartDate As Date
            Dim dtendDate As Date
            Call clsApp.DatePeriod.Previous.Week(dtstartDate, dtendDate)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtstartDate
            dtpToDate.Value = dtendDate

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Works like the previous-week handler, but takes its range from
    ''' clsApp.DatePeriod.Previous.Month.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtstartDate As Date
            Dim dtendDate As Date
            Call clsApp.DatePeriod.Previous.Month(dtstartDate, dtendDate)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = dtstartDate
            dtpToDate.Value = dtendDate

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works like the previous-week handler, but takes its range from
    ''' clsApp.DatePeriod.Previous.Year.
    ''' </summary>
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtstartDate As Date
            Dim dtendDate As Date
            Call clsApp.DatePeriod.Previous.Year(dtstartDate, dtendDate)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True


            dtpFromDate.Value = dtstartDate
            dtpToDate.Value = dtendDate

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
