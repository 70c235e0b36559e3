''' <summary>
''' Loads and shows the signed-in employee's profile: name, reporting manager, designation, the
''' empLOB, empLOC and empCC values, assigned and owned projects, assigned tasks, and a leave
''' summary for each leave type. Every fill method queries clsDataStore.Access for gl_EmpID and
''' binds the result straight to a label, list box or grid. The Load handler runs these methods in a
''' fixed order. The grid styling must come after wp_GetLeaves, because the grid's columns exist
''' only once its DataSource is bound. Closing the form clears the global objfrmMyProfile reference.
''' </summary>
Public Class frmMyProfile
    Implements IMaster
    ''' <summary>
    ''' Passed to gp_CheckModuleRights in wp_CheckRightsOnLoad along with 33.
    ''' </summary>
    Dim wb_Export As Boolean

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent, because the tool strip does not exist until the designer
        ' code has created it.
        tsMyProfile.Renderer = New ClsToolbarRenderer()
    End Sub

#Region "Form Events"
    Private Sub frmMyProfile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Drops the global reference so it no longer points at this closed instance.
            objfrmMyProfile = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmMyProfile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo

            ' The rights check runs first, then each section is filled in turn; each fill method
            ' catches its own errors, so one failing query does not stop the later sections.
            wp_CheckRightsOnLoad()
            wp_GetEmpDetails()
            wp_FillProjectList()
            wp_FillTaskList()
            wp_GetLeaves()

            ' Must follow wp_GetLeaves: the grid columns it styles by index are generated only
            ' when grdLeaveSummary.DataSource is set there.
            wp_AddTblStyles()

            ' For lg_Edition 4 or 5, the three empLOB/empLOC/empCC label pairs are hidden. The
            ' designation pair is moved up to y = 111 so no gap is left where they stood.
            Select Case lg_Edition
                Case 4, 5
                    lblLOB.Visible = False
                    lblLB.Visible = False
                    lblLOC.Visible = False
                    lblLC.Visible = False
                    lblCC.Visible = False
                    lblC.Visible = False
                    lblDesignation.Location = New Point(42, 111)
                    lblDesing.Location = New Point(164, 111)
            End Select

            wp_SetIcon()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Functions"
    Private Sub wp_SetIcon()
        Try
            ' vbCrLf splits the title over two lines of the tool strip label.
            tsptitle.Text = "My" + vbCrLf + "Profile"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_GetEmpDetails()
        Dim dtbl As New DataTable
        Dim sSql As String
        Try
            ' The WHERE clause picks the signed-in employee as Emp2, and Emp1 is the row that Emp2
            ' reports to. An employee with no manager still gets his row, with an empty manager.
            sSql = "SELECT Emp1.empName,Emp2.empName As employee,Emp2.empLOB,Emp2.empLOC,Emp2.empCC,usrChild.usrcName " & _
                        " FROM (Employee AS Emp2 " & _
                        " LEFT JOIN Employee AS Emp1 ON Emp2.empReportingMngr_empID = Emp1.empID) " & _
                        " LEFT JOIN usrChild ON usrChild.usrcID = emp2.empDesig_usrcID " & _
                        " WHERE Emp2.empID = @p0"
            ' gl_EmpID is bound to the @p0 parameter rather than joined into the SQL text.
            dtbl = clsDataStore.Access.FillStatement(sSql, gl_EmpID)
            ' When no row matches, every label keeps whatever text it already had.
            If dtbl.Rows.Count > 0 Then

                ' Each column is tested for NULL before CStr, which throws on DBNull. The LEFT
                ' JOINs make the manager name and designation NULL when no match exists.
                If dtbl.Rows(0).IsNull("empName") = True Then
                    lblRM.Text = ""
                Else
                    lblRM.Text = CStr(dtbl.Rows(0).Item("empName"))
                End If

                If dtbl.Rows(0).IsNull("employee") = True Then
                    lblname.Text = ""
                Else
                    lblname.Text = CStr(dtbl.Rows(0).Item("employee"))
                End If

                If dtbl.Rows(0).IsNull("empLOB") = True Then
                    lblLB.Text = ""
                Else
                    lblLB.Text = CStr(dtbl.Rows(0).Item("empLOB"))
                End If

                If dtbl.Rows(0).IsNull("empLOC") = True Then
                    lblLC.Text = ""
                Else
                    lblLC.Text = CStr(dtbl.Rows(0).Item("empLOC"))
                End If

                If dtbl.Rows(0).IsNull("empCC") = True Then
                    lblC.Text = ""
                Else
                    lblC.Text = CStr(dtbl.Rows(0).Item("empCC"))
                End If

                If dtbl.Rows(0).IsNull("usrcName") = True Then
                    lblDesing.Text = ""
                Else
                    lblDesing.Text = CStr(dtbl.Rows(0).Item("usrcName"))
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Releases the table and SQL text whether the query succeeded or not.
            dtbl = Nothing
            sSql = Nothing
        End Try
    End Sub

    Private Sub wp_FillProjectList()
        Try

            ' The assigned list is filled first, then the owned list. Each catches its own
            ' exceptions, so a failure in the first still lets the second run.
            Call wp_FillAssignedProjectList()
            Call wp_FillOwnedProjectList()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
        End Try
    End Sub

    Private Sub wp_FillAssignedProjectList()
        Dim dtbl As New DataTable
        Dim sSql As String
        Dim drow As DataRow
        Try
            ' Each entry shows the project name followed by its owner's name in parentheses, so
            ' assigned projects from different owners can be told apart. PMID is kept as the
            ' value.
            sSql = "SELECT EmployeeProject.PMID, Project.PMName + ' (' + Employee.empName + ')' as projects FROM" & _
                   " (EmployeeProject" & _
                   " LEFT JOIN Project" & _
                   " ON Project.PMID = EmployeeProject.PMID)" & _
                   " LEFT JOIN Employee" & _
                   " ON Project.empID = Employee.empId " & _
                   " WHERE EmployeeProject.empID = " & gl_EmpID

            dtbl = clsDataStore.Access.FillStatement(sSql)
            lstProjectList.DataSource = dtbl
            lstProjectList.DisplayMember = "projects"
            lstProjectList.ValueMember = "PMID"
            ' Binding selects the first item automatically; setting -1 leaves the list with no
            ' selection. The guard skips this when the list is empty.
            If lstProjectList.Items.Count > 0 Then
                lstProjectList.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            sSql = Nothing
        End Try
    End Sub

    Private Sub wp_FillOwnedProjectList()
        Dim dtbl As New DataTable
        Dim sSql As String

        Try
            ' Lists only projects whose Project.empID is the current employee, sorted by name.
            sSql = " SELECT Project.PMID,Project.PMName FROM Project " & _
                   " WHERE Project.empID = " & gl_EmpID & _
                   " ORDER BY PMName"

            dtbl = clsDataStore.Access.FillStatement(sSql)
            lstOwnedProjects.DataSource = dtbl
            lstOwnedProjects.DisplayMember = "PMName"
            lstOwnedProjects.ValueMember = "PMID"
            If lstOwnedProjects.Items.Count > 0 Then
                lstOwnedProjects.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            sSql = Nothing
        End Try
    End Sub

    Private Sub wp_FillTaskList()
        Dim sSql As String
        Try
            ' The LEFT JOIN keeps every EmployeeTask row for the employee, even one whose Task row
            ' is missing; such a row has a NULL tsName.
            sSql = "SELECT EmployeeTask.tsID, Task.tsName FROM EmployeeTask " & _
                   " LEFT JOIN Task ON Task.tsID = EmployeeTask.tsID" & _
                   " WHERE EmployeeTask.empID = " & gl_EmpID & " ORDER BY tsName"

            lstTaskList.DataSource = clsDataStore.Access.FillStatement(sSql)
            lstTaskList.DisplayMember = "tsName"
            lstTaskList.ValueMember = "tsID"
            If lstTaskList.Items.Count > 0 Then
                lstTaskList.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            sSql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Hands the flag and 33 to gp_CheckModuleRights; neither branch below changes anything on the
    ''' form.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try

            gp_CheckModuleRights(33, wb_Export)
            If wb_Export = False Then

            Else
                If wb_Export = True Then
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_GetLeaves()
        Dim dtbl As New DataTable
        Dim sSql As String
        Dim drow As DataRow
        Dim dLeave, dLeaveTaken, dTmp As Double
        Try

            ' The 0.01 literals only give the result numeric Leave Taken and Outstanding columns;
            ' the loop below overwrites both values in every row.
            sSql = "SELECT  EmployeeLeave.lvID,Leave.lvName AS [Leave], EmployeeLeave.elvDays AS [Total Leave], " & _
                     "0.01 AS [Leave Taken],  0.01 AS [Outstanding] " & _
                     "FROM (EmployeeLeave  " & _
                     "LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID) " & _
                     "LEFT JOIN Employee ON EmployeeLeave.empID = Employee.empID " & _
                     "WHERE EmployeeLeave.empID = " & gl_EmpID
            ' This overload fills the table passed in, instead of returning a new one.
            clsDataStore.Access.FillStatement(sSql, dtbl)
            ' For each leave type, days taken are the sum of three timesheet counts:
            ' request-linked entries, full-day entries and half-day entries.
            For Each drow In dtbl.Rows
                'NO OF FULLDAYS TAKEN BY EMPLOYEE
                sSql = "SELECT COUNT(Timesheet.rlID) FROM Timesheet " & _
                               " LEFT JOIN RequestLeave ON RequestLeave.rlID = Timesheet.rlID " & _
                               " WHERE RequestLeave.lvID = " & drow("lvID") & "" & _
                               " AND Timesheet.empID = " & gl_EmpID & ""
                ' Counts timesheet rows linked to a leave request of this type. The WHERE on
                ' RequestLeave.lvID drops timesheet rows that have no matching request, despite
                ' the LEFT JOIN. A DBNull result is treated as 0.
                dLeaveTaken = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(sSql)) = True, 0, clsDataStore.Access.GetSingleValue(sSql))

                'NO OF FULL DAY TAKEN BY EMPLOYEE IN TIMESHEET
                sSql = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & gl_EmpID & _
                               " AND lvID = " & drow("lvID") & "" & _
                               " AND lvType_syscID <> " & eSysChild.HalfDay
                ' Adds timesheet rows booked directly against this leave type whose lvType_syscID
                ' is anything other than eSysChild.HalfDay, each counted as one day.
                dLeaveTaken = dLeaveTaken + IIf(IsDBNull(clsDataStore.Access.GetSingleValue(sSql)) = True, 0, clsDataStore.Access.GetSingleValue(sSql))

                'NO OF HALFDAYS TAKEN BY EMPLOYEE IN TIMESHEET
                sSql = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & gl_EmpID & "" & _
                          " AND lvID = " & drow("lvID") & " AND lvType_syscID = " & eSysChild.HalfDay
                ' Half-day rows count as half a day each. For example, 3 half-day rows give 3 / 2
                ' = 1.5, rounded to 2 decimals.
                dTmp = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(sSql)) = True, 0, clsDataStore.Access.GetSingleValue(sSql))
                dTmp = (dTmp / 2)
                dTmp = Math.Round(dTmp, 2)
                dLeaveTaken = dLeaveTaken + dTmp

                drow("Leave Taken") = dLeaveTaken
                ' Reads back the value just written. Example: Total Leave 10 with 2 request-linked
                ' days, 1 full day and 3 half days gives Leave Taken 2 + 1 + 1.5 = 4.5 and
                ' Outstanding 5.5.
                drow("Outstanding") = drow("Total Leave") - drow("Leave Taken")
            Next
            ' Bound only after every row is computed, so the grid never shows the 0.01 values.
            grdLeaveSummary.DataSource = dtbl
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_AddTblStyles()
        Try

            grdLeaveSummary.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdLeaveSummary
                ' Column indices follow the SELECT order in wp_GetLeaves, so reordering that query
                ' changes which column each style lands on. Column 0 is lvID, kept for the loop
                ' but hidden here.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Leave"
                .Columns(1).Width = 250
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Total"
                .Columns(2).Width = 100
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Taken"
                .Columns(3).Width = 100
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Outstanding"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "IMaster"
    ''' <summary>
    ''' The members in this region satisfy the IMaster interface that the form implements.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

    Private Sub lblRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRM.Click

    End Sub
End Class
