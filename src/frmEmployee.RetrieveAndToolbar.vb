Imports System.Data.SqlClient
Imports System.Management
Imports TimeTracker.ClsMain.Temp
Imports TimeTracker.ClsMain
Imports TimeTracker.ClsMain.ClsSecurity
Imports TimeTracker.BasCommon


Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Transaction Members"

    ''' <summary>
    ''' Loads every lookup list the form needs before an employee is picked: the employee grid and
    ''' both manager combos by module, then designations, leaving reasons, profiles by edition,
    ''' holiday lists and an empty project grid. wl_ModID picks the scope. Module 11 lists employees
    ''' on projects whose Project.empID is the logged-in user, module 28 lists everyone, and module
    ''' 49 lists only those whose reporting manager is that user. Modules 11 and 49 also lock the
    ''' reporting manager combo. All steps share one Try, so an error stops every list after the
    ''' failing query.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill


        Dim ls_SQL As String = ""

        Try
            With cboReportingManager

                Select Case wl_ModID

                    Case 11

                        ' DISTINCT covers the whole selected row, not only empID. Because the
                        ' other columns come from Employee, an employee on several of this
                        ' manager's projects still shows only once.
                        ls_SQL = "SELECT DISTINCT(EmployeeProject.empID),Employee.empName, empAddress, empMobileNo, empEmail  " & _
                                "FROM (EmployeeProject  LEFT JOIN Employee ON Employee.empID = EmployeeProject.empID) " & _
                                "LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID WHERE Project.empID = " & ObjectForm.gl_EmpID

                        grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

                        ' The UNION adds the logged-in user to the manager list, since that user
                        ' is never in EmployeeProject for their own projects. UNION also drops
                        ' duplicate rows, and the ORDER BY sorts the combined result.
                        ls_SQL = "SELECT DISTINCT(EmployeeProject.empID),empName " & _
                                "FROM (EmployeeProject  LEFT JOIN Employee ON Employee.empID = EmployeeProject.empID) " & _
                                "LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID WHERE Project.empID = " & ObjectForm.gl_EmpID & _
                                " UNION  SELECT Employee.empID,Employee.empName FROM Employee WHERE empID = " & ObjectForm.gl_EmpID & _
                                " ORDER BY empName"

                        ' The combo keeps showing the value that wp_Retrieve sets, but the user
                        ' cannot change it in this module.
                        .Enabled = False

                    Case 28

                        ls_SQL = "SELECT empID,empName,empAddress,empMobileNo,empEmail FROM Employee  " & _
                                 "ORDER BY empName"

                        grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

                        ls_SQL = "SELECT empID,empName FROM Employee ORDER BY empName"


                    Case 49

                        ls_SQL = "SELECT empID,empName,empAddress,empMobileNo,empEmail FROM Employee " & _
                              "WHERE empReportingMngr_empID = " & ObjectForm.gl_EmpID

                        grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

                        ls_SQL = "SELECT empID,empName FROM Employee " & _
                                 "ORDER BY empName"

                        .Enabled = False
                End Select

                ' The same query runs twice so each combo gets its own table. Two combos bound to
                ' one DataTable would share a currency position, and picking a manager in the
                ' search panel would also move the edit combo.
                .DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                cboSRM.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

                ' DisplayMember and ValueMember are set after DataSource. SelectedIndex -1 then
                ' clears the first row that binding selects, so the form opens with no manager
                ' chosen.
                .DisplayMember = "empName"
                .ValueMember = "empID"

                If .Items.Count > 0 Then
                    .SelectedIndex = -1
                End If

                cboSRM.DisplayMember = "empName"
                cboSRM.ValueMember = "empID"

                If cboSRM.Items.Count > 0 Then
                    cboSRM.SelectedIndex = -1
                End If

            End With

            ' The rows with usrpID 3 fill both designation combos. Only rows whose usrcIsActive
            ' equals the literal that ClsValueParser.BooleanValue gives for True are listed. The
            ' empty string adds nothing to the query.
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild  " & _
                    "WHERE usrpID = 3 AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                    "" & _
                    " ORDER BY usrcName"

            With cboDesignation
                .DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                ' The search copy gets its own table for the same reason as cboSRM above.
                cboSDesignation.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

                .DisplayMember = "usrcName"
                .ValueMember = "usrcID"

                If .Items.Count > 0 Then
                    .SelectedIndex = -1
                End If

                cboSDesignation.DisplayMember = "usrcName"
                cboSDesignation.ValueMember = "usrcID"

                If cboSDesignation.Items.Count > 0 Then
                    cboSDesignation.SelectedIndex = -1
                End If
            End With

            ' The rows with usrpID 2 fill the leaving reason list, with the same active filter as
            ' the designations.
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild  " & _
                    "WHERE usrpID = 2  AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                    "" & _
                    " ORDER BY usrcName"

            With cboLeavingReason

                .DataSource = clsDataStore.Access.FillStatement(ls_SQL)

                .DisplayMember = "usrcName"
                .ValueMember = "usrcID"

                If .Items.Count > 0 Then
                    .SelectedIndex = -1
                End If

            End With

            ' The edition limits which profiles can be given. Editions 1 and 8 leave out profile
            ' IDs 9 and 10, edition 2 leaves out 10, and any other edition lists every profile.
            Select Case modLogin.lg_Edition
                Case 1, 8
                    ls_SQL = "SELECT profID,profName FROM Profile  " & _
                                "WHERE ProfID NOT IN(9,10) "

                Case 2
                    ls_SQL = "SELECT profID,profName FROM Profile  " & _
                                 "WHERE ProfID NOT IN(10) "

                Case Else
                    ls_SQL = "SELECT profID,profName FROM Profile "

            End Select

            ' Each branch ends with a space, so the sort clause can simply be added. For edition 2
            ' the result is "... WHERE ProfID NOT IN(10)  ORDER BY profName".
            ls_SQL += " ORDER BY profName"

            With cboProfile
                .DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                .DisplayMember = "profName"
                .ValueMember = "profID"
                If .Items.Count > 0 Then
                    .SelectedIndex = -1
                End If
            End With


            ' Only active holiday lists are offered. A stored hlID for an inactive list then has
            ' no matching item when wp_Retrieve selects it.
            ls_SQL = "SELECT hlID,hlName FROM Holiday WHERE hlIsActive = " & ClsValueParser.BooleanValue(True)

            With cboHldLst
                .DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                .DisplayMember = "hlName"
                .ValueMember = "hlID"
                If .Items.Count > 0 Then
                    .SelectedIndex = -1
                End If
            End With

            ' 1 <> 1 is never true, so this query returns the PMID and PMName columns with no
            ' rows. grdPMOf gets its columns before any employee is chosen, and wp_Retrieve later
            ' binds odt_PMOf in its place.
            ls_SQL = "SELECT PMID,PMName FROM Project WHERE 1 <> 1"

            grdPMOf.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Shows the employee on the grid's current row. The Employee row fills the edit fields, and
    ''' the project, task, ad hoc, leave and managed-project tables are then refilled for that
    ''' employee. The add dialogs receive these same table objects, so they work on the selected
    ''' employee's rows. At the end it updates wb_Flag from the licence count and sets which combos
    ''' can be edited.
    ''' </summary>
    Private Sub wp_Retrieve() _
    Implements ITransaction.wp_Retrieve

        Dim odt_MMRepair As New DataTable

        Try


            ' A grid with no current row throws here. The catch shows the message, and nothing is
            ' loaded.
            wl_EmpID = grdEmployee.CurrentRow.Cells("empID").Value

            Dim ls_SQL As String

            ls_SQL = " SELECT empID,empName,empAddress,empTelNo,empMobileNo,empEmail, " & _
                    " empJoinDate,empLeaveDate,empLeaveReason_usrcID,empNotes,empLoginID, " & _
                    " empPassword,profID,empCostPerHr,empLOB,empLOC,empCC,empDesig_usrcID," & _
                    " empReportingMngr_empID,empBaseHrs,empBackdtEntryDays,hlID,empLeaveEffectiveDate,empOTCostPerHr,empIsActive " & _
                    " FROM Employee WHERE empId = " & wl_EmpID

            odt_MMRepair = clsDataStore.Access.FillStatement(ls_SQL)

            ' If no row comes back, the edit fields keep their values. The child tables below are
            ' still refilled.
            If odt_MMRepair.Rows.Count > 0 Then

                If odt_MMRepair.Rows(0).IsNull("empName") Then
                    txtEmpName.Text = ""
                    lblEmp.Text = ""
                Else
                    txtEmpName.Text = CStr(odt_MMRepair.Rows(0)("empName"))
                    ' A name over 20 characters is cut to its first 15 characters plus "...". A
                    ' 25-character name shows as 18 characters in the label, while names of 16 to
                    ' 20 characters show whole.
                    If txtEmpName.Text.Length > 20 Then
                        lblEmp.Text = Mid(CStr(odt_MMRepair.Rows(0)("empName")), 1, 15)
                        lblEmp.Text += "..."
                    Else
                        lblEmp.Text = CStr(odt_MMRepair.Rows(0)("empName"))
                    End If

                End If

                If odt_MMRepair.Rows(0).IsNull("empAddress") Then
                    txtEmpAddress.Text = ""
                Else
                    txtEmpAddress.Text = CStr(odt_MMRepair.Rows(0)("empAddress"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empMobileNo") Then
                    txtEmpMobileNo.Text = ""
                Else
                    txtEmpMobileNo.Text = CStr(odt_MMRepair.Rows(0)("empMobileNo"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empEmail") Then
                    txtEmpEMail.Text = ""
                Else
                    txtEmpEMail.Text = CStr(odt_MMRepair.Rows(0)("empEmail"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empTelNo") Then
                    txtEmpTelephoneNo.Text = ""
                Else
                    txtEmpTelephoneNo.Text = CStr(odt_MMRepair.Rows(0)("empTelNo"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empLoginID") Then
                    txtLogin.Text = ""
                Else
                    txtLogin.Text = CStr(odt_MMRepair.Rows(0)("empLoginID"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empPassword") Then
                    txtPassword.Text = ""
                Else
                    txtPassword.Text = CStr(odt_MMRepair.Rows(0)("empPassword"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empNotes") Then
                    txtRemarks.Text = ""
                Else
                    txtRemarks.Text = CStr(odt_MMRepair.Rows(0)("empNotes"))
                End If

                ' A null date still needs a value in the picker, so it shows today but stays
                ' unchecked. Checked records whether a date is really stored.
                If IsDBNull(odt_MMRepair.Rows(0)("empJoinDate")) Then
                    dtpJoinDate.Value = Today
                    dtpJoinDate.Checked = False
                Else
                    dtpJoinDate.Value = CDate(odt_MMRepair.Rows(0)("empJoinDate"))
                    dtpJoinDate.Checked = True
                End If

                ' The effective date has no unchecked state, so a null value shows as today.
                If IsDBNull(odt_MMRepair.Rows(0)("empLeaveEffectiveDate")) Then
                    dtpEffectiveDate.Value = Today
                Else
                    dtpEffectiveDate.Value = CDate(odt_MMRepair.Rows(0)("empLeaveEffectiveDate"))
                End If

                If IsDBNull(odt_MMRepair.Rows(0)("empLeaveDate")) Then
                    dtpLeaveDate.Value = Today
                    dtpLeaveDate.Checked = False
                Else
                    dtpLeaveDate.Value = CDate(odt_MMRepair.Rows(0)("empLeaveDate"))
                    dtpLeaveDate.Checked = True
                End If

                ' A null designation, profile, leaving reason, manager or holiday list is sent to
                ' its combo as value 0 rather than left at the last employee's choice.
                If odt_MMRepair.Rows(0).IsNull("empDesig_usrcID") Then
                    cboDesignation.SelectedValue = 0
                Else
                    cboDesignation.SelectedValue = odt_MMRepair.Rows(0)("empDesig_usrcID")
                End If

                If odt_MMRepair.Rows(0).IsNull("profID") Then
                    cboProfile.SelectedValue = 0
                Else
                    cboProfile.SelectedValue = odt_MMRepair.Rows(0)("profID")
                End If

                If odt_MMRepair.Rows(0).IsNull("empLeaveReason_usrcID") Then
                    cboLeavingReason.SelectedValue = 0
                Else
                    cboLeavingReason.SelectedValue = odt_MMRepair.Rows(0)("empLeaveReason_usrcID")
                End If

                ' A null cost or overtime cost shows as "0". A null base hours or back-dated entry
                ' days value below shows as an empty box instead.
                If odt_MMRepair.Rows(0).IsNull("empCostPerHr") Then
                    txtCost.Text = CStr(0)
                Else
                    txtCost.Text = CStr(odt_MMRepair.Rows(0)("empCostPerHr"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empOTCostPerHr") Then
                    txtOTCPH.Text = CStr(0)
                Else
                    txtOTCPH.Text = CStr(odt_MMRepair.Rows(0)("empOTCostPerHr"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empLOB") Then
                    txtLOB.Text = ""
                Else
                    txtLOB.Text = CStr(odt_MMRepair.Rows(0)("empLOB"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empLOC") Then
                    txtLOC.Text = ""
                Else
                    txtLOC.Text = CStr(odt_MMRepair.Rows(0)("empLOC"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empCC") Then
                    txtCC.Text = ""
                Else
                    txtCC.Text = CStr(odt_MMRepair.Rows(0)("empCC"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empReportingMngr_empID") Then
                    cboReportingManager.SelectedValue = 0
                Else
                    cboReportingManager.SelectedValue = odt_MMRepair.Rows(0)("empReportingMngr_empID")
                End If

                If odt_MMRepair.Rows(0).IsNull("empBaseHrs") Then
                    txtBaseHrs.Text = ""
                Else
                    txtBaseHrs.Text = CStr(odt_MMRepair.Rows(0)("empBaseHrs"))
                End If

                If odt_MMRepair.Rows(0).IsNull("empBackdtEntryDays") Then
                    txtBDED.Text = ""
                Else
                    txtBDED.Text = CStr(odt_MMRepair.Rows(0)("empBackdtEntryDays"))
                End If

                If odt_MMRepair.Rows(0).IsNull("hlID") Then
                    cboHldLst.SelectedValue = 0
                Else
                    cboHldLst.SelectedValue = odt_MMRepair.Rows(0)("hlID")
                End If

                ' A null active flag counts as inactive.
                If odt_MMRepair.Rows(0).IsNull("empIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = CBool(odt_MMRepair.Rows(0)("empIsActive"))
                End If

            End If

            ' From here the child tables are refilled even when the Employee query found no row.
            ls_SQL = " SELECT EmployeeProject.epId, EmployeeProject.empId,EmployeeProject.pmId,Project.PMName " & _
                       " FROM EmployeeProject LEFT JOIN Project ON  EmployeeProject.pmId = Project.PMID  " & _
                       " WHERE EmployeeProject.empId = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_SQL, odt_Project)

            ls_SQL = " SELECT EmployeeTask.etId, EmployeeTask.empId,EmployeeTask.tsId,Task.tsName " & _
                       " FROM EmployeeTask LEFT JOIN Task ON  EmployeeTask.tsId = Task.tsID  " & _
                       " WHERE EmployeeTask.empId = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_SQL, odt_Task)

            ' The aliases rename the columns to AhProID and AhPrReportingTo_EmpID. The selected
            ' employee is the member of these ad hoc project rows.
            ls_SQL = "SELECT AdhocProjectEmployee.apeID as AhProID, AdhocProjectEmployee.empID as AhPrReportingTo_EmpID, AdhocProjectEmployee.PMID, Project.PMName FROM AdhocProjectEmployee LEFT JOIN Project ON AdhocProjectEmployee.PMID = Project.PMID WHERE (((AdhocProjectEmployee.empID)=" & wl_EmpID & "))"

            clsDataStore.Access.FillStatement(ls_SQL, odt_AhcPro)

            ' Here the selected employee is the ad hoc reporting manager, so the grid lists the
            ' people reporting to them ad hoc, not the people they report to.
            ls_SQL = "SELECT AdhocEmployee.ateID as AhEmpID, AdhocEmployee.ateReportingMngr_EmpID as AhEpReportingTo_EmpID, AdhocEmployee.empID, Employee.empName FROM AdhocEmployee LEFT JOIN Employee ON AdhocEmployee.empID = Employee.empID WHERE (((AdhocEmployee.ateReportingMngr_EmpID)=" & wl_EmpID & "))"

            clsDataStore.Access.FillStatement(ls_SQL, odt_AhcEmp)

            ls_SQL = "SELECT elvID,EmployeeLeave.lvID,lvName,elvDays " & _
             "FROM EmployeeLeave LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID WHERE empID = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_SQL, odt_EmpLeave)

            ' These are the projects whose Project.EmpID is this employee, the same column that
            ' module 11 in wp_Fill uses to find a manager's projects.
            ls_SQL = "SELECT PMID,PMName FROM Project WHERE EmpID = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_SQL, odt_PMOf)
            grdPMOf.DataSource = odt_PMOf

            'Checking the status of employee
            Dim wl_CurrTotalEmp, wl_TotalEmp As Long
            ' With licence type 0, wb_Flag is left as it was. Otherwise it is False only when the
            ' active count equals NoOfUsers and this employee is inactive. With NoOfUsers 5 and 5
            ' active employees, an inactive employee gives False and an active one True. With 4
            ' active, both give True.
            If modLogin.lg_LicenseType <> 0 Then

                ls_SQL = "SELECT COUNT(empID) FROM Employee WHERE empIsActive = " & ClsValueParser.BooleanValue(True)
                wl_CurrTotalEmp = clsDataStore.Access.GetSingleValue(ls_SQL)
                wl_TotalEmp = og_License.NoOfUsers

                If wl_CurrTotalEmp = wl_TotalEmp And chkIsActive.Checked = False Then
                    wb_Flag = False
                Else
                    wb_Flag = True
                End If
            End If

            ' Modules 49 and 11 show the profile but do not let it be changed.
            Select Case wl_ModID
                Case 49, 11
                    cboProfile.Enabled = False
            End Select

            txtEmpName.Focus()
            txtEmpName.SelectAll()

            ' A leaving reason can be edited only while a leave date is set. Without one, the
            ' reason is cleared so no old value stays selected.
            If dtpLeaveDate.Checked = True Then
                cboLeavingReason.Enabled = True
            Else
                cboLeavingReason.Enabled = False
                If cboLeavingReason.Items.Count > 0 Then cboLeavingReason.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "Form Control Evnets"


    ''' <summary>
    ''' Runs the setup in a fixed order: rights, lookup lists, tables, grid styles, edition layout
    ''' and then the module title. The edition step hides fields and moves others, and it runs after
    ''' the lists are filled. One Try covers every step, so an error skips all the steps after it.
    ''' </summary>
    Private Sub frmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_DataTable()
            wp_AddTableStyles()
            wp_SetControlEdition()
            wp_SetICon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Only modules 11 and 49 change the title strip to a two-line caption in 11 pt Verdana. Every
    ''' other module keeps the designer text.
    ''' </summary>
    Private Sub wp_SetICon()
        Try
            Select Case wl_ModID
                Case 11
                    tsptitle.Text = "Project Manager" & vbNewLine & "Employee"
                    tsptitle.Font = New Font("Verdana", 11)
                Case 49
                    tsptitle.Text = "Reporting Manager" & vbNewLine & "Employee"
                    tsptitle.Font = New Font("Verdana", 11)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region


