' Maintains one named holiday set at a time: its header row, a list of dated holiday entries, and
' the employees assigned to the set, all edited in memory and written to the database on save. Two
' in-memory tables, odt_Holiday and odt_Employee, are built on load, bound to the entry and
' employee grids, and handed by reference to child dialogs that work on their rows; removing an
' entry or employee only sets its IsDeleted flag, and the grids' view filter hides flagged rows.
' wl_HlID holds the key of the set being edited, where zero means a new set, so Save routes to
' wp_Add or wp_Edit from it. A click in the set grid clears the form, sets wl_HlID and calls
' wp_Retrieve to reload the header and both tables. Add, edit and delete each run their statements
' inside one OAccessTrans transaction and roll back on any exception.
Partial Public Class frmHoliday
    Implements ITransaction
#Region "Variable declaration"
    ''' <summary>
    ''' wb_Add, wb_Modify and wb_Delete are filled by gp_CheckModuleRights in wp_CheckRightsOnLoad,
    ''' and they decide which toolbar items are enabled.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' Entry rows, shaped in wp_DataTable: HldStaticID is a local key used by Rows.Find, hllID is
    ''' the database key (0 until the row has been saved), and IsDeleted marks rows removed in the
    ''' grid but not yet removed from the database.
    ''' </summary>
    Private odt_Holiday As DataTable
    ''' <summary>
    ''' Employee rows, shaped in wp_DataTable: EmpStaticID is the local key, hlID is the set the
    ''' employee had when loaded (0 for rows added in this session), and IsDeleted marks removal.
    ''' </summary>
    Private odt_Employee As DataTable
    ''' <summary>
    ''' Zero while the form is cleared or holds a new set, so btnSave_Click uses it to choose
    ''' between wp_Add and wp_Edit, and wp_Delete refuses to run on zero.
    ''' </summary>
    Private wl_HlID As Long
    ''' <summary>
    ''' Set only after a commit in wp_Add or wp_Edit; btnSave_Click resets it before saving and
    ''' reads it afterwards to decide whether to refresh and clear.
    ''' </summary>
    Private wb_Saved As Boolean
    ''' <summary>
    ''' Pointer position inside grpsearch where the left button went down; grpsearch_MouseMove
    ''' measures each drag step from it.
    ''' </summary>
    Private wpt_SearchClick As Point
    ''' <summary>
    ''' A single transaction object shared by wp_Add, wp_Edit and wp_Delete; each of them begins,
    ''' commits or rolls back its own transaction on it.
    ''' </summary>
    Private OAccessTrans As New clsDataStore.Access.Transaction
#End Region

