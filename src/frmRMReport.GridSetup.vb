' Sets up and drives a report grid window. The constructor styles the toolbars,
' wp_SetGridInterface fixes the look of grdReports, and wp_CheckRightsOnLoad controls Excel
' export. wp_HideGridColumn hides columns based on the Tag of the node selected in tvRMReports and
' on lg_Edition. Menu toggles switch row filtering, group-by view and row summaries on the grid,
' keeping each item's check mark in step with the grid setting. Quick-date items fill dtpfromdate
' and dtptodate from clsApp.DatePeriod before calling wp_ShowReport. Every method except the
' constructor catches its own exceptions and shows them in a TimeTracker message box.
Partial Public Class frmRMReport

    Inherits System.Windows.Forms.Form
    Implements IMaster

    Private odt_Employee As New DataTable

#Region "Custom Methods"

    Private Sub wp_CheckRightsOnLoad()

        Try

            ' gp_CheckModuleRights is given module 50 and the wb_Export flag, and the flag is read
            ' right after this call to set the export button.
            gp_CheckModuleRights(50, wb_Export)

            ' Together the two branches copy the flag onto btnExportExcel.Enabled; if the rights
            ' call throws, the button keeps whatever state it already had.
            If wb_Export = False Then
                btnExportExcel.Enabled = False

            ElseIf wb_Export = True Then
                btnExportExcel.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Hides columns in band 0 of grdReports by report type, plus further columns when lg_Edition
    ''' is 4 or 5. It only ever sets Hidden to True, so nothing here makes a column visible again.
    ''' </summary>
    Private Sub wp_HideGridColumn()

        Dim ls_ReportType As String

        Try

            ' The Tag becomes a string while the Case labels are numbers, and VB compares them
            ' numerically, so a Tag of "10" matches Case 10. A Tag that cannot be read as a
            ' number, or having no selected node, throws and lands in the Catch.
            ls_ReportType = Convert.ToString(tvRMReports.SelectedNode.Tag)

            Select Case ls_ReportType

                Case 1

                    With grdReports.DisplayLayout.Bands(0)
                        ' Columns.Item throws when a key is not among the bound columns, and the
                        ' Catch then skips every later hide in the same case, so each named column
                        ' must exist for that report type.
                        .Columns.Item("lvType_syscID").Hidden = True
                        .Columns.Item("lvID").Hidden = True
                        .Columns.Item("rlID").Hidden = True
                        .Columns.Item("hllID").Hidden = True
                    End With

                Case 2

                    With grdReports.DisplayLayout.Bands(0)
                        .Columns.Item("lvType_syscID").Hidden = True
                        .Columns.Item("lvID").Hidden = True
                        .Columns.Item("rlID").Hidden = True
                        .Columns.Item("hllID").Hidden = True
                    End With

                ' This type, like 51 to 54 and any unlisted type, leaves column visibility as it
                ' is.
                Case 1001

                Case 4

                    With grdReports.DisplayLayout.Bands(0)
                        ' For report type 4 the edition decides everything; with any edition other
                        ' than 4 or 5 no column is hidden.
                        Select Case lg_Edition
                            Case 4, 5
                                .Columns.Item("Work").Hidden = True
                                .Columns.Item("Sub Task").Hidden = True
                        End Select

                    End With

                Case 9

                    With grdReports.DisplayLayout.Bands(0)
                        ' Report type 9 follows the same rule as type 4 but hides OT Hours and
                        ' Notes instead.
                        Select Case lg_Edition
                            Case 4, 5
                                .Columns.Item("OT Hours").Hidden = True
                                .Columns.Item("Notes").Hidden = True
                        End Select

                    End With


                Case 10

                    With grdReports.DisplayLayout.Bands(0)
                        ' Types 10 and 11 share identical logic: the four key columns are hidden
                        ' for every edition, and the three OT and cost columns only for editions 4
                        ' and 5.
                        .Columns.Item("lvType_syscID").Hidden = True
                        .Columns.Item("lvID").Hidden = True
                        .Columns.Item("rlID").Hidden = True
                        .Columns.Item("hllID").Hidden = True

                        If lg_Edition = 4 Or lg_Edition = 5 Then
                            .Columns.Item("OT Hours").Hidden = True
                            .Columns.Item("OT Cost").Hidden = True
                            .Columns.Item("Total Cost").Hidden = True
                        End If
                    End With


                Case 11

                    With grdReports.DisplayLayout.Bands(0)
                        .Columns.Item("lvType_syscID").Hidden = True
                        .Columns.Item("lvID").Hidden = True
                        .Columns.Item("rlID").Hidden = True
                        .Columns.Item("hllID").Hidden = True

                        If lg_Edition = 4 Or lg_Edition = 5 Then
                            .Columns.Item("OT Hours").Hidden = True
                            .Columns.Item("OT Cost").Hidden = True
                            .Columns.Item("Total Cost").Hidden = True
                        End If

                    End With


                Case 7000

                    With grdReports.DisplayLayout.Bands(0)
                        ' Unlike types 10 and 11, type 7000 leaves the key columns alone and hides
                        ' only the OT and cost columns, and only for editions 4 and 5.
                        If lg_Edition = 4 Or lg_Edition = 5 Then
                            .Columns.Item("OT Hours").Hidden = True
                            .Columns.Item("OT Cost").Hidden = True
                            .Columns.Item("Total Cost").Hidden = True
                        End If
                    End With


                Case 21

                    With grdReports.DisplayLayout.Bands(0)
                        .Columns.Item("lvType_syscID").Hidden = True
                        ' The single-line If covers only Status; lvType_syscID above is hidden for
                        ' every edition.
                        If lg_Edition = 4 Or lg_Edition = 5 Then .Columns.Item("Status").Hidden = True
                    End With

                Case 22

                    With grdReports.DisplayLayout.Bands(0)
                        ' Type 22 hides a different pair of keys, lvID and empID, whatever the
                        ' edition.
                        .Columns.Item("lvID").Hidden = True
                        .Columns.Item("empID").Hidden = True
                    End With


                Case 51, 52, 53, 54

                Case Else

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ' Shows the field chooser window
    Private Sub tsbFieldChooser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFieldChooser.Click

        Dim oForm As Infragistics.Win.UltraWinGrid.ColumnChooserDialog
        Dim oColumnChooser As Infragistics.Win.UltraWinGrid.UltraGridColumnChooser

        Try
            ' The chooser opens only when the grid has rows; on an empty grid the click does
            ' nothing.
            If grdReports.Rows.Count > 0 Then

                oForm = New Infragistics.Win.UltraWinGrid.ColumnChooserDialog

                ' Show below is modeless, so the user can keep working in the grid; owning the
                ' dialog keeps it above this form and closes it along with the form.
                oForm.Owner = Me

                oColumnChooser = oForm.ColumnChooserControl

                With oColumnChooser
                    .SourceGrid = grdReports
                    .CurrentBand = grdReports.DisplayLayout.Bands(0)
                    ' The checkbox style lists every column of band 0, including those hidden by
                    ' wp_HideGridColumn, so the user can show them again; SingleBandOnly keeps any
                    ' child bands out of the list.
                    .Style = Infragistics.Win.UltraWinGrid.ColumnChooserStyle.AllColumnsWithCheckBoxes
                    .MultipleBandSupport = Infragistics.Win.UltraWinGrid.MultipleBandSupport.SingleBandOnly
                End With

                oForm.Show()
                oForm.Text = "Field Chooser"

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region


