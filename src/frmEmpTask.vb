' Lets the user tick tasks from the active task list and appends the ticked ones to a
' caller-supplied employee task table, skipping any task that table already holds in a row not
' marked deleted. The caller sets StaticID and Task before showing the form. Load builds and binds
' the candidate table; ticking keeps each candidate's IsAdded flag in step with its checkbox. Save
' validates that something is ticked, then either adds the rows or takes the edit path, depending
' on StaticID.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Public Class frmEmpTask
    Implements IMaster

    'Variables Declarations
    Private wl_EmpTskID As Long
    ''' <summary>
    ''' Supplied through the Task property and changed in place, so rows added here are visible to
    ''' the caller. Its rows are read by tsID, tsName and IsDeleted.
    ''' </summary>
    Private odt_EmpTask As DataTable
    ''' <summary>
    ''' Candidate tasks bound to clbEmpTask. Row order matches list order, which the check handlers
    ''' rely on to map a list index to a row.
    ''' </summary>
    Private odt_Task As New DataTable

#Region "Button Function"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If Me.wf_Isvalid Then
                If wl_EmpTskID = 0 Then
                    Me.wp_Add() 'Add
                Else
                    Me.wp_Edit() 'Edit
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Class Property"

    Public Property StaticID() As Long
        Get
            Return wl_EmpTskID
        End Get
        Set(ByVal ol_ID As Long)
            wl_EmpTskID = ol_ID
        End Set
    End Property

    Public Property Task() As DataTable
        Get
            Return odt_EmpTask
        End Get
        Set(ByVal dt_Table As DataTable)
            odt_EmpTask = dt_Table
        End Set
    End Property
#End Region

#Region "Private Function/Sub"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

        Try
            wf_Isvalid = True
            ' At least one ticked item is required. The error text is cleared on success so a
            ' stale marker does not remain.
            If clbEmpTask.CheckedItems.Count = 0 Then
                wf_Isvalid = False
                epEmpTask.SetError(clbEmpTask, "Please select the items to add")
            Else
                epEmpTask.SetError(clbEmpTask, "")
            End If

            For Each ldr_row As DataRow In odt_EmpTask.Rows
                If ldr_row("IsDeleted") = False Then
                    For Each dr As DataRow In odt_Task.Rows
                        If dr("IsAdded") = True Then
                            If ldr_row("tsID") = dr("tsID") Then
                                Exit For
                            End If
                        End If
                    Next
                Else
                    Continue For
                End If
            Next

            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Try
            Else
                wf_Isvalid = True
            End If

        Catch ex As Exception
            wf_Isvalid = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

        Dim odt As New DataTable
        Dim ll_newID As Long
        Dim IsExist As Boolean = True
        Try

            ' Duplicate checks run against this snapshot, so rows appended to odt_EmpTask during
            ' the loop are not compared against later candidates.
            odt = odt_EmpTask.Copy

            For Each dccr As DataRow In odt_Task.Rows
                If odt.Rows.Count > 0 Then
                    For Each ldr_row As DataRow In odt.Rows
                        ' Rows flagged IsDeleted are ignored, so a task that was removed earlier
                        ' can be added again.
                        If ldr_row("IsDeleted") = False Then
                            If dccr("tsID") = ldr_row("tsID") Then
                                IsExist = False
                                Exit For
                            Else
                                IsExist = True
                            End If
                        End If
                    Next
                Else
                    IsExist = True
                End If
                ' A candidate is appended only when no live row shares its tsID and its IsAdded
                ' flag is set. Example: existing live tsID 1, and ticked candidates 1 and 3, adds
                ' only 3 and reports "1 item(s) added".
                If IsExist Then
                    If dccr("IsAdded") = True Then
                        ' Only tsID and tsName are filled; other columns of the new row keep the
                        ' table's defaults.
                        Dim ldr_row As DataRow = odt_EmpTask.NewRow
                        ldr_row("tsID") = dccr("tsID")
                        ldr_row("tsName") = dccr("tsName")
                        odt_EmpTask.Rows.Add(ldr_row)
                        ll_newID = ll_newID + 1
                    End If

                End If
            Next

            MsgBox(ll_newID & " item(s) added", MsgBoxStyle.Information, "TimeTracker")
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim ls_Sql As String
        Try
            'Data Table Creation
            odt_Task.Columns.Add().ColumnName = "tsID"
            odt_Task.Columns("tsID").DataType = GetType(Long)
            odt_Task.Columns("tsID").DefaultValue = 0

            odt_Task.Columns.Add().ColumnName = "tsName"
            odt_Task.Columns("tsName").DataType = GetType(String)
            odt_Task.Columns("tsName").DefaultValue = ""

            odt_Task.Columns.Add().ColumnName = "IsAdded"
            odt_Task.Columns("IsAdded").DataType = GetType(Boolean)
            odt_Task.Columns("IsAdded").DefaultValue = False

            ' Only active tasks are offered, sorted by name, so list position follows this order.
            ls_Sql = "SELECT tsID,tsName FROM Task  WHERE tsIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY tsName"
            clsDataStore.Access.FillStatement(ls_Sql, odt_Task)

            clbEmpTask.DataSource = odt_Task
            clbEmpTask.DisplayMember = "tsName"
            clbEmpTask.ValueMember = "tsID"
            ' No item is preselected; the ItemCheck handler ignores index -1.
            If clbEmpTask.Items.Count > 0 Then clbEmpTask.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        Finally
            ls_Sql = Nothing
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub
#End Region