#Region "Implementation of ITransaction"
#Region "Validations"
    ''' <summary>
    ''' Both rules are checked instead of stopping at the first one, so both error markers can show
    ''' at once; when both fail, the Holiday tab ends up selected because its check runs last. The
    ''' function's value is True only when the name is not blank and the entry grid shows at least
    ''' one row.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True
            ' Trim makes a name made only of spaces count as blank.
            If Trim(txtHLName.Text) = "" Then
                wf_Isvalid = False
                epHoliday.SetError(txtHLName, "Please enter the Name")
                Me.utcHoliday.Tabs("General").Selected = True
                txtHLName.Focus()
            Else
                epHoliday.SetError(txtHLName, "")
            End If
            ' The grid shows odt_Holiday through its view filtered on IsDeleted = FALSE, so
            ' entries flagged as removed do not count toward the one row required.
            If (grdHolidayList.RowCount = 0) Then
                wf_Isvalid = False
                epHoliday.SetError(grdHolidayList, "Please enter Holiday")
                Me.utcHoliday.Tabs("Holiday").Selected = True
            Else
                epHoliday.SetError(grdHolidayList, "")
            End If
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Function
#End Region

#Region "Add"
    ''' <summary>
    ''' Inserts the header, then every entry not flagged as removed, then points each unflagged
    ''' employee at the new key. btnSave_Click calls it only while wl_HlID is 0.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Try
            ' The transaction opens before the header insert, so a failure in any later entry or
            ' employee statement also undoes the header.
            OAccessTrans.BeginTransaction()

            Dim ls_hlName As String
            Dim ls_hlDescription As String

            If Trim(txtHLName.Text) = "" Then
                ls_hlName = ""
            Else
                ' Doubling each single quote keeps the text inside one SQL string literal, so
                ' O'Neil is written as O''Neil; Trim is applied after the replacement.
                ls_hlName = Trim(txtHLName.Text.Replace("'", "''"))
            End If

            If Trim(txtDescription.Text) = "" Then
                ls_hlDescription = ""
            Else
                ls_hlDescription = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            ' CheckState is concatenated as its enum's numeric value, so Unchecked writes '0' and
            ' Checked writes '1'.
            Dim ls_Sql As String = "INSERT INTO Holiday(hlName,hlDescription,hlIsActive) " & _
                                   "VALUES('" & ls_hlName & "','" & ls_hlDescription & "','" & chkIsActive.CheckState & "')"
            ' The returned value is used below as the hlID of every HolidayList row and employee.
            ' It also stays in wl_HlID until the form is cleared, or until the save fails.
            wl_HlID = OAccessTrans.InsertStatement(ls_Sql)

            Dim ls_hllDate As String
            Dim ls_hllName As String
            Dim ls_hllNotes As String
            ' Flagged rows are skipped because in this path they were never written to the
            ' database.
            For Each dr As DataRow In odt_Holiday.Rows
                If dr("IsDeleted") = False Then

                    ' The date is written as a quoted year-month-day literal, whatever the
                    ' regional date format on the machine.
                    ls_hllDate = "'" & Format(dr("hllDate"), "yyyy-MM-dd") & "'"

                    ' The column default is an empty string, but a null value is still turned into
                    ' an empty string so that the concatenation does not fail.
                    If IsDBNull(dr("hllName")) Then
                        ls_hllName = ""
                    Else
                        ls_hllName = dr("hllName")
                        ls_hllName = ls_hllName.Replace("'", "''")
                    End If

                    If IsDBNull(dr("hllNotes")) Then
                        ls_hllNotes = ""
                    Else
                        ls_hllNotes = dr("hllNotes")
                        ls_hllNotes = ls_hllNotes.Replace("'", "''")
                    End If

                    Dim ls_Sql1 As String = "INSERT INTO HolidayList(hlID,hllDate,hllName,hllNotes)" & _
                    "VALUES(" & wl_HlID & "," & ls_hllDate & ",'" & ls_hllName & "','" & ls_hllNotes & "')"

                    OAccessTrans.InsertStatement(ls_Sql1)
                End If
            Next dr

            ' Each unflagged employee row gets Employee.hlID set to the new key; flagged rows are
            ' skipped, leaving their Employee record as it was.
            For Each dr As DataRow In odt_Employee.Rows
                If dr("IsDeleted") = False Then
                    Dim ls_Sql2 As String = "UPDATE Employee SET hlID = " & " " & wl_HlID & "" & _
                    " WHERE empID = " & dr("empID") & ""
                    OAccessTrans.UpdateStatement(ls_Sql2)
                End If
            Next dr
            OAccessTrans.CommitTransaction()
            wb_Saved = True
            MsgBox("Record Saved !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")

        Catch ex As Exception
            ' The rollback also undoes the header insert, so the key is reset and the next Save
            ' goes to wp_Add again instead of editing a row that no longer exists.
            OAccessTrans.RollbackTransaction()
            wl_HlID = 0
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Clear"
    ''' <summary>
    ''' Empties the entry controls and both tables and resets wl_HlID, so the form is ready for a
    ''' new set. DataTable.Clear removes only rows, so the columns, keys, view filters and grid
    ''' bindings from wp_DataTable stay in place; wp_DataTable must already have run.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            txtHLName.Text = ""
            txtDescription.Text = ""
            lblHld.Text = ""
            epHoliday.SetError(txtHLName, "")
            epHoliday.SetError(grdHolidayList, "")
            ' A new set starts out active.
            chkIsActive.CheckState = CheckState.Checked
            wl_HlID = 0
            odt_Employee.Clear()
            odt_Holiday.Clear()
            txtHLName.Focus()
            ' The rights are applied again because wp_CheckRightsOnGridClick may have changed
            ' toolbar item 2 for the set that was selected before.
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' Deletes the selected set only after confirmation and only when no employee still refers to
    ''' it. The entries are deleted before the header inside one transaction, and then the form is
    ''' cleared and the set list reloaded.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim mColl As New Collection
        Try
            Dim ls_SQL As String
            If wl_HlID = 0 Then
                MsgBox("Please select a Holiday to Delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "About to delete")
                Exit Sub
            End If

            If MessageBox.Show("Are you sure you want to Delete this Holiday ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' The count query is passed to clsDataStore.Access.CanDeleteStatements, and the
                ' deletes run only when it returns True.
                mColl.Add("SELECT COUNT(1) FROM Employee WHERE hlID = " & wl_HlID)

                If clsDataStore.Access.CanDeleteStatements(mColl) Then
                    OAccessTrans.BeginTransaction()

                    ' Child entries go first, so no HolidayList row is left pointing at a deleted
                    ' header.
                    ls_SQL = "DELETE FROM HolidayList " & _
                             "WHERE hlID = " & wl_HlID
                    OAccessTrans.DeleteStatement(ls_SQL)

                    ls_SQL = "DELETE FROM Holiday " & _
                             "WHERE hlID = " & wl_HlID
                    OAccessTrans.DeleteStatement(ls_SQL)

                    OAccessTrans.CommitTransaction()
                    ' wp_Clear sets wl_HlID back to 0, and wp_Fill reloads grdHoliday so the
                    ' deleted set no longer appears.
                    wp_Clear()
                    wp_Fill()

                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Holiday cannot be deleted  " & vbCrLf & "Holiday already in used.", MsgBoxStyle.Critical, "TimeTracker")
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            OAccessTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        Finally
            mColl = Nothing
        End Try
    End Sub
#End Region

#Region "Edit"
    ''' <summary>
    ''' Updates the header, then matches each entry row to a statement from its IsDeleted flag and
    ''' hllID. Example: rows with (IsDeleted, hllID) of (True, 7), (True, 0), (False, 0) and (False,
    ''' 9) produce a DELETE for 7, nothing, an INSERT, and an UPDATE for 9. Employees are handled
    ''' the same way afterwards, all in one transaction.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Try
            OAccessTrans.BeginTransaction()

            Dim ls_hlName As String
            Dim ls_hlDescription As String

            If Trim(txtHLName.Text) = "" Then
                ls_hlName = ""
            Else
                ls_hlName = Trim(txtHLName.Text.Replace("'", "''"))
            End If

            If Trim(txtDescription.Text) = "" Then
                ls_hlDescription = ""
            Else
                ls_hlDescription = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            ' The header text gets the same quote doubling and trimming as in wp_Add, and the
            ' active flag is again written as the CheckState number.
            Dim ls_Sql As String = "UPDATE Holiday SET hlName = " & "'" & ls_hlName & "'" & _
                                   ", hlDescription = " & "'" & ls_hlDescription & "'" & _
                                   ",hlIsActive = '" & chkIsActive.CheckState & "'" & _
                                   " WHERE hlID = " & wl_HlID
            OAccessTrans.UpdateStatement(ls_Sql)

            Dim ls_hllDate As String
            Dim ls_hllName As String
            Dim ls_hllNotes As String
            For Each dr As DataRow In odt_Holiday.Rows
                ' A flagged row with hllID 0 was added and removed before any save, so it has no
                ' database row to delete.
                If dr("IsDeleted") = True Then

                    If dr("hllID") > 0 Then
                        OAccessTrans.DeleteStatement("DELETE FROM HolidayList WHERE hllID = " & dr("hllID"))
                    End If
                Else

                    ' Rows added to the table get hllID 0 from the column default, while rows
                    ' loaded by wp_Retrieve carry their database key, so 0 means insert and a
                    ' positive value means update.
                    If dr("hllID") = 0 Then

                        ls_hllDate = "'" & Format(dr("hllDate"), "yyyy-MM-dd") & "'"

                        If IsDBNull(dr("hllName")) Then
                            ls_hllName = ""
                        Else
                            ls_hllName = dr("hllName")
                            ls_hllName = ls_hllName.Replace("'", "''")
                        End If

                        If IsDBNull(dr("hllNotes")) Then
                            ls_hllNotes = ""
                        Else
                            ls_hllNotes = dr("hllNotes")
                            ls_hllNotes = ls_hllNotes.Replace("'", "''")
                        End If

                        OAccessTrans.InsertStatement("INSERT INTO HolidayList(hlID,hllDate,hllName,hllNotes)" & _
                        "VALUES(" & wl_HlID & "," & ls_hllDate & ",'" & ls_hllName & "','" & ls_hllNotes & "')")

                    ElseIf dr("hllID") > 0 Then

                        ls_hllDate = "'" & Format(dr("hllDate"), "yyyy-MM-dd") & "'"

                        If IsDBNull(dr("hllName")) Then
                            ls_hllName = ""
                        Else
                            ls_hllName = dr("hllName")
                            ls_hllName = ls_hllName.Replace("'", "''")
                        End If

                        If IsDBNull(dr("hllNotes")) Then
                            ls_hllNotes = ""
                        Else
                            ls_hllNotes = dr("hllNotes")
                            ls_hllNotes = ls_hllNotes.Replace("'", "''")
                        End If

                        OAccessTrans.UpdateStatement("UPDATE HolidayList SET " & _
                                    " hllDate = " & ls_hllDate & "," & _
                                    " hllName = " & "'" & ls_hllName & "'," & _
                                    " hllNotes = " & "'" & ls_hllNotes & "'" & _
                                    " WHERE hllID = " & dr("hllID") & "")
                    End If
                End If
            Next dr

            ' Flagged employees that were loaded with a positive hlID are detached by setting
            ' Employee.hlID to 0. Unflagged rows are all written with wl_HlID, which re-writes the
            ' same key for loaded rows and attaches rows added with hlID 0.
            For Each dr As DataRow In odt_Employee.Rows
                If dr("IsDeleted") = True Then
                    If dr("hlID") > 0 Then
                        OAccessTrans.UpdateStatement("UPDATE Employee SET hlID = 0" & _
                        " WHERE empID = " & dr("empID"))
                    End If
                Else
                    If dr("hlID") > 0 Then
                        OAccessTrans.UpdateStatement("UPDATE Employee SET hlID = " & wl_HlID & _
                      " WHERE empID = " & dr("empID"))
                    ElseIf dr("hlID") = 0 Then
                        OAccessTrans.UpdateStatement("UPDATE Employee SET hlID = " & wl_HlID & _
                        " WHERE empID = " & dr("empID"))
                    End If
                End If
            Next dr
            OAccessTrans.CommitTransaction()
            wb_Saved = True
            MsgBox("Record Saved !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")

        Catch ex As Exception
            ' wl_HlID is kept here because the header existed before the edit, so the user can
            ' retry the save.
            OAccessTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Fill"
    ''' <summary>
    ''' Loads every set sorted by name into grdHoliday, replacing its data source; the rebinding
    ''' raises DataBindingComplete, which applies the column styles again.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_sql As String
        Try
            ' The column order matters: wp_AddTblStyles hides column 0 (hlID) and styles columns 1
            ' and 2 by position, and grdHoliday_CellClick reads hlID from the clicked row.
            ls_sql = "SELECT hlID,hlName,hlDescription FROM Holiday ORDER BY hlName"
            grdHoliday.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            ' No row is shown as selected, which matches the form: nothing is loaded until a cell
            ' is clicked.
            grdHoliday.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Sub
#End Region

#Region "Retrieve"
    ''' <summary>
    ''' Reads the header of set wl_HlID into the controls, then fills odt_Holiday with its entries
    ''' ordered by date and odt_Employee with its employees. grdHoliday_CellClick calls wp_Clear
    ''' first, so both tables start empty.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ls_Sql As String
        Dim adtb As New DataTable
        Try
            ls_Sql = "SELECT hlName,hlDescription,hlIsActive FROM Holiday " & _
                     "WHERE hlID = " & wl_HlID
            clsDataStore.Access.FillStatement(ls_Sql, adtb)

            ' When no header row is found, the controls keep the values wp_Clear gave them, but
            ' both tables are still queried.
            If adtb.Rows.Count > 0 Then
                If adtb.Rows(0).IsNull("hlName") Then
                    txtHLName.Text = ""
                Else
                    txtHLName.Text = adtb.Rows(0)("hlName")
                    ' Long names are shortened for the label: up to 20 characters show whole, and
                    ' a 25-character name shows its first 15 characters followed by "...", 18
                    ' characters in all.
                    If txtHLName.Text.Length > 20 Then
                        lblHld.Text = Mid(adtb.Rows(0)("hlName"), 1, 15)
                        lblHld.Text = lblHld.Text & "..."
                    Else
                        lblHld.Text = adtb.Rows(0)("hlName")
                    End If
                End If
                If adtb.Rows(0).IsNull("hlDescription") Then
                    txtDescription.Text = ""
                Else
                    txtDescription.Text = adtb.Rows(0)("hlDescription")
                End If

                ' A null flag shows as inactive; any other value is converted to Boolean for the
                ' check box.
                If adtb.Rows(0).IsNull("hlIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = adtb.Rows(0)("hlIsActive")
                End If
            End If

            ls_Sql = "SELECT * FROM HolidayList " & _
                     "WHERE hlID = " & wl_HlID & _
                     " ORDER BY hllDate"
            clsDataStore.Access.FillStatement(ls_Sql, odt_Holiday)


            ' The selected column names match those created in wp_DataTable for odt_Employee, so
            ' each loaded row carries hlID equal to wl_HlID.
            ls_Sql = "SELECT empID,empName,hlID FROM Employee " & _
         "WHERE hlID = " & wl_HlID
            clsDataStore.Access.FillStatement(ls_Sql, odt_Employee)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        Finally
            ls_Sql = Nothing
            adtb = Nothing
        End Try
    End Sub
#End Region

#End Region

#Region "Form Events"

    Private Sub frmHoliday_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyClass.FormClosed
        Try
            objfrmHoliday = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' The order matters: wp_Fill binds grdHoliday, wp_DataTable creates both tables and binds the
    ''' other two grids, and only then can wp_AddTblStyles address columns in all three grids by
    ''' position.
    ''' </summary>
    Private Sub frmHoliday_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo

            wp_CheckRightsOnLoad()

            wp_Fill()

            wp_DataTable()

            wp_AddTblStyles()

            ' When lg_Edition is 2, the tab at visible position 2 is hidden.
            If lg_Edition = 2 Then
                Me.utcHoliday.VisibleTabs(2).Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "ToolStrip Events"
#Region "New"
    ''' <summary>
    ''' Clearing resets wl_HlID to 0, so the next Save adds a new set instead of editing the one
    ''' that was selected.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            Me.grdHoliday.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Saves only when wf_Isvalid passes, and routes by wl_HlID: 0 adds a new set and any other
    ''' value edits the selected one.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' Reset so that a True left over from an earlier save cannot trigger the refresh
                ' below after a failed save.
                wb_Saved = False
                If wl_HlID = 0 Then
                    ' When lg_Edition is 2, a new set is refused as soon as grdHoliday holds any
                    ' row, which limits that edition to one set; edits of the existing set still
                    ' go to wp_Edit.
                    If lg_Edition = 2 Then
                        If grdHoliday.Rows.Count > 0 Then
                            MsgBox("You Can Enter only one Holiday list", MsgBoxStyle.Critical, "TimeTracker")
                            Exit Sub
                        Else
                            wp_Add()
                        End If
                    Else
                        wp_Add()
                    End If
                Else
                    wp_Edit()
                End If
                ' wp_Add and wp_Edit catch and report their own errors. This refresh and clear
                ' run only after a committed save, so a rolled-back save keeps the entered data.
                If wb_Saved Then
                    wp_Fill()
                    wp_Clear()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Delete"
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Close"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
#End Region

#Region "Usercontrol Events"
#Region "Add Holiday List"
    ''' <summary>
    ''' odt_Holiday is handed to the dialog as the table itself, so rows the dialog changes appear
    ''' in grdHolidayList through the binding; the add handlers pass StaticID 0, and the edit
    ''' handlers pass the current row's HldStaticID.
    ''' </summary>
    Private Sub btnAddHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHoliday.Click
        Dim objfrmHolidayList As New frmHolidayList
        Try
            objfrmHolidayList.StaticID = 0
            objfrmHolidayList.odt_HolidayList = odt_Holiday
            objfrmHolidayList.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' The modal dialog is disposed once it closes, because ShowDialog does not dispose the
            ' form.
            objfrmHolidayList.Dispose()
            objfrmHolidayList = Nothing
        End Try
    End Sub
#End Region

#Region "Edit Holiday List"
    ''' <summary>
    ''' HldStaticID is the table's primary key, so the dialog gets a key it can use to find the row,
    ''' together with IsEdit.
    ''' </summary>
    Private Sub btnEditHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditHoliday.Click
        Dim ofrmHoliday As New frmHolidayList
        Try
            If grdHolidayList.RowCount = 0 Then
                MsgBox("Please select a record to edit", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ' CurrentRow is the row holding the grid's current cell, which need not be the row
            ' under the pointer.
            ofrmHoliday.StaticID = grdHolidayList.CurrentRow.Cells("HldStaticID").Value
            ofrmHoliday.odt_HolidayList = odt_Holiday
            ofrmHoliday.IsEdit = True
            ofrmHoliday.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ofrmHoliday.Dispose()
        End Try
    End Sub
#End Region

#Region "Delete Holiday List"
    ''' <summary>
    ''' Only flags the row: the view filter hides it at once, and wp_Edit deletes it from the
    ''' database on the next save when it has a positive hllID.
    ''' </summary>
    Private Sub btnDeleteHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteHoliday.Click
        Dim ll_Del As Long
        Try
            If grdHolidayList.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ll_Del = grdHolidayList.CurrentRow.Cells("HldStaticID").Value

            ' Find searches on the HldStaticID primary key; if no row matches, it returns Nothing,
            ' the Item call throws, and the Catch reports it.
            odt_Holiday.Rows.Find(ll_Del).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_Del = 0
        End Try
    End Sub

#End Region

#Region "Add Employee"
    ''' <summary>
    ''' odt_Employee is handed to frmTeamMember, so employees it adds show in grdHlEmployee and are
    ''' saved with the set.
    ''' </summary>
    Private Sub btnAddEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmp.Click
        Dim odfrmEmp As New frmTeamMember
        Try
            odfrmEmp.StaticID = 0
            odfrmEmp.odt_TeamMembers = odt_Employee
            odfrmEmp.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            odfrmEmp = Nothing
        End Try
    End Sub
#End Region

#Region "Delete Employee"
    ''' <summary>
    ''' Flags the current employee row the same way as the entry delete; the Employee record changes
    ''' only when the set is saved.
    ''' </summary>
    Private Sub btnDelEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelEmp.Click
        Dim ll_Del As Long
        Try
            If grdHlEmployee.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ll_Del = grdHlEmployee.CurrentRow.Cells("EmpStaticID").Value

            odt_Employee.Rows.Find(ll_Del).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_Del = 0
        End Try
    End Sub
#End Region
#End Region

#Region "DataGrid Events"
    ''' <summary>
    ''' The order matters: wp_Clear empties the tables and resets rights, the grid-click rights are
    ''' applied next, and only then are the new key read from the hidden hlID column and the set
    ''' loaded.
    ''' </summary>
    Private Sub grdHoliday_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdHoliday.CellClick
        Try
            If grdHoliday.RowCount > 0 Then
                wp_Clear()
                wp_CheckRightsOnGridClick()
                wl_HlID = grdHoliday.Item("hlID", grdHoliday.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Under Mono a grid makes its columns anew at each binding (a grid on a tab is bound again when
    ''' the tab comes up), so the grids get their column styles again once the form's tables exist.
    ''' </summary>
    Private Sub grdHoliday_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdHoliday.DataBindingComplete, grdHolidayList.DataBindingComplete, grdHlEmployee.DataBindingComplete
        ' wp_Fill binds grdHoliday during Load before wp_DataTable creates odt_Employee, its last
        ' table, so styling waits until every grid has its columns.
        If odt_Employee IsNot Nothing Then wp_AddTblStyles()
    End Sub
#End Region

#Region "Search"

    ''' <summary>
    ''' The wait cursor is restored after the Try, which catches every exception, so it is reset on
    ''' both paths.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reloads the full, unfiltered set list and clears any search error left on txtSHName.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
            epHoliday.SetError(txtSHName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Add and update WeeklyOff"
    ''' <summary>
    ''' Passes odt_Holiday itself as the dialog's Holiday table, so any rows the dialog adds to it
    ''' go through the same save path as manually added entries.
    ''' </summary>
    Private Sub btnWeeklyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeeklyOff.Click
        Try
            Dim ofrmWeeklyOff As New frmWeeklyOff
            ofrmWeeklyOff.Holiday = odt_Holiday
            ofrmWeeklyOff.ShowDialog()
            ofrmWeeklyOff.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "private methods"
    ''' <summary>
    ''' Styles the grids by column position, not by name. For grdHolidayList the positions follow
    ''' wp_DataTable's creation order: 0 HldStaticID, 1 hlID, 2 hllID and 6 IsDeleted are hidden,
    ''' and 3 hllDate, 4 hllName and 5 hllNotes are shown. For grdHlEmployee only 3 (empName) is
    ''' shown. Adding or reordering columns there shifts these positions.
    ''' </summary>
    Private Sub wp_AddTblStyles()
        Try
            ' FontStyle.Regular is 0, so the combined style is simply bold.
            grdHoliday.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold Or FontStyle.Regular, GraphicsUnit.Point)
            grdHolidayList.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold Or FontStyle.Regular, GraphicsUnit.Point)
            grdHlEmployee.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold Or FontStyle.Regular, GraphicsUnit.Point)
            With grdHoliday
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Holiday List Name"
                .Columns(1).Width = 250
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Description"
                .Columns(2).Width = 550
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With grdHolidayList
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).Width = 100
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Name"
                .Columns(4).Width = 160
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                ' Column 5 holds hllNotes, shown under the header Description.
                .Columns(5).HeaderText = "Description"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).Visible = False
            End With

            With grdHlEmployee
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).HeaderText = "Employee Name"
                .Columns(3).Width = 415
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).Visible = False
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds both in-memory tables and binds each one to its grid as soon as it is complete. The
    ''' auto-increment primary keys, starting at 1, give every row a unique local key for Rows.Find
    ''' even before it has a database key, and the zero defaults on hlID and hllID mark rows that
    ''' are not yet saved.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            'holiday
            odt_Holiday = New DataTable
            odt_Holiday.Columns.Add.ColumnName = "HldStaticID"
            odt_Holiday.Columns("HldStaticID").DataType = GetType(Long)
            odt_Holiday.PrimaryKey = New DataColumn() {odt_Holiday.Columns("HldStaticID")}
            odt_Holiday.Columns("HldStaticID").AutoIncrement = True
            odt_Holiday.Columns("HldStaticID").AutoIncrementSeed = 1
            odt_Holiday.Columns.Add.ColumnName = "hlID"
            odt_Holiday.Columns("hlID").DataType = GetType(Long)
            odt_Holiday.Columns("hlID").DefaultValue = 0
            odt_Holiday.Columns.Add.ColumnName = "hllID"
            odt_Holiday.Columns("hllID").DataType = GetType(Long)
            odt_Holiday.Columns("hllID").DefaultValue = 0
            odt_Holiday.Columns.Add.ColumnName = "hllDate"
            odt_Holiday.Columns("hllDate").DataType = GetType(Date)
            odt_Holiday.Columns.Add.ColumnName = "hllName"
            odt_Holiday.Columns("hllName").DataType = GetType(String)
            odt_Holiday.Columns("hllName").DefaultValue = ""
            odt_Holiday.Columns.Add.ColumnName = "hllNotes"
            odt_Holiday.Columns("hllNotes").DataType = GetType(String)
            odt_Holiday.Columns("hllNotes").DefaultValue = ""


            ' The IsDeleted flag defaults to False, so new rows are visible through the view
            ' filter and are written on save.
            odt_Holiday.Columns.Add.ColumnName = "IsDeleted"
            odt_Holiday.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_Holiday.Columns("IsDeleted").DefaultValue = False
            wp_FillGridHldList()

            odt_Employee = New DataTable
            odt_Employee.Columns.Add.ColumnName = "EmpStaticID"
            odt_Employee.Columns("EmpStaticID").DataType = GetType(Long)
            odt_Employee.PrimaryKey = New DataColumn() {odt_Employee.Columns("EmpStaticID")}
            odt_Employee.Columns("EmpStaticID").AutoIncrement = True
            odt_Employee.Columns("EmpStaticID").AutoIncrementSeed = 1
            odt_Employee.Columns.Add.ColumnName = "hlID"
            odt_Employee.Columns("hlID").DataType = GetType(Long)
            odt_Employee.Columns("hlID").DefaultValue = 0
            odt_Employee.Columns.Add.ColumnName = "empID"
            odt_Employee.Columns("empID").DataType = GetType(Long)
            odt_Employee.Columns("empID").DefaultValue = 0
            odt_Employee.Columns.Add.ColumnName = "empName"
            odt_Employee.Columns("empName").DataType = GetType(String)
            odt_Employee.Columns("empName").DefaultValue = ""
            odt_Employee.Columns.Add.ColumnName = "IsDeleted"
            odt_Employee.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_Employee.Columns("IsDeleted").DefaultValue = False
            wp_FillGridEmp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Filters the table's default view, which a grid bound to a DataTable displays; the filter
    ''' stays in place across later Clear calls and retrievals.
    ''' </summary>
    Private Sub wp_FillGridHldList()
        Try
            odt_Holiday.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdHolidayList.DataSource = odt_Holiday
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillGridEmp()
        Try
            odt_Employee.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdHlEmployee.DataSource = odt_Employee
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Search"
    ''' <summary>
    ''' Builds the set query with ClsConditionBuilder: with empty search text it returns every set,
    ''' and otherwise it adds a contains-match on hlName. Text rejected by gf_HasSpecialChr shows an
    ''' error marker and leaves the grid unchanged.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_Sql As String
        Dim lclsQueryBuilder As New ClsConditionBuilder
        Try


            ls_Sql = "SELECT hlID,hlName,hlDescription FROM Holiday "
            lclsQueryBuilder.BaseQuery = ls_Sql

            If txtSHName.Text <> "" Then
                If gf_HasSpecialChr(Me.txtSHName.Text) Then
                    epHoliday.SetError(txtSHName, "A search string cannot contain any of the following characters:" & vbCrLf & ",',[,]")
                    Exit Sub
                Else
                    epHoliday.SetError(txtSHName, "")
                    lclsQueryBuilder.Add("hlName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, Me.txtSHName.Text, Nothing, True)
                End If
            Else
                epHoliday.SetError(txtSHName, "")
            End If

            ls_Sql = lclsQueryBuilder.GetQuery
            ' ORDER BY is appended after GetQuery, so it follows any condition the builder added.
            ls_Sql &= " ORDER BY hlName"

            grdHoliday.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            Me.grdHoliday.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
            lclsQueryBuilder = Nothing
        End Try
    End Sub
#End Region

#Region "Rights"
#Region "Check Rights On Load"
    ''' <summary>
    ''' Reads the three rights, then sets toolbar items 0 and 2 from wb_Add and item 4 from
    ''' wb_Delete. The second block never changes what the first set: with wb_Add False item 2 is
    ''' already off, and with both True it is already on. On load, then, item 2 follows wb_Add
    ''' alone; for example, wb_Add False with wb_Modify True leaves it disabled.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(27, wb_Add, wb_Modify, wb_Delete)

            If wb_Add = False Then
                Me.tsHoliday.Items(0).Enabled = False
                Me.tsHoliday.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                Me.tsHoliday.Items(0).Enabled = True
                Me.tsHoliday.Items(2).Enabled = True
            End If

            If wb_Modify = False And wb_Add = False Then
                Me.tsHoliday.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                Me.tsHoliday.Items(2).Enabled = True
            End If

            If wb_Delete = False Then
                Me.tsHoliday.Items(4).Enabled = False
            ElseIf wb_Delete = True Then
                Me.tsHoliday.Items(4).Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Check Rights On Grid Click"
    ''' <summary>
    ''' After a set is picked, item 2 follows wb_Modify instead of wb_Add; when gl_ProfileID is -1
    ''' it keeps the state that wp_CheckRightsOnLoad gave it.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try

            If gl_ProfileID <> -1 Then
                If wb_Modify = True Then
                    Me.tsHoliday.Items(2).Enabled = True
                ElseIf wb_Modify = False Then
                    Me.tsHoliday.Items(2).Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
#End Region

#Region "Panel Events"
    ''' <summary>
    ''' Opens the context menu 10 pixels right and 15 down from the button's top-left corner, in the
    ''' button's own coordinates.
    ''' </summary>
    Private Sub btnMnuHolidayList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuHolidayList.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.cmsHolidayList.Show(btnMnuHolidayList, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Employee Panel Events"
    Private Sub btnMnuEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.cmsEmployee.Show(btnMnuEmployee, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Move the Search Panel with the Mouse "
    ''' <summary>
    ''' e.Location is relative to grpsearch, so the stored point is where the box was grabbed.
    ''' </summary>
    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If (e.Button = Windows.Forms.MouseButtons.Left) Then
                wpt_SearchClick = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Example: grabbed at (20,10), and a move event at (25,14) shifts the box 5 right and 4 down;
    ''' because the box moves, the next event is measured against the same grab point.
    ''' </summary>
    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If (e.Button = Windows.Forms.MouseButtons.Left) Then
                ' Each move shifts the box by the pointer's offset from the point first clicked,
                ' so that point stays under the pointer.
                grpsearch.Location = New Point(grpsearch.Left + e.X - wpt_SearchClick.X, grpsearch.Top + e.Y - wpt_SearchClick.Y)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Context Menu Events"
