''' <summary>
''' The profiles and their rights per module (ProfileRights: one row per eModules member). The menus
''' follow prCanView at the next sign-in (gp_CheckViewRights), the forms' buttons prCanAdd, prCanEdit
''' and prCanDelete (gp_CheckModuleRights).
''' </summary>
Public Class frmProfileRights
    Implements ITransaction

    ''' <summary>
    ''' Zero means no profile is loaded: Save inserts when it is 0 and updates otherwise.
    ''' </summary>
    Private wl_ProfileID As Long
    ''' <summary>
    ''' These are passed to gp_CheckModuleRights in wp_CheckRightsOnLoad and then decide which
    ''' toolstrip items are enabled, including Save after a grid click.
    ''' </summary>
    Private wb_Add, wb_Modify, wb_Delete As Boolean
    ''' <summary>
    ''' The right columns of odt_Rights; ProfileRights names them prCan + the same word.
    ''' </summary>
    Private ReadOnly cs_Rights() As String = {"View", "Add", "Edit", "Delete", "Print", "Cancel", "Export"}
    ''' <summary>
    ''' One row per module (modID, Module, then the rights), edited in grdRights.
    ''' </summary>
    Private odt_Rights As New DataTable

    ''' <summary>
    ''' The value is True unless the trimmed name is empty or belongs to another profile. Excluding
    ''' profID = wl_ProfileID lets an edited profile keep its own name. A new profile, with ID 0, is
    ''' checked against every saved profile.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtProfileName.Text) = "" Then
                wf_Isvalid = False
                epProfile.SetError(txtProfileName, "Please enter Profile Name")
                txtProfileName.Focus()
            ElseIf clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM Profile WHERE profName = @p0 AND profID <> @p1", Trim(txtProfileName.Text), wl_ProfileID) > 0 Then
                wf_Isvalid = False
                epProfile.SetError(txtProfileName, "Profile already exists")
                txtProfileName.Focus()
            Else
                epProfile.SetError(txtProfileName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add
        Dim lt_DataAccess As New clsDataStore.Access.Transaction
        Try
            lt_DataAccess.BeginTransaction()
            ' InsertStatement's result becomes wl_ProfileID, so wp_SaveRights writes the rights
            ' under the new profile. Both inserts share one transaction, so a failure leaves
            ' neither.
            wl_ProfileID = lt_DataAccess.InsertStatement("INSERT INTO Profile(profName) VALUES(@p0)", Trim(txtProfileName.Text))
            wp_SaveRights(lt_DataAccess)
            lt_DataAccess.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            ' wl_ProfileID may still hold the rolled-back key here. btnSave_Click calls wp_Clear
            ' afterwards, which resets it to 0.
            lt_DataAccess.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim lt_DataAccess As New clsDataStore.Access.Transaction
        Try
            lt_DataAccess.BeginTransaction()
            lt_DataAccess.UpdateStatement("UPDATE Profile SET profName = @p0 WHERE profID = @p1", Trim(txtProfileName.Text), wl_ProfileID)
            ' The rights are replaced rather than updated: every old row goes, and wp_SaveRights
            ' inserts one row per grid row in the same transaction.
            lt_DataAccess.DeleteStatement("DELETE FROM ProfileRights WHERE profID = @p0", wl_ProfileID)
            wp_SaveRights(lt_DataAccess)
            lt_DataAccess.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            lt_DataAccess.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes a ProfileRights row per module for wl_ProfileID from grdRights.
    ''' </summary>
    Private Sub wp_SaveRights(ByVal Tran As clsDataStore.Access.Transaction)
        ' Both calls commit a checkbox still being edited, so the last tick the user clicked
        ' reaches odt_Rights before it is read.
        grdRights.EndEdit()
        BindingContext(odt_Rights).EndCurrentEdit()
        ' Every module row is inserted, even one with all rights unticked, so each profile gets
        ' one row per listed module.
        For Each ldr_Right As DataRow In odt_Rights.Rows
            Tran.InsertStatement("INSERT INTO ProfileRights(modID,profID,prCanView,prCanAdd,prCanEdit,prCanDelete,prCanPrint,prCanCancel,prCanExport) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)",
                                 ldr_Right("modID"), wl_ProfileID, ldr_Right("View"), ldr_Right("Add"), ldr_Right("Edit"), ldr_Right("Delete"), ldr_Right("Print"), ldr_Right("Cancel"), ldr_Right("Export"))
        Next
    End Sub

    ''' <summary>
    ''' A profile is refused while an employee has it.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim lcol_Statements As New Collection
        Dim lt_DataAccess As New clsDataStore.Access.Transaction
        Try
            ' 0 means no profile has been picked from the grid.
            If wl_ProfileID = 0 Then
                MsgBox("Please select a Profile to Delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "About to delete")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Profile ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                lcol_Statements.Add("SELECT COUNT(1) FROM Employee WHERE profID = @p0")
                ' The employee count query gets wl_ProfileID as its parameter. A False result is
                ' reported as the profile being given to an employee, and nothing is deleted.
                If clsDataStore.Access.CanDeleteStatements(lcol_Statements, wl_ProfileID) Then
                    lt_DataAccess.BeginTransaction()
                    ' The rights go before the profile, and both deletes commit or roll back
                    ' together.
                    lt_DataAccess.DeleteStatement("DELETE FROM ProfileRights WHERE profID = @p0", wl_ProfileID)
                    lt_DataAccess.DeleteStatement("DELETE FROM Profile WHERE profID = @p0", wl_ProfileID)
                    lt_DataAccess.CommitTransaction()
                    ' wp_Clear resets wl_ProfileID to 0, and wp_Fill reloads the list without the
                    ' deleted profile.
                    wp_Clear()
                    wp_Fill()
                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Profile cannot be deleted  " & vbNewLine & "Profile already given to an Employee.", MsgBoxStyle.Critical, "TimeTracker")
                End If
            End If
        Catch ex As Exception
            lt_DataAccess.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            ' Column 0 must stay profID, because grdProfile_CellClick reads the clicked profile's
            ' ID from index 0.
            grdProfile.DataSource = clsDataStore.Access.FillStatement("SELECT profID, profName FROM Profile ORDER BY profName")
            grdProfile.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdProfile.Columns(0).Visible = False
            grdProfile.Columns(1).HeaderText = "Profile Name"
            grdProfile.Columns(1).Width = 500
            ' The grid starts with no row selected, since only a cell click loads a profile.
            grdProfile.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the profile's name and rights; a module without a row has no right.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Try
            ' Appending "" turns a Nothing result into an empty name.
            txtProfileName.Text = clsDataStore.Access.GetSingleValue("SELECT profName FROM Profile WHERE profID = @p0", wl_ProfileID) & ""
            Dim ldt_Rights As DataTable = clsDataStore.Access.FillStatement("SELECT modID, prCanView, prCanAdd, prCanEdit, prCanDelete, prCanPrint, prCanCancel, prCanExport FROM ProfileRights WHERE profID = @p0", wl_ProfileID)
            For Each ldr_Right As DataRow In odt_Rights.Rows
                ' Example: for a module with no ProfileRights row for this profile, ldr_Found is
                ' empty, so all seven rights are set to False.
                Dim ldr_Found() As DataRow = ldt_Rights.Select("modID = " & ldr_Right("modID"))
                For Each ls_Right As String In cs_Rights
                    ' AndAlso stops early, so ldr_Found(0) is read only when a row exists, and
                    ' CBool runs only on a non-null value.
                    ldr_Right(ls_Right) = ldr_Found.Length > 0 AndAlso Not IsDBNull(ldr_Found(0)("prCan" & ls_Right)) AndAlso CBool(ldr_Found(0)("prCan" & ls_Right))
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            ' Resetting to 0 makes the next Save an insert.
            wl_ProfileID = 0
            txtProfileName.Text = ""
            For Each ldr_Right As DataRow In odt_Rights.Rows
                For Each ls_Right As String In cs_Rights
                    ldr_Right(ls_Right) = False
                Next
            Next
            epProfile.SetError(txtProfileName, "")
            txtProfileName.Focus()
            ' Rights are applied again because a grid click may have set item 2 from the modify
            ' right.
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
        ' The flags are read for this form's module, Admin_ProfileRights.
        gp_CheckModuleRights(eModules.Admin_ProfileRights, wb_Add, wb_Modify, wb_Delete)
        tsProfile.Items(0).Enabled = wb_Add
        tsProfile.Items(2).Enabled = wb_Add
        tsProfile.Items(4).Enabled = wb_Delete
    End Sub

    ''' <summary>
    ''' Lists every module of eModules (once per modID: some have two names) with its rights unticked.
    ''' </summary>
    Private Sub frmProfileRights_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            odt_Rights.Columns.Add("modID", GetType(Long))
            odt_Rights.Columns.Add("Module", GetType(String))
            For Each ls_Right As String In cs_Rights
                ' The default matters because the module rows below are added with only modID and
                ' Module. Each right then starts as False, not DBNull, and wp_SaveRights can
                ' insert it.
                odt_Rights.Columns.Add(ls_Right, GetType(Boolean)).DefaultValue = False
            Next
            ' Distinct compares enum values, so two names sharing a number give a single row.
            ' Underscores become spaces: Admin_ProfileRights shows as "Admin ProfileRights".
            For Each le_Module As eModules In [Enum].GetValues(GetType(eModules)).Cast(Of eModules).Distinct()
                odt_Rights.Rows.Add(CLng(le_Module), le_Module.ToString().Replace("_", " "))
            Next
            grdRights.DataSource = odt_Rights
            grdRights.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            ' modID is hidden but must stay in the table, because wp_SaveRights and wp_Retrieve
            ' match rows by it.
            grdRights.Columns("modID").Visible = False
            grdRights.Columns("Module").ReadOnly = True
            grdRights.Columns("Module").Width = 380
            For Each ls_Right As String In cs_Rights
                grdRights.Columns(ls_Right).Width = 80
            Next
            ' Rights are set before the list is filled, so the toolstrip reflects them from the
            ' start.
            wp_CheckRightsOnLoad()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmProfileRights_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the shared reference stops it pointing at a closed form.
        ObjectForm.objfrmProfileRights = Nothing
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
        grdProfile.ClearSelection()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' A wl_ProfileID of 0 means no profile was taken from the grid, so the profile is
                ' inserted.
                If wl_ProfileID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' Clear and Fill run even when the save failed, because wp_Add and wp_Edit handle
                ' their own errors.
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

    Private Sub grdProfile_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProfile.CellClick
        Try
            ' The guard skips an empty grid, where CurrentRow would be unset.
            If grdProfile.RowCount > 0 Then
                wp_Clear()
                ' When gl_ProfileID is -1 this step is skipped, so Save keeps the state wp_Clear
                ' gave it from the add right.
                If gl_ProfileID <> -1 Then tsProfile.Items(2).Enabled = wb_Modify
                ' Column 0 is the hidden profID.
                wl_ProfileID = grdProfile.Item(0, grdProfile.CurrentRow.Index).Value
                ' This runs after wp_Clear, so the retrieved rights overwrite the unticked ones.
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        Me.tsProfile.Renderer = New ClsToolbarRenderer()
    End Sub

End Class
