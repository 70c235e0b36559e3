' Adjusts the employee form's layout to the edition value lg_Edition, and handles the search
' panel, toolbar buttons and context menus that add, edit or delete rows in the form's project,
' task, ad hoc project, ad hoc employee and leave grids. wp_SetControlEdition hides controls and
' tabs and moves the remaining ones into the space left. The constructor gives each tool strip and
' context menu its own ClsToolbarRenderer once InitializeComponent has created them. The search
' panel grpsearch is toggled by wp_ShowSearch and dragged by a MouseDown/MouseMove pair that
' shares the anchor wpt_SearchDown. Add and edit items open modal dialogs that are handed one of
' the form's DataTables, and delete items call the form's wp_Delete methods, with each event
' handler reporting its own exceptions in a critical "TimeTracker" message box.
Option Explicit On

Imports System.Data.SqlClient
Imports ES = SpinsoKey.Encryption_Class
Imports System.Data.OleDb

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private odt_PMOf As New DataTable
    ''' <summary>
    ''' Point inside grpsearch where the left button last went down. grpsearch_MouseDown sets it and
    ''' grpsearch_MouseMove reads it as the drag anchor, and it stays (0,0) until the first left
    ''' press.
    ''' </summary>
    Private wpt_SearchDown As Point
#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' Switches on lg_Edition and only hides or moves controls, never showing any, so it depends on
    ''' the designer layout as its starting state and a later call with another value cannot undo an
    ''' earlier one. Values other than 1, 2, 4, 5 and 8 leave the layout untouched.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            ' "Case = n" tests lg_Edition for equality, the same as "Case n".
            Select Case lg_Edition
                Case = 1 ' Trial

                    ' Hides the telephone, mobile, email, designation, reporting manager, join and
                    ' leave date, leaving reason and holiday list fields, together with their add
                    ' and refresh buttons.
                    lblTelephoneNo.Visible = False
                    txtEmpTelephoneNo.Visible = False
                    lblMobileNO.Visible = False
                    txtEmpMobileNo.Visible = False
                    lblEmail.Visible = False
                    txtEmpEMail.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblReportingManager.Visible = False
                    cboReportingManager.Visible = False
                    lblJoinDate.Visible = False
                    dtpJoinDate.Visible = False
                    lblLeaveDate.Visible = False
                    dtpLeaveDate.Visible = False
                    lblLeavingReason.Visible = False
                    cboLeavingReason.Visible = False
                    btnLReason.Visible = False
                    btnResfresh.Visible = False
                    lblHldList.Visible = False
                    cboHldLst.Visible = False
                    btnAddHoliday.Visible = False
                    btnRefreshHoliday.Visible = False
                    utcEmployee.VisibleTabs(1).Visible = False
                    utcEmployee.VisibleTabs(2).Visible = False
                    utcEmployee.VisibleTabs(3).Visible = False
                    utcEmployee.VisibleTabs(4).Visible = False
                    utcEmployee.VisibleTabs(5).Visible = False

                    ' The search panel loses its designation and reporting manager filters here.
                    ' Its buttons are then moved up to y = 69 so they sit directly under the
                    ' filters that are left.
                    lblSDesignation.Visible = False
                    cboSDesignation.Visible = False
                    lblSRM.Visible = False
                    cboSRM.Visible = False
                    btnSearch.Location = New System.Drawing.Point(242, 69)
                    btnShowAll.Location = New System.Drawing.Point(161, 69)
                    btnSearchClose.Location = New System.Drawing.Point(11, 69)
                    ' The height is assigned between expanding and collapsing, so the 150 pixels
                    ' is set while the panel is open and the panel is left collapsed afterwards.
                    grpsearch.Expanded = True
                    grpsearch.Height = 150
                    grpsearch.Expanded = False

                    ' The Remarks label sits 122 pixels left of its box and 3 pixels lower (31,163
                    ' against 153,160), the same offsets used for the Cost pair and the case-2
                    ' Remarks pair.
                    lblRemarks.Location = New System.Drawing.Point(31, 163)
                    txtRemarks.Location = New System.Drawing.Point(153, 160)

                ' Repeats case 1 step for step, so a layout change made to one of these two cases
                ' has to be copied to the other to keep them alike.
                Case = 8 ' sample
                    lblTelephoneNo.Visible = False
                    txtEmpTelephoneNo.Visible = False
                    lblMobileNO.Visible = False
                    txtEmpMobileNo.Visible = False
                    lblEmail.Visible = False
                    txtEmpEMail.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblReportingManager.Visible = False
                    cboReportingManager.Visible = False
                    lblJoinDate.Visible = False
                    dtpJoinDate.Visible = False
                    lblLeaveDate.Visible = False
                    dtpLeaveDate.Visible = False
                    lblLeavingReason.Visible = False
                    cboLeavingReason.Visible = False
                    btnLReason.Visible = False
                    btnResfresh.Visible = False
                    lblHldList.Visible = False
                    cboHldLst.Visible = False
                    btnAddHoliday.Visible = False
                    btnRefreshHoliday.Visible = False


                    utcEmployee.VisibleTabs(1).Visible = False
                    utcEmployee.VisibleTabs(2).Visible = False
                    utcEmployee.VisibleTabs(3).Visible = False
                    utcEmployee.VisibleTabs(4).Visible = False
                    utcEmployee.VisibleTabs(5).Visible = False

                    lblSDesignation.Visible = False
                    cboSDesignation.Visible = False
                    lblSRM.Visible = False
                    cboSRM.Visible = False
                    btnSearch.Location = New System.Drawing.Point(242, 69)
                    btnShowAll.Location = New System.Drawing.Point(161, 69)
                    btnSearchClose.Location = New System.Drawing.Point(11, 69)
                    grpsearch.Expanded = True
                    grpsearch.Height = 150
                    grpsearch.Expanded = False

                    lblRemarks.Location = New System.Drawing.Point(31, 163)
                    txtRemarks.Location = New System.Drawing.Point(153, 160)


                ' Keeps the telephone, mobile, email and holiday list fields visible, but hides
                ' designation, reporting manager, dates, leaving reason, the holiday buttons and
                ' the LOB, LOC, CC, base hours, OTCPH and BDED fields.
                Case = 2 '(BASIC)
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    lblReportingManager.Visible = False
                    cboReportingManager.Visible = False
                    lblJoinDate.Visible = False
                    dtpJoinDate.Visible = False
                    lblLeaveDate.Visible = False
                    dtpLeaveDate.Visible = False
                    lblLeavingReason.Visible = False
                    cboLeavingReason.Visible = False
                    btnLReason.Visible = False
                    btnResfresh.Visible = False
                    btnAddHoliday.Visible = False
                    btnRefreshHoliday.Visible = False
                    ' Unlike cases 1 and 8, entry 1 of VisibleTabs is left visible here and only
                    ' entries 2 to 5 are hidden.
                    utcEmployee.VisibleTabs(2).Visible = False
                    utcEmployee.VisibleTabs(3).Visible = False
                    utcEmployee.VisibleTabs(4).Visible = False
                    utcEmployee.VisibleTabs(5).Visible = False

                    lblSDesignation.Visible = False
                    cboSDesignation.Visible = False
                    lblSRM.Visible = False
                    cboSRM.Visible = False
                    lblLOB.Visible = False
                    txtLOB.Visible = False
                    lblLOC.Visible = False
                    txtLOC.Visible = False
                    lblCC.Visible = False
                    txtCC.Visible = False
                    lblBasehrs.Visible = False
                    txtBaseHrs.Visible = False
                    lblOTCPH.Visible = False
                    txtOTCPH.Visible = False
                    lblAdditional.Visible = False
                    lblBDED.Visible = False
                    txtBDED.Visible = False

                    btnSearch.Location = New System.Drawing.Point(242, 69)
                    btnShowAll.Location = New System.Drawing.Point(161, 69)
                    btnSearchClose.Location = New System.Drawing.Point(11, 69)
                    grpsearch.Expanded = True
                    grpsearch.Height = 150
                    grpsearch.Expanded = False

                    ' With the fields above them hidden, Cost moves up to y 42–45 in the left
                    ' column. Remarks moves to the right column at x 605, and the holiday list
                    ' moves to (605,120).
                    lblCost.Location = New System.Drawing.Point(31, 45)
                    txtCost.Location = New System.Drawing.Point(153, 42)

                    lblRemarks.Location = New System.Drawing.Point(483, 41)
                    txtRemarks.Location = New System.Drawing.Point(605, 38)

                    lblHldList.Location = New System.Drawing.Point(484, 122)
                    cboHldLst.Location = New System.Drawing.Point(605, 120)
                ' Cases 4 and 5 have identical bodies. They hide only entry 4 of VisibleTabs and
                ' the LOB, LOC, CC, OTCPH, base hours and BDED fields, move Cost up as case 2
                ' does, and keep the contact, designation, date and search fields.
                Case = 4
                    utcEmployee.VisibleTabs(4).Visible = False

                    lblLOB.Visible = False
                    txtLOB.Visible = False
                    lblLOC.Visible = False
                    txtLOC.Visible = False
                    lblCC.Visible = False
                    txtCC.Visible = False
                    lblOTCPH.Visible = False
                    txtOTCPH.Visible = False
                    lblAdditional.Visible = False
                    lblBasehrs.Visible = False
                    txtBaseHrs.Visible = False
                    lblCost.Location = New System.Drawing.Point(31, 45)
                    txtCost.Location = New System.Drawing.Point(153, 42)
                    lblBDED.Visible = False
                    txtBDED.Visible = False

                Case = 5
                    utcEmployee.VisibleTabs(4).Visible = False

                    lblLOB.Visible = False
                    txtLOB.Visible = False
                    lblLOC.Visible = False
                    txtLOC.Visible = False
                    lblCC.Visible = False
                    txtCC.Visible = False
                    lblOTCPH.Visible = False
                    txtOTCPH.Visible = False
                    lblAdditional.Visible = False
                    lblBasehrs.Visible = False
                    txtBaseHrs.Visible = False
                    lblCost.Location = New System.Drawing.Point(31, 45)
                    txtCost.Location = New System.Drawing.Point(153, 42)
                    lblBDED.Visible = False
                    txtBDED.Visible = False
            End Select
        Catch ex As Exception
            ' A failure part way through leaves every control changed before it as it is, because
            ' nothing is rolled back.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The renderers are assigned after InitializeComponent, because the tool strip and the context
    ''' menus exist only once that call has built them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        TlStrip.Renderer = New ClsToolbarRenderer
        ' Each menu receives its own ClsToolbarRenderer instance rather than sharing one.
        cmsProjectList.Renderer = New ClsToolbarRenderer
        cmsTaskList.Renderer = New ClsToolbarRenderer
        cmsAdhocEmployee.Renderer = New ClsToolbarRenderer
        cmsAdhocProject.Renderer = New ClsToolbarRenderer
        cmsLeave.Renderer = New ClsToolbarRenderer
    End Sub
