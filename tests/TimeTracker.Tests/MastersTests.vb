''' <summary>
''' More of the organization's masters: work, parameters, profile rights, the employee's edit and
''' its pickers, the holiday list's employees and weekly offs, the task's team.
''' </summary>
Public Class MastersTests

    Private Shared Function Count(ByVal SQL As String, ByVal ParamArray Values() As Object) As Long
        Return CLng(clsDataStore.Access.GetSingleValue(SQL, Values))
    End Function

    ''' <summary>
    ''' Clicks a row of a grid as the user does: the form's CellClick handler runs.
    ''' </summary>
    Private Shared Sub ClickRow(ByVal Grid As DataGridView, ByVal Row As Integer)
        ' The first visible column is chosen because a DataGridView refuses a hidden cell as its
        ' current cell.
        Dim li_Column As Integer = Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index
        Grid.CurrentCell = Grid.Rows(Row).Cells(li_Column)
        ' Setting CurrentCell alone does not raise CellClick, so the protected OnCellClick is
        ' invoked by reflection; this runs the form's own handler, which loads the row into the
        ' edit fields.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(li_Column, Row)})
    End Sub

    ''' <summary>
    ''' The organization's administrator (profile 1, every right) is signed in, and the main menu
    ''' follows the rights as at the sign-in. The forms open on their own: no main window is shown, so
    ''' none is their MDI parent.
    ''' </summary>
    Private Shared Sub SignInAdmin()
        ' Each test starts from a freshly built database, so counts such as four profiles or one
        ' parameter per type hold no matter which tests ran before.
        TestDatabase.Create()
        gl_EmpID = 1
        gl_ProfileID = 1
        ' Sets the main menu's enabled items from profile 1's rights, the same state the login
        ' test later recomputes for another profile.
        gp_CheckViewRights(gl_EmpID)
        ow_Main = Nothing
    End Sub

    Private Shared Function AddProject(ByVal Name As String, ByVal Manager As Long) As Long
        ' PMIsActive is set so the project appears in the active-project pickers of the forms
        ' under test.
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMName, empID, PMIsActive) VALUES(@p0, @p1, @p2)", Name, Manager, True)
        ' MAX(PMID) is taken as the new project's ID, which relies on IDs growing with each
        ' insert.
        Return Count("SELECT MAX(PMID) FROM Project")
    End Function

    <Fact>
    Public Sub Work_AddsEditsSearchesAndDeletes()
        SignInAdmin()
        Dim ll_Project As Long = AddProject("Apollo", 1)
        ' Only one work type exists, so cboWorkType.SelectedIndex = 0 below picks this row.
        clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(@p0, 'Coding', @p1)", eUserParent.WorkType, True)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmWork With {.LoadWork = eModules.Organization_Master_Work}
            lo_Form.Show()
            lo_Form.cboProject.SelectedValue = ll_Project
            lo_Form.txtWorkName.Text = "Design"
            lo_Form.cboWorkType.SelectedIndex = 0
            lo_Form.txtDescription.Text = "Screens"
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Dim ldr_Work As DataRow = clsDataStore.Access.FillStatement("SELECT * FROM [Work]").Rows(0)
            Assert.Equal(ll_Project, CLng(ldr_Work("PMID")))
            Assert.Equal("Screens", ldr_Work("WMDescription"))
            ' Count here reads the work type's usrcID, which must equal the foreign key the form
            ' wrote.
            Assert.Equal(Count("SELECT usrcID FROM usrChild WHERE usrcName = 'Coding'"), CLng(ldr_Work("WMType_usrcID")))
            Assert.True(CBool(ldr_Work("WMIsActive")))

            ' Clicking the saved row puts the form into edit mode; the next save then updates that
            ' row instead of inserting a second one, which the count of 1 below confirms.
            ClickRow(lo_Form.grdWork, 0)
            Assert.Equal("Design", lo_Form.txtWorkName.Text)
            lo_Form.txtWorkName.Text = "Build"
            lo_Form.chkIsActive.Checked = False
            lo_Form.btnSave.PerformClick()
            ' Clearing chkIsActive is stored as WMIsActive False, so the one renamed row must be
            ' both renamed and inactive.
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM [Work] WHERE WMName = 'Build' AND WMIsActive = @p0", False))

            lo_Form.btnShowSearch.PerformClick()
            ' The search matches part of a name: "uil" finds "Build".
            lo_Form.txtSWName.Text = "uil"
            lo_Form.btnSearch.PerformClick()
            Assert.Equal(1, lo_Form.grdWork.RowCount)
            ' "Design" no longer exists after the rename, so this search must return an empty
            ' grid.
            lo_Form.txtSWName.Text = "Design"
            lo_Form.btnSearch.PerformClick()
            Assert.Equal(0, lo_Form.grdWork.RowCount)
            lo_Form.btnShowAll.PerformClick()
            Assert.Equal(1, lo_Form.grdWork.RowCount)

            ' The helper answers Yes to the delete confirmation; without it the delete would not
            ' go ahead.
            lo_Helper.Answer = DialogResult.Yes
            ' The row is clicked again after Show All rebuilt the grid, so the delete acts on a
            ' freshly selected record.
            ClickRow(lo_Form.grdWork, 0)
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            Assert.Equal(0L, Count("SELECT COUNT(1) FROM [Work]"))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Work_RefusesEmptyDuplicateAndUsedWork_AndShowsAManagerOnlyTheirProjects()
        SignInAdmin()
        Dim ll_Own As Long = AddProject("Apollo", 1)
        Dim ll_Other As Long = AddProject("Gemini", 2)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmWork With {.LoadWork = eModules.Organization_Master_Work}
            lo_Form.Show()
            ' Both errors appear from one click, so validation checks every field before stopping.
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Please select the Project", lo_Form.epWork.GetError(lo_Form.cboProject))
            Assert.Equal("Please enter Work Name", lo_Form.epWork.GetError(lo_Form.txtWorkName))
            ' The same name is refused in the same project only.
            For Each ll_Project As Long In New Long() {ll_Own, ll_Own, ll_Other}
                lo_Form.cboProject.SelectedValue = ll_Project
                lo_Form.txtWorkName.Text = "Design"
                lo_Form.btnSave.PerformClick()
                ' The error is read only while the name box still holds text, which the loop takes
                ' as the sign of a refused save; accepted saves leave it empty.
                If lo_Form.txtWorkName.Text <> "" Then Assert.Equal("Work already exists in this Project", lo_Form.epWork.GetError(lo_Form.txtWorkName))
            Next
            Assert.Equal(2L, Count("SELECT COUNT(1) FROM [Work] WHERE WMName = 'Design'"))

            ' A timesheet detail that points at this work marks it as in use, which is what blocks
            ' its delete.
            Dim ll_Used As Long = Count("SELECT WMID FROM [Work] WHERE PMID = @p0", ll_Own)
            clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, PMID, WMID) VALUES(1, @p0, @p1)", ll_Own, ll_Used)
            lo_Helper.Answer = DialogResult.Yes
            ' Column 0 holds the work's ID, so the row to delete is found by ID rather than by its
            ' position in the grid.
            ClickRow(lo_Form.grdWork, lo_Form.grdWork.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = ll_Used).Index)
            lo_Form.btnDelete.PerformClick()
            Assert.StartsWith("Work cannot be deleted", lo_Helper.LastMessage)
            Assert.Equal(2L, Count("SELECT COUNT(1) FROM [Work]"))
            lo_Form.Close()

            ' Under the project manager's menu: only the projects the signed-in employee manages.
            Dim lo_PM As New frmWork With {.LoadWork = eModules.ProjectManager_Master_Work}
            lo_PM.Show()
            Assert.Equal(1, lo_PM.cboProject.Items.Count)
            Assert.Equal(1, lo_PM.grdWork.RowCount)
            ' Column 2 shows the project name for each work row.
            Assert.Equal("Apollo", lo_PM.grdWork.Rows(0).Cells(2).Value)
            lo_PM.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Parameter_KeepsAListPerType()
        SignInAdmin()
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmParameter
            lo_Form.Show()
            ' The parameter form offers five types; each pass saves one name under one type.
            Assert.Equal(5, lo_Form.cboType.Items.Count)
            For li_Type As Integer = 0 To lo_Form.cboType.Items.Count - 1
                lo_Form.cboType.SelectedIndex = li_Type
                lo_Form.txtParaName.Text = "Item " & li_Type
                lo_Form.btnSave.PerformClick()
                ' The grid lists only the selected type's names, so it shows one row after each
                ' save, not a running total.
                Assert.Equal(1, lo_Form.grdParameter.RowCount)
            Next
            For Each le_Type As eUserParent In [Enum].GetValues(GetType(eUserParent))
                ' Combo index i maps to eUserParent value i + 1, so each type must hold "Item "
                ' followed by its value minus one.
                Assert.Equal(1L, Count("SELECT COUNT(1) FROM usrChild WHERE usrpID = @p0 AND usrcName = @p1", le_Type, "Item " & (le_Type - 1)))
            Next

            ' Designation sits at index 2, so its only row is "Item 2", as the next assertion
            ' confirms.
            lo_Form.cboType.SelectedValue = eUserParent.Designation
            ClickRow(lo_Form.grdParameter, 0)
            Assert.Equal("Item 2", lo_Form.txtParaName.Text)
            lo_Form.txtParaName.Text = "Analyst"
            lo_Form.chkIsActive.Checked = False
            lo_Form.btnSave.PerformClick()
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM usrChild WHERE usrpID = @p0 AND usrcName = 'Analyst' AND usrcIsActive = @p1", eUserParent.Designation, False))

            lo_Helper.Answer = DialogResult.Yes
            ClickRow(lo_Form.grdParameter, 0)
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            Assert.Equal(0L, Count("SELECT COUNT(1) FROM usrChild WHERE usrpID = @p0", eUserParent.Designation))
            ' Deleting the one Designation name leaves the four names of the other types.
            Assert.Equal(4L, Count("SELECT COUNT(1) FROM usrChild"))
            lo_Form.Close()
            ' Closing the form clears the shared reference that other forms use to reach it.
            Assert.Null(objfrmParameter)
        End Using
    End Sub

    <Fact>
    Public Sub Parameter_RefusesEmptyDuplicateAndUsedNames_AndOpensOnTheTypeTheEmployeeFormAsksFor()
        SignInAdmin()
        ' An edition whose employee form offers the designation button (Lite, Basic and Standard hide it).
        Dim ll_Edition As Long = lg_Edition
        lg_Edition = eEdition.Professional
        Try
            Using lo_Helper As New FormTestHelper
                Dim lo_Employee As New frmEmployee With {.LoadEmployee = eModules.Organization_Master_Employee}
                lo_Employee.Show()
                ' The designation button opens the parameter form already set to the Designation
                ' type and publishes it through objfrmParameter.
                lo_Employee.btnEmployee.PerformClick()
                Dim lo_Form As frmParameter = objfrmParameter
                Assert.Equal(eUserParent.Designation, lo_Form.cboType.SelectedValue)

                lo_Form.btnSave.PerformClick()
                Assert.Equal("Please enter the Name", lo_Form.epParameter.GetError(lo_Form.txtParaName))
                lo_Form.txtParaName.Text = "Analyst"
                lo_Form.btnSave.PerformClick()
                ' A name that differs only in case is refused, so the duplicate check ignores
                ' case.
                lo_Form.txtParaName.Text = "analyst"
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Name already exists for this Type", lo_Form.epParameter.GetError(lo_Form.txtParaName))
                ' The same name under another type is accepted, which leaves two rows named
                ' "Analyst".
                lo_Form.cboType.SelectedValue = eUserParent.LeavingReason
                lo_Form.txtParaName.Text = "Analyst"
                lo_Form.btnSave.PerformClick()
                Assert.Equal(2L, Count("SELECT COUNT(1) FROM usrChild WHERE usrcName = 'Analyst'"))

                ' Every employee is pointed at the single Designation row, which puts that
                ' parameter in use.
                clsDataStore.Access.UpdateStatement("UPDATE Employee SET empDesig_usrcID = (SELECT usrcID FROM usrChild WHERE usrpID = @p0)", eUserParent.Designation)
                lo_Helper.Answer = DialogResult.Yes
                lo_Form.cboType.SelectedValue = eUserParent.Designation
                ClickRow(lo_Form.grdParameter, 0)
                lo_Form.btnDelete.PerformClick()
                Assert.StartsWith("Parameter cannot be deleted", lo_Helper.LastMessage)
                ' The refused delete removed nothing: both rows remain.
                Assert.Equal(2L, Count("SELECT COUNT(1) FROM usrChild"))
                lo_Form.Close()
                lo_Employee.Close()
            End Using
        Finally
            lg_Edition = ll_Edition
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or clears a right of a module in the profile form's rights grid.
    ''' </summary>
    Private Shared Sub SetRight(ByVal Form As frmProfileRights, ByVal ModuleID As eModules, ByVal Right As String, ByVal Value As Boolean)
        ' The rights grid has one row per module, found by its modID cell; the right to set is
        ' picked by column name, such as "View" or "Add".
        Form.grdRights.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells("modID").Value) = ModuleID).Cells(Right).Value = Value
    End Sub

    <Fact>
    Public Sub ProfileRights_AddsEditsAndDeletes_AndTheMenusFollowAtSignIn()
        SignInAdmin()
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmProfileRights
            lo_Form.Show()
            lo_Form.txtProfileName.Text = "Clerk"
            SetRight(lo_Form, eModules.My_Timesheet_Details, "View", True)
            SetRight(lo_Form, eModules.Organization_Master_Work, "View", True)
            SetRight(lo_Form, eModules.Organization_Master_Work, "Add", True)
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Dim ll_Profile As Long = Count("SELECT profID FROM Profile WHERE profName = 'Clerk'")
            ' A row is stored for every module, ticked or not; Distinct is applied because several
            ' enum names may share one value.
            Assert.Equal(CLng([Enum].GetValues(GetType(eModules)).Cast(Of eModules).Distinct().Count()), Count("SELECT COUNT(DISTINCT modID) FROM ProfileRights WHERE profID = @p0", ll_Profile))
            ' The total row count equals the distinct module count, so no module is stored twice
            ' for the profile.
            Assert.Equal(Count("SELECT COUNT(DISTINCT modID) FROM ProfileRights WHERE profID = @p0", ll_Profile), Count("SELECT COUNT(1) FROM ProfileRights WHERE profID = @p0", ll_Profile))
            ' Work was given View and Add but not Edit, and the stored flags must match exactly
            ' that.
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM ProfileRights WHERE profID = @p0 AND modID = @p1 AND prCanView = @p2 AND prCanAdd = @p2 AND prCanEdit = @p3", ll_Profile, CLng(eModules.Organization_Master_Work), True, False))

            ClickRow(lo_Form.grdProfile, lo_Form.grdProfile.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Clerk").Index)
            Assert.Equal("Clerk", lo_Form.txtProfileName.Text)
            ' Clicking the profile reloads its rights into the grid, so the ticked Add must come
            ' back.
            Assert.True(lo_Form.grdRights.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells("modID").Value) = eModules.Organization_Master_Work).Cells("Add").Value)
            lo_Form.txtProfileName.Text = "Clerks"
            ' Once Work's View is cleared, only My Timesheet Details keeps View, so exactly one
            ' rights row with View remains.
            SetRight(lo_Form, eModules.Organization_Master_Work, "View", False)
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Clerks", clsDataStore.Access.GetSingleValue("SELECT profName FROM Profile WHERE profID = @p0", ll_Profile))
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM ProfileRights WHERE profID = @p0 AND prCanView = @p1", ll_Profile, True))

            ' A user of the profile signs in and sees only the menus its rights allow.
            clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, empLoginID, empPassword, profID, empIsActive) VALUES('Mira', 'mira', 'Pw1', @p0, @p1)", ll_Profile, True)
            Dim lo_Login As New frmLogin
            lo_Login.Show()
            lo_Login.txtLoginID.Text = "mira"
            lo_Login.txtPassword.Text = "Pw1"
            lo_Login.btnLogin.PerformClick()
            ' The login form sets gl_ProfileID from the employee's profile.
            Assert.Equal(ll_Profile, gl_ProfileID)
            ' The menu is recomputed for the signed-in employee; the enabled state of its tools is
            ' then checked on the default instance of the enterprise main form.
            gp_CheckViewRights(gl_EmpID)
            Assert.True(TimeTracker.My.MyProject.Forms.frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetDetails").SharedProps.Enabled)
            For Each ls_Menu As String In New String() {"mnuMasterWork", "mnuMasterEmployee", "mnuMasterParameter", "mnuAdminProfileRights"}
                ' Work lost its View right and the others were never given one, so each of these
                ' menus must be disabled; the menu name is passed as the failure message.
                Assert.False(TimeTracker.My.MyProject.Forms.frmMainEnterprise.utmMenu.Tools(ls_Menu).SharedProps.Enabled, ls_Menu)
            Next

            ' The administrator gives Mira another profile; then the profile can go.
            gl_ProfileID = 1
            ' The employee is moved to profile 8 so that the profile is no longer in use and its
            ' delete can go ahead.
            clsDataStore.Access.UpdateStatement("UPDATE Employee SET profID = 8 WHERE empLoginID = 'mira'")
            lo_Helper.Answer = DialogResult.Yes
            ClickRow(lo_Form.grdProfile, lo_Form.grdProfile.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Clerks").Index)
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            ' The two counts are summed: zero shows that both the profile and all of its rights
            ' rows were removed.
            Assert.Equal(0L, Count("SELECT COUNT(1) FROM Profile WHERE profID = @p0", ll_Profile) + Count("SELECT COUNT(1) FROM ProfileRights WHERE profID = @p0", ll_Profile))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProfileRights_RefusesEmptyAndDuplicateNamesAndAProfileInUse()
        SignInAdmin()
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmProfileRights
            lo_Form.Show()
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Please enter Profile Name", lo_Form.epProfile.GetError(lo_Form.txtProfileName))
            ' The name differs only in case from a profile already in the database, so the
            ' duplicate check ignores case.
            lo_Form.txtProfileName.Text = "employee"
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Profile already exists", lo_Form.epProfile.GetError(lo_Form.txtProfileName))
            ' The database holds four profiles to begin with, and neither refused save added one.
            Assert.Equal(4L, Count("SELECT COUNT(1) FROM Profile"))

            ' The administrator's own profile is in use.
            lo_Helper.Answer = DialogResult.Yes
            ' Profile 1 is the signed-in administrator's own, so its delete must be refused and
            ' the row must stay.
            ClickRow(lo_Form.grdProfile, lo_Form.grdProfile.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Administrator").Index)
            lo_Form.btnDelete.PerformClick()
            Assert.StartsWith("Profile cannot be deleted", lo_Helper.LastMessage)
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM Profile WHERE profID = 1"))
            lo_Form.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Ticks an item of a picker's checked list as the user does (the item is selected first). The
    ''' pickers' OK is clicked after the helper's turn (BeginInvoke), so that the helper answers the
    ''' message box it shows.
    ''' </summary>
    Private Shared Sub Pick(ByVal List As CheckedListBox, ByVal Text As String)
        ' Items are matched by their display text from GetItemText, because the list's items need
        ' not be strings.
        List.SelectedIndex = Enumerable.Range(0, List.Items.Count).First(Function(i) List.GetItemText(List.Items(i)) = Text)
        ' The item is selected before it is checked, as a click would do.
        List.SetItemChecked(List.SelectedIndex, True)
    End Sub

    <Fact>
    Public Sub Employee_AddedWithItsListsAndEdited_ShowsTheEditWhenReopened()
        SignInAdmin()
        Dim ll_Apollo As Long = AddProject("Apollo", 1)
        AddProject("Gemini", 1)
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsName, tsIsActive) VALUES('Testing', @p0), ('Review', @p0)", True)
        clsDataStore.Access.InsertStatement("INSERT INTO Leave(lvName, lvNoOfDays, lvIsActive) VALUES('Casual', 10, @p0)", True)
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, profID, empIsActive) VALUES('Ravi', 8, @p0)", True)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmEmployee With {.LoadEmployee = eModules.Organization_Master_Employee}
            lo_Form.Show()
            lo_Form.txtEmpName.Text = "Asha Rao"
            lo_Form.txtLogin.Text = "asha"
            lo_Form.txtPassword.Text = "Secret1"
            lo_Form.cboProfile.SelectedValue = 8L
            ' WhenShown runs the handler once a picker of that type is shown; BeginInvoke posts
            ' the OK click so that it runs after the picker has opened.
            lo_Helper.WhenShown(Of frmEmpProject)(Sub(f)
                                                      Pick(f.clbEmpProject, "Apollo")
                                                      f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                  End Sub)
            ' The project picker's result lands in the employee's project grid, which is only
            ' written to the database by the form's own Save.
            lo_Form.tsmAdd.PerformClick()
            lo_Helper.WhenShown(Of frmEmpTask)(Sub(f)
                                                   Pick(f.clbEmpTask, "Testing")
                                                   f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                               End Sub)
            lo_Form.tsmiTaskAdd.PerformClick()
            lo_Helper.WhenShown(Of frmEmployeeLeave)(Sub(f)
                                                         ' The only leave type is picked, and its quota is
                                                         ' overridden to 12 days instead of the leave's
                                                         ' default 10.
                                                         f.cboEmpLeaves.SelectedIndex = 0
                                                         f.txtNoOfDays.Text = "12"
                                                         f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                     End Sub)
            lo_Form.tsmiLeaveAdd.PerformClick()
            lo_Helper.WhenShown(Of frmTeamMember)(Sub(f)
                                                      Pick(f.clbEmployee, "Ravi")
                                                      f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                  End Sub)
            lo_Form.tsmiAdhocEmployeeAdd.PerformClick()
            ' A single Save writes the employee together with every list gathered from the
            ' pickers.
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Dim ll_Asha As Long = Count("SELECT empID FROM Employee WHERE empLoginID = 'asha'")
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM EmployeeProject WHERE empID = @p0 AND pmID = @p1", ll_Asha, ll_Apollo))
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM EmployeeLeave WHERE empID = @p0 AND elvDays = 12", ll_Asha))

            ' Edit: the name, the leave quota, the task taken away, an adhoc project added.
            ClickRow(lo_Form.grdEmployee, lo_Form.grdEmployee.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Asha Rao").Index)
            Assert.Equal(1, lo_Form.grdEmpTask.RowCount)
            lo_Form.txtEmpName.Text = "Asha R. Rao"
            lo_Helper.WhenShown(Of frmEmployeeLeave)(Sub(f)
                                                         f.txtNoOfDays.Text = "15"
                                                         f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                     End Sub)
            ' Leave Edit acts on the current leave row, so only its days change and no second
            ' leave row is added.
            lo_Form.tsmiLeaveEdit.PerformClick()
            ' The one task row is removed from the list before the save.
            lo_Form.tsmiTaskDelete.PerformClick()
            lo_Helper.WhenShown(Of frmEmpProject)(Sub(f)
                                                      Pick(f.clbEmpProject, "Gemini")
                                                      f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                  End Sub)
            ' The second project is added as an adhoc project, not as a regular one.
            lo_Form.tsmiAdhocProjectAdd.PerformClick()
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            lo_Form.Close()

            ' A new form instance shows what was saved, not what the first form held in memory.
            Dim lo_Again As New frmEmployee With {.LoadEmployee = eModules.Organization_Master_Employee}
            lo_Again.Show()
            ClickRow(lo_Again.grdEmployee, lo_Again.grdEmployee.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = ll_Asha).Index)
            Assert.Equal("Asha R. Rao", lo_Again.txtEmpName.Text)
            Assert.Equal("asha", lo_Again.txtLogin.Text)
            Assert.Equal(8L, CLng(lo_Again.cboProfile.SelectedValue))
            ' The regular project list still holds only the first project, because the second went
            ' to the adhoc list.
            Assert.Equal(New String() {"Apollo"}, lo_Again.grdEmpProject.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("PMName").Value)).ToArray())
            Assert.Equal(0, lo_Again.grdEmpTask.RowCount)
            ' 15 replaces the earlier 12.
            Assert.Equal(15.0, CDbl(lo_Again.grdLeave.Rows(0).Cells("elvDays").Value))
            Assert.Equal("Ravi", lo_Again.grdAEmployee.Rows(0).Cells("EmpName").Value)
            Assert.Equal("Gemini", lo_Again.grdAdProject.Rows(0).Cells("PMName").Value)
            ' The edited leave replaced the old one rather than adding a second row.
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM EmployeeLeave WHERE empID = @p0", ll_Asha))
            lo_Again.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Employee_SavesAFractionalCostWhereTheCultureWritesDecimalCommas()
        SignInAdmin()
        Dim lo_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE the comma is the decimal separator, so "12,5" must be read as 12.5; the
        ' thread's culture is restored in Finally so that later tests keep their own.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using lo_Helper As New FormTestHelper
                Dim lo_Form As New frmEmployee With {.LoadEmployee = eModules.Organization_Master_Employee}
                lo_Form.Show()
                lo_Form.txtEmpName.Text = "Asha Rao"
                lo_Form.txtLogin.Text = "asha"
                lo_Form.txtPassword.Text = "Secret1"
                lo_Form.cboProfile.SelectedValue = 8L
                lo_Form.txtCost.Text = "12,5"
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Record Saved!", lo_Helper.LastMessage)
                Assert.Equal(12.5, CDbl(clsDataStore.Access.GetSingleValue("SELECT empCostPerHr FROM Employee WHERE empLoginID = 'asha'")))
                lo_Form.Close()
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = lo_Culture
        End Try
    End Sub

    <Fact>
    Public Sub Employee_EditRefusesATakenLoginAndAnActivationBeyondTheUserLimit()
        SignInAdmin()
        Dim ll_Edition As Long = lg_Edition
        lg_Edition = eEdition.Lite
        Try
            ' Two active employees plus the administrator make three active users; the third
            ' employee here is inactive.
            clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, empLoginID, empPassword, profID, empIsActive) VALUES('Asha', 'asha', 'x', 8, @p0), ('Ravi', 'ravi', 'x', 8, @p0), ('Old', 'old', 'x', 8, @p1)", True, False)
            Using lo_Helper As New FormTestHelper
                Dim lo_Form As New frmEmployee With {.LoadEmployee = eModules.Organization_Master_Employee}
                lo_Form.Show()
                ' Editing the inactive employee and giving it a login that is already taken must
                ' be refused.
                ClickRow(lo_Form.grdEmployee, lo_Form.grdEmployee.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Old").Index)
                lo_Form.txtLogin.Text = "asha"
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Login ID already exist", lo_Form.epEmployee.GetError(lo_Form.txtLogin))

                ' Lite has three users, all taken (Administrator, Asha, Ravi): Old cannot be made active.
                lo_Form.txtLogin.Text = "old"
                lo_Form.chkIsActive.Checked = True
                ' The Lite limit is three and three users are already active, so this activation
                ' is refused and nothing is saved.
                lo_Form.btnSave.PerformClick()
                Assert.StartsWith("You have exceeded the maximum user limit", lo_Helper.LastMessage)
                Assert.Equal(0L, Count("SELECT COUNT(1) FROM Employee WHERE empLoginID = 'old' AND empIsActive = @p0", True))
                ' Deactivating one user frees a place, so the same save now succeeds.
                clsDataStore.Access.UpdateStatement("UPDATE Employee SET empIsActive = @p0 WHERE empLoginID = 'ravi'", False)
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Record Saved!", lo_Helper.LastMessage)
                Assert.Equal(1L, Count("SELECT COUNT(1) FROM Employee WHERE empLoginID = 'old' AND empIsActive = @p0", True))
                lo_Form.Close()
            End Using
        Finally
            lg_Edition = ll_Edition
        End Try
    End Sub

    <Fact>
    Public Sub Holiday_GetsEmployeesAndWeeklyOffs()
        SignInAdmin()
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, profID, empIsActive) VALUES('Ravi', 8, @p0)", True)
        ' The errors are captured inside the handler while the picker is open, then joined with
        ' "|" so that one assertion checks both.
        Dim ls_Refused As String = ""
        ' The weekly-off pickers are disposed at the end: under Mono a message box left to its finalizer
        ' lays out its owner, and an undisposed owner whose fonts are already finalized fails there.
        Dim lo_WeeklyOffs As New List(Of Form)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmHoliday
            lo_Form.Show()
            lo_Form.txtHLName.Text = "Office"
            lo_Helper.WhenShown(Of frmTeamMember)(Sub(f)
                                                      Pick(f.clbEmployee, "Ravi")
                                                      f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                  End Sub)
            lo_Form.tsmiEmpAdd.PerformClick()
            lo_Helper.WhenShown(Of frmWeeklyOff)(Sub(f)
                                                     lo_WeeklyOffs.Add(f)
                                                     ' Refused without a day, and with the dates the wrong way round.
                                                     f.dtpFromDate.Value = New Date(2024, 1, 31)
                                                     f.dtpToDate.Value = New Date(2024, 1, 1)
                                                     f.btnSave.PerformClick()
                                                     ls_Refused = f.epWeeklyOff.GetError(f.clbDays) & "|" & f.epWeeklyOff.GetError(f.dtpToDate)
                                                     ' The day list is indexed by DayOfWeek, so Sunday is
                                                     ' item 0.
                                                     f.clbDays.SetItemChecked(DayOfWeek.Sunday, True)
                                                     f.dtpFromDate.Value = New Date(2024, 1, 1)
                                                     f.dtpToDate.Value = New Date(2024, 1, 31)
                                                     f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                 End Sub)
            lo_Form.tsmiHLWeeklyHoliday.PerformClick()
            Assert.Equal("Please select the days|Please enter To Date greater than From Date", ls_Refused)
            ' The month in range holds four Sundays, hence four items added.
            Assert.Equal("4 item(s) added", lo_Helper.LastMessage)
            lo_Form.btnSave.PerformClick()
            Dim ll_List As Long = Count("SELECT hlID FROM Holiday WHERE hlName = 'Office'")
            ' The picked employee's hlID now points at the saved holiday list.
            Assert.Equal(ll_List, Count("SELECT hlID FROM Employee WHERE empName = 'Ravi'"))
            ' Each weekly off is stored under its day name with one row per date, read back in
            ' date order.
            Assert.Equal(New String() {"2024-01-07", "2024-01-14", "2024-01-21", "2024-01-28"},
                         clsDataStore.Access.FillStatement("SELECT hllDate FROM HolidayList WHERE hlID = @p0 AND hllName = 'Sunday' ORDER BY hllDate", ll_List).Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0)).ToString("yyyy-MM-dd")).ToArray())

            ' Saturdays are added to the saved list; the Sundays it has are not added twice.
            ClickRow(lo_Form.grdHoliday, 0)
            lo_Helper.WhenShown(Of frmWeeklyOff)(Sub(f)
                                                     lo_WeeklyOffs.Add(f)
                                                     f.clbDays.SetItemChecked(DayOfWeek.Sunday, True)
                                                     f.clbDays.SetItemChecked(DayOfWeek.Saturday, True)
                                                     f.dtpFromDate.Value = New Date(2024, 1, 1)
                                                     f.dtpToDate.Value = New Date(2024, 1, 31)
                                                     f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                 End Sub)
            lo_Form.tsmiHLWeeklyHoliday.PerformClick()
            ' Sundays and Saturdays are both ticked, yet only the four Saturdays are new, so "4
            ' item(s) added" shows the existing Sundays were skipped.
            Assert.Equal("4 item(s) added", lo_Helper.LastMessage)
            lo_Form.btnSave.PerformClick()
            ' Four Sundays plus four Saturdays make eight rows.
            Assert.Equal(8L, Count("SELECT COUNT(1) FROM HolidayList WHERE hlID = @p0", ll_List))
            lo_WeeklyOffs.ForEach(Sub(f) f.Dispose())
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Task_GetsItsTeamFromTheTeamMemberPicker()
        SignInAdmin()
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, profID, empIsActive) VALUES('Ravi', 8, @p0)", True)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmTask
            lo_Form.Show()
            lo_Form.txtTask.Text = "Testing"
            lo_Helper.WhenShown(Of frmTeamMember)(Sub(f)
                                                      Pick(f.clbEmployee, "Ravi")
                                                      f.BeginInvoke(New MethodInvoker(AddressOf f.btnSave.PerformClick))
                                                  End Sub)
            ' The picked employee joins the task's team list, which is written by the task's Save.
            lo_Form.tsmiEDadd.PerformClick()
            Assert.Equal("1 item(s) added", lo_Helper.LastMessage)
            lo_Form.btnSave.PerformClick()
            ' The joins check that the link row ties this task name to this employee name, not
            ' just that a link row exists.
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM EmployeeTask JOIN Task ON Task.tsID = EmployeeTask.tsID JOIN Employee ON Employee.empID = EmployeeTask.empID WHERE tsName = 'Testing' AND empName = 'Ravi'"))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Task_RefusedDeleteLeavesTheDatabaseUsable()
        SignInAdmin()
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsName, tsIsActive) VALUES('Testing', @p0)", True)
        ' A timesheet detail that points at the only task puts it in use.
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, tsID) VALUES(1, @p0)", Count("SELECT tsID FROM Task"))
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As New frmTask
            lo_Form.Show()
            lo_Helper.Answer = DialogResult.Yes
            ClickRow(lo_Form.grdTask, 0)
            lo_Form.btnDelete.PerformClick()
            Assert.StartsWith("Task cannot be deleted", lo_Helper.LastMessage)
            ' After the refused delete, a new task is created and saved; its row being found shows
            ' the database still takes writes.
            lo_Form.btnNew.PerformClick()
            lo_Form.txtTask.Text = "Review"
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record saved!", lo_Helper.LastMessage)
            Assert.Equal(1L, Count("SELECT COUNT(1) FROM Task WHERE tsName = 'Review'"))
            lo_Form.Close()
        End Using
    End Sub

End Class
