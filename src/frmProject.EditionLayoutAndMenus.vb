' Adapts the project form to the edition number in modLogin.lg_Edition by hiding or moving
' controls, seeds the team-member table for edition 6, and loads the project grid with a query
' chosen by wl_ModID. It also handles the draggable search group and the employee context menu.
' mpt_SearchDragStart is shared by the search group's MouseDown and MouseMove handlers, and the
' same odt_TeamMembers table is handed to the team-member dialog. Each handler shows a wait cursor
' and puts the arrow back after its Try block, reporting errors in a message box instead of
' rethrowing.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors


Partial Public Class frmProject
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Point inside grpsearch, in the group's own client coordinates, where the left button went
    ''' down. MouseMove uses it as the fixed grab offset while dragging.
    ''' </summary>
    Private mpt_SearchDragStart As Point

    Public Sub New()
        InitializeComponent()
        ' The renderers are assigned after InitializeComponent because TlStrip and
        ' cmsEmployeeDetails only exist once it has run.
        TlStrip.Renderer = New ClsToolbarRenderer
        cmsEmployeeDetails.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Each numbered case only hides or moves controls. Case Else is the only branch that sets
    ''' anything visible, and it covers just four controls, so a control hidden by one call stays
    ''' hidden if this runs again with another edition. Cases 8 and 1 are identical. Case 2 keeps
    ''' the project manager and active checkbox but moves the checkbox. Cases 4 and 5 only drop the
    ''' actual hours and cost fields.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case modLogin.lg_Edition
                Case 8
                    lblempDetails.Visible = False
                    grdProEmployee.Visible = False
                    btnAdd.Visible = False
                    btnEmpDelete.Visible = False
                    utcProject.Tabs("Employee").Visible = False
                    lblStartDate.Visible = False
                    dtpStartDate.Visible = False
                    dtpEndDate.Visible = False
                    lblNotes.Visible = False
                    txtNotes.Visible = False
                    lblEstimatedHours.Visible = False
                    txtEstimatedHours.Visible = False
                    lblEstimatedCost.Visible = False
                    txtEstimatedCost.Visible = False
                    lblActualHours.Visible = False
                    txtActualHours.Visible = False
                    lblActualCost.Visible = False
                    txtActualCost.Visible = False
                    chkIsActive.Visible = False
                    lblEndDate.Visible = False
                    lblProjManager.Visible = False
                    cboproManager.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblProManager.Visible = False
                    CboProManager_Search.Visible = False
                    ' With the manager search label and combo hidden, the name, description and
                    ' button controls of the search group are moved to fixed coordinates to close
                    ' up the layout.
                    lblTName.Location = New System.Drawing.Point(14, 25)
                    txtTName_Search.Location = New System.Drawing.Point(126, 22)
                    btnSearchClose.Location = New System.Drawing.Point(14, 70)
                    btnShowAll.Location = New System.Drawing.Point(175, 70)
                    btnSearch.Location = New System.Drawing.Point(256, 70)
                    lblDescription.Location = New System.Drawing.Point(24, 67)
                    txtDescription.Location = New System.Drawing.Point(155, 63)
                Case 6
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblempDetails.Visible = False
                    grdProEmployee.Visible = False
                    btnAdd.Visible = False
                    btnEmpDelete.Visible = False
                    lblProjManager.Visible = False
                    cboproManager.Visible = False
                    lblProManager.Visible = False
                    CboProManager_Search.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblStartDate.Visible = False
                    dtpStartDate.Visible = False
                    dtpEndDate.Visible = False
                    lblNotes.Visible = False
                    txtNotes.Visible = False
                    lblEstimatedHours.Visible = False
                    txtEstimatedHours.Visible = False
                    lblEstimatedCost.Visible = False
                    txtEstimatedCost.Visible = False
                    lblActualHours.Visible = False
                    txtActualHours.Visible = False
                    lblActualCost.Visible = False
                    txtActualCost.Visible = False
                    chkIsActive.Visible = False
                    lblEndDate.Visible = False
                    lblProjManager.Visible = False
                    cboproManager.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblDescription.Location = New System.Drawing.Point(14, 51)
                    txtDescription.Location = New System.Drawing.Point(117, 47)
                    btnSearch.Location = New System.Drawing.Point(106, 53)
                    btnShowAll.Location = New System.Drawing.Point(216, 53)
                    ' The search group's expanded size and the tab control are shrunk to suit the
                    ' reduced set of fields.
                    grpsearch.ExpandedSize = New System.Drawing.Size(314, 110)
                    ' VisibleTabs(1) is the second tab that is visible at this moment, chosen by
                    ' position rather than by key as in cases 8 and 1.
                    utcProject.VisibleTabs(1).Visible = False
                    utcProject.Size = New System.Drawing.Size(444, 200)
                Case 1
                    lblempDetails.Visible = False
                    grdProEmployee.Visible = False
                    btnAdd.Visible = False
                    btnEmpDelete.Visible = False
                    utcProject.Tabs("Employee").Visible = False
                    lblStartDate.Visible = False
                    dtpStartDate.Visible = False
                    dtpEndDate.Visible = False
                    lblNotes.Visible = False
                    txtNotes.Visible = False
                    lblEstimatedHours.Visible = False
                    txtEstimatedHours.Visible = False
                    lblEstimatedCost.Visible = False
                    txtEstimatedCost.Visible = False
                    lblActualHours.Visible = False
                    txtActualHours.Visible = False
                    lblActualCost.Visible = False
                    txtActualCost.Visible = False
                    chkIsActive.Visible = False
                    lblEndDate.Visible = False
                    lblProjManager.Visible = False
                    cboproManager.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblProManager.Visible = False
                    CboProManager_Search.Visible = False
                    lblTName.Location = New System.Drawing.Point(14, 25)
                    txtTName_Search.Location = New System.Drawing.Point(126, 22)
                    btnSearchClose.Location = New System.Drawing.Point(14, 70)
                    btnShowAll.Location = New System.Drawing.Point(175, 70)
                    btnSearch.Location = New System.Drawing.Point(256, 70)
                    lblDescription.Location = New System.Drawing.Point(24, 67)
                    txtDescription.Location = New System.Drawing.Point(155, 63)
                Case 2
                    lblempDetails.Visible = False
                    grdProEmployee.Visible = False
                    btnAdd.Visible = False
                    btnEmpDelete.Visible = False
                    lblStartDate.Visible = False
                    dtpStartDate.Visible = False
                    dtpEndDate.Visible = False
                    lblNotes.Visible = False
                    txtNotes.Visible = False
                    lblEstimatedHours.Visible = False
                    txtEstimatedHours.Visible = False
                    lblEstimatedCost.Visible = False
                    txtEstimatedCost.Visible = False
                    lblActualHours.Visible = False
                    txtActualHours.Visible = False
                    lblActualCost.Visible = False
                    txtActualCost.Visible = False
                    lblEndDate.Visible = False
                    utcProject.VisibleTabs(1).Visible = False
                    lblDescription.Location = New System.Drawing.Point(24, 101)
                    txtDescription.Location = New System.Drawing.Point(156, 97)
                    chkIsActive.Location = New System.Drawing.Point(23, 210)
                Case 4
                    lblActualHours.Visible = False
                    txtActualHours.Visible = False
                    lblActualCost.Visible = False
                    txtActualCost.Visible = False
                Case 5

                    lblActualHours.Visible = False
                    txtActualHours.Visible = False
                    lblActualCost.Visible = False
                    txtActualCost.Visible = False
                ' Any edition not listed above gets the employee grid and the project manager
                ' picker shown.
                Case Else
                    lblempDetails.Visible = True
                    grdProEmployee.Visible = True
                    lblProjManager.Visible = True
                    cboproManager.Visible = True
            End Select
        Catch ex As Exception
            ' An exception stops the layout part way, and whatever changes were already applied
            ' stay in place.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Empties odt_TeamMembers on every call. Only edition 6 then adds a row, so for all other
    ''' editions the table is left with no rows.
    ''' </summary>
    Private Sub wp_CheckTeamMember()
        Try
            Dim ldr_TeamMembers As DataRow

            odt_TeamMembers.Clear()

            Select Case modLogin.lg_Edition
                Case 6
                    ldr_TeamMembers = odt_TeamMembers.NewRow
                    ' The single row pairs the logged-in employee id from ObjectForm.gl_EmpID with
                    ' the fixed display name "Admin".
                    ldr_TeamMembers.Item("EmpId") = ObjectForm.gl_EmpID
                    ldr_TeamMembers.Item("Empname") = "Admin"
                    odt_TeamMembers.Rows.Add(ldr_TeamMembers)
                    ' AcceptChanges marks the new row as Unchanged, so change tracking such as
                    ' GetChanges does not report it as an added row.
                    odt_TeamMembers.AcceptChanges()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds grdProject to the result of clsDataStore.Access.FillStatement. Only module ids 9 and
    ''' 13 build a query: 9 lists the projects whose empID is the current employee, and 13 lists
    ''' every project. Both are ordered by PMName.
    ''' </summary>
    Private Sub wp_FillGridProject()
        Try
            Dim ls_sql As String = ""

            Select Case wl_ModID
                Case 9
                    ls_sql = "SELECT PMID,PMName,PMDescription FROM Project  WHERE empID = " & ObjectForm.gl_EmpID & " ORDER BY PMName"
                Case 13
                    ls_sql = "SELECT PMID,PMName,PMDescription FROM Project ORDER BY PMName"
            End Select

            grdProject.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            ' The selection is cleared after rebinding so that no project row starts out selected.
            grdProject.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown

        ' The Catch swallows the error, so the arrow cursor set after it is restored even when the
        ' body throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Only the left button records an anchor, which matches the left-button check in
                ' MouseMove.
                mpt_SearchDragStart = e.Location 'current mouse position 
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Drags the search group by the pointer's offset from the anchor. Because e is relative to the
    ''' group, moving the group brings the pointer back to the anchor offset, so the anchor never
    ''' needs updating. For example, with the anchor at (20,10) and the pointer at (25,14), the
    ''' group moves by (5,4).
    ''' </summary>
    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove

        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                grpsearch.Location = grpsearch.Location + New Size(e.X - mpt_SearchDragStart.X, e.Y - mpt_SearchDragStart.Y)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnMnuEmployeeDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuEmployeeDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The menu opens 10 pixels right of and 15 pixels below the button's top-left corner,
            ' in the button's coordinates.
            cmsEmployeeDetails.Show(btnMnuEmployeeDetails, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A right-click anywhere on the employee grid opens the same employee menu at the pointer,
    ''' using coordinates relative to the grid.
    ''' </summary>
    Private Sub grdProEmployee_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdProEmployee.MouseDown
        Dim CurrLoc As New Point

        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                CurrLoc.X = e.X 'current mouse position 
                CurrLoc.Y = e.Y
                cmsEmployeeDetails.Show(grdProEmployee, CurrLoc)
                CurrLoc = Nothing 'clean up 
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens frmTeamMember modally with StaticID set to Nothing and passes it this form's
    ''' odt_TeamMembers table.
    ''' </summary>
    Private Sub tsmiEDadd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiEDadd.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim afrm_TeamMember As New frmTeamMember
            afrm_TeamMember.StaticID = Nothing
            afrm_TeamMember.odt_TeamMembers = odt_TeamMembers
            afrm_TeamMember.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly here.
            afrm_TeamMember.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The delete menu item does no work of its own and runs wp_DeleteEmp inside the usual cursor
    ''' and error handling.
    ''' </summary>
    Private Sub tsmiEDdelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiEDdelete.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            wp_DeleteEmp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' This only hides the group and leaves its position as it is. The next wp_ShowSearch
            ' call moves it back under the toolbar.
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_ShowSearch sets the cursor itself as well, so the arrow is restored twice on this
            ' path.
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the search group. When the group is hidden, it is shown expanded at 600 pixels left
    ''' of the toolbar's right edge and 10 pixels below its top. For example, with TlStrip.Right at
    ''' 900 and Top at 0, it is placed at (300,10).
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If grpsearch.Visible = False Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                grpsearch.Location = New System.Drawing.Point(TlStrip.Right - 600, TlStrip.Top + 10)
                grpsearch.Focus()

                ' This second Focus call wins, so the caret ends up in the name search box rather
                ' than on the group itself.
                txtTName_Search.Focus()
            Else
                ' Focus moves to the project name box before the group is hidden, so the focus
                ' does not stay on a control that is about to become invisible.
                txtProjectName.Focus()
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