#End Region

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_ShowSearch resets the cursor to Arrow itself before returning, so the reset below
            ' only repeats it.
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' This line runs after the Catch as well, so the cursor is restored even when an exception
        ' has been reported.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles grpsearch. A hidden panel is shown, expanded and placed near the toolbar with focus
    ''' in txtEName_Search, and a visible one is hidden.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If grpsearch.Visible = False Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                ' The panel is placed 600 pixels left of the tool strip's right edge and 10 below
                ' its top. For example, Right = 900 and Top = 0 gives (300,10).
                grpsearch.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                ' The focus calls run in this order so that focus ends in the employee name search
                ' box, the last control to receive it.
                grpsearch.Focus()
                txtEName_Search.Focus()
            Else
                ' Focus is moved to txtEmpName before the panel is hidden, so it is not left on a
                ' control inside a hidden panel.
                txtEmpName.Focus()
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Handles btnSearchCloseold.Click. It hides grpsearch without the focus move that
    ''' wp_ShowSearch makes before hiding.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCloseold.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' For example, if the press was at (20,10) and the pointer is now at (25,12) inside the panel,
    ''' the panel moves by (5,2). The pointer is then back at (20,10) relative to the panel, so the
    ''' same anchor stays valid for the next move.
    ''' </summary>
    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            ' While the left button is held, the panel moves by the pointer's position inside it,
            ' measured from where the left button went down.
            If e.Button = Windows.Forms.MouseButtons.Left Then grpsearch.Location += e.Location - wpt_SearchDown
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim pt As Point = New Point
            ' Presses with other buttons leave the anchor from the last left press unchanged, and
            ' MouseMove also ignores them.
            If e.Button = Windows.Forms.MouseButtons.Left Then wpt_SearchDown = e.Location
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The menu is shown 10 pixels right of and 15 below the button's top-left corner, in the
    ''' button's own coordinates.
    ''' </summary>
    Private Sub btnMnuProjectList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuProjectList.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsProjectList.Show(btnMnuProjectList, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A right click opens the project menu at the pointer. e.X and e.Y are in grid client
    ''' coordinates, which is what Show expects when the grid is passed as the owner control.
    ''' </summary>
    Private Sub grdEmpProject_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdEmpProject.MouseDown
        Dim p As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                ' Other buttons are not handled here, so left clicks reach the grid with no extra
                ' action.
                cmsProjectList.Show(grdEmpProject, p)
                p = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the project dialog with StaticID 0, whereas the leave edit handler passes a row's ID.
    ''' The dialog is given odt_Project and wl_ModID.
    ''' </summary>
    Private Sub tsmAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAdd.Click
        Dim objPro As New frmEmpProject
        Try
            objPro.StaticID = 0
            objPro.Project = odt_Project
            objPro.ModID = wl_ModID
            objPro.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Finally runs whether ShowDialog returned or threw, so the reference is always
            ' released once the modal dialog closes.
            objPro = Nothing
        End Try
    End Sub

    Private Sub tsmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDelete.Click
        Try
            ' The deletion itself is done by wp_DeletePro, and any exception it raises is shown
            ' here instead of reaching the menu.
            wp_DeletePro()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as tsmAdd_Click, but it uses the task dialog and odt_Task and assigns no ModID.
    ''' </summary>
    Private Sub tsmiTaskAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTaskAdd.Click
        Dim objTask As New frmEmpTask
        Try
            objTask.StaticID = 0
            objTask.Task = odt_Task
            objTask.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            objTask = Nothing
        End Try
    End Sub

    Private Sub tsmiTaskDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTaskDelete.Click
        Try
            wp_DeleteTask()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as grdEmpProject_MouseDown, but for the task grid and cmsTaskList.
    ''' </summary>
    Private Sub grdEmpTask_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdEmpTask.MouseDown
        Dim p As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsTaskList.Show(grdEmpTask, p)
                p = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reuses the project dialog class, but hands it odt_AhcPro, so it works on the ad hoc project
    ''' table instead of odt_Project.
    ''' </summary>
    Private Sub tsmiAdhocProjectAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdhocProjectAdd.Click
        Dim objApro As New frmEmpProject
        Try
            objApro.StaticID = 0
            objApro.Project = odt_AhcPro
            objApro.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            objApro = Nothing
        End Try
    End Sub

    Private Sub tsmiAdhocProjectDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdhocProjectDelete.Click
        Try
            wp_DeleteAhcProject()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the team member dialog with StaticID 0 and the ad hoc employee table odt_AhcEmp.
    ''' </summary>
    Private Sub tsmiAdhocEmployeeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdhocEmployeeAdd.Click
        Dim objemp As New frmTeamMember
        Try
            objemp.StaticID = 0
            objemp.odt_TeamMembers = odt_AhcEmp
            objemp.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Here the dialog is disposed in Finally rather than only having its reference
            ' cleared.
            objemp.Dispose()
        End Try
    End Sub

    Private Sub tsmiAdhocEmployeeDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdhocEmployeeDelete.Click
        Try
            wp_DeleteAhcEmployee()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the ad hoc project menu at the same 10,15 offset used for the project list button.
    ''' </summary>
    Private Sub btnMnuAdhocProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuAdhocProject.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsAdhocProject.Show(btnMnuAdhocProject, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the ad hoc employee menu at the same 10,15 offset beside its button.
    ''' </summary>
    Private Sub btnMnuAdhocEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuAdhocEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsAdhocEmployee.Show(btnMnuAdhocEmployee, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the task menu at the same 10,15 offset beside btnMnuTask.
    ''' </summary>
    Private Sub btnMnuTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuTask.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsTaskList.Show(btnMnuTask, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A right click opens the ad hoc project menu at the pointer in grid coordinates, and other
    ''' buttons are ignored.
    ''' </summary>
    Private Sub grdAdProject_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAdProject.MouseDown
        Dim p As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsAdhocProject.Show(grdAdProject, p)
                p = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A right click opens the ad hoc employee menu at the pointer in grid coordinates, and other
    ''' buttons are ignored.
    ''' </summary>
    Private Sub grdAEmployee_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAEmployee.MouseDown
        Dim p As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsAdhocEmployee.Show(grdAEmployee, p)
                p = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Opens the leave dialog with StaticID 0 and odt_EmpLeave, and always disposes it in Finally.
    ''' </summary>
    Private Sub tsmiLeaveAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeaveAdd.Click
        Dim objLeave As New frmEmployeeLeave
        Try
            objLeave.StaticID = 0
            objLeave.Leaves = odt_EmpLeave
            objLeave.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            objLeave.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the leave dialog for the current grid row, passing that row's EmpLvStaticID, or warns
    ''' when the grid is empty.
    ''' </summary>
    Private Sub tsmiLeaveEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeaveEdit.Click
        Dim objLeave As New frmEmployeeLeave
        Try
            ' With zero rows there is no record to read, so the user is asked to select one
            ' instead of a dialog opening.
            If grdLeave.RowCount > 0 Then
                ' CType to Long throws if the cell holds DBNull or text that is not a number. The
                ' Catch below then reports it and no dialog opens.
                objLeave.StaticID = CType(grdLeave.CurrentRow.Cells("EmpLvStaticID").Value, Long)
                objLeave.Leaves = odt_EmpLeave
                objLeave.ShowDialog()
                ' Exit Sub inside Try still runs Finally, so the dialog is disposed on this path
                ' too.
                Exit Sub
            Else
                MsgBox(" Please select a record to edit.", MsgBoxStyle.Exclamation, "TimeTracker")

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            objLeave.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' wp_DeleteEmpLeave does the deletion, and this handler only turns any exception it raises
    ''' into a message box.
    ''' </summary>
    Private Sub tsmiLeaveDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeaveDelete.Click
        Try
            wp_DeleteEmpLeave()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

End Class