#Region "Employee Addform"
    Private Sub tsmiEmpAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEmpAdd.Click
        Dim odfrmEmp As New frmTeamMember
        Me.Cursor = Cursors.WaitCursor
        Try
            odfrmEmp.StaticID = 0
            odfrmEmp.odt_TeamMembers = odt_Employee
            odfrmEmp.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            odfrmEmp = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Empployee Delete"
    ''' <summary>
    ''' GoTo line jumps past the Try to the cursor reset, which an Exit Sub would skip, leaving the
    ''' wait cursor on.
    ''' </summary>
    Private Sub tsmiEmpDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEmpDelete.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ll_Del As Long

        Try
            If grdHlEmployee.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                GoTo line
            End If
            ll_Del = grdHlEmployee.CurrentRow.Cells("EmpStaticID").Value

            odt_Employee.Rows.Find(ll_Del).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_Del = 0
        End Try
line:
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "WeeklyOff"
    ''' <summary>
    ''' Same as btnWeeklyOff_Click, with the wait cursor shown while the dialog is open.
    ''' </summary>
    Private Sub tsmiHLWeeklyHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHLWeeklyHoliday.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ofrmWeeklyOff As New frmWeeklyOff
            ofrmWeeklyOff.Holiday = odt_Holiday
            ofrmWeeklyOff.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Holiday List Add Form"
    Private Sub tsmiHLadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHLadd.Click
        Dim objfrmHolidayList As New frmHolidayList
        Me.Cursor = Cursors.WaitCursor
        Try
            objfrmHolidayList.StaticID = 0
            objfrmHolidayList.odt_HolidayList = odt_Holiday
            objfrmHolidayList.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            objfrmHolidayList = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Holiday List Edit form"
    ''' <summary>
    ''' Like the edit button, but GoTo line makes the empty-grid case still reach the cursor reset.
    ''' </summary>
    Private Sub tsmiHLdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHLdit.Click
        Dim ofrmHoliday As New frmHolidayList
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdHolidayList.RowCount = 0 Then
                MsgBox("Please select a record to edit", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                GoTo line
            End If
            ofrmHoliday.StaticID = grdHolidayList.CurrentRow.Cells("HldStaticID").Value
            ofrmHoliday.odt_HolidayList = odt_Holiday
            ofrmHoliday.IsEdit = True
            ofrmHoliday.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
line:
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Holiday List Delete"

    ''' <summary>
    ''' Flags the current entry as removed, like btnDeleteHoliday_Click; GoTo line keeps the cursor
    ''' reset on the empty-grid path.
    ''' </summary>
    Private Sub tsmiHLdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHLdelete.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ll_Del As Long

        Try
            If grdHolidayList.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                GoTo line
            End If
            ll_Del = grdHolidayList.CurrentRow.Cells("HldStaticID").Value

            odt_Holiday.Rows.Find(ll_Del).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_Del = 0
        End Try
line:
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region
#End Region

#Region "Popup Show based on mouse"
    ''' <summary>
    ''' A right-click opens cmsHolidayList at the pointer, in the grid's coordinates; its edit and
    ''' delete items act on grdHolidayList.CurrentRow.
    ''' </summary>
    Private Sub grdHolidayList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdHolidayList.MouseDown

        Dim ClickPoint As New Point
        Me.Cursor = Cursors.WaitCursor

        Try


            If (e.Button = Windows.Forms.MouseButtons.Right) Then

                ClickPoint.X = e.X
                ClickPoint.Y = e.Y

                cmsHolidayList.Show(grdHolidayList, ClickPoint)

                ClickPoint = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The same right-click menu behaviour for the employee grid, using cmsEmployee.
    ''' </summary>
    Private Sub grdHlEmployee_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdHlEmployee.MouseDown
        Dim ClickPoint As New Point
        Me.Cursor = Cursors.WaitCursor

        Try

            If (e.Button = Windows.Forms.MouseButtons.Right) Then

                ClickPoint.X = e.X
                ClickPoint.Y = e.Y

                cmsEmployee.Show(grdHlEmployee, ClickPoint)

                ClickPoint = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' The custom renderers are assigned after InitializeComponent, because the toolbar and both
    ''' context menus exist only after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tsHoliday.Renderer = New ClsToolbarRenderer()
        Me.cmsEmployee.Renderer = New ClsToolbarRenderer()
        Me.cmsHolidayList.Renderer = New ClsToolbarRenderer()
    End Sub

#Region "Show Search Tool strip button clicked"
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Show Search form"
    ''' <summary>
    ''' Toggles the search box. When it opens, it is placed 600 pixels left of the toolbar's right
    ''' edge and 10 pixels below its top, with focus in txtSHName. When it closes, focus moves to
    ''' txtHLName before the box is hidden, so focus does not stay inside a hidden control.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If grpsearch.Visible = False Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                grpsearch.Location = New Point(tsHoliday.Right - 600, tsHoliday.Top + 10)
                grpsearch.Focus()
                Me.txtSHName.Focus()
            Else
                txtHLName.Focus()
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


End Class