#Region "Custom procedure"

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click

        ' The cursor reset after the Try block is always reached, because the Catch shows the
        ' error and does not rethrow.
        Cursor = Cursors.WaitCursor

        Try
            uegbSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        ' The renderers are assigned after InitializeComponent because that call creates the tool
        ' strip and both context menus.
        tsRMReport.Renderer = New ClsToolbarRenderer()
        cmsDateFilter.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Applies a flat grey style to grdReports: gradients off, solid borders, bold 10 pt headers, 9
    ''' pt rows. It changes appearance only and leaves columns and data untouched.
    ''' </summary>
    Private Sub wp_SetGridInterface()

        Cursor = Cursors.WaitCursor

        Try

            With grdReports

                .DisplayLayout.Appearance.BorderColor = Color.Gainsboro
                .DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

                .DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
                .DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
                .DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
                .DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
                ' An empty second back colour together with GradientStyle.None leaves the prompt
                ' with one solid fill.
                .DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Drawing.Color.Empty
                .DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

                .DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)

                ' Selected rows get a dark background, while the active row and selected cells
                ' share a light tint, so the focused row looks different from a multi-row
                ' selection.
                .DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
                .DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)
                .DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
                .DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black

                .DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
                .DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
                .DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid

                .DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)
                .DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
                .DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Drawing.Color.Empty
                .DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Default

                .DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

                .DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
                .DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)

                .DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
                .DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
                .DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
                .DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                .DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
                .DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)
                .DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista

                .DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
                .DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
                .DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)

                ' DefaultColWidth applies to columns with no width of their own, making each 150
                ' pixels wide.
                .DisplayLayout.Override.DefaultColWidth = 150

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow

    End Sub

#End Region

    '+++ Menu handler code +++

