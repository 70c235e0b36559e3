' Validates, inserts, updates, deletes, loads and lists project records and their team-member rows
' for the project form. wf_Isvalid marks bad fields through the epProject error provider. wp_Add
' and wp_Edit turn control values into SQL literals and write the Project row plus its
' EmployeeProject rows inside one clsDataStore.Access.Transaction. On failure they roll back and
' rethrow. The members share wl_ProjectID, where 0 means no project is loaded, and
' odt_TeamMembers, whose IsDeleted, pmID, epID and empID columns drive the team-row writes.
' wp_Retrieve fills the controls from wl_ProjectID, wp_Clear resets them, and wp_Delete finishes
' by calling wp_Clear and then wp_Fill.
Partial Public Class frmProject
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Runs every check instead of stopping at the first failure, so each bad field gets its own
    ''' error icon, and a passing field has its icon cleared. Each failing check moves focus, so
    ''' focus ends on the last failing control. For example, a blank name and a non-numeric cost
    ''' mark both fields, select the General tab and leave focus in txtEstimatedCost.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid


        Try
            wf_Isvalid = True

            ' Project Name 
            If Trim(txtProjectName.Text) = "" Then
                wf_Isvalid = False
                epProject.SetError(txtProjectName, "Please enter Project Name")
                txtProjectName.Focus()
                utcProject.Tabs("General").Selected = True
            Else
                epProject.SetError(txtProjectName, "")
            End If

            ' check Project Manager Validation For Admin
            If lg_Edition = 1 Or lg_Edition = 8 Then

            Else
                If IsNothing(cboproManager.SelectedValue) = True Then
                    wf_Isvalid = False
                    epProject.SetError(cboproManager, "Please select a Project Manager")
                    cboproManager.Focus()
                    utcProject.Tabs("General").Selected = True
                Else
                    epProject.SetError(cboproManager, "")
                End If
            End If


            ' Estimated Hours
            If Not IsNumeric(txtEstimatedHours.Text) Then
                wf_Isvalid = False
                epProject.SetError(txtEstimatedHours, "Please enter the value in numeric form")
                txtEstimatedHours.Focus()
            Else

                epProject.SetError(txtEstimatedHours, "")
            End If

            ' Estimated Cost
            If Not IsNumeric(txtEstimatedCost.Text) Then
                wf_Isvalid = False
                epProject.SetError(txtEstimatedCost, "Please enter the value in numeric form")
                txtEstimatedCost.Focus()
            Else

                epProject.SetError(txtEstimatedCost, "")
            End If

            ' End Date checking
            If dtpEndDate.Checked = True Then
                If dtpStartDate.Value > dtpEndDate.Value Then
                    wf_Isvalid = False
                    epProject.SetError(dtpEndDate, "To date cannot be less than Start date")
                    dtpEndDate.Focus()
                Else
                    epProject.SetError(dtpEndDate, "")
                End If
            End If

            ' Any failed check returns False here, and reaching the end returns True.
            If wf_Isvalid = False Then
                wf_Isvalid = False : Exit Function
            End If

            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Function
    ''' <summary>
    ''' Builds the SQL literals from the controls and begins a transaction. It inserts the Project
    ''' row, then inserts one EmployeeProject row per team member not flagged IsDeleted, and
    ''' commits. On any exception it rolls back, resets wl_ProjectID to 0 and rethrows to the
    ''' caller.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Dim dr As DataRow
        Dim wl_insertID As Long
        Dim wdb_Cost, wdb_EstHours As Double
        Dim ws_EndDate As String
        Dim ws_ProjectNoteStr, ws_ProjectDescStr, ws_ProjectName, ws_empID, ws_SQL, ws_StartDate As String
        Dim td As New clsDataStore.Access.Transaction


        Try
            '---Add the Note and Description in apostrophe format

            ws_StartDate = "'" & Format(dtpStartDate.Value.Date, "yyyy-MM-dd") & "'"

            ' An unticked end date becomes the bare SQL word NULL. That is why the end date is
            ' concatenated without surrounding quotes in the insert, while the start date carries
            ' its own quotes.
            If dtpEndDate.Checked = True Then
                ws_EndDate = "'" & Format(dtpEndDate.Value.Date, "yyyy-MM-dd") & "'"
            Else
                ws_EndDate = "NULL"
            End If
            If (txtProjectName.Text = "") Then
                ws_ProjectName = ""
            Else
                ' Doubling apostrophes keeps text inside the quoted SQL literal. For example,
                ' O'Neil becomes O''Neil.
                ws_ProjectName = Trim(txtProjectName.Text.Replace("'", "''"))
            End If

            If (txtDescription.Text = "") Then
                ws_ProjectDescStr = ""
            Else
                ws_ProjectDescStr = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            ' With no manager selected, 0 is written as empID. ws_empID is a String, so both
            ' values go through implicit conversion.
            If IsNothing(cboproManager.SelectedValue) = True Then
                ws_empID = 0
            Else
                ws_empID = cboproManager.SelectedValue
            End If

            If (txtNotes.Text = "") Then
                ws_ProjectNoteStr = ""
            Else
                ws_ProjectNoteStr = Trim(txtNotes.Text.Replace("'", "''"))
            End If

            If Trim(txtEstimatedHours.Text) = "" Then
                wdb_EstHours = 0
            Else
                ' CDbl reads the whole number in the current culture; rounding
                ' keeps two places, e.g. 10.456 becomes 10.46.
                wdb_EstHours = CDbl(txtEstimatedHours.Text)
                wdb_EstHours = Math.Round(wdb_EstHours, 2)
            End If

            If Trim(txtEstimatedCost.Text) = "" Then
                wdb_Cost = 0
            Else
                '---EstimatedCost
                wdb_Cost = CDbl(txtEstimatedCost.Text)
                wdb_Cost = Math.Round(wdb_Cost, 2)
            End If


            td.BeginTransaction()
            ' Numbers are formatted with the invariant culture, so the decimal separator is always
            ' a period, such as 10.46 rather than 10,46 under a comma culture. CheckState goes in
            ' as its enum integer: 1 for Checked, 0 for Unchecked, 2 for Indeterminate. The value
            ' InsertStatement returns is kept in wl_ProjectID and written as pmID on every team
            ' row below.
            wl_ProjectID = td.InsertStatement("INSERT INTO Project(PMName,PMDescription,empID,PMStartDate, PMEndDate,PMNotes,PMEstimatedHours,PMEstimatedCost,PMIsActive) VALUES('" & ws_ProjectName & "','" & ws_ProjectDescStr & "','" & ws_empID & "'," & ws_StartDate & "," & ws_EndDate & ",'" & ws_ProjectNoteStr & "'," & wdb_EstHours.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & wdb_Cost.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & chkIsActive.CheckState & "')")


            '---Insert Values to grid
            For Each dr In odt_TeamMembers.Rows
                ' Rows flagged IsDeleted are left out, so only members still shown are stored with
                ' the new project.
                If dr.Item("IsDeleted") = False Then
                    wl_insertID = td.InsertStatement(" INSERT INTO EmployeeProject(pmID,empID) VALUES('" & wl_ProjectID & "','" & dr.Item("empID") & "')")
                End If

            Next
            td.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' Rollback also undoes the Project insert. Resetting wl_ProjectID to 0 keeps the form
            ' from treating the failed record as saved.
            td.RollbackTransaction()
            wl_ProjectID = 0
            Throw
        Finally
            ws_SQL = Nothing
            ws_ProjectName = Nothing
            ws_ProjectDescStr = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' wp_CheckTeamMember runs only when no project is loaded, and it runs before odt_TeamMembers
    ''' is emptied and the other fields are reset. Moving it below those lines would change what it
    ''' sees.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear

        Try
            If wl_ProjectID = 0 Then
                wp_CheckTeamMember()
            End If

            '---Clear all text boxes and labels
            odt_TeamMembers.Clear()
            wl_ProjectID = 0
            txtProjectName.Text = ""
            txtDescription.Text = ""
            txtNotes.Text = ""
            lblProj.Text = ""
            dtpStartDate.Value = Today
            dtpEndDate.Value = Today
            dtpEndDate.Checked = False

            chkIsActive.CheckState = CheckState.Checked
            ' The manager selection is reset only when wl_ModID is 13. When it is 9, wp_Fill fixes
            ' the combo to ObjectForm.gl_EmpID and disables it, so the selection is kept.
            If wl_ModID = 13 Then
                If cboproManager.Items.Count > 0 Then
                    cboproManager.SelectedIndex = -1
                End If
            End If

            epProject.SetError(txtProjectName, "")
            epProject.SetError(cboproManager, "")
            epProject.SetError(grdProEmployee, "")
            epProject.SetError(txtEstimatedHours, "")
            epProject.SetError(txtEstimatedCost, "")

            epProject.SetError(dtpEndDate, "")

            ' Assigning 0 to Text stores "0", which passes the IsNumeric checks in wf_Isvalid.
            txtActualHours.Text = 0
            txtActualCost.Text = 0
            txtEstimatedCost.Text = 0
            txtEstimatedHours.Text = 0
            txtProjectName.Focus()

            ' Runs after every field is reset, so it acts on the cleared form.
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Needs a loaded project and a Yes answer. The EmployeeProject rows are deleted before the
    ''' Project row, and both deletes happen in one transaction. Afterwards wp_Clear sets
    ''' wl_ProjectID back to 0 and wp_Fill reloads the lists, so the removed project leaves
    ''' grdProject.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim td As clsDataStore.Access.Transaction


        Try
            If wl_ProjectID = 0 Then
                MsgBox("Please select the Project to Delete ", MsgBoxStyle.Exclamation, "About to Delete")
                Exit Sub
            End If

            If MessageBox.Show("Are you sure you want to Delete this Project ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                td = New clsDataStore.Access.Transaction


                td.BeginTransaction()

                ' wp_CheckCanDeleted is asked after the transaction has begun. When it returns
                ' False, the still-empty transaction is rolled back and the user is told the
                ' project is used in a timesheet.
                If wp_CheckCanDeleted() = True Then


                    ' The child rows go first, so no EmployeeProject row is left holding the PMID
                    ' of a removed project.
                    td.DeleteStatement("DELETE FROM EmployeeProject WHERE PMID = " & wl_ProjectID)
                    td.DeleteStatement("DELETE FROM Project WHERE PMID = " & wl_ProjectID)
                    td.CommitTransaction()
                    wp_Clear()
                    wp_Fill()
                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    td.RollbackTransaction()
                    MsgBox("Project cannot be deleted " & vbCrLf & "Project already used in TimeSheet", MsgBoxStyle.Critical, "TimeTracker")
                    Exit Sub
                End If
            ElseIf Me.DialogResult = Windows.Forms.DialogResult.No Then
                Exit Sub

            End If

        Catch ex As Exception
            td.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            td = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Builds its literals exactly as wp_Add does, updates the Project row for wl_ProjectID, then
    ''' syncs odt_TeamMembers in the same transaction. Unlike wp_Add, a failure rolls back and
    ''' rethrows without resetting wl_ProjectID.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim dr As DataRow
        Dim wl_insertID As Long
        Dim wdb_Cost, wdb_EstHours As Double
        Dim ws_EndDate As String
        Dim ws_ProjectNoteStr, ws_ProjectDescStr, ws_ProjectName, ws_empID, ws_StartDate As String
        Dim td As New clsDataStore.Access.Transaction


        Try
            '---Add the Note and Description in apostrophe format

            ws_StartDate = "'" & Format(dtpStartDate.Value.Date, "yyyy-MM-dd") & "'"

            If dtpEndDate.Checked = True Then
                ws_EndDate = "'" & Format(dtpEndDate.Value.Date, "yyyy-MM-dd") & "'"
            Else
                ws_EndDate = "NULL"
            End If
            If (txtProjectName.Text = "") Then
                ws_ProjectName = ""
            Else
                ws_ProjectName = Trim(txtProjectName.Text.Replace("'", "''"))
            End If

            If (txtDescription.Text = "") Then
                ws_ProjectDescStr = ""
            Else
                ws_ProjectDescStr = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            If IsNothing(cboproManager.SelectedValue) = True Then
                ws_empID = 0
            Else
                ws_empID = cboproManager.SelectedValue
            End If

            If (txtNotes.Text = "") Then
                ws_ProjectNoteStr = ""
            Else
                ws_ProjectNoteStr = Trim(txtNotes.Text.Replace("'", "''"))
            End If

            If Trim(txtEstimatedHours.Text) = "" Then
                wdb_EstHours = 0
            Else
                wdb_EstHours = CDbl(txtEstimatedHours.Text)
                wdb_EstHours = Math.Round(wdb_EstHours, 2)
            End If

            If Trim(txtEstimatedCost.Text) = "" Then
                wdb_Cost = 0
            Else
                '---EstimatedCost
                wdb_Cost = CDbl(txtEstimatedCost.Text)
                wdb_Cost = Math.Round(wdb_Cost, 2)
            End If


            td.BeginTransaction()

            td.UpdateStatement("UPDATE Project SET PMName = '" & ws_ProjectName & "', PMDescription = '" & ws_ProjectDescStr & "', empID = '" & ws_empID & "', PMStartDate = " & ws_StartDate & ", PMEndDate = " & ws_EndDate & ", PMNotes = '" & ws_ProjectNoteStr & "', PMEstimatedHours = " & wdb_EstHours.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", PMEstimatedCost = " & wdb_Cost.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", PMIsActive = '" & chkIsActive.CheckState & "' WHERE PMID = " & wl_ProjectID)

            '---Insert Values to grid
            For Each dr In odt_TeamMembers.Rows
                ' A pmID above 0 marks a row loaded by wp_Retrieve, and 0 marks a row added on the
                ' form. A deleted stored row is deleted by epID, and a deleted new row is ignored.
                ' A kept new row is inserted under wl_ProjectID, and a kept stored row is updated
                ' by epID. For example, a row with pmID 0, IsDeleted False and empID 7 inserts
                ' pmID wl_ProjectID with empID 7.
                If dr.Item("IsDeleted") = True Then
                    If dr.Item("pmID") > 0 Then

                        td.DeleteStatement("DELETE FROM EmployeeProject WHERE epID = " & dr.Item("epID"))

                    End If
                Else
                    If dr.Item("pmID") = 0 Then
                        wl_insertID = td.InsertStatement(" INSERT INTO EmployeeProject(pmID,empID) VALUES('" & wl_ProjectID & "','" & dr.Item("empID") & "')")
                    ElseIf dr.Item("pmID") > 0 Then
                        td.UpdateStatement(" UPDATE EmployeeProject SET pmID = '" & dr.Item("pmID") & "'," & " empID = '" & dr.Item("empID") & "'" & " WHERE epID = " & dr.Item("epID") & " ")
                    End If
                End If

            Next
            td.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            td.RollbackTransaction()
            Throw
        Finally
            td = Nothing
            ws_ProjectName = Nothing
            ws_ProjectDescStr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the employees with no empLeaveDate into both manager combos, then fills grdProject
    ''' according to wl_ModID. When it is 9, the grid shows only projects whose empID is
    ''' ObjectForm.gl_EmpID, and the manager combo is fixed to that id and disabled. When it is 13,
    ''' the grid shows all projects. For 10, 11 and 12 the grid is left as it was.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ws_SQL As String

        Try

            '---Fill the Projectmanager

            ws_SQL = " SELECT empID, empName FROM Employee WHERE empLeaveDate IS NULL ORDER BY empName"

            cboproManager.DataSource = clsDataStore.Access.FillStatement(ws_SQL)

            cboproManager.DisplayMember = "empName"
            cboproManager.ValueMember = "empID"
            ' Binding a non-empty list selects its first item. Setting the index to -1 leaves the
            ' combo blank until the user picks a manager.
            If cboproManager.Items.Count > 0 Then
                cboproManager.SelectedIndex = -1
            End If
            ws_SQL = " SELECT empID, empName FROM Employee WHERE empLeaveDate IS NULL ORDER BY empName"

            CboProManager_Search.DataSource = clsDataStore.Access.FillStatement(ws_SQL)

            CboProManager_Search.DisplayMember = "empName"
            CboProManager_Search.ValueMember = "empID"
            If CboProManager_Search.Items.Count > 0 Then
                CboProManager_Search.SelectedIndex = -1
            End If


            Select Case wl_ModID
                Case 9
                    ws_SQL = "SELECT PMID,PMName,PMDescription FROM Project  WHERE empID = " & ObjectForm.gl_EmpID & " ORDER BY PMName"

                    grdProject.DataSource = clsDataStore.Access.FillStatement(ws_SQL)
                    cboproManager.SelectedValue = ObjectForm.gl_EmpID
                    cboproManager.Enabled = False ''' PM at the time of creation.
                Case 10
                Case 11
                Case 12
                Case 13
                    ws_SQL = "SELECT PMID,PMName,PMDescription FROM Project ORDER BY PMName"

                    grdProject.DataSource = clsDataStore.Access.FillStatement(ws_SQL)

            End Select



        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ws_SQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Copies the Project row for wl_ProjectID into the controls, mapping each NULL column to a
    ''' default. If no row is found, those controls keep their values. The team grid, actual hours
    ''' and actual cost are still reloaded either way.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim wr_Project As DataTable, wdt_Cost As Double, ws_SQL As String
        Dim dr As DataRow, dt_Details As DataTable
        wr_Project = New DataTable
        dt_Details = New DataTable
        Try
            ws_SQL = "SELECT * FROM Project WHERE PMID = " & wl_ProjectID

            clsDataStore.Access.FillStatement(ws_SQL, wr_Project)

            If wr_Project.Rows.Count > 0 Then

                If wr_Project.Rows(0).IsNull("PMName") = True Then
                    txtProjectName.Text = ""
                Else
                    txtProjectName.Text = wr_Project.Rows(0).Item("PMName")

                    ' Names longer than 20 characters are shown as their first 15 characters plus
                    ' "...". A 25-character name becomes 18 characters, while names of 16 to 20
                    ' characters are shown whole.
                    If txtProjectName.Text.Length > 20 Then
                        lblProj.Text = Mid(wr_Project.Rows(0).Item("PMName"), 1, 15)
                        lblProj.Text = lblProj.Text + "..."
                    Else
                        lblProj.Text = wr_Project.Rows(0).Item("PMName")
                    End If
                End If

                If wr_Project.Rows(0).IsNull("PMDescription") = True Then
                    txtDescription.Text = ""
                Else
                    txtDescription.Text = wr_Project.Rows(0).Item("PMDescription")
                End If

                If wr_Project.Rows(0).IsNull("empID") = True Then
                    cboproManager.SelectedValue = 0
                Else
                    cboproManager.SelectedValue = wr_Project.Rows(0).Item("empID")
                End If

                If wr_Project.Rows(0).IsNull("PMStartDate") = True Then
                    dtpStartDate.Value = Today
                Else
                    dtpStartDate.Value = wr_Project.Rows(0).Item("PMStartDate")
                End If

                ' A NULL end date unticks the picker, mirroring the NULL that wp_Add and wp_Edit
                ' save for an unticked date.
                If wr_Project.Rows(0).IsNull("PMEndDate") = True Then
                    dtpEndDate.Value = Today
                    dtpEndDate.Checked = False
                Else
                    dtpEndDate.Value = wr_Project.Rows(0).Item("PMEndDate")
                    dtpEndDate.Checked = True
                End If
                If wr_Project.Rows(0).IsNull("PMNotes") = True Then
                    txtNotes.Text = ""
                Else
                    txtNotes.Text = wr_Project.Rows(0).Item("PMNotes")
                End If
                If wr_Project.Rows(0).IsNull("PMEstimatedHours") = True Then
                    txtEstimatedHours.Text = 0
                Else
                    txtEstimatedHours.Text = wr_Project.Rows(0).Item("PMEstimatedHours")
                End If
                If wr_Project.Rows(0).IsNull("PMEstimatedCost") = True Then
                    txtEstimatedCost.Text = 0
                Else
                    txtEstimatedCost.Text = wr_Project.Rows(0).Item("PMEstimatedCost")
                End If

                If wr_Project.Rows(0).IsNull("PMIsActive") = True Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    ' The stored value is converted implicitly to Boolean for Checked.
                    chkIsActive.Checked = wr_Project.Rows(0).Item("PMIsActive")

                End If
            End If

            'fill grid

            odt_TeamMembers.Clear()
            ' The table is cleared first so rows do not pile up across loads. The query supplies
            ' the pmID and epID that wp_Edit uses to choose between insert, update and delete. The
            ' LEFT JOIN keeps assignments whose employee row is missing, with empName NULL.
            ws_SQL = " SELECT EmployeeProject.pmID,EmployeeProject.epID, EmployeeProject.empID, Employee.empName FROM EmployeeProject LEFT JOIN Employee ON EmployeeProject.empID = Employee.empID " & _
                        " WHERE pmID = " & wl_ProjectID
            clsDataStore.Access.FillStatement(ws_SQL, odt_TeamMembers)


            ' Sums hours only from tasks whose tsIncludeInWrkHrs is true. SUM over no rows gives
            ' NULL, which the IIf turns into 0. IIf evaluates both arguments, so the query runs
            ' twice.
            ws_SQL = "SELECT SUM(tmdNoofHours) FROM TimesheetDetail " & _
                        " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID " & _
                        " WHERE PMID = " & wl_ProjectID & _
                        "" & " AND tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)

            txtActualHours.Text = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ws_SQL)), 0, clsDataStore.Access.GetSingleValue(ws_SQL))

            '--- Actualcost of Expense
            ws_SQL = "SELECT SUM(expTotalAmount) FROM Expense WHERE PMID = " & wl_ProjectID
            ' Starts the actual cost from the expense total, with NULL mapped to 0. The labour
            ' cost below is added on top of it.
            wdt_Cost = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ws_SQL)), 0, clsDataStore.Access.GetSingleValue(ws_SQL))

            ' Grouping by empCostPerHr sums the hours for each rate and then multiplies by that
            ' rate. For example, 10 hours at 20 plus 5 hours at 30 gives rows of 200 and 150, and
            ' with 50 of expenses the actual cost shown is 400.
            ws_SQL = "SELECT SUM(tmdNoofHours) * empCostPerHr AS Cost FROM ((Timesheet LEFT JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID) LEFT JOIN Employee ON Timesheet.empID = Employee.empID) LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID" & _
                        " WHERE TimesheetDetail.PMID = " & wl_ProjectID & _
                        "" & " And tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & _
                        "" & " GROUP BY empCostPerHr "

            clsDataStore.Access.FillStatement(ws_SQL, dt_Details)

            For Each dr In dt_Details.Rows
                ' Rows whose Cost is NULL, such as those with no rate, add nothing.
                If IsDBNull(dr.Item("Cost")) = False Then
                    wdt_Cost = wdt_Cost + dr.Item("Cost") ''' FOR ALL Employee's COST_CALCULATION
                End If
            Next
            txtActualCost.Text = wdt_Cost

            txtProjectName.Focus()
            txtProjectName.SelectAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            wr_Project = Nothing
            ws_SQL = Nothing
        End Try


    End Sub
    ''' <summary>
    ''' The handler is empty, so closing runs no save or cleanup here.
    ''' </summary>
    Private Sub frmProject_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
End Class
