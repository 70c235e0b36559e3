Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Methods "

    ''' <summary>
    ''' Writes every wizard choice inside one transaction: the login for employee 1, the new
    ''' employees, then the projects, tasks, holidays and settings for the edition. On success it
    ''' commits, closes the wizard and shows the main form. Any exception rolls the whole batch back
    ''' and leaves the wizard open.
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click

        Me.Cursor = Cursors.WaitCursor

        Dim i As Integer
        Dim lg_cntr As Long
        Dim lg_MaxEmp As Long
        Dim st_Data As String
        Dim str_EmpName() As String
        Dim str_EmpName_Chld() As String
        Dim st_Name As String
        Dim str_Project() As String
        Dim st_PrjName As String
        Dim str_ExpenseType() As String
        Dim str_ETName As String
        Dim str_Department() As String
        Dim st_DeptName As String
        Dim str_Task() As String
        Dim str_TskName As String
        Dim row As DataRow
        Dim lg_TskId As Long

        Dim st_EmpLoginID As String
        Dim st_EmpPass As String
        Dim drEmp As DataRow

        Dim lg_PMEmpId As Long
        Dim lg_EmpId As Long
        Dim ln_EmpBaseHrs As Long

        Dim lg_EmpBDEntry As Long

        Dim lg_PmId As Long

        Dim lg_EmpReportingMngrID As Long

        Dim st_BaseLoginID As String
        Dim lg_LoginSuffix As Long

        Try
            ' Every statement in this method goes through OTrans after this call, and the Catch
            ' rolls it back. A failure in any later step therefore also undoes the employee
            ' inserts made before it.
            OTrans.BeginTransaction()

            ' A new table on each click means a retry after a rollback starts with no empIDs from
            ' the failed attempt. The table gathers employee 1 and each inserted employee, and
            ' later steps loop over it to create project, task and holiday links.
            odt_Employee = New DataTable

            odt_Employee.Columns.Add().ColumnName = "empID"
            odt_Employee.Columns.Item("empID").DataType = Type.GetType("System.Int64")
            odt_Employee.Columns.Item("empID").DefaultValue = 0

            st_EmpLoginID = txtLoginName.Text
            st_EmpPass = txtPassword.Text

            ' The login name and password typed in the wizard go to employee 1. Single quotes are
            ' doubled so the values stay inside their SQL string literals.
            st_Data = "UPDATE Employee SET empLoginID='" + st_EmpLoginID.Replace("'", "''") + "', empPassword='" + st_EmpPass.Replace("'", "''") + "' WHERE empID=1"
            OTrans.UpdateStatement(st_Data)

            ' Employee 1 is added first, so it gets the same project, task and holiday links as
            ' the new employees.
            drEmp = odt_Employee.NewRow
            drEmp("empID") = 1
            odt_Employee.Rows.Add(drEmp)

            str_EmpName = txtEmployee.Lines
            ' lg_MaxEmp caps how many new employees are inserted. With lg_Edition 1 the cap is 2.
            ' With lg_LicenseType 1 it equals the number of lines, so nothing is cut. Otherwise it
            ' is the licensed user count minus 1: 10 licensed users allow 9 new employees, and
            ' with employee 1 already in odt_Employee that makes 10.
            If (lg_Edition = 1) Then
                lg_MaxEmp = 2
            Else
                If (lg_LicenseType = 1) Then
                    lg_MaxEmp = str_EmpName.Length
                Else
                    lg_MaxEmp = og_License.NoOfUsers - 1
                End If
            End If
            Dim lg_EmpCounter As Long = 0

            For lg_cntr = 0 To str_EmpName.Length - 1
                st_Name = str_EmpName(lg_cntr).ToString
                ' Blank lines are skipped and do not count toward the cap.
                If st_Name <> "" Then
                    ' The cap is checked before each insert. With a cap of 2 and three non-blank
                    ' names, the first two are inserted and the loop exits at the third.
                    If lg_MaxEmp = lg_EmpCounter Then
                        Exit For
                    End If
                    st_Name = Mid(st_Name, 1, 100)
                    st_EmpLoginID = st_Name
                    ' The login is the first space-separated word of the name, cut to 10
                    ' characters, so "abcdefghijkl mno" becomes "abcdefghij".
                    str_EmpName_Chld = st_EmpLoginID.Split(New Char() {CChar(" ")})
                    st_EmpLoginID = str_EmpName_Chld(0)
                    st_EmpLoginID = Mid(st_EmpLoginID, 1, 10)
                    st_BaseLoginID = st_EmpLoginID
                    lg_LoginSuffix = 1
                    ' While the candidate login already exists, a rising suffix starting at 2
                    ' replaces the end of the base, so the login stays within 10 characters. From
                    ' base "abcdefghij" this gives "abcdefghi2", then "abcdefghi3", and from
                    ' suffix 10 on "abcdefgh10".
                    Do While CLng(OTrans.GetSingleValue("SELECT COUNT(*) FROM Employee WHERE empLoginID = @p0", st_EmpLoginID)) > 0
                        lg_LoginSuffix = lg_LoginSuffix + 1
                        st_EmpLoginID = Mid(st_BaseLoginID, 1, 10 - CStr(lg_LoginSuffix).Length) & CStr(lg_LoginSuffix)
                    Loop
                    ' A new employee's password starts out equal to its login. The row is inserted
                    ' active with ProfID 8.
                    st_Data = "INSERT INTO Employee(empName,empLoginID,empPassword,profID,empIsActive) " & _
                            "VALUES('" & st_Name.Replace("'", "''") & "','" & st_EmpLoginID.Replace("'", "''") & "','" & st_EmpLoginID.Replace("'", "''") & "',8,1)"

                    ' The value InsertStatement returns is kept as the new empID and added to
                    ' odt_Employee for the linking steps.
                    lg_EmpId = OTrans.InsertStatement(st_Data)
                    lg_EmpCounter = lg_EmpCounter + 1

                    drEmp = odt_Employee.NewRow
                    drEmp("empID") = lg_EmpId
                    odt_Employee.Rows.Add(drEmp)

                End If
            Next

            ' The branches differ in what they write. The first writes projects linked to every
            ' employee, then overtime, then tasks with no links. Project writes projects with no
            ' employee links, unlinked tasks, holidays and overtime. Basic and Standard add a
            ' reporting manager, projects linked to everyone but the manager, tasks linked to
            ' every employee, holidays, leave and overtime. Case Else does all of that plus
            ' expense types and back-dated entry days.
            Select Case lg_Edition

                Case BasConstants.EnumEdition.EnterpriseWorkFlow, _
                    BasConstants.EnumEdition.EnterpriseWorkFlowProjectModule, _
                    BasConstants.EnumEdition.ERP
                    If rbProject.Checked = True Then
                        str_Project = txtProject.Lines
                        ' The project manager is found by an exact empName match on the combo text
                        ' and then given ProfID 9. That empID owns every project created below.
                        st_Data = "SELECT empID FROM Employee WHERE empName = '" & cboProjectManager.Text.Replace("'", "''") & "'"
                        lg_PMEmpId = OTrans.GetSingleValue(st_Data)
                        st_Data = "UPDATE Employee SET ProfID = 9 WHERE empID = " & lg_PMEmpId
                        OTrans.UpdateStatement(st_Data)
                        For i = 0 To str_Project.Length - 1
                            st_PrjName = str_Project(i).ToString
                            ' Each non-blank line becomes one active project, with its name cut to
                            ' 100 characters.
                            If st_PrjName <> "" Then
                                st_PrjName = Mid(st_PrjName, 1, 100)
                                st_Data = "INSERT INTO Project(PMName,empID,PMIsActive) VALUES('" & st_PrjName.Replace("'", "''") & "'," & lg_PMEmpId & ",1)"
                                lg_PmId = OTrans.InsertStatement(st_Data)

                                ' In this branch every employee in odt_Employee, the project
                                ' manager included, is linked to each new project.
                                For Each row In odt_Employee.Rows
                                    st_Data = "INSERT INTO EmployeeProject(empID,pmID) VALUES(" & row.Item("empID") & ", " & lg_PmId & ")"
                                    OTrans.InsertStatement(st_Data)
                                Next
                            End If
                        Next
                    End If

                    If rbCOT.Checked = True Then
                        ' Text that fails IsNumeric gives 0 base hours. A value such as "7.5"
                        ' passes IsNumeric, and CLng rounds it to 8.
                        If IsNumeric(txtOTHours.Text) = False Then
                            ln_EmpBaseHrs = 0
                        Else
                            ln_EmpBaseHrs = CLng(Trim(txtOTHours.Text.Replace("'", "''")))
                        End If

                        ' The update has no WHERE clause, so the base hours are set on every
                        ' Employee row, not only on the rows inserted in this run.
                        st_Data = "UPDATE Employee SET empbasehrs = " & ln_EmpBaseHrs & ""
                        OTrans.UpdateStatement(st_Data)

                        ' Each non-blank reason line is stored as an active usrChild row under
                        ' EnumuserParent.OverTime.
                        str_Department = txtOTReason.Lines
                        For i = 0 To str_Department.Length - 1
                            st_DeptName = str_Department(i).ToString
                            If st_DeptName <> "" Then
                                st_DeptName = Mid(st_DeptName, 1, 100)
                                st_Data = "INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) " & _
                                "VALUES(" & EnumuserParent.OverTime & ",'" & st_DeptName.Replace("'", "''") & "',1)"
                                OTrans.InsertStatement(st_Data)
                            End If
                        Next
                    Else
                        ' When overtime is not chosen, every employee gets 24 base hours.
                        st_Data = "UPDATE Employee SET empbasehrs = 24"
                        OTrans.UpdateStatement(st_Data)
                    End If

                    ' Tasks are inserted active, with tsFwdCapture false and tsIncludeInWrkHrs
                    ' true, written in the form ClsValueParser.BooleanValue gives. In this branch
                    ' the returned task ID is not linked to any employee.
                    str_Task = txtTask.Lines
                    For i = 0 To str_Task.Length - 1
                        str_TskName = str_Task(i).ToString
                        If str_TskName <> "" Then
                            str_TskName = Mid(str_TskName, 1, 100)
                            st_Data = "INSERT INTO Task(tsName,tsIsActive,tsFwdCapture,tsIncludeInWrkHrs) VALUES(" & "'" & str_TskName.Replace("'", "''") & "'," _
                                           & ClsValueParser.BooleanValue(True) & "," & " " & ClsValueParser.BooleanValue(False) & "," & ClsValueParser.BooleanValue(True) & ")"
                            lg_TskId = OTrans.InsertStatement(st_Data)
                        End If
                    Next

                Case BasConstants.EnumEdition.Project
                    ' Unlike the other branches, Project creates projects but writes no
                    ' EmployeeProject rows.
                    If rbProject.Checked = True Then
                        str_Project = txtProject.Lines
                        st_Data = "SELECT empID FROM Employee WHERE empName = '" & cboProjectManager.Text.Replace("'", "''") & "'"
                        lg_PMEmpId = OTrans.GetSingleValue(st_Data)
                        st_Data = "UPDATE Employee SET ProfID = 9 WHERE empID = " & lg_PMEmpId
                        OTrans.UpdateStatement(st_Data)
                        For i = 0 To str_Project.Length - 1
                            st_PrjName = str_Project(i).ToString
                            If st_PrjName <> "" Then
                                st_PrjName = Mid(st_PrjName, 1, 100)
                                st_Data = "INSERT INTO Project(PMName,empID,PMIsActive) VALUES('" & st_PrjName.Replace("'", "''") & "'," & lg_PMEmpId & ",1)"
                                lg_PmId = OTrans.InsertStatement(st_Data)
                            End If
                        Next
                    End If

                    str_Task = txtTask.Lines
                    For i = 0 To str_Task.Length - 1
                        str_TskName = str_Task(i).ToString
                        If str_TskName <> "" Then
                            str_TskName = Mid(str_TskName, 1, 100)
                            st_Data = "INSERT INTO Task(tsName,tsIsActive,tsFwdCapture,tsIncludeInWrkHrs) VALUES(" & "'" & str_TskName.Replace("'", "''") & "'," _
                                           & ClsValueParser.BooleanValue(True) & "," & " " & ClsValueParser.BooleanValue(False) & "," & ClsValueParser.BooleanValue(True) & ")"
                            lg_TskId = OTrans.InsertStatement(st_Data)
                        End If
                    Next

                    ' wp_AddHolidays sets wl_HlID only when it inserts a Holiday header. The loop
                    ' below writes whatever value wl_HlID then holds into hlid for each employee
                    ' of this run.
                    wp_AddHolidays()

                    'Add employees in selected holiday list.
                    For Each row In odt_Employee.Rows
                        ' Each update targets one empID, so only employee 1 and the employees
                        ' inserted in this run join the holiday list.
                        st_Data = "UPDATE Employee SET hlid = " & wl_HlID & "" & " WHERE empID = " & row.Item("empID") & ""
                        OTrans.UpdateStatement(st_Data)
                    Next

                    ' The rules match the first branch: non-numeric hours give 0, the update has
                    ' no WHERE clause, and the fallback is 24 hours.
                    If rbCOT.Checked = True Then
                        If IsNumeric(txtOTHours.Text) = False Then
                            ln_EmpBaseHrs = 0
                        Else
                            ln_EmpBaseHrs = CLng(Trim(txtOTHours.Text.Replace("'", "''")))
                        End If

                        st_Data = "UPDATE Employee SET empbasehrs = " & ln_EmpBaseHrs & ""
                        OTrans.UpdateStatement(st_Data)

                        str_Department = txtOTReason.Lines
                        For i = 0 To str_Department.Length - 1
                            st_DeptName = str_Department(i).ToString
                            If st_DeptName <> "" Then
                                st_DeptName = Mid(st_DeptName, 1, 100)
                                st_Data = "INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) " & _
                                "VALUES(" & EnumuserParent.OverTime & ",'" & st_DeptName.Replace("'", "''") & "',1)"
                                OTrans.InsertStatement(st_Data)
                            End If
                        Next
                    Else
                        st_Data = "UPDATE Employee SET empbasehrs = 24"
                        OTrans.UpdateStatement(st_Data)
                    End If

                Case BasConstants.EnumEdition.Basic, BasConstants.EnumEdition.Standard

                    ' The reporting manager is set only when an item is chosen. The update has no
                    ' WHERE clause, so every Employee row, the manager's own included, points at
                    ' that manager.
                    If cboRM.SelectedIndex <> -1 Then
                        st_Data = "SELECT empID FROM Employee WHERE empName = '" & cboRM.Text.Replace("'", "''") & "'"
                        lg_EmpReportingMngrID = OTrans.GetSingleValue(st_Data)
                        st_Data = "UPDATE Employee SET empReportingMngr_empID = " & lg_EmpReportingMngrID
                        OTrans.UpdateStatement(st_Data)

                        ' The manager gets ProfID 10. If the same person is also the project
                        ' manager, the ProfID 9 update below runs later and replaces it.
                        st_Data = "UPDATE Employee SET ProfID = 10 WHERE empID = " & lg_EmpReportingMngrID
                        OTrans.UpdateStatement(st_Data)
                    End If

                    If rbProject.Checked = True Then
                        str_Project = txtProject.Lines
                        st_Data = "SELECT empID FROM Employee WHERE empName = '" & cboProjectManager.Text.Replace("'", "''") & "'"
                        lg_PMEmpId = OTrans.GetSingleValue(st_Data)
                        st_Data = "UPDATE Employee SET ProfID = 9 WHERE empID = " & lg_PMEmpId
                        OTrans.UpdateStatement(st_Data)
                        For i = 0 To str_Project.Length - 1
                            st_PrjName = str_Project(i).ToString
                            If st_PrjName <> "" Then
                                st_PrjName = Mid(st_PrjName, 1, 100)
                                st_Data = "INSERT INTO Project(PMName,empID,PMIsActive) VALUES('" & st_PrjName.Replace("'", "''") & "'," & lg_PMEmpId & ",1)"
                                lg_PmId = OTrans.InsertStatement(st_Data)

                                For Each row In odt_Employee.Rows
                                    ' Here the project manager is left out of EmployeeProject, so
                                    ' each project gets one row per other employee in
                                    ' odt_Employee.
                                    If row.Item("empID") <> lg_PMEmpId Then
                                        st_Data = "INSERT INTO EmployeeProject(empID,pmID) VALUES(" & row.Item("empID") & ", " & lg_PmId & ")"
                                        OTrans.InsertStatement(st_Data)
                                    End If
                                Next
                            End If
                        Next
                    End If

                    str_Task = txtTask.Lines
                    For i = 0 To str_Task.Length - 1
                        str_TskName = str_Task(i).ToString
                        If str_TskName <> "" Then
                            str_TskName = Mid(str_TskName, 1, 100)
                            st_Data = "INSERT INTO Task(tsName,tsIsActive,tsFwdCapture,tsIncludeInWrkHrs) VALUES(" & "'" & str_TskName.Replace("'", "''") & "'," _
                                           & ClsValueParser.BooleanValue(True) & "," & " " & ClsValueParser.BooleanValue(False) & "," & ClsValueParser.BooleanValue(True) & ")"
                            ' The returned ID is needed for the EmployeeTask rows inserted for
                            ' this task just below.
                            lg_TskId = OTrans.InsertStatement(st_Data)

                            'adding every employee into EmployeeTask for selected task.
                            For Each row In odt_Employee.Rows
                                st_Data = "INSERT INTO EmployeeTask(empID,tsID) VALUES(" & row.Item("empID") & ", " & lg_TskId & ")"
                                OTrans.InsertStatement(st_Data)
                            Next
                        End If
                    Next

                    ' This runs after the tasks and before the hlid loop, which uses the wl_HlID
                    ' this call may set.
                    wp_AddHolidays()

                    'Add employees in selected holiday list.
                    For Each row In odt_Employee.Rows
                        st_Data = "UPDATE Employee SET hlid = " & wl_HlID & "" & " WHERE empID = " & row.Item("empID") & ""
                        OTrans.UpdateStatement(st_Data)
                    Next

                    ' Leave setup runs only in this branch and in Case Else.
                    wp_AddLeave()

                    If rbCOT.Checked = True Then
                        If IsNumeric(txtOTHours.Text) = False Then
                            ln_EmpBaseHrs = 0
                        Else
                            ln_EmpBaseHrs = CLng(Trim(txtOTHours.Text.Replace("'", "''")))
                        End If

                        st_Data = "UPDATE Employee SET empbasehrs = " & ln_EmpBaseHrs & ""
                        OTrans.UpdateStatement(st_Data)

                        str_Department = txtOTReason.Lines
                        For i = 0 To str_Department.Length - 1
                            st_DeptName = str_Department(i).ToString
                            If st_DeptName <> "" Then
                                st_DeptName = Mid(st_DeptName, 1, 100)
                                st_Data = "INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) " & _
                                "VALUES(" & EnumuserParent.OverTime & ",'" & st_DeptName.Replace("'", "''") & "',1)"
                                OTrans.InsertStatement(st_Data)
                            End If
                        Next
                    Else
                        st_Data = "UPDATE Employee SET empbasehrs = 24"
                        OTrans.UpdateStatement(st_Data)
                    End If

                ' Every edition value not named above lands here. It gets the Basic and Standard
                ' steps plus expense types and back-dated entry days.
                Case Else

                    ' The reporting manager, projects and tasks follow the same rules as in the
                    ' Basic and Standard branch.
                    If cboRM.SelectedIndex <> -1 Then
                        st_Data = "SELECT empID FROM Employee WHERE empName = '" & cboRM.Text.Replace("'", "''") & "'"
                        lg_EmpReportingMngrID = OTrans.GetSingleValue(st_Data)
                        st_Data = "UPDATE Employee SET empReportingMngr_empID = " & lg_EmpReportingMngrID
                        OTrans.UpdateStatement(st_Data)

                        st_Data = "UPDATE Employee SET ProfID = 10 WHERE empID = " & lg_EmpReportingMngrID
                        OTrans.UpdateStatement(st_Data)
                    End If

                    If rbProject.Checked = True Then
                        str_Project = txtProject.Lines
                        st_Data = "SELECT empID FROM Employee WHERE empName = '" & cboProjectManager.Text.Replace("'", "''") & "'"
                        lg_PMEmpId = OTrans.GetSingleValue(st_Data)
                        st_Data = "UPDATE Employee SET ProfID = 9 WHERE empID = " & lg_PMEmpId
                        OTrans.UpdateStatement(st_Data)
                        For i = 0 To str_Project.Length - 1
                            st_PrjName = str_Project(i).ToString
                            If st_PrjName <> "" Then
                                st_PrjName = Mid(st_PrjName, 1, 100)
                                st_Data = "INSERT INTO Project(PMName,empID,PMIsActive) VALUES('" & st_PrjName.Replace("'", "''") & "'," & lg_PMEmpId & ",1)"
                                lg_PmId = OTrans.InsertStatement(st_Data)

                                For Each row In odt_Employee.Rows
                                    If row.Item("empID") <> lg_PMEmpId Then
                                        st_Data = "INSERT INTO EmployeeProject(empID,pmID) VALUES(" & row.Item("empID") & ", " & lg_PmId & ")"
                                        OTrans.InsertStatement(st_Data)
                                    End If
                                Next
                            End If
                        Next
                    End If

                    str_Task = txtTask.Lines
                    For i = 0 To str_Task.Length - 1
                        str_TskName = str_Task(i).ToString
                        If str_TskName <> "" Then
                            str_TskName = Mid(str_TskName, 1, 100)
                            st_Data = "INSERT INTO Task(tsName,tsIsActive,tsFwdCapture,tsIncludeInWrkHrs) VALUES(" & "'" & str_TskName.Replace("'", "''") & "'," _
                                           & ClsValueParser.BooleanValue(True) & "," & " " & ClsValueParser.BooleanValue(False) & "," & ClsValueParser.BooleanValue(True) & ")"
                            lg_TskId = OTrans.InsertStatement(st_Data)

                            'adding every employee into EmployeeTask for selected task.
                            For Each row In odt_Employee.Rows
                                st_Data = "INSERT INTO EmployeeTask(empID,tsID) VALUES(" & row.Item("empID") & ", " & lg_TskId & ")"
                                OTrans.InsertStatement(st_Data)
                            Next
                        End If
                    Next

                    ' Each non-blank expense type line becomes an active usrChild row under
                    ' EnumuserParent.ExpenseType, cut to 100 characters.
                    str_ExpenseType = txtExpenseType.Lines
                    For i = 0 To str_ExpenseType.Length - 1
                        str_ETName = str_ExpenseType(i).ToString
                        If str_ETName <> "" Then
                            str_ETName = Mid(str_ETName, 1, 100)
                            st_Data = "INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) " & _
                            "VALUES(" & EnumuserParent.ExpenseType & ",'" & str_ETName.Replace("'", "''") & "',1)"
                            OTrans.InsertStatement(st_Data)
                        End If
                    Next

                    wp_AddHolidays()

                    'Add employees in selected holiday list.
                    For Each row In odt_Employee.Rows
                        st_Data = "UPDATE Employee SET hlid = " & wl_HlID & "" & " WHERE empID = " & row.Item("empID") & ""
                        OTrans.UpdateStatement(st_Data)
                    Next

                    wp_AddLeave()

                    If rbCOT.Checked = True Then
                        If IsNumeric(txtOTHours.Text) = False Then
                            ln_EmpBaseHrs = 0
                        Else
                            ln_EmpBaseHrs = CLng(Trim(txtOTHours.Text.Replace("'", "''")))
                        End If

                        st_Data = "UPDATE Employee SET empbasehrs = " & ln_EmpBaseHrs & ""
                        OTrans.UpdateStatement(st_Data)

                        str_Department = txtOTReason.Lines
                        For i = 0 To str_Department.Length - 1
                            st_DeptName = str_Department(i).ToString
                            If st_DeptName <> "" Then
                                st_DeptName = Mid(st_DeptName, 1, 100)
                                st_Data = "INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) " & _
                                "VALUES(" & EnumuserParent.OverTime & ",'" & st_DeptName.Replace("'", "''") & "',1)"
                                OTrans.InsertStatement(st_Data)
                            End If
                        Next
                    Else
                        st_Data = "UPDATE Employee SET empbasehrs = 24"
                        OTrans.UpdateStatement(st_Data)
                    End If

                    ' Back-dated entry days are written only when rbAllow is checked. The update
                    ' has no WHERE clause, so it reaches every Employee row. Non-numeric text
                    ' gives 0.
                    If rbAllow.Checked = True Then
                        If IsNumeric(txtBDEntry.Text) = False Then
                            lg_EmpBDEntry = 0
                        Else
                            lg_EmpBDEntry = CLng(Trim(txtBDEntry.Text.Replace("'", "''")))
                        End If

                        st_Data = "UPDATE Employee SET empBackdtEntryDays = " & lg_EmpBDEntry & ""
                        OTrans.UpdateStatement(st_Data)
                    End If

            End Select

            ' The commit comes only after every step of the branch has succeeded. The wizard then
            ' closes before the main form is shown.
            OTrans.CommitTransaction()
            Me.Close()
            frmMainEnterprise.Show()

        Catch ex As Exception
            ' The rollback undoes every statement of this click, including the employee 1 login
            ' update. The wizard stays open with its inputs unchanged for another try.
            OTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        ' This reset sits after the Try block, so the cursor returns to an arrow on both the
        ' success path and the error path.
        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

End Class
