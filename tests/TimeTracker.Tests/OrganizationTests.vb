''' <summary>
''' The organization's masters and views: projects with their team, tasks, subtasks, holiday lists,
''' leave types, the organization's timesheets and month view (the report and the Lite dashboard are in
''' ReportTests).
''' </summary>
Public Class OrganizationTests

    ''' <summary>A database with two employees beside the administrator, who is signed in.</summary>
    Private Shared Function wf_Setup(ByVal Edition As eEdition) As String
        ' Creates the database that every insert and query below goes through; the folder it
        ' returns is handed back, but no test in this class uses it.
        Dim ls_Folder As String = TestDatabase.Create()
        ' The explicit ids 2 and 3 let later assertions name these employees. Employee 1, the
        ' signed-in administrator, is expected to exist already: the team test ticks the first and
        ' third entries of the employee list and expects members 1 and 3.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empID, empName, profID, empIsActive, empCostPerHr) VALUES (2, 'Bina', 8, 1, 10), (3, 'Chand', 8, 1, 20)")
        ' The edition is stored before any form is built. HolidayLists_StandardEditionKeepsOne
        ' passes Standard and gets a different save result from the Professional tests.
        lg_Edition = Edition
        ' These globals are shared by every form under test. Tests that need a fixed working day
        ' overwrite gdt_SQLDate after setup, as the timesheet tests do.
        ObjectForm.gl_EmpID = 1
        ObjectForm.gl_ProfileID = 1
        ObjectForm.gdt_SQLDate = Today
        Return ls_Folder
    End Function

    Private Shared Function wf_Value(ByVal SQL As String, ByVal ParamArray Values() As Object) As Object
        Return clsDataStore.Access.GetSingleValue(SQL, Values)
    End Function

    ''' <summary>Raises a grid event as a click on the cell does.</summary>
    Private Shared Sub wp_Raise(ByVal Grid As DataGridView, ByVal OnEvent As String, ByVal Column As Integer, ByVal Row As Integer)
        ' The current cell is moved first so that a handler reading the grid's current row sees
        ' the same row as the event arguments.
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        ' The On… methods are protected, so they are looked up through reflection with NonPublic
        ' and Instance. Invoking one raises the grid event to the form's handlers without a mouse.
        ' A mistyped name makes GetMethod return Nothing, and Invoke then throws.
        GetType(DataGridView).GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Column, Row)})
    End Sub

    ''' <summary>
    ''' Runs one project through add, edit and delete. The team is added through the team dialog,
    ''' then reduced by one, and the delete must remove the team rows with the project.
    ''' </summary>
    <Fact>
    Public Sub Project_WithItsTeam_IsSavedEditedAndDeleted()
        wf_Setup(eEdition.Professional)
        ' The helper records message boxes in order (Messages, LastMessage), answers confirmations
        ' with Answer, and runs WhenShown callbacks on dialogs. Using disposes the form and then
        ' the helper at the end.
        Using lo_Helper As New FormTestHelper, lo_Form As New frmProject
            ' Set before Show so the form loads as the project master.
            lo_Form.LoadProject = eModules.Organization_Master_Project
            lo_Form.Show()
            lo_Form.txtProjectName.Text = "Alpha"
            ' Long, matching the ids in the combo's source. The saved manager is checked as empID
            ' = 2 in the query below.
            lo_Form.cboproManager.SelectedValue = 2L
            lo_Form.txtEstimatedHours.Text = "100"
            ' The callback must be registered before the Add click that opens the dialog. It ticks
            ' the first and third employees, which the database check later reads as members 1 and
            ' 3.
            lo_Helper.WhenShown(Of frmTeamMember)(Sub(f)
                                                      f.clbEmployee.SelectedIndex = 0
                                                      f.clbEmployee.SetItemChecked(0, True)
                                                      f.clbEmployee.SelectedIndex = 2
                                                      f.clbEmployee.SetItemChecked(2, True)
                                                      ' Save is queued with BeginInvoke rather than
                                                      ' clicked inline, so it runs after this callback has
                                                      ' returned.
                                                      f.BeginInvoke(New Action(AddressOf f.btnSave.PerformClick))
                                                  End Sub)
            ' The team grid sits on the Employee tab, which is selected before Add is pressed.
            lo_Form.utcProject.Tabs("Employee").Selected = True
            lo_Form.tsmiEDadd.PerformClick()
            ' Two rows, one for each ticked employee. Column 4, whose header is checked next, is
            ' the one later used to pick a member row.
            Assert.Equal(2, lo_Form.grdProEmployee.RowCount)
            Assert.Equal("Employee Name", lo_Form.grdProEmployee.Columns(4).HeaderText)
            lo_Form.btnSave.PerformClick()
            ' The order is pinned: the team dialog reports its count before the form reports the
            ' save.
            Assert.Equal(New String() {"2 item(s) added", "Record Saved!"}, lo_Helper.Messages.ToArray())
            ' The list, filled again, keeps its look.
            Assert.Equal("Project Name", lo_Form.grdProject.Columns(1).HeaderText)
            ' The first column stays hidden after the list is refilled.
            Assert.False(lo_Form.grdProject.Columns(0).Visible)
            ' Name, manager and estimate are all in the WHERE clause, so an id is found only if
            ' all three were saved.
            Dim ll_ID As Long = wf_Value("SELECT PMID FROM Project WHERE PMName = 'Alpha' AND empID = 2 AND PMEstimatedHours = 100")
            ' The inner ORDER BY makes group_concat produce a stable "1,3", whatever order the
            ' rows were stored in.
            Assert.Equal("1,3", wf_Value("SELECT group_concat(empID) FROM (SELECT empID FROM EmployeeProject WHERE pmID = @p0 ORDER BY empID)", ll_ID))

            ' Chosen from the list: the manager becomes Chand, the first member goes.
            wp_Raise(lo_Form.grdProject, "OnCellClick", 1, 0)
            ' The click on row 0, the only project, loads its fields and its two members back into
            ' the form.
            Assert.Equal("Alpha", lo_Form.txtProjectName.Text)
            Assert.Equal(2, lo_Form.grdProEmployee.RowCount)
            ' The manager becomes employee 3, and row 0 of the team (employee 1) is deleted. That
            ' leaves "3" in the check below, where one row needs no ORDER BY.
            lo_Form.cboproManager.SelectedValue = 3L
            lo_Form.grdProEmployee.CurrentCell = lo_Form.grdProEmployee.Rows(0).Cells(4)
            lo_Form.tsmiEDdelete.PerformClick()
            lo_Form.btnSave.PerformClick()
            Assert.Equal(3L, wf_Value("SELECT empID FROM Project WHERE PMID = @p0", ll_ID))
            Assert.Equal("3", wf_Value("SELECT group_concat(empID) FROM EmployeeProject WHERE pmID = @p0", ll_ID))

            ' Delete asks for confirmation first. Answer is set to Yes before the click so the
            ' helper confirms it.
            wp_Raise(lo_Form.grdProject, "OnCellClick", 1, 0)
            lo_Helper.Answer = DialogResult.Yes
            lo_Form.btnDelete.PerformClick()
            ' The message text, including its spelling, is matched exactly as the forms show it.
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM Project"))
            ' The team rows are gone as well, so deleting a project also clears EmployeeProject.
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM EmployeeProject"))
        End Using
    End Sub

    ''' <summary>
    ''' The estimates are typed with thousands separators. The expected 1500 and 12000.5 show the
    ''' comma is read as a grouping separator, not as a decimal point.
    ''' </summary>
    <Fact>
    Public Sub Project_KeepsWholeEstimatesWrittenWithAThousandsSeparator()
        wf_Setup(eEdition.Professional)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmProject
            lo_Form.LoadProject = eModules.Organization_Master_Project
            lo_Form.Show()
            lo_Form.txtProjectName.Text = "Alpha"
            lo_Form.cboproManager.SelectedValue = 2L
            lo_Form.txtEstimatedHours.Text = "1,500"
            lo_Form.txtEstimatedCost.Text = "12,000.50"
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            ' CDbl takes whatever numeric type the column comes back as, so the check compares
            ' values rather than types.
            Assert.Equal(1500.0, CDbl(wf_Value("SELECT PMEstimatedHours FROM Project")))
            Assert.Equal(12000.5, CDbl(wf_Value("SELECT PMEstimatedCost FROM Project")))
        End Using
    End Sub

    ''' <summary>
    ''' Saves a task, reloads it, removes one of its two members, renames it and deletes it. The
    ''' members are inserted straight into EmployeeTask, so the form must load them from the
    ''' database.
    ''' </summary>
    <Fact>
    Public Sub Task_IsSavedEditedAndDeleted_WithItsTeam()
        wf_Setup(eEdition.Professional)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmTask
            lo_Form.Show()
            lo_Form.txtTask.Text = "Design"
            lo_Form.txtDescription.Text = "Drawings"
            ' Only forward capture is ticked here. The query at the next check also requires
            ' tsIsActive and tsIncludeInWrkHrs, so the form must store both as true by default.
            lo_Form.chkForwardCapture.Checked = True
            lo_Form.btnSave.PerformClick()
            ' A new record reports "Record saved!" with a lower-case s, and an update reports
            ' "Record Saved!" (checked further down). Both spellings are pinned.
            Assert.Equal("Record saved!", lo_Helper.LastMessage)
            Assert.Equal("Task Name", lo_Form.grdTask.Columns(1).HeaderText)
            Dim ll_ID As Long = wf_Value("SELECT tsID FROM Task WHERE tsName = 'Design' AND tsDescription = 'Drawings' AND tsFwdCapture AND tsIsActive AND tsIncludeInWrkHrs")
            clsDataStore.Access.InsertStatement("INSERT INTO EmployeeTask(tsID, empID) VALUES (@p0, 2), (@p0, 3)", ll_ID)

            ' Reloading the task must restore the checkbox and list both inserted members on the
            ' Employee tab.
            wp_Raise(lo_Form.grdTask, "OnCellClick", 1, 0)
            Assert.True(lo_Form.chkForwardCapture.Checked)
            lo_Form.utcTask.Tabs("Employee").Selected = True
            Assert.Equal(2, lo_Form.grdTEmployee.RowCount)
            lo_Form.grdTEmployee.CurrentCell = lo_Form.grdTEmployee.Rows(0).Cells(4)
            lo_Form.tsmiEDdelete.PerformClick()
            lo_Form.txtTask.Text = "Design work"
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal("Design work", wf_Value("SELECT tsName FROM Task WHERE tsID = @p0", ll_ID))
            ' One of the two members is left after the delete and the save.
            Assert.Equal(1L, wf_Value("SELECT COUNT(1) FROM EmployeeTask WHERE tsID = @p0", ll_ID))

            ' Deleted with its team.
            wp_Raise(lo_Form.grdTask, "OnCellClick", 1, 0)
            lo_Helper.Answer = DialogResult.Yes
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            ' The counts are added together; since neither can be negative, a sum of zero means
            ' both tables are empty.
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM Task") + wf_Value("SELECT COUNT(1) FROM EmployeeTask"))
        End Using
    End Sub

    ''' <summary>
    ''' Moves a subtask from one parent task to the other and then deletes it.
    ''' </summary>
    <Fact>
    Public Sub SubTask_IsSavedEditedAndDeleted()
        wf_Setup(eEdition.Professional)
        ' Two tasks with fixed ids, so the combo can be driven by SelectedValue 2L and then 1L.
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID, tsName, tsIsActive) VALUES (1, 'Design', 1), (2, 'Build', 1)")
        Using lo_Helper As New FormTestHelper, lo_Form As New frmSubTask
            lo_Form.Show()
            lo_Form.cboTask.SelectedValue = 2L
            lo_Form.txtSubTask.Text = "Walls"
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal("Sub Task Name", lo_Form.grdSubTask.Columns(1).HeaderText)
            Dim ll_ID As Long = wf_Value("SELECT stsID FROM SubTask WHERE tsID = 2 AND stsName = 'Walls' AND stsIsActive")

            ' Reloading the row must put its parent task, id 2, back in the combo before the
            ' parent is changed to 1.
            wp_Raise(lo_Form.grdSubTask, "OnCellClick", 1, 0)
            Assert.Equal(2L, lo_Form.cboTask.SelectedValue)
            lo_Form.cboTask.SelectedValue = 1L
            lo_Form.btnSave.PerformClick()
            Assert.Equal(1L, wf_Value("SELECT tsID FROM SubTask WHERE stsID = @p0", ll_ID))

            wp_Raise(lo_Form.grdSubTask, "OnCellClick", 1, 0)
            lo_Helper.Answer = DialogResult.Yes
            lo_Form.btnDelete.PerformClick()
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM SubTask"))
        End Using
    End Sub

    ''' <summary>
    ''' Builds a holiday list with two dates through the date dialog, then edits one date, deletes
    ''' the other, and finally deletes the list with its dates.
    ''' </summary>
    <Fact>
    Public Sub HolidayList_WithItsDates_IsSavedEditedAndDeleted()
        wf_Setup(eEdition.Professional)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmHoliday
            lo_Form.Show()
            lo_Form.txtHLName.Text = "India"
            lo_Form.utcHoliday.Tabs("Holiday").Selected = True
            ' The HldStaticID column exists in the dates grid but is kept hidden.
            Assert.False(lo_Form.grdHolidayList.Columns("HldStaticID").Visible)
            ' One dialog round per date. Each round registers its own WhenShown callback before
            ' the Add click that opens the dialog.
            For Each ld_Date As Date In New Date() {#1/26/2024#, #8/15/2024#}
                ' Copied into a variable local to the loop body, so each callback captures its own
                ' date.
                Dim ld_Day As Date = ld_Date
                lo_Helper.WhenShown(Of frmHolidayList)(Sub(f)
                                                           f.dtpHolidayDate.Value = ld_Day
                                                           ' Each day is named after its month number, which
                                                           ' produces the "Day 1" and "Day 8" read back below.
                                                           f.txtHLName.Text = "Day " & ld_Day.Month
                                                           f.btnSave.PerformClick()
                                                       End Sub)
                lo_Form.tsmiHLadd.PerformClick()
            Next
            Assert.Equal(2, lo_Form.grdHolidayList.RowCount)
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved !", lo_Helper.LastMessage)
            Assert.Equal("Holiday List Name", lo_Form.grdHoliday.Columns(1).HeaderText)
            Dim ll_ID As Long = wf_Value("SELECT hlID FROM Holiday WHERE hlName = 'India' AND hlIsActive")
            ' Dates come back as yyyy-MM-dd text joined to the names, ordered by date so the
            ' string is stable.
            Assert.Equal("2024-01-26 Day 1,2024-08-15 Day 8", wf_Value("SELECT group_concat(hllDate || ' ' || hllName) FROM (SELECT * FROM HolidayList WHERE hlID = @p0 ORDER BY hllDate)", ll_ID))

            ' Opened again: the first date moves to the 27th, the second goes.
            wp_Raise(lo_Form.grdHoliday, "OnCellClick", 1, 0)
            ' The tab is selected again after the reload so that the dates grid and its menu are
            ' in use.
            lo_Form.utcHoliday.Tabs("Holiday").Selected = True
            Assert.Equal(2, lo_Form.grdHolidayList.RowCount)
            ' Row 0 holds the earlier date, which the callback confirms before moving it one day
            ' on.
            lo_Form.grdHolidayList.CurrentCell = lo_Form.grdHolidayList.Rows(0).Cells(3)
            lo_Helper.WhenShown(Of frmHolidayList)(Sub(f)
                                                       Assert.Equal(#1/26/2024#, f.dtpHolidayDate.Value.Date)
                                                       f.dtpHolidayDate.Value = #1/27/2024#
                                                       f.btnSave.PerformClick()
                                                   End Sub)
            ' The edit item reopens the same dialog, this time filled from the selected row.
            lo_Form.tsmiHLdit.PerformClick()
            lo_Form.grdHolidayList.CurrentCell = lo_Form.grdHolidayList.Rows(1).Cells(3)
            lo_Form.tsmiHLdelete.PerformClick()
            lo_Form.btnSave.PerformClick()
            ' Only the moved date is left, so the query needs no ORDER BY.
            Assert.Equal("2024-01-27 Day 1", wf_Value("SELECT group_concat(hllDate || ' ' || hllName) FROM HolidayList WHERE hlID = @p0", ll_ID))

            wp_Raise(lo_Form.grdHoliday, "OnCellClick", 1, 0)
            lo_Helper.Answer = DialogResult.Yes
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM Holiday") + wf_Value("SELECT COUNT(1) FROM HolidayList"))
        End Using
    End Sub

    ''' <summary>
    ''' Adds a leave type, changes it to a fractional number of days without holidays, and deletes
    ''' it.
    ''' </summary>
    <Fact>
    Public Sub LeaveType_IsSavedEditedAndDeleted()
        wf_Setup(eEdition.Professional)
        Using lo_Helper As New FormTestHelper, lo_Form As New frmLeave
            lo_Form.Show()
            lo_Form.txtName.Text = "Casual"
            lo_Form.txtNoOfDays.Text = "12"
            lo_Form.chkNeedApproval.Checked = True
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal("Name", lo_Form.grdLeave.Columns(1).HeaderText)
            ' Include-holiday and active are never set by the test, yet the query requires them,
            ' so both default to true.
            Dim ll_ID As Long = wf_Value("SELECT lvID FROM Leave WHERE lvName = 'Casual' AND lvNoOfDays = 12 AND lvNeedsApproval AND lvIncludeHoliday AND lvIsActive")

            wp_Raise(lo_Form.grdLeave, "OnCellClick", 1, 0)
            Assert.Equal("12", lo_Form.txtNoOfDays.Text)
            ' The fractional value 10.5 is accepted. The query below also demands NOT
            ' lvIncludeHoliday, so a returned value proves both edits were saved.
            lo_Form.txtNoOfDays.Text = "10.5"
            lo_Form.chkIncludeHoliday.Checked = False
            lo_Form.btnSave.PerformClick()
            Assert.Equal(10.5, wf_Value("SELECT lvNoOfDays FROM Leave WHERE lvID = @p0 AND NOT lvIncludeHoliday", ll_ID))

            wp_Raise(lo_Form.grdLeave, "OnCellClick", 1, 0)
            lo_Helper.Answer = DialogResult.Yes
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("Data Deleted Succesfully", lo_Helper.LastMessage)
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM Leave"))
        End Using
    End Sub

    ''' <summary>
    ''' Each master form must refuse a save that is missing required input, showing the reason on
    ''' the field's error provider instead of a message box. No record may be saved.
    ''' </summary>
    <Fact>
    Public Sub Masters_RefuseAnEmptyNameAndOtherMistakes()
        wf_Setup(eEdition.Professional)
        ' The one task is in place for the subtask form. The final count subtracts 1 for it.
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID, tsName, tsIsActive) VALUES (1, 'Design', 1)")
        Using lo_Helper As New FormTestHelper
            Using lo_Form As New frmProject
                lo_Form.LoadProject = eModules.Organization_Master_Project
                lo_Form.Show()
                ' Hours that are not a number, and an end date before the start, are added to the
                ' empty name and manager.
                lo_Form.txtEstimatedHours.Text = "many"
                lo_Form.dtpStartDate.Value = #3/10/2024#
                ' The end picker is ticked so that its value takes part in validation.
                lo_Form.dtpEndDate.Checked = True
                lo_Form.dtpEndDate.Value = #3/1/2024#
                lo_Form.btnSave.PerformClick()
                ' All four errors are present after a single click, so the form checks every field
                ' before it refuses the save.
                Assert.Equal("Please enter Project Name", lo_Form.epProject.GetError(lo_Form.txtProjectName))
                Assert.Equal("Please select a Project Manager", lo_Form.epProject.GetError(lo_Form.cboproManager))
                Assert.Equal("Please enter the value in numeric form", lo_Form.epProject.GetError(lo_Form.txtEstimatedHours))
                Assert.Equal("To date cannot be less than Start date", lo_Form.epProject.GetError(lo_Form.dtpEndDate))
            End Using
            Using lo_Form As New frmTask
                lo_Form.Show()
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Please enter Task Name", lo_Form.epTask.GetError(lo_Form.txtTask))
            End Using
            Using lo_Form As New frmSubTask
                lo_Form.Show()
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Please select the Task", lo_Form.epSubTask.GetError(lo_Form.cboTask))
                Assert.Equal("Please enter Sub Task Name", lo_Form.epSubTask.GetError(lo_Form.txtSubTask))
            End Using
            Using lo_Form As New frmHoliday
                lo_Form.Show()
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Please enter the Name", lo_Form.epHoliday.GetError(lo_Form.txtHLName))
                ' A list with no dates is refused, and the error is set on the dates grid.
                Assert.Equal("Please enter Holiday", lo_Form.epHoliday.GetError(lo_Form.grdHolidayList))
                ' A second holiday on the same date is refused by the date dialog.
                lo_Form.utcHoliday.Tabs("Holiday").Selected = True
                For Each ls_Name As String In New String() {"Holi", "Again"}
                    ' Holds the name going into the dialog and, on refusal, carries the dialog's
                    ' error text back out of the callback.
                    Dim ls_Holiday As String = ls_Name
                    lo_Helper.WhenShown(Of frmHolidayList)(Sub(f)
                                                               f.dtpHolidayDate.Value = #3/25/2024#
                                                               f.txtHLName.Text = ls_Holiday
                                                               f.btnSave.PerformClick()
                                                               ' A refused save leaves the dialog open. The
                                                               ' callback reads the error and closes the dialog so
                                                               ' that the Add click can return.
                                                               If f.Visible Then
                                                                   ls_Holiday = f.epHolidayList.GetError(f.dtpHolidayDate)
                                                                   f.Close()
                                                               End If
                                                           End Sub)
                    lo_Form.tsmiHLadd.PerformClick()
                    If ls_Name = "Again" Then Assert.Equal("Holiday already added of this date", ls_Holiday)
                Next
                ' Only the first date reached the grid.
                Assert.Equal(1, lo_Form.grdHolidayList.RowCount)
            End Using
            Using lo_Form As New frmLeave
                lo_Form.Show()
                lo_Form.txtNoOfDays.Text = "ten"
                lo_Form.btnSave.PerformClick()
                Assert.Equal("Please enter Leave Name", lo_Form.epLeave.GetError(lo_Form.txtName))
                Assert.Equal("Please enter no. of days in numeric form", lo_Form.epLeave.GetError(lo_Form.txtNoOfDays))
            End Using
            ' No message box appeared, so every refusal above went through error providers alone.
            Assert.Empty(lo_Helper.Messages)
        End Using
        ' The one seeded task is subtracted, so zero means that none of the forms saved anything.
        Assert.Equal(0L, wf_Value("SELECT (SELECT COUNT(1) FROM Project) + (SELECT COUNT(1) FROM Task) - 1 + (SELECT COUNT(1) FROM SubTask) + (SELECT COUNT(1) FROM Holiday) + (SELECT COUNT(1) FROM Leave)"))
    End Sub

    ''' <summary>Deletes the first row of the master's list, answering Yes, and returns the message.</summary>
    Private Shared Function wf_DeleteFirst(ByVal Helper As FormTestHelper, ByVal Form As Form, ByVal Grid As DataGridView, ByVal Delete As ToolStripButton) As String
        ' The form is shown so its list is filled before row 0 is clicked. Yes is set before
        ' Delete so the confirmation is accepted and the refusal message is what gets recorded.
        ' The form is closed before the message is returned.
        Form.Show()
        wp_Raise(Grid, "OnCellClick", 1, 0)
        Helper.Answer = DialogResult.Yes
        Delete.PerformClick()
        Form.Close()
        Return Helper.LastMessage
    End Function

    <Fact>
    Public Sub Delete_IsRefusedWhileTheRecordIsInUse()
        wf_Setup(eEdition.Professional)
        ' Adds project 1 and tasks 1 and 2, plus a timesheet for employee 2 that uses both tasks.
        wp_AddTimesheet()
        ' Subtask 1 belongs to task 1 and subtask 2 to task 2.
        clsDataStore.Access.InsertStatement("INSERT INTO SubTask(stsID, tsID, stsName, stsIsActive) VALUES (1, 1, 'Walls', 1), (2, 2, 'Roof', 1)")
        ' Every detail line is pointed at subtask 1, so subtask 1 is in use in a timesheet.
        clsDataStore.Access.UpdateStatement("UPDATE TimesheetDetail SET stsID = 1")
        clsDataStore.Access.InsertStatement("INSERT INTO Holiday(hlID, hlName, hlIsActive) VALUES (1, 'India', 1)")
        ' Employee 2 is given holiday list 1, and in the next two lines leave type 1, so both are
        ' in use.
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET hlID = 1 WHERE empID = 2")
        clsDataStore.Access.InsertStatement("INSERT INTO Leave(lvID, lvName, lvIsActive, lvNoOfDays) VALUES (1, 'Casual', 1, 10)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeLeave(empID, lvID, elvDays) VALUES (2, 1, 10)")
        Using lo_Helper As New FormTestHelper
            Dim lo_Project As New frmProject With {.LoadProject = eModules.Organization_Master_Project}
            ' The forms are not in Using blocks; wf_DeleteFirst closes each one. The message
            ' texts, with their line breaks and doubled spaces, are matched exactly.
            Assert.Equal("Project cannot be deleted " & vbCrLf & "Project already used in TimeSheet", wf_DeleteFirst(lo_Helper, lo_Project, lo_Project.grdProject, lo_Project.btnDelete))
            ' Build (the list's first task) has the subtask Roof.
            Dim lo_Task As New frmTask
            Assert.Equal("Task cannot be deleted " & vbCrLf & "Task already used in TimeSheet or SubTask", wf_DeleteFirst(lo_Helper, lo_Task, lo_Task.grdTask, lo_Task.btnDelete))
            ' Walls (the list's first subtask) is in Bina's timesheet.
            Dim lo_SubTask As New frmSubTask
            ' vbNewLine and vbCrLf are the same two characters, so either may build the expected
            ' text.
            Assert.Equal("Sub Task cannot be deleted " & vbNewLine & "Sub Task already used in TimeSheet", wf_DeleteFirst(lo_Helper, lo_SubTask, lo_SubTask.grdSubTask, lo_SubTask.btnDelete))
            Dim lo_Holiday As New frmHoliday
            ' The holiday is referenced from the employee table, not from a timesheet.
            Assert.Equal("Holiday cannot be deleted  " & vbCrLf & "Holiday already in used.", wf_DeleteFirst(lo_Helper, lo_Holiday, lo_Holiday.grdHoliday, lo_Holiday.btnDelete))
            Dim lo_Leave As New frmLeave
            Assert.Equal("Leave cannot be deleted  " & vbNewLine & "Leave already in used.", wf_DeleteFirst(lo_Helper, lo_Leave, lo_Leave.grdLeave, lo_Leave.btnDelete))
        End Using
        ' 1 project + 2 tasks + 2 subtasks + 1 holiday + 1 leave = 7, so nothing was deleted.
        Assert.Equal(1L + 2 + 2 + 1 + 1, wf_Value("SELECT (SELECT COUNT(1) FROM Project) + (SELECT COUNT(1) FROM Task) + (SELECT COUNT(1) FROM SubTask) + (SELECT COUNT(1) FROM Holiday) + (SELECT COUNT(1) FROM Leave)"))
    End Sub

    <Fact>
    Public Sub HolidayLists_StandardEditionKeepsOne()
        wf_Setup(eEdition.Standard)
        clsDataStore.Access.InsertStatement("INSERT INTO Holiday(hlID, hlName, hlIsActive) VALUES (1, 'India', 1)")
        Using lo_Helper As New FormTestHelper, lo_Form As New frmHoliday
            lo_Form.Show()
            lo_Form.txtHLName.Text = "Second"
            lo_Form.utcHoliday.Tabs("Holiday").Selected = True
            ' Only a name is typed; the dialog's date is left at its initial value.
            lo_Helper.WhenShown(Of frmHolidayList)(Sub(f)
                                                       f.txtHLName.Text = "Day"
                                                       f.btnSave.PerformClick()
                                                   End Sub)
            lo_Form.tsmiHLadd.PerformClick()
            lo_Form.btnSave.PerformClick()
            Assert.Equal("You Can Enter only one Holiday list", lo_Helper.LastMessage)
        End Using
        Assert.Equal(1L, wf_Value("SELECT COUNT(1) FROM Holiday"))
    End Sub

    ''' <summary>Bina's day of 4 March 2024: 3 hours of Design and 2 of Build on project Alpha.</summary>
    Private Shared Sub wp_AddTimesheet(Optional ByVal OnDay As String = "2024-03-04")
        ' The project manager is employee 1 and both tasks count toward work hours. The fixed ids
        ' 1 and 2 let callers such as the delete test refer to them.
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMID, PMName, empID, PMIsActive) VALUES (1, 'Alpha', 1, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID, tsName, tsIsActive, tsIncludeInWrkHrs) VALUES (1, 'Design', 1, 1), (2, 'Build', 1, 1)")
        ' The header's 5 hours equal the details' 3 + 2. The day is passed as text through @p0.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmID, tmDate, empID, tmNoOfHours, tmNotes) VALUES (1, @p0, 2, 5, 'Busy')", OnDay)
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, PMID, tsID, tmdFromTime, tmdToTime, tmdNoOfHours) VALUES (1, 1, 1, '09:00', '12:00', 3), (1, 1, 2, '13:00', '15:00', 2)")
    End Sub

    <Fact>
    Public Sub OrganizationTimesheet_ShowsAnEmployeesDay()
        wf_Setup(eEdition.Professional)
        wp_AddTimesheet()
        ' The working day is moved to the timesheet's day, so the day view opens on it.
        ObjectForm.gdt_SQLDate = #3/4/2024#
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationTimesheet
            lo_Form.Show()
            ' The root node's children are the employees by name; selecting one loads that
            ' employee's day.
            lo_Form.tvOrgTimesheet.SelectedNode = lo_Form.tvOrgTimesheet.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Bina")
            ' One appointment for each detail line.
            Assert.Equal(2, lo_Form.udvDay.CalendarInfo.Appointments.Count)
            Assert.Equal("Total hrs   5", lo_Form.lblTotal.Text)
            Assert.Equal("Alpha", lo_Form.grdProjectSummary.Rows(0).Cells(1).Value)
            ' 3 hours of one task + 2 of the other = 5, all under the one project. The task
            ' summary below keeps the two tasks as separate rows.
            Assert.Equal(5.0, lo_Form.grdProjectSummary.Rows(0).Cells(2).Value)
            Assert.Equal(2, lo_Form.grdTaskSummary.RowCount)
            Assert.Equal("Project Name", lo_Form.grdProjectSummary.Columns(1).HeaderText)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The month shows the chosen employee's holidays in orange, whether or not the month has a
    ''' timesheet, and the days with a timesheet in bold.
    ''' </summary>
    <Fact>
    Public Sub OrganizationTimesheet_MarksTheMonthsHolidaysAndTimesheetDays()
        ' Both employees get the same holiday list, but only employee 2 has a timesheet in the
        ' month.
        wf_Setup(eEdition.Professional)
        wp_AddTimesheet()
        clsDataStore.Access.InsertStatement("INSERT INTO Holiday(hlID, hlName, hlIsActive) VALUES (1, 'India', 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO HolidayList(hlID, hllDate, hllName) VALUES (1, '2024-03-25', 'Holi')")
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET hlID = 1 WHERE empID IN (2, 3)")
        ObjectForm.gdt_SQLDate = #3/4/2024#
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationTimesheet
            lo_Form.Show()
            Dim lo_Look = lo_Form.UltraCalendarLook1
            ' Employee 3, who has no timesheet, is checked first and then employee 2. The holiday
            ' must be coloured and tagged with its name either way.
            For Each ls_Name As String In New String() {"Chand", "Bina"}
                lo_Form.tvOrgTimesheet.SelectedNode = lo_Form.tvOrgTimesheet.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = ls_Name)
                Assert.Equal(Drawing.Color.Orange, lo_Look.GetDayLook(#3/25/2024#, True).Appearance.ForeColor)
                Assert.Equal("Holi", lo_Look.GetDayLook(#3/25/2024#, True).Tag)
            Next
            ' The one day with a timesheet is drawn in bold.
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, lo_Look.DaysOfYearLook(#3/4/2024#).Appearance.FontData.Bold)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationMonthview_ShowsAnEmployeesHoursPerDay()
        wf_Setup(eEdition.Professional)
        wp_AddTimesheet()
        Using lo_Helper As New FormTestHelper, lo_Form As New frmOrganizationMonthview
            lo_Form.Show()
            ' The view must be showing the timesheet's month for the appointment to be loaded
            ' here.
            lo_Form.tvOrgMonthview.SelectedNode = lo_Form.tvOrgMonthview.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Bina")
            Dim lo_Appointment = lo_Form.UmvsMonthview.CalendarInfo.Appointments(0)
            Assert.Equal(1, lo_Form.UmvsMonthview.CalendarInfo.Appointments.Count)
            ' The subject keeps its trailing space: "5 Hrs ".
            Assert.Equal("5 Hrs ", lo_Appointment.Subject)
            Assert.Equal(#3/4/2024#, lo_Appointment.StartDateTime.Date)
            ' Prev moves the month label relative to today's month, which setup left as the
            ' working day.
            lo_Form.btnPrev.PerformClick()
            ' The expected label is built with AddMonths(-1), so a January run expects December of
            ' the previous year.
            Assert.Equal(MonthName(Today.AddMonths(-1).Month, True) & " " & Today.AddMonths(-1).Year, lo_Form.lblMonth.Text)
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

End Class
