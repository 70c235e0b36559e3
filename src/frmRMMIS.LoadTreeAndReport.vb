' Runs the MIS screen of the reporting manager. On load it builds a report tree that depends on
' the edition, fills the employee list, defaults the date range to this month and disables the
' filters. Choosing a tree node by its Tag turns the filters on or off, loads the matching pick
' list and, except for tags 0, 1000 and 2000, refreshes the report. A refresh sets the column
' title, runs the query, formats the grid and then describes the active filter. Every step reads
' tvRMMIS.SelectedNode.Tag, so a node must be selected before wp_ShowReport runs.
Partial Public Class frmRMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' The IMaster members have empty bodies, so calling Clear, Delete, Edit, Add, Fill or Retrieve
    ''' on this form has no effect.
    ''' </summary>
    Private Sub wp_IMaster_Clear() Implements IMaster.wp_Clear

    End Sub
    Private Sub wp_IMaster_Delete() Implements IMaster.wp_Delete

    End Sub
    Private Sub wp_IMaster_Edit() Implements IMaster.wp_Edit

    End Sub
    Private Sub wp_IMaster_Add() Implements IMaster.wp_Add

    End Sub
    Private Sub wp_IMaster_Fill() Implements IMaster.wp_Fill

    End Sub
    Private Sub wp_IMaster_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
    ''' <summary>
    ''' No value is ever assigned, so this returns the Boolean default, False.
    ''' </summary>
    Private Function wf_IMaster_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function

    Private Sub frmRMMIS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            ' Clears the shared reference in ObjectForm so that it no longer points at this closed
            ' form.
            ObjectForm.objfrmRMMIS = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub frmRMMIS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        Try

            Me.Icon = My.Resources.GalbetiaLogo

            Me.WindowState = FormWindowState.Maximized

            ' Rights are checked before the tree is filled.
            wp_CheckRightsOnLoad()

            ' Edition 4 and edition 5 each fill the tree in their own way, and any other edition
            ' uses the default fill. Node 0 must exist afterward, or the Expand call below throws
            ' and the rest of the setup is skipped.
            Select Case lg_Edition
                Case 4
                    wp_FillTreeView_prof()
                Case 5
                    wp_FillTreeView_prem()
                Case Else
                    wp_FillTreeView()
            End Select

            wp_FillCboEmployee()

            tvRMMIS.Nodes(0).Expand()

            If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            Dim dtFromDate As DateTime
            Dim dtToDate As DateTime

            ' Both dates come back through ByRef arguments. Both pickers start checked, so a first
            ' refresh filters on the whole current month.
            wp_GetThisMonthDate(dtFromDate, dtToDate)

            dtpFromDate.Value = dtFromDate
            dtpToDate.Value = dtToDate

            ' The date filter and the buttons stay disabled until a node tagged 1, 2 or 3 is
            ' selected in AfterSelect.
            lblFromDate.Enabled = False
            dtpFromDate.Enabled = False

            lblToDate.Enabled = False
            dtpToDate.Enabled = False

            btnDates.Enabled = False
            btnShow.Enabled = False

            lblFilteredBy.Text = ""
            txtCount.Text = ""

            tvRMMIS.Nodes(0).ExpandAll()

            lblGrdName.Text = "MIS"
            lblCustomTitle.Text = ""

            wp_SetIcon()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        ' This runs after the Try/Catch, so the cursor is restored even when a setup step fails
        ' and its error is shown.
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub wp_SetIcon()
        Try
            ' Sets the two-line toolbar title; no icon is changed here.
            tsptitle.Text = "Reporting Manager" & vbNewLine & "MIS"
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
    Private Sub tvRMMIS_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRMMIS.AfterSelect

        Me.Cursor = Cursors.WaitCursor

        Try
            ' Tag is an Object and is read here as a String. The numeric Case labels below then
            ' compare it as a number, so a tag of "2" matches Case 2.
            Dim strUserNodeTag As String = tvRMMIS.SelectedNode.Tag

            ' Tags 1, 2 and 3 enable the date filter and fill the shared combo with projects,
            ' tasks or expense types, and lblProject is relabelled to match. Any other tag
            ' disables the filter controls but leaves the combo as it was.
            Select Case strUserNodeTag
                Case 1
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    wp_FillCboProject()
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
                Case Else
                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = False
            End Select

            ' Tags 0, 1000 and 2000 never refresh the report. Every other tag does, including ones
            ' that just had their filters disabled. For example, tag "1000" only disables
            ' controls, while tag "2" fills the task list and then shows the report.
            Select Case strUserNodeTag
                Case 0, 1000, 2000
                Case Else
                    wp_ShowReport()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The order matters. The query step runs before the grid is formatted, so the formatting
    ''' applies to the columns the grid holds at that point. The filter title is written last, from
    ''' the picker state at that moment.
    ''' </summary>
    Private Sub wp_ShowReport()
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_SetCustomTitle()

            wp_SetFilterQuery()

            wp_SetGirdInterface()

            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Tags 1 and 2 share the timesheet date title and tag 3 uses the expense date title. Every
    ''' other tag blanks the title.
    ''' </summary>
    Private Sub wp_SetCustomTitle()
        Try

            Dim strUserNodeTag As String = tvRMMIS.SelectedNode.Tag

            Select Case strUserNodeTag
                Case 1, 2
                    lblCustomTitle.Text = "Timesheet Date"
                Case 3
                    lblCustomTitle.Text = "Expense Date"
                Case Else
                    lblCustomTitle.Text = ""
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_SetFilterTitle()
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Here the tag is converted to a Long at assignment, unlike the String reads in the
            ' other methods.
            Dim strUserNodeTag As Long = tvRMMIS.SelectedNode.Tag

            ' Tags that match no Case, such as 4, leave the previous filter text in place.
            Select Case strUserNodeTag
                Case 0, 1000, 2000
                    lblFilteredBy.Text = ""

                Case 1
                    ' "=" binds tighter than "And", so each test reads as FromChecked And
                    ' (ToChecked = value). The four branches cover both dates checked, from only,
                    ' to only, and neither. For example, with only the To picker checked, tag 3
                    ' shows "Expense date till " followed by that date in the short date format of
                    ' the current culture.
                    If dtpFromDate.Checked And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All timesheet project summary"
                    End If
                Case 2
                    If dtpFromDate.Checked And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked Then
                        lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All timesheet task summary"
                    End If

                Case 3
                    If dtpFromDate.Checked And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Expense date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked Then
                        lblFilteredBy.Text = "Expense date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All expenses"
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetGirdInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The bold header font is set on every call, even when the grid is empty.
            grdRMMIS.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            ' Column widths are set only when there are rows, and the grid must then have at least
            ' three columns or the index access throws. The first column is 180 wide and left
            ' aligned, and the next two are 70 wide and centred.
            If grdRMMIS.Rows.Count > 0 Then
                With grdRMMIS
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
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reruns the current report with the current filter values. Filters are only enabled for tags
    ''' 1 to 3, so a node with one of those tags is selected whenever this button can be clicked.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetFilterQuery()
        Try
            Dim StrUserNodeTag As String = tvRMMIS.SelectedNode.Tag

            ' All three report tags go through the same wp_Query call. Any other tag runs no
            ' query, so the grid keeps whatever it held before.
            Select Case StrUserNodeTag
                Case 1
                    Call wp_Query()

                Case 2
                    Call wp_Query()

                Case 3
                    Call wp_Query()

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
End Class
