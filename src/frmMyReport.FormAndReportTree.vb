Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmMyReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Set to an empty string by wp_SetFilterQuery each time before wp_Query runs for a report tag.
    ''' </summary>
    Private ws_Query As String
    ''' <summary>
    ''' Whatever value this holds after gp_CheckModuleRights in wp_CheckRightsOnLoad enables or
    ''' disables btnExExcel.
    ''' </summary>
    Private wb_Export As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The renderers are set after InitializeComponent because the toolbar and both context
        ' menus are created there and would still be Nothing before it.
        tsMyReport.Renderer = New ClsToolbarRenderer
        cmsDateFilter.Renderer = New ClsToolbarRenderer
        Cmsquickdates.Renderer = New ClsToolbarRenderer
    End Sub

#Region " IMaster "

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

    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

#End Region

#Region " Form Events "

    Private Sub frmMyReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears ObjectForm.objfrmMyReport once this form closes, so that reference no longer
            ' points at a closed form; btnClose reaches here through Me.Close.
            ObjectForm.objfrmMyReport = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmMyReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ld_FromDate, ld_ToDate As Date
        ' The cursor is put back after the Try, so it returns to the arrow even when a step below
        ' fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' Rights are checked before anything else so btnExExcel is set from wb_Export before
            ' the user can act.
            wp_CheckRightsOnLoad()
            wp_FillMyTree()
            ' As in the other report forms, the field chooser is offered in edition 3.
            If lg_Edition = eEdition.Enterprise Then tsmifieldchooser.Visible = True

            ' The pickers start on this month and stay disabled until a report filtered by date
            ' is chosen (wp_ShowReport).
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            ' The two locals come back holding the first and last day of the current month and
            ' seed both pickers.
            wp_GetThisMonthDate(ld_FromDate, ld_ToDate)
            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate
            lblFromDate.Enabled = False
            dtpFromDate.Enabled = False
            lblToDate.Enabled = False
            dtpToDate.Enabled = False
            btnDates.Enabled = False
            btnShow.Enabled = False

            ' Grid layout is set up before any report is chosen, since tree selection later loads
            ' data into the same grid.
            wp_SetGridInterface()
            lblFilteredBy.Text = ""
            lblText.Text = "Report"
            lblCustomTitle.Text = ""
            ' Nodes(0) exists only if wp_FillMyTree added the root; if that fill failed, this line
            ' throws and the Catch below shows the message.
            tvMyReports.Nodes(0).ExpandAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Report Tree "

    ''' <summary>
    ''' Adds a node: a bold group when Group is True, else a report whose Tag is its id in wp_Query.
    ''' </summary>
    Private Function wf_AddNode(ByVal Nodes As TreeNodeCollection, ByVal Text As String, ByVal Tag As Integer, Optional ByVal Group As Boolean = False) As TreeNode
        ' Text is both the added node's key and its caption; wf_ExportFileName later puts the
        ' caption into export file names.
        Dim ltn_Node As TreeNode = Nodes.Add(Text)
        ltn_Node.Tag = Tag
        If Group Then ltn_Node.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
        ' The node is returned so callers can add children to a group, as wp_FillMyTree does for
        ' each group.
        Return ltn_Node
    End Function

    ''' <summary>
    ''' The reports of wp_Query under their groups; group tags are 0 and the thousands.
    ''' </summary>
    Private Sub wp_FillMyTree()
        ' Children appear in the order they are added. Time In-Out has tag 1001, which lies in the
        ' thousands but is not one of the group tags tvMyReports_AfterSelect skips, so it is
        ' treated as a report.
        Dim ltn_Main, ltn_Group As TreeNode
        Try
            ltn_Main = wf_AddNode(tvMyReports.Nodes, "My", 0, True)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Timesheet", 1000, True)
            wf_AddNode(ltn_Group.Nodes, "Time In-Out", 1001)
            wf_AddNode(ltn_Group.Nodes, "Timesheet Summary", 4)
            wf_AddNode(ltn_Group.Nodes, "Timesheet Details", 5)
            wf_AddNode(ltn_Group.Nodes, "Project Summary", 6)
            wf_AddNode(ltn_Group.Nodes, "Task Summary", 7)
            wf_AddNode(ltn_Group.Nodes, "Forgot Timesheet", 8)
            wf_AddNode(ltn_Group.Nodes, "Last Submitted Timesheet", 9)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Leave", 2000, True)
            wf_AddNode(ltn_Group.Nodes, "Details", 21)
            wf_AddNode(ltn_Group.Nodes, "Summary", 22)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Holiday", 3000, True)
            wf_AddNode(ltn_Group.Nodes, "List", 31)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Expense", 4000, True)
            wf_AddNode(ltn_Group.Nodes, "Summary", 41)
            wf_AddNode(ltn_Group.Nodes, "Details", 42)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tvMyReports_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMyReports.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A group node shows no report; any other node shows its report at once.
            Select Case CLng(tvMyReports.SelectedNode.Tag)
                Case 0, 1000, 2000, 3000, 4000
                Case Else
                    wp_ShowReport()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetFilterQuery()
        Try
            ' Clearing first means a tag not in the list below leaves ws_Query empty instead of
            ' holding the previous report's query. A new report needs its tag both here and in
            ' wp_FillMyTree.
            ws_Query = ""
            Select Case CLng(tvMyReports.SelectedNode.Tag)
                Case 1001, 4, 5, 6, 7, 8, 9, 21, 22, 31, 41, 42
                    wp_Query()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the columns a report selects only for its own use.
    ''' </summary>
    Private Sub wp_HideGridColumn()
        Try
            ' Bands(0) is the grid's top band, the only one these reports hide columns in.
            With grdReports.DisplayLayout.Bands(0)
                Select Case CLng(tvMyReports.SelectedNode.Tag)
                    ' Leave Details (tag 21) and Leave Summary (tag 22) each hide one column by
                    ' key; other reports keep every column visible.
                    Case 21
                        .Columns("lvType_syscID").Hidden = True
                    Case 22
                        .Columns("lvID").Hidden = True
                End Select
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(eModules.My_Report, wb_Export)
            btnExExcel.Enabled = wb_Export
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Buttons and Date Filters "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Try
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Try
            ' The point is relative to btnDates, so the menu opens 2 pixels right of and below the
            ' button's top-left corner.
            Cmsquickdates.Show(btnDates, New Point(2, 2))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The quick dates under btnDates: each sets both pickers to its period and shows the report.
    ''' </summary>
    Private Sub tsmiQuickDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmithisweek.Click, tsmiLastWeek.Click, tsmiThisMonth.Click, tsmiLastMonth.Click, tsmiThisYear.Click, tsmiLastYear.Click
        Dim ld_FromDate, ld_ToDate As Date
        Try
            ' Each quick-date item shares this handler and is told apart by sender; the Else
            ' branch is reached only by tsmiLastYear, as it is the one remaining handled item.
            If sender Is tsmithisweek Then
                wp_GetCurrentWeekDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiLastWeek Then
                wp_GetLastWeekDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiThisMonth Then
                wp_GetThisMonthDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiLastMonth Then
                wp_GetLastMonthDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiThisYear Then
                wp_GetThisYearDate(ld_FromDate, ld_ToDate)
            Else
                wp_GetLastYearDate(ld_FromDate, ld_ToDate)
            End If
            ' Both pickers are checked before their values are set, so the range takes effect;
            ' tsmiAll_Click unchecks them.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate
            ' The report is shown at once with the new range, without the Show button.
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            ' Leaving both pickers unchecked is the only difference between All and the quick
            ' dates before wp_ShowReport runs.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the box with the pickers for a custom range and its Show button.
    ''' </summary>
    Private Sub tsmiCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        Try
            ' Each click flips visibility; only when the box becomes visible is it expanded and
            ' moved.
            uegbSearchBox.Visible = Not uegbSearchBox.Visible
            If uegbSearchBox.Visible Then
                uegbSearchBox.Expanded = True
                ' The box sits 950 pixels left of the toolbar's right edge and 10 below its top; a
                ' toolbar ending at X 1200 puts the box at X 250.
                uegbSearchBox.Location = New Point(tsMyReport.Right - 950, tsMyReport.Top + 10)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Try
            uegbSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ' Shows the field chooser window
    Private Sub tsmifieldchooser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmifieldchooser.Click
        Dim lo_Form As ColumnChooserDialog
        Try
            ' With no rows the click does nothing and no dialog opens.
            If grdReports.Rows.Count > 0 Then
                lo_Form = New ColumnChooserDialog
                ' Setting the owner keeps the dialog above this form and lets it close with it.
                lo_Form.Owner = Me
                With lo_Form.ColumnChooserControl
                    .SourceGrid = grdReports
                    .CurrentBand = grdReports.DisplayLayout.Bands(0)
                    .Style = ColumnChooserStyle.AllColumnsWithCheckBoxes
                    ' Only the top band's columns are listed, each with a check box to show or
                    ' hide it.
                    .MultipleBandSupport = MultipleBandSupport.SingleBandOnly
                End With
                lo_Form.Show()
                lo_Form.Text = "Field Chooser"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Export "

    ''' <summary>
    ''' TT_[report]_[date]_[time].xls, with the separators a file name cannot hold replaced.
    ''' </summary>
    Private Function wf_ExportFileName() As String
        ' Only "/" and ":" are replaced, so a time of 10:15:30 becomes 10_15_30; other separators
        ' the current culture uses, and the node's caption, are kept as they are.
        Return "TT_" & tvMyReports.SelectedNode.Text & "_" & Now.ToShortDateString.Replace("/", "_") & "_" & Now.ToLongTimeString.Replace(":", "_") & ".xls"
    End Function

    ' Exports the grid to the TimeTracker folder of the temp folder and opens the workbook.
    Private Sub tsmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpen.Click
        ' The folder path is built before the Try; the file name is appended only after the folder
        ' exists.
        Dim ls_File As String = IO.Path.Combine(IO.Path.GetTempPath(), "TimeTracker")
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdReports.Rows.Count > 0 Then
                ' CreateDirectory does nothing when the folder already exists, so repeated exports
                ' reuse it.
                IO.Directory.CreateDirectory(ls_File)
                ls_File = IO.Path.Combine(ls_File, wf_ExportFileName())
                ExportExcel.Export(grdReports, ls_File)
                gp_ProcessInfo(ls_File)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ' Exports the grid to a file the user names.
    Private Sub tsmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSaveAs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdReports.Rows.Count > 0 Then
                ' The filter matches .xls and .xlsx names; DefaultExt adds xls when the user types
                ' a name with no extension.
                sfdExcelFile.Filter = "Excel Workbook(*.xls*)|*.xls*"
                sfdExcelFile.DefaultExt = "xls"
                sfdExcelFile.FileName = wf_ExportFileName()
                sfdExcelFile.Title = "Save Your File"
                ' Nothing is written and no message shown unless the user confirms the dialog.
                If sfdExcelFile.ShowDialog() = DialogResult.OK Then
                    ExportExcel.Export(grdReports, sfdExcelFile.FileName)
                    MsgBox("Data has been successfully exported to Excel." & vbNewLine & "File location:" & vbNewLine & sfdExcelFile.FileName, MsgBoxStyle.Information, "Export Report")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