#Region "Form Function"
    Private Sub frmEmpTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Code here is execute before the form is loaded....
            Me.wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmEmpTask_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            'Code here is execute before the form is closed....
            ObjectForm.objfrmEmpTask = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        Dim ls_Sql As String
        Try
            ' Unlike wp_Fill, this query has no active filter, so the combo also lists inactive
            ' tasks.
            ls_Sql = "SELECT tsID,tsName FROM Task ORDER BY tsName"
            cboEmpTask.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboEmpTask.DisplayMember = "tsName"
            cboEmpTask.ValueMember = "tsID"
            If cboEmpTask.Items.Count > 0 Then cboEmpTask.SelectedIndex = -1
            cboEmpTask.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try
    End Sub

    Private Sub btnTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTask.Click
        Try
            ' This form is closed first, then the single shared frmTask is shown under the main
            ' window, or focused if it is already open.
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                'on Close Code
                Me.Close()

                If IsNothing(ObjectForm.objfrmTask) Then
                    ObjectForm.objfrmTask = New frmTask
                    ObjectForm.objfrmTask.MdiParent = BasCommon.ow_Main
                    ObjectForm.objfrmTask.Show()
                Else
                    ObjectForm.objfrmTask.Focus()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub clbEmpTask_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbEmpTask.ItemCheck
        Dim ll_lstindex As Long
        Try
            ' The row is located through SelectedIndex rather than the event's index, so the item
            ' being toggled must also be the selected one.
            ll_lstindex = clbEmpTask.SelectedIndex
            If ll_lstindex <> -1 Then
                ' ItemCheck fires before the state changes, so the current state is the opposite
                ' of the new one. Checked now means it is being cleared, which is why IsAdded gets
                ' False.
                If clbEmpTask.GetItemCheckState(clbEmpTask.SelectedIndex) = CheckState.Checked Then
                    'unchecked
                    odt_Task.Rows(CInt(ll_lstindex))("IsAdded") = False
                ElseIf clbEmpTask.GetItemCheckState(clbEmpTask.SelectedIndex) = CheckState.Unchecked Then
                    'checked
                    odt_Task.Rows(CInt(ll_lstindex))("IsAdded") = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim ll_lstindex As Long
        Try
            If chkSelectAll.CheckState = CheckState.Checked Then
                For ll_lstindex = 0 To clbEmpTask.Items.Count - 1 Step 1
                    ' The item is selected before its check state is set so that the ItemCheck
                    ' handler updates the matching odt_Task row. Without this, every change would
                    ' land on whichever row was last selected.
                    clbEmpTask.SelectedIndex = ll_lstindex
                    clbEmpTask.SetItemChecked(clbEmpTask.SelectedIndex, True)
                Next
            Else
                For ll_lstindex = 0 To clbEmpTask.Items.Count - 1 Step 1
                    clbEmpTask.SelectedIndex = ll_lstindex
                    clbEmpTask.SetItemChecked(clbEmpTask.SelectedIndex, False)
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer

    End Sub
End Class
