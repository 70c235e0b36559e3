''' <summary>
''' The user-defined lists (usrChild) of each kind in UsrParent: work types, leaving reasons,
''' designations, expense types and OT reasons. cboType holds eUserParent values, so a caller can
''' preselect a kind with cboType.SelectedValue = eUserParent.Designation.
''' </summary>
Public Class frmParameter
    Implements ITransaction

    ''' <summary>
    ''' Zero means no parameter is loaded: Save inserts when it is 0 and updates otherwise.
    ''' </summary>
    Private wl_ParaID As Long
    Private wb_Add, wb_Modify, wb_Delete As Boolean

    ''' <summary>
    ''' A name must be given and must not already be in use in the same list.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            ' Starts True, and each failed check sets it False. Both checks always run, so the
            ' type and the name can both show an error at once; focus ends on the last control
            ' that failed.
            wf_Isvalid = True
            If IsNothing(cboType.SelectedValue) Then
                wf_Isvalid = False
                epParameter.SetError(cboType, "Please select the Type")
                cboType.Focus()
            Else
                epParameter.SetError(cboType, "")
            End If
            If Trim(txtParaName.Text) = "" Then
                wf_Isvalid = False
                epParameter.SetError(txtParaName, "Please enter the Name")
                txtParaName.Focus()
            ElseIf wf_Isvalid AndAlso clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM usrChild WHERE usrpID = @p0 AND usrcName = @p1 AND usrcID <> @p2", CLng(cboType.SelectedValue), Trim(txtParaName.Text), wl_ParaID) > 0 Then
                wf_Isvalid = False
                epParameter.SetError(txtParaName, "Name already exists for this Type")
                txtParaName.Focus()
            Else
                epParameter.SetError(txtParaName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add
        Try
            ' Saves the trimmed name under the type in cboType. wl_ParaID is not set here. Errors
            ' are rethrown to btnSave_Click, which shows them and skips the clear and refill.
            clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(@p0,@p1,@p2)", CLng(cboType.SelectedValue), Trim(txtParaName.Text), chkIsActive.Checked)
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Try
            ' usrpID is written again from cboType. Changing cboType runs wp_Clear and resets
            ' wl_ParaID, so an edit keeps the type the record was listed under.
            clsDataStore.Access.UpdateStatement("UPDATE usrChild SET usrpID = @p0, usrcName = @p1, usrcIsActive = @p2 WHERE usrcID = @p3", CLng(cboType.SelectedValue), Trim(txtParaName.Text), chkIsActive.Checked, wl_ParaID)
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' A parameter is refused while an employee, a work item, an expense or an OT reason uses it.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim lcol_Statements As New Collection
        Try
            ' Without a loaded record there is nothing to check or delete.
            If wl_ParaID = 0 Then
                MsgBox("Please select a Parameter to Delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "About to delete")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Parameter ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The four usage counts all bind wl_ParaID as @p0; the Employee count uses it
                ' twice, for designation and leaving reason. The delete runs only when
                ' CanDeleteStatements returns True for them.
                lcol_Statements.Add("SELECT COUNT(1) FROM Employee WHERE empDesig_usrcID = @p0 OR empLeaveReason_usrcID = @p0")
                lcol_Statements.Add("SELECT COUNT(1) FROM [Work] WHERE WMType_usrcID = @p0")
                lcol_Statements.Add("SELECT COUNT(1) FROM ExpenseDetail WHERE exdType_usrcID = @p0")
                lcol_Statements.Add("SELECT COUNT(1) FROM OTReasonTimesheet WHERE ortReason_usrcID = @p0")
                If clsDataStore.Access.CanDeleteStatements(lcol_Statements, wl_ParaID) Then
                    clsDataStore.Access.DeleteStatement("DELETE FROM usrChild WHERE usrcID = @p0", wl_ParaID)
                    ' Clearing resets wl_ParaID before the refill, so the grid and the form no
                    ' longer point at the deleted row.
                    wp_Clear()
                    wp_Fill()
                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Parameter cannot be deleted  " & vbNewLine & "Parameter already in used.", MsgBoxStyle.Critical, "TimeTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the parameters of the type in cboType.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            ' Column indices follow the SELECT order. Column 0 is usrcID, hidden here but read
            ' back by grdParameter_CellClick. Columns 1 and 2 are the name and the active flag.
            grdParameter.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID, usrcName, usrcIsActive FROM usrChild WHERE usrpID = @p0 ORDER BY usrcName", CLng(cboType.SelectedValue))
            With grdParameter
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 500
                .Columns(2).HeaderText = "Is Active"
                .Columns(2).Width = 100
            End With
            ' Nothing is shown as selected, which matches wl_ParaID being 0 after a clear.
            grdParameter.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Try
            ' Only the name and the active flag are loaded. The type is already the one in
            ' cboType, because the grid lists only that type.
            Dim ldt_Para As DataTable = clsDataStore.Access.FillStatement("SELECT usrcName, usrcIsActive FROM usrChild WHERE usrcID = @p0", wl_ParaID)
            If ldt_Para.Rows.Count > 0 Then
                ' Appending "" turns a DBNull name into empty text, and a DBNull flag reads as
                ' unchecked.
                txtParaName.Text = ldt_Para.Rows(0)("usrcName") & ""
                chkIsActive.Checked = Not IsDBNull(ldt_Para.Rows(0)("usrcIsActive")) AndAlso CBool(ldt_Para.Rows(0)("usrcIsActive"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            ' A zero ID makes the next Save insert. New entries start checked as active.
            wl_ParaID = 0
            txtParaName.Text = ""
            chkIsActive.CheckState = CheckState.Checked
            epParameter.SetError(cboType, "")
            epParameter.SetError(txtParaName, "")
            txtParaName.Focus()
            ' Running the rights check again sets Save back to the add right. This undoes the
            ' modify right that a grid click may have given it.
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Toolstrip items 0, 2 and 4 are New, Save and Delete: New and Save follow the add right,
    ''' Delete the delete right; a grid click gives Save the modify right.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        ' Fills the three rights flags for the parameter module, which the toolstrip items and
        ' grdParameter_CellClick then use.
        gp_CheckModuleRights(eModules.Organization_Master_Parameter, wb_Add, wb_Modify, wb_Delete)
        tsParameter.Items(0).Enabled = wb_Add
        tsParameter.Items(2).Enabled = wb_Add
        tsParameter.Items(4).Enabled = wb_Delete
    End Sub

    Private Sub frmParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The keys are typed as eUserParent, so cboType.SelectedValue comes back as the enum. The
        ' kinds are listed in usrpID order.
        Dim lo_Types As New List(Of KeyValuePair(Of eUserParent, String))
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            For Each ldr_Row As DataRow In clsDataStore.Access.FillStatement("SELECT usrpID, usrpName FROM UsrParent ORDER BY usrpID").Rows
                lo_Types.Add(New KeyValuePair(Of eUserParent, String)(CType(ldr_Row("usrpID"), eUserParent), ldr_Row("usrpName") & ""))
            Next
            ' The display and value members are set before the binding. Assigning DataSource
            ' selects the first kind and raises SelectedIndexChanged, which loads the grid for it.
            cboType.DisplayMember = "Value"
            cboType.ValueMember = "Key"
            cboType.DataSource = lo_Types
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmParameter_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drops the shared reference to this form once it is closed.
        ObjectForm.objfrmParameter = Nothing
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' Any record loaded under the previous type is dropped before that type's list is shown.
        wp_Clear()
        wp_Fill()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
        grdParameter.ClearSelection()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' Whether Save inserts or updates depends only on wl_ParaID, which a grid click
                ' sets and wp_Clear resets.
                If wl_ParaID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' After either path the form returns to a new, empty entry and the list is read
                ' again.
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        wp_Delete()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub grdParameter_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdParameter.CellClick
        Try
            If grdParameter.RowCount > 0 Then
                wp_Clear()
                ' Save takes the modify right for the picked row unless gl_ProfileID is -1; then
                ' it keeps the add right that wp_Clear set.
                If gl_ProfileID <> -1 Then tsParameter.Items(2).Enabled = wb_Modify
                ' The ID is set after wp_Clear, because wp_Clear resets it to 0. It is read from
                ' hidden column 0 of the current row.
                wl_ParaID = grdParameter.Item(0, grdParameter.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The toolbar renderer is set once, right after the designer controls are built.
        Me.tsParameter.Renderer = New ClsToolbarRenderer()
    End Sub

End Class
