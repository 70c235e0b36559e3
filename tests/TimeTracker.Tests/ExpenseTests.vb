''' <summary>
''' Expenses: an employee records them with detail lines and attachments (frmExpense), submits them
''' (frmSubmitExpense), the reporting manager approves or rejects the submissions
''' (frmApproveExpense), and managers and the organization see them.
''' </summary>
Public Class ExpenseTests

    ''' <summary>
    ''' A database with a reporting manager (2) who runs project Alpha, an employee (3) reporting to
    ''' him, two expense types and a DMS folder; the employee is signed in.
    ''' </summary>
    Private Shared Function wf_Setup() As String
        Dim ls_Folder As String = TestDatabase.Create()
        ' Employee 3's reporting manager is employee 2. Project Alpha's empID of 2 makes him its
        ' manager too.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empID, empName, profID, empIsActive, empReportingMngr_empID) VALUES (2, 'Manager', 10, 1, 0), (3, 'Worker', 8, 1, 2)")
        ' These usrChild ids, 1 (Travel) and 2 (Meals), are the expense types that the tests pass
        ' as TypeID.
        clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrcID, usrpID, usrcName, usrcIsActive) VALUES (1, 4, 'Travel', 1), (2, 4, 'Meals', 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMID, PMName, empID, PMIsActive) VALUES (1, 'Alpha', 2, 1)")
        ' Lite is the default edition here. One test switches to Professional to get assigned
        ' projects and tasks.
        lg_Edition = eEdition.Lite
        ' Attachments are copied under DMSPath\TimeTracker_DMS\Expense\<expID>, as the recording
        ' test checks.
        DMSPath = ls_Folder
        wp_SignIn(3, 8)
        Return ls_Folder
    End Function

    Private Shared Sub wp_SignIn(ByVal EmpID As Long, ByVal ProfileID As Long)
        ' The forms take the signed-in employee, profile and current date from these shared
        ' ObjectForm fields. Switching users in a test means rewriting all three.
        ObjectForm.gl_EmpID = EmpID
        ObjectForm.gl_ProfileID = ProfileID
        ObjectForm.gdt_SQLDate = Today
    End Sub

    Private Shared Function wf_Value(ByVal SQL As String) As Object
        Return clsDataStore.Access.GetSingleValue(SQL)
    End Function

    ''' <summary>Raises a grid event as a click on the cell does (a click on a check box ticks it).</summary>
    Private Shared Sub wp_Raise(ByVal Grid As DataGridView, ByVal OnEvent As String, ByVal Column As Integer, ByVal Row As Integer)
        ' The handlers work on the current row, so CurrentCell is set before the event is raised.
        ' The protected OnCellClick or OnCellContentClick method is invoked through reflection so
        ' the form's own event handler runs.
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        GetType(DataGridView).GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Column, Row)})
    End Sub

    Private Shared Sub wp_FillLine(ByVal Helper As FormTestHelper, ByVal TypeID As Long, ByVal Amount As String)
        ' WhenShown registers what to do when the next frmExpenseDetail opens. It is therefore
        ' always called before the click that opens the dialog.
        Helper.WhenShown(Of frmExpenseDetail)(Sub(f)
                                                   f.cboType.SelectedValue = TypeID
                                                   f.txtAmount.Text = Amount
                                                   f.btnSave.PerformClick()
                                               End Sub)
    End Sub

    Private Shared Function wf_OpenExpenses(ByVal ModID As eModules) As frmExpense
        Dim lo_Form As New frmExpense
        ' LoadExpDetail picks the view (own, reporting manager, project manager or organization),
        ' which decides the rows listed and whether Save is enabled.
        lo_Form.LoadExpDetail = ModID
        lo_Form.Show()
        Return lo_Form
    End Function

    <Fact>
    Public Sub RecordExpense_WithTwoLinesAndAFile_ThenEditOneLineAndDeleteTheOther()
        Dim ls_Folder As String = wf_Setup()
        ' The apostrophe in the file name has to survive both the SQL that stores the name and the
        ' file copy.
        Dim ls_Receipt As String = IO.Path.Combine(ls_Folder, "Bob's receipt.txt")
        IO.File.WriteAllText(ls_Receipt, "paid")
        Using lo_Helper As New FormTestHelper, lo_Form As frmExpense = wf_OpenExpenses(eModules.My_Expense_Detail)
            lo_Form.dtpExpDate.Value = #3/4/2024#
            lo_Form.cboProject.SelectedValue = 1L
            lo_Form.txtNote.Text = "Client visit"
            wp_FillLine(lo_Helper, 1, "20")
            lo_Form.tsmiExpenseDetailsAdd.PerformClick()
            wp_FillLine(lo_Helper, 2, "12.5")
            lo_Form.tsmiExpenseDetailsAdd.PerformClick()
            ' The total adds up the lines: 20 + 12.5 = 32.5.
            Assert.Equal("Total Amount : 32.5", lo_Form.lblTotalAmount.Text)
            lo_Helper.WhenShown(Of frmAttachmentExpense)(Sub(f)
                                                             f.txtFileName.Text = ls_Receipt
                                                             f.btnSave.PerformClick()
                                                         End Sub)
            lo_Form.tsmiAttachmentAdd.PerformClick()
            lo_Form.btnSave.PerformClick()

            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Dim ll_ExpID As Long = wf_Value("SELECT expID FROM Expense WHERE empID = 3 AND expDate = '2024-03-04' AND pmID = 1 AND expDescription = 'Client visit'")
            Assert.Equal(32.5, wf_Value("SELECT expTotalAmount FROM Expense WHERE expID = " & ll_ExpID))
            Assert.Equal(2L, wf_Value("SELECT COUNT(1) FROM ExpenseDetail WHERE expID = " & ll_ExpID))
            Assert.Equal("Bob's receipt.txt", wf_Value("SELECT aexFileName FROM AttachmentExpense WHERE expID = " & ll_ExpID))
            ' The attachment is copied into a folder named after the new expense id, keeping its
            ' original file name.
            Assert.True(IO.File.Exists(IO.Path.Combine(ls_Folder, "TimeTracker_DMS", "Expense", ll_ExpID.ToString(), "Bob's receipt.txt")))

            ' Opened again from the list: the first line (Travel) becomes 25, the second goes.
            wp_Raise(lo_Form.grdExpense, "OnCellClick", 1, 0)
            Assert.Equal(2, lo_Form.grdExpDetails.RowCount)
            ' The current cell chooses the detail line that Edit or Delete acts on.
            lo_Form.grdExpDetails.CurrentCell = lo_Form.grdExpDetails.Rows(0).Cells("exdAmount")
            wp_FillLine(lo_Helper, 1, "25")
            lo_Form.tsmiExpenseDetailsEdit.PerformClick()
            lo_Form.grdExpDetails.CurrentCell = lo_Form.grdExpDetails.Rows(1).Cells("exdAmount")
            lo_Form.tsmiExpenseDetailsDelete.PerformClick()
            lo_Form.btnSave.PerformClick()

            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal(25.0, wf_Value("SELECT expTotalAmount FROM Expense WHERE expID = " & ll_ExpID))
            ' group_concat and || are SQLite. One line is left, type 1 with amount 25.0.
            Assert.Equal("1|25.0", wf_Value("SELECT group_concat(exdType_usrcID || '|' || exdAmount) FROM ExpenseDetail WHERE expID = " & ll_ExpID))
            Assert.Equal(1L, wf_Value("SELECT COUNT(1) FROM AttachmentExpense WHERE expID = " & ll_ExpID))
            ' Exactly two messages appear, one for each save, so no confirmation was raised along
            ' the way.
            Assert.Equal(New String() {"Record Saved!", "Record Saved!"}, lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Save_IsRefused_WithoutADetailLine_OrInASubmittedPeriod()
        wf_Setup()
        ' A status 4 submission covers 3/1 to 3/7 for employee 3.
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitExpense(empID, seDate, seFromDate, seToDate, seStatus_syscID) VALUES (3, '2024-03-08', '2024-03-01', '2024-03-07', 4)")
        Using lo_Helper As New FormTestHelper, lo_Form As frmExpense = wf_OpenExpenses(eModules.My_Expense_Detail)
            ' 3/10 lies outside that period. The save is refused only because there are no lines,
            ' and the error is shown on the grid, not in a message box.
            lo_Form.dtpExpDate.Value = #3/10/2024#
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Please add an Expense details", lo_Form.epExpense.GetError(lo_Form.grdExpDetails))

            ' A line needs its type and a numeric amount.
            lo_Helper.WhenShown(Of frmExpenseDetail)(Sub(f)
                                                         f.txtAmount.Text = "ten"
                                                         f.btnSave.PerformClick()
                                                         Assert.Equal("Please select the expense type", f.epExpDetail.GetError(f.cboType))
                                                         Assert.Equal("Please enter the amount", f.epExpDetail.GetError(f.txtAmount))
                                                         f.btnClose.PerformClick()
                                                     End Sub)
            lo_Form.tsmiExpenseDetailsAdd.PerformClick()
            Assert.Equal(0, lo_Form.grdExpDetails.RowCount)

            wp_FillLine(lo_Helper, 1, "20")
            lo_Form.tsmiExpenseDetailsAdd.PerformClick()
            ' 3/5 falls inside the submitted period, so the save is refused with a message and no
            ' Expense row is written.
            lo_Form.dtpExpDate.Value = #3/5/2024#
            lo_Form.btnSave.PerformClick()
            Assert.StartsWith("Expense already submitted from ", lo_Helper.LastMessage)
            Assert.Equal(0L, wf_Value("SELECT COUNT(1) FROM Expense"))
        End Using
    End Sub

    <Fact>
    Public Sub SubmittedExpenses_AreApprovedAndRejected_AndTheEmployeeSeesTheStatus()
        wf_Setup()
        ' Neither expense has a submission yet. One falls in the first week and one in the second.
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expDate, expTotalAmount, empID) VALUES ('2024-03-04', 20, 3), ('2024-03-12', 30, 3)")
        Using lo_Helper As New FormTestHelper
            Using lo_Submit As New frmSubmitExpense
                lo_Submit.Show()
                lo_Submit.dtpFromDate.Value = #3/1/2024#
                lo_Submit.dtpToDate.Value = #3/7/2024#
                ' The first submission, 3/1 to 3/7, covers the 3/4 expense. Changing only the To
                ' date then gives a second submission, 3/8 to 3/14, covering 3/12.
                lo_Submit.btnSave.PerformClick()
                ' The next period starts the day after the last one.
                lo_Submit.dtpToDate.Value = #3/14/2024#
                lo_Submit.btnSave.PerformClick()
            End Using
            Assert.Equal(2L, wf_Value("SELECT COUNT(1) FROM Expense WHERE expStatus_syscID = 4 AND seID > 0"))

            ' The manager signs in with profile 10 and sees both submissions of his report.
            wp_SignIn(2, 10)
            Using lo_Approve As New frmApproveExpense
                lo_Approve.Show()
                Dim lo_Grid As DataGridView = lo_Approve.grdAppExpense
                Assert.Equal(2, lo_Grid.RowCount)
                ' Approve is clicked on row 0. Reject on row 1 opens the reason dialog, whose
                ' callback is registered just before.
                wp_Raise(lo_Grid, "OnCellContentClick", lo_Grid.Columns("Approve").Index, 0)
                lo_Helper.WhenShown(Of frmExpenseRejectReason)(Sub(f)
                                                                   f.txtRejectReason.Text = "No receipt"
                                                                   f.btnSave.PerformClick()
                                                               End Sub)
                wp_Raise(lo_Grid, "OnCellContentClick", lo_Grid.Columns("Reject").Index, 1)
                lo_Approve.btnSave.PerformClick()
                Assert.Equal("Record Saved!", lo_Helper.LastMessage)
                ' Once saved, decided submissions leave the approval list.
                Assert.Equal(0, lo_Grid.RowCount)
            End Using
            ' The approved submission gets status 6 and an empty reason. The rejected one gets
            ' status 5 and the reason typed.
            Assert.Equal("6|", wf_Value("SELECT seStatus_syscID || '|' || seStatusReason FROM SubmitExpense WHERE seFromDate = '2024-03-01'"))
            Assert.Equal("5|No receipt", wf_Value("SELECT seStatus_syscID || '|' || seStatusReason FROM SubmitExpense WHERE seFromDate = '2024-03-08'"))

            wp_SignIn(3, 8)
            Using lo_Form As frmExpense = wf_OpenExpenses(eModules.My_Expense_Detail)
                ' In the employee's own list, status 6 shows as Approved and status 5 as Rejected.
                Assert.Equal("Approved", lo_Form.grdExpense.Rows(0).Cells("syscName").Value)
                Assert.Equal("Rejected", lo_Form.grdExpense.Rows(1).Cells("syscName").Value)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RejectedSubmission_ShortenedOnEdit_ReleasesTheExpensesItNoLongerCovers()
        wf_Setup()
        ' A rejected submission (status 5) covers 3/1 to 3/14 and holds both expenses.
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitExpense(seID, seDate, empID, seFromDate, seToDate, seStatus_syscID) VALUES (1, '2024-03-14', 3, '2024-03-01', '2024-03-14', 5)")
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expDate, expTotalAmount, empID, seID, expStatus_syscID) VALUES ('2024-03-04', 20, 3, 1, 5), ('2024-03-12', 30, 3, 1, 5)")
        Using lo_Helper As New FormTestHelper, lo_Submit As New frmSubmitExpense
            lo_Submit.Show()
            ' The rejected submission is opened from the list and shortened to end on 3/7.
            wp_Raise(lo_Submit.grdSubExpense, "OnCellClick", 1, 0)
            lo_Submit.dtpToDate.Value = #3/7/2024#
            lo_Submit.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
        End Using
        Assert.Equal(#3/7/2024#, CDate(wf_Value("SELECT seToDate FROM SubmitExpense")))
        ' The 3/4 expense stays in submission 1 with status 4. The 3/12 expense is released, with
        ' seID and status both back to 0.
        Assert.Equal("1 4,0 0", String.Join(",", clsDataStore.Access.FillStatement("SELECT seID || ' ' || expStatus_syscID FROM Expense ORDER BY expDate").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
    End Sub

    <Fact>
    Public Sub RejectedTimesheetWithExpenses_ShortenedOnEdit_ReleasesTheDaysAndExpensesItNoLongerCovers()
        wf_Setup()
        ' stmExpense '1' marks a timesheet submission that also covers expenses, so it reaches the
        ' SubmitExpense row of the same period.
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitTimesheet(stmID, stmDate, empID, stmFromDate, stmToDate, stmExpense, stmStatus_syscID) VALUES (1, '2024-03-14', 3, '2024-03-01', '2024-03-14', '1', 5)")
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID, stmID, tmStatus_syscID) VALUES ('2024-03-04', 3, 1, 5), ('2024-03-12', 3, 1, 5)")
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitExpense(seID, seDate, empID, seFromDate, seToDate, seStatus_syscID) VALUES (1, '2024-03-14', 3, '2024-03-01', '2024-03-14', 5)")
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expDate, expTotalAmount, empID, seID, expStatus_syscID) VALUES ('2024-03-04', 20, 3, 1, 5), ('2024-03-12', 30, 3, 1, 5)")
        Using lo_Helper As New FormTestHelper, lo_Submit As New frmSubmitTimesheet
            lo_Submit.Show()
            wp_Raise(lo_Submit.grdSubTms, "OnCellClick", 1, 0)
            lo_Submit.dtpToDate.Value = #3/7/2024#
            lo_Submit.btnSave.PerformClick()
            ' Unlike frmSubmitExpense, this save shows no message.
            Assert.Empty(lo_Helper.Messages)
        End Using
        ' In both tables, the 3/4 row stays in submission 1 with status 4, and the 3/12 row is
        ' released to 0 0.
        Assert.Equal("1 4,0 0", String.Join(",", clsDataStore.Access.FillStatement("SELECT stmID || ' ' || tmStatus_syscID FROM Timesheet ORDER BY tmDate").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        Assert.Equal("1 4,0 0", String.Join(",", clsDataStore.Access.FillStatement("SELECT seID || ' ' || expStatus_syscID FROM Expense ORDER BY expDate").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
    End Sub

    <Fact>
    Public Sub ManagerAndOrganizationViews_ListTheirExpenses_AndOnlyShowThem()
        wf_Setup()
        ' The worker's expense is on Alpha. The manager's own expense has no project (pmID 0).
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expDate, expTotalAmount, empID, pmID) VALUES ('2024-03-04', 20, 3, 1), ('2024-03-05', 7, 2, 0)")
        wp_SignIn(2, 10)
        Using lo_Helper As New FormTestHelper
            ' Each case pairs a view with the employee names expected in its list, in grid order.
            ' The reporting and project manager views list only the worker. The own view lists
            ' only the manager.
            For Each lo_Case In New Object()() {New Object() {eModules.ReportingManager_Expense_Details, "Worker"},
                                                 New Object() {eModules.ProjectManager_Expense_Details, "Worker"},
                                                 New Object() {eModules.Organization_Expense_Details, "Worker,Manager"},
                                                 New Object() {eModules.My_Expense_Detail, "Manager"}}
                Using lo_Form As frmExpense = wf_OpenExpenses(lo_Case(0))
                    Dim ls_Names As String = String.Join(",", lo_Form.grdExpense.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("empName").Value)))
                    Assert.Equal(lo_Case(1), ls_Names)
                    ' Expenses are recorded only in the employee's own view.
                    Assert.Equal(lo_Case(0) = eModules.My_Expense_Detail, lo_Form.btnSave.Enabled)
                End Using
            Next
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ManagerAndOrganizationViews_ShowTheExpensesProjectAndTask_InAnEditionOfAssignedProjects()
        wf_Setup()
        ' Professional is used here because the project and task shown must be those assigned to
        ' the worker. The manager who opens the views has none assigned.
        lg_Edition = eEdition.Professional
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID, tsName, tsIsActive) VALUES (1, 'Design', 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeProject(empID, pmID) VALUES (3, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeTask(empID, tsID) VALUES (3, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expDate, expTotalAmount, empID, pmID, tsID) VALUES ('2024-03-04', 20, 3, 1, 1)")
        ' The manager has no project or task of his own.
        wp_SignIn(2, 10)
        Using lo_Helper As New FormTestHelper
            For Each ll_ModID As eModules In {eModules.ReportingManager_Expense_Details, eModules.ProjectManager_Expense_Details, eModules.Organization_Expense_Details}
                Using lo_Form As frmExpense = wf_OpenExpenses(ll_ModID)
                    wp_Raise(lo_Form.grdExpense, "OnCellClick", 1, 0)
                    Assert.Equal("Worker: Alpha, Design", lo_Form.txtEmpName.Text & ": " & lo_Form.cboProject.Text & ", " & lo_Form.cboTask.Text)
                End Using
            Next
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Delete_RemovesAnOpenExpense_ButNotASubmittedOne()
        wf_Setup()
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expID, expDate, expTotalAmount, empID, expStatus_syscID) VALUES (1, '2024-03-04', 20, 3, 0), (2, '2024-03-05', 7, 3, 4)")
        clsDataStore.Access.InsertStatement("INSERT INTO ExpenseDetail(expID, exdType_usrcID, exdAmount) VALUES (1, 1, 20), (2, 1, 7)")
        Using lo_Helper As New FormTestHelper, lo_Form As frmExpense = wf_OpenExpenses(eModules.My_Expense_Detail)
            ' Answer Yes confirms the delete prompt. Row 1 is expense 2, whose status 4 makes it
            ' refuse.
            lo_Helper.Answer = DialogResult.Yes
            wp_Raise(lo_Form.grdExpense, "OnCellClick", 1, 1)
            lo_Form.btnDelete.PerformClick()
            Assert.StartsWith("Expense cannot be deleted", lo_Helper.LastMessage)
            wp_Raise(lo_Form.grdExpense, "OnCellClick", 1, 0)
            ' Deleting expense 1 removes its detail line as well and drops it from the grid.
            lo_Form.btnDelete.PerformClick()
            Assert.Equal("2", CStr(wf_Value("SELECT group_concat(expID) FROM Expense")))
            Assert.Equal(1L, wf_Value("SELECT COUNT(1) FROM ExpenseDetail"))
            Assert.Equal(1, lo_Form.grdExpense.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub RecordExpense_LinksOnlyTheEmployeesOwnDay()
        wf_Setup()
        ' Both employees have a Timesheet row on 3/4.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID) VALUES ('2024-03-04', 2), ('2024-03-04', 3)")
        Using lo_Helper As New FormTestHelper, lo_Form As frmExpense = wf_OpenExpenses(eModules.My_Expense_Detail)
            lo_Form.dtpExpDate.Value = #3/4/2024#
            wp_FillLine(lo_Helper, 1, "20")
            lo_Form.tsmiExpenseDetailsAdd.PerformClick()
            lo_Form.btnSave.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
        End Using
        ' Only employee 3's day is linked to the new expense 1. The manager's row keeps expID 0.
        Assert.Equal("2 0,3 1", String.Join(",", clsDataStore.Access.FillStatement("SELECT empID || ' ' || expID FROM Timesheet ORDER BY empID").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
    End Sub

End Class