#Region "Grid Cell Click"

    ''' <summary>
    ''' An empty grid does nothing. wp_Clear runs first, so any field that wp_Retrieve does not set
    ''' is left blank rather than showing the last employee.
    ''' </summary>
    Private Sub grdEmployee_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEmployee.CellClick

        Try
            If grdEmployee.RowCount = 0 Then Exit Sub
            wp_Clear()
            wp_CheckRightsOnGridClick()
            ' CInt reads column 0 of the current row. wp_Retrieve then sets wl_EmpID again from
            ' the empID column.
            wl_EmpID = CInt(grdEmployee.Item(0, grdEmployee.CurrentRow.Index).Value)
            wp_Retrieve()
            ' The styles are applied again because wp_Retrieve has just rebound grdPMOf.
            wp_AddTableStyles()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Under Mono a grid makes its columns anew at each binding (as when the list is filled again
    ''' after a delete), so the grids get their column styles again once the form's tables exist.
    ''' </summary>
    Private Sub grdEmployee_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdEmployee.DataBindingComplete, grdPMOf.DataBindingComplete
        If odt_EmpLeave IsNot Nothing Then wp_AddTableStyles()
    End Sub

#End Region

#Region "Button Events"

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()

            ' With no row highlighted, the grid no longer points at the employee whose fields were
            ' just cleared.
            grdEmployee.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Saves only when wf_Isvalid passes. wl_EmpID 0 means a new employee, which first needs
    ''' wf_CanAddEmployee; any other value updates that employee through wp_Edit. When the limit is
    ''' reached, edition 1 shows the upgrade message and leaves the Try, skipping the style refresh.
    ''' Other editions show an information box and still go on to wp_AddTableStyles.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If wf_Isvalid() Then

                If wl_EmpID = 0 Then
                    If wf_CanAddEmployee() Then
                        wp_Add()
                    Else
                        If modLogin.lg_Edition = 1 Then
                            Dim msg As String = ""
                            msg = "You have exceeded the maximum users limit for " & vbCrLf & "TimeTracker Lite (Free Edition)" & vbCrLf & vbCrLf & _
                                     "If you wish to purchase additional users." & vbCrLf & _
                                     "kindly contact Galbetia.example Or mail us at sales@galbetia.example"
                            MsgBox(msg, MsgBoxStyle.Exclamation, "TimeTracker")
                            Exit Try
                        Else
                            Dim i As Long = MsgBox("You have exceeded the maximum user limit" & vbCrLf & " Kindly deactivate current employee.", MsgBoxStyle.Information, "TimeTracker")
                        End If
                    End If

                Else
                    wp_Edit()
                End If

                wp_AddTableStyles()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

FinishHim:

        ' The catch does not rethrow, so the arrow cursor comes back after every path through the
        ' Try.
        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' Counts active employees and compares the count with the limit. Edition 1 is checked first
    ''' and allows at most 3, whatever the licence: 2 active gives True and 3 gives False. Other
    ''' editions with licence type 0 have no limit. Any other licence compares the count with
    ''' og_License.NoOfUsers, so 10 active against 10 users gives False.
    ''' </summary>
    Private Function wf_CanAddEmployee() As Boolean
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ls_SQL As String
            Dim wl_TotalEmp As Long

            ls_SQL = "SELECT COUNT(*) FROM Employee " & _
                     "WHERE empIsActive= " & ClsValueParser.BooleanValue(True)

            wl_TotalEmp = clsDataStore.Access.GetSingleValue(ls_SQL)

            If modLogin.lg_Edition = 1 Then
                If wl_TotalEmp >= 3 Then
                    Return False
                Else
                    Return True
                End If
            End If

            If modLogin.lg_LicenseType = 0 Then
                Return True
            Else
                If wl_TotalEmp >= og_License.NoOfUsers Then
                    Return False
                Else
                    Return True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

        Me.Cursor = Cursors.Arrow
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Any error from wp_Delete ends in a message box and is not passed on.
            wp_Delete()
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

    ''' <summary>
    ''' Opens the same add dialog as the project list menu's Add item, with the same table and
    ''' module ID.
    ''' </summary>
    Private Sub btnEmpProAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmpProAdd.Click

        Dim lfrm_AddEmpProject As New frmEmpProject

        Try
            lfrm_AddEmpProject.StaticID = 0
            lfrm_AddEmpProject.Project = odt_Project
            lfrm_AddEmpProject.ModID = wl_ModID
            lfrm_AddEmpProject.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' The reference is only set to Nothing here, while the leave and team member dialogs
            ' call Dispose.
            lfrm_AddEmpProject = Nothing
        End Try
    End Sub

    Private Sub btnEmpProDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmpProDelete.Click

        Try
            wp_DeletePro()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Works like the task menu's Add item. StaticID 0 marks a new row in odt_Task.
    ''' </summary>
    Private Sub btnEmpTkAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmpTkAdd.Click
        Dim lfrm_EmpTask As New frmEmpTask

        Try
            lfrm_EmpTask.StaticID = 0
            lfrm_EmpTask.Task = odt_Task
            lfrm_EmpTask.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lfrm_EmpTask = Nothing
        End Try
    End Sub

    Private Sub btnEmpTkDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmpTkDelete.Click
        Try
            wp_DeleteTask()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' The project dialog serves ad hoc projects too, but here it gets odt_AhcPro and no module ID.
    ''' </summary>
    Private Sub btnAdProAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdProAdd.Click
        Dim lfrm_AddAdProject As New frmEmpProject

        Try
            lfrm_AddAdProject.StaticID = 0
            lfrm_AddAdProject.Project = odt_AhcPro
            lfrm_AddAdProject.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lfrm_AddAdProject = Nothing
        End Try
    End Sub

    Private Sub btnAdProDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdProDelete.Click
        Try
            ' Removing an ad hoc project goes through wp_DeleteAhcProject, the same method the ad
            ' hoc project menu's Delete item calls.
            wp_DeleteAhcProject()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region 'Control Events

End Class