#Region "Custom Search"

    ''' <summary>
    ''' Flips row filtering and keeps the menu check mark in step with it. Only Checked and
    ''' Unchecked are handled, so an Indeterminate state leaves both the item and the grid
    ''' unchanged.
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
    ''' Checked switches the grid to OutlookGroupBy, which shows the group-by box so rows can be
    ''' grouped by dragging headers; unchecked returns to the Horizontal band view.
    ''' </summary>
    Private Sub tsmiSRGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRGroup.Click

        Try
            If tsmiSRGroup.CheckState = CheckState.Checked Then
                tsmiSRGroup.CheckState = CheckState.Unchecked
                grdReports.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

            ElseIf tsmiSRGroup.CheckState = CheckState.Unchecked Then
                tsmiSRGroup.CheckState = CheckState.Checked
                grdReports.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Same toggle pattern as row filtering, applied to AllowRowSummaries, which turns the user's
    ''' ability to add column summaries on or off.
    ''' </summary>
    Private Sub tsmiSRAggregate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRAggregate.Click

        Try
            If tsmiSRAggregate.CheckState = CheckState.Checked Then
                tsmiSRAggregate.CheckState = CheckState.Unchecked
                grdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False

            ElseIf tsmiSRAggregate.CheckState = CheckState.Unchecked Then
                tsmiSRAggregate.CheckState = CheckState.Checked
                grdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "Custom Single Date"

    ''' <summary>
    ''' Every quick-date handler follows the same order: get a from/to pair, tick both pickers, load
    ''' the dates, then rerun the report so it sees the new range.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click

        Dim ldt_FromDate As Date
        Dim ldt_ToDate As Date

        Cursor = Cursors.WaitCursor

        Try

            ' The two locals come back filled by this call; if it throws, the pickers and the
            ' report stay as they were.
            clsApp.DatePeriod.Previous.Week(ldt_FromDate, ldt_ToDate)

            ' Both pickers are ticked before their values are set, so each shows its date as in
            ' use.
            dtpfromdate.Checked = True
            dtptodate.Checked = True

            dtpfromdate.Value = ldt_FromDate
            dtptodate.Value = ldt_ToDate

            ' The report reruns only after both values are in place; calling it between the two
            ' assignments would use a mismatched pair.
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

        ' The cursor reset runs even after an error, because the Catch above does not rethrow.
        Cursor = Cursors.Arrow


    End Sub

    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click

        Dim ldt_FromDate As Date
        Dim ldt_ToDate As Date

        Cursor = Cursors.WaitCursor

        Try

            ' Same flow as the previous-week item, with the range taken from Previous.Month.
            clsApp.DatePeriod.Previous.Month(ldt_FromDate, ldt_ToDate)

            dtpfromdate.Checked = True
            dtptodate.Checked = True

            dtpfromdate.Value = ldt_FromDate
            dtptodate.Value = ldt_ToDate

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow


    End Sub

    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click

        Dim ldt_FromDate As Date
        Dim ldt_ToDate As Date

        Cursor = Cursors.WaitCursor

        Try

            ' Same flow, with the range taken from Previous.Year.
            clsApp.DatePeriod.Previous.Year(ldt_FromDate, ldt_ToDate)

            dtpfromdate.Checked = True
            dtptodate.Checked = True

            dtpfromdate.Value = ldt_FromDate
            dtptodate.Value = ldt_ToDate

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow

    End Sub


    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click

        Dim ldt_FromDate As Date
        Dim ldt_ToDate As Date

        Cursor = Cursors.WaitCursor

        Try

            ' The range comes from Current.Today; the rest matches the other quick-date handlers,
            ' including the report rerun.
            clsApp.DatePeriod.Current.Today(ldt_FromDate, ldt_ToDate)

            dtpfromdate.Checked = True
            dtptodate.Checked = True

            dtpfromdate.Value = ldt_FromDate
            dtptodate.Value = ldt_ToDate

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow


    End Sub

    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click

        Dim ldt_FromDate As Date
        Dim ldt_ToDate As Date

        Cursor = Cursors.WaitCursor

        Try

            ' Same flow, with the range taken from Current.Week.
            clsApp.DatePeriod.Current.Week(ldt_FromDate, ldt_ToDate)

            dtpfromdate.Checked = True
            dtptodate.Checked = True

            dtpfromdate.Value = ldt_FromDate
            dtptodate.Value = ldt_ToDate

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow


    End Sub

    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click

        Dim ldt_FromDate As Date
        Dim ldt_ToDate As Date

        Cursor = Cursors.WaitCursor

        Try

            ' Same flow, with the range taken from Current.Month; as in the others, the cursor
            ' returns to the arrow after any error.
            clsApp.DatePeriod.Current.Month(ldt_FromDate, ldt_ToDate)

            dtpfromdate.Checked = True
            dtptodate.Checked = True

            dtpfromdate.Value = ldt_FromDate
            dtptodate.Value = ldt_ToDate

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow

    End Sub


#End Region

End Class
