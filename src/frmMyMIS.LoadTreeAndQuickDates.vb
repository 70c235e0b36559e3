' A reporting form shows a tree of report categories beside a date range, a
' project/task/expense-type combo and a chart. On load it builds the tree for the current edition
' and sets the range to the current month. It keeps the date controls disabled until a leaf node
' is chosen. Selecting a tree node reads its numeric Tag, which decides both which combo filler
' runs and whether wp_ShowReport runs. The quick-date menu and btnShow adjust the range and
' refresh the report. btnEnlarge hands odt_Table and the selected tag to a modal frmMISEnlarge.
Imports System.Globalization.CultureInfo
Imports Infragistics.UltraChart.Shared.Events
Imports Microsoft.Office.Interop
Imports GalbetiaCom
Imports GalbetiaLigerPro.Helper.Form
Imports GalbetiaLigerPro.Helper.Excel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared

Imports System.Math
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Resources.Appearance


Partial Public Class frmMyMIS
Inherits System.Windows.Forms.Form
Implements TimeTracker.IMaster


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

    ''' <summary>
    ''' Clearing ObjectForm.objfrmMyMIS means the shared holder no longer points at this closed
    ''' form, so code that checks it for Nothing will create a new instance instead of reusing a
    ''' disposed one.
    ''' </summary>
    Private Sub frmMyMIS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            ObjectForm.objfrmMyMIS = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmMyMIS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim datefrom, dateTo As Date
        Try

            Me.Icon = My.Resources.GalbetiaLogo

            Me.WindowState = FormWindowState.Maximized

            ' Rights are checked before the tree is built, so the tree and controls are set up
            ' only after that call returns without an exception.
            wp_CheckRightsOnLoad()

            Dim lngEdition As Long = lg_Edition

            ' The edition selects which tree builder runs; any edition other than Professional or
            ' Premium falls back to wp_FillTreeView.
            Select Case lngEdition
                Case AppEdition.Professional
                    wp_FillTreeView_prof()
                Case AppEdition.Premium
                    wp_FillTreeView_prem()

                Case Else
                    wp_FillTreeView()
            End Select

            tvMyMIS.Focus()
            ' Nodes(0) requires the builder to have added at least one root; if none was added,
            ' the exception goes to the Catch below and every later setup step is skipped.
            tvMyMIS.Nodes(0).Expand()

            ' The guard avoids setting SelectedIndex on an empty combo, which would throw.
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = 0
            End If

            ' Checked must be True for the pickers to count as holding a date; tsmiAll is the only
            ' handler that clears it.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            ' Both dates come back through ByRef arguments, so the two locals are only meaningful
            ' after this call.
            Call wp_GetThisMonthDate(datefrom, dateTo)

            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo

            ' The date controls and buttons stay disabled until a report leaf (Tag 1, 2 or 3) is
            ' selected in tvMyMIS_AfterSelect.
            lblFromDate.Enabled = False
            dtpFromDate.Enabled = False
            lblToDate.Enabled = False
            dtpToDate.Enabled = False
            btnDates.Enabled = False
            btnShow.Enabled = False

            lblFilteredBy.Text = ""
            txtCount.Text = ""

            ' ExpandAll opens every level, including the group nodes under the root that Expand
            ' alone leaves closed.
            tvMyMIS.Nodes(0).ExpandAll()
            lblGrdName.Text = "MIS"

            lblCustomTitle.Text = ""

            wp_SetIcon()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_SetIcon()
        Try
            ' The title text is split over two lines with vbCrLf. Unlike the other handlers, its
            ' error box is captioned with sg_ReleaseDate.
            tsptitle.Text = "My" & vbCrLf & "MIS"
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
    ''' The Tag drives two separate decisions. The first Select enables controls and picks the combo
    ''' filler; the second decides whether to refresh the report. For example, "Task Summary" (Tag
    ''' 2) enables the dates, fills tasks, sets the label to "Task" and shows the report.
    ''' "Timesheet" (Tag 1000) disables the dates and shows nothing.
    ''' </summary>
    Private Sub tvMyMIS_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMyMIS.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim strTag As String

        Try

            ' Tags are stored as Integers, so CStr turns 1 into "1"; the Select Case below
            ' compares that string with Integer cases by numeric conversion.
            strTag = CStr(tvMyMIS.SelectedNode.Tag)

            Select Case strTag
                Case 1
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True

                    Call wp_FillCboProject()
                    lblProject.Text = "Project"

                Case 2
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True

                    wp_FillCboTask()
                    lblProject.Text = "Task"
                Case 3
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True

                    wp_FillCboExpType()
                    lblProject.Text = "Expense Type"

                ' Group and root nodes fall here. The combo keeps whatever items the last leaf
                ' loaded.
                Case Else
                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = False

            End Select


            ' Only the root and the group header tags skip the refresh; every other tag, including
            ' 1, 2 and 3, calls wp_ShowReport.
            Select Case strTag
                Case 0, 1000, 2000, 3000

                Case Else
                    Call wp_ShowReport()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is reset after the Try block, so it returns to the arrow even when an error
        ' has been shown.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            Call wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmMyMIS_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try
            tvMyMIS.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog receives the current odt_Table and the selected tag, and is used with LoadType
    ''' "My".
    ''' </summary>
    Private Sub btnEnlarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnlarge.Click
        Me.Cursor = Cursors.WaitCursor
        Dim strTag As String

        Try

            strTag = CStr(tvMyMIS.SelectedNode.Tag)

            ' Only the root's Tag 0 is excluded here; group tags such as 1000 still open the
            ' dialog.
            If CDbl(strTag) <> 0 Then
                Dim objfrm As New frmMISEnlarge
                objfrm.LoadType = "My"
                objfrm.DataTable = odt_Table
                objfrm.Tags = strTag
                objfrm.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' explicitly.
                objfrm.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' When the chart gets invalid or empty data, the default message is replaced with a centred
    ''' grey "No Data." label at a fixed 12pt size, since best fit is turned off.
    ''' </summary>
    Private Sub ucMyMIS_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMyMIS.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Although it is named btnHrs_Click, this handles btnDates and opens the quick-date menu at a
    ''' 2,2 offset from the button's top-left corner.
    ''' </summary>
    Private Sub btnHrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim pt As New Point
            pt.X = 2 : pt.Y = 2
            cmsQuickDateQ.Show(btnDates, pt)
            pt = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This item also sets Checked on both pickers, so it restores a date range after "All" has
    ''' cleared it.
    ''' </summary>
    Private Sub tsmiThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim datefrom, dateTo As Date
        Try
            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            ' Both dates are filled through ByRef arguments before they are written to the
            ' pickers.
            Call wp_GetCurrentWeekDate(datefrom, dateTo)
            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim datefrom, dateTo As Date
        Try
            Call wp_GetLastWeekDate(datefrom, dateTo)
            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim datefrom, dateTo As Date
        Try
            Call wp_GetThisMonthDate(datefrom, dateTo)
            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim datefrom, dateTo As Date
        Try
            Call wp_GetLastMonthDate(datefrom, dateTo)
            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim datefrom, dateTo As Date
        Try
            Call wp_GetThisYearDate(datefrom, dateTo)
            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim datefrom, dateTo As Date
        Try
            Call wp_GetLastYearDate(datefrom, dateTo)
            dtpFromDate.Value = datefrom
            dtpToDate.Value = dateTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecking both pickers marks them as holding no selected date; their Value properties are
    ''' left as they were.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The default tree has three tiers: root Tag 0, group headers Tag 1000 (Timesheet) and 2000
    ''' (Expense), and leaf reports Tag 1, 2 and 3. tvMyMIS_AfterSelect relies on exactly these
    ''' numbers, so any new node needs a matching case there.
    ''' </summary>
    Private Sub wp_FillTreeView()

        Try

            Dim tnTimesheet As New Windows.Forms.TreeNode
            Dim tn As New Windows.Forms.TreeNode

            ' Nodes.Add returns the node it created, so each variable ends up pointing at the node
            ' inside the tree; setting Text and Tag afterwards changes that tree node.
            tn = tvMyMIS.Nodes.Add("MyMIS")
            tn.Text = "My MIS"
            tn.Tag = 0
            ' Only the root and group nodes get a bold font; leaves keep the tree's default.
            tn.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            tnTimesheet = tn.Nodes.Add("Timesheet")
            tnTimesheet.Text = "Timesheet"
            tnTimesheet.Tag = 1000
            tnTimesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tn1 As New Windows.Forms.TreeNode
            tn1 = tnTimesheet.Nodes.Add("ProjectSummary")
            tn1.Text = "Project Summary"
            tn1.Tag = 1

            Dim tn2 As New Windows.Forms.TreeNode
            tn2 = tnTimesheet.Nodes.Add("ProjectSummary")
            tn2.Text = "Task Summary"
            tn2.Tag = 2

            Dim tnExpenses As New Windows.Forms.TreeNode
            tnExpenses = tn.Nodes.Add("Expense")
            tnExpenses.Text = "Expense"
            tnExpenses.Tag = 2000
            tnExpenses.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tn3 As New Windows.Forms.TreeNode
            ' The expense summary leaf gets Tag 3, which AfterSelect maps to the expense-type
            ' combo and the "Expense Type" label.
            tn1 = tnExpenses.Nodes.Add("ExpenseSummary")
            tn1.Text = "Summary"
            tn1.Tag = 3

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
