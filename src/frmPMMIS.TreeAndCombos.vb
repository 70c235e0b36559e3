' Builds the navigation tree for the project-manager screen and loads lookup lists into combo
' boxes from an Access store through clsDataStore.Access.FillStatement. Each combo query unions
' the real rows with a row holding ID '0' and name '<<All>>', so the list offers an all choice,
' and sorts the whole result by the display column. Binding sets DataSource, then DisplayMember
' and ValueMember, then selects index 0, which is whichever row sorts first. wp_SetFilterQuery
' reads the integer Tag of the selected tree node to decide whether to run wp_Query. Each routine
' shows errors in a message box instead of rethrowing them.
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Data
Imports System.Data.OleDb

Partial Public Class frmPMMIS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a root node with Tag 0, a Timesheet group node with Tag 1000, and two leaves with Tags
    ''' 1 and 2. wp_SetFilterQuery acts only on Tags 1 to 4, so selecting the root or the group runs
    ''' no query. Nodes are appended, so a second call adds a second root.
    ''' </summary>
    Private Sub wp_FillTreeView_prem()

        Try

            Dim Node As New System.Windows.Forms.TreeNode

            '       *******************  ROOT / MAIN
            Node = Me.tvPMMIS.Nodes.Add("PMMIS")
            Node.Text = "Project Manager MIS"
            Node.Tag = 0
            Node.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            '       *******************************************************************
            '       TIMESHEET
            '       *******************************************************************

            Dim NodeTimeSheet As New System.Windows.Forms.TreeNode
            NodeTimeSheet = Node.Nodes.Add("Timesheet")
            NodeTimeSheet.Text = "Timesheet"
            NodeTimeSheet.Tag = 1000
            NodeTimeSheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim NodeAdd As New System.Windows.Forms.TreeNode
            NodeAdd = NodeTimeSheet.Nodes.Add("ProjectSummary")
            NodeAdd.Text = "Project Summary"
            NodeAdd.Tag = 1
            '
            Dim NodeMNT As New System.Windows.Forms.TreeNode
            NodeMNT = NodeTimeSheet.Nodes.Add("ProjectSummary")
            NodeMNT.Text = "Task Summary"
            NodeMNT.Tag = 2

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    Private Sub wp_FillCboProject()
        Try
            Dim sSQL As String
            ' The current employee's ID is concatenated into the SQL. UNION removes duplicate
            ' rows, so the '<<All>>' row appears once however many rows Project holds, and ORDER
            ' BY sorts the combined result.
            sSQL = "SELECT PMID,PMName FROM Project WHERE empID = " & ObjectForm.gl_EmpID & " UNION " & _
                   " SELECT '0','<<All>>' FROM Project  ORDER BY PMName"
            Me.cboProject.DataSource = clsDataStore.Access.FillStatement(sSQL)
            Me.cboProject.DisplayMember = "PMName"
            Me.cboProject.ValueMember = "PMID"
            ' An empty result leaves the combo with no selection instead of failing on index 0.
            If Me.cboProject.Items.Count > 0 Then Me.cboProject.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub wp_FillCboTask()
        Try
            Dim sSQL As String
            sSQL = "SELECT EmployeeTask.tsID, Task.tsName FROM EmployeeTask " & _
                   " LEFT JOIN Task ON EmployeeTask.tsID = Task.tsID UNION " & _
                   " SELECT '0','<<All>>' FROM EmployeeTask  ORDER BY Task.tsName"
            Me.cboProject.DataSource = clsDataStore.Access.FillStatement(sSQL)
            Me.cboProject.DisplayMember = "tsName"
            Me.cboProject.ValueMember = "tsID"
            If Me.cboProject.Items.Count > 0 Then Me.cboProject.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub wp_FillCboExpType()
        Try
            Dim sSQL As String
            ' The parent ID is fixed at 4, so only child rows under that parent are listed, plus
            ' the '0' All row.
            sSQL = "SELECT usrChild.usrcID, usrChild.usrcName FROM usrChild WHERE usrpID = " & 4 & " UNION " & _
                   " SELECT '0','<<All>>'  FROM usrChild  ORDER BY usrChild.usrcName"
            Me.cboProject.DataSource = clsDataStore.Access.FillStatement(sSQL)
            Me.cboProject.DisplayMember = "usrcName"
            Me.cboProject.ValueMember = "usrcID"
            If Me.cboProject.Items.Count > 0 Then Me.cboProject.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub wp_FillCboEmployee()
        Try
            Dim sSQL As String
            ' Has three parts: employees on projects managed by the current user, the All row, and
            ' the current user. The last part keeps the user in the list even with no team. UNION
            ' drops an employee reached through several projects.
            sSQL = "SELECT Employee.empID,empName FROM (Employee " & _
                   " LEFT JOIN EmployeeProject ON Employee.empID = EmployeeProject.empID) " & _
                   " LEFT JOIN Project ON EmployeeProject.PMID = Project.PMID" & _
                   " WHERE Project.empID = " & ObjectForm.gl_EmpID & _
                   " UNION  SELECT '0','<<All>>' FROM Employee UNION " & _
                   " SELECT Employee.empID,empName FROM Employee WHERE empID = " & ObjectForm.gl_EmpID & _
                   " ORDER BY empName"
            Me.cboEmployee.DataSource = clsDataStore.Access.FillStatement(sSQL)
            Me.cboEmployee.DisplayMember = "empName"
            Me.cboEmployee.ValueMember = "empID"
            If Me.cboEmployee.Items.Count > 0 Then Me.cboEmployee.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub wp_SetFilterQuery()
        Try
            Dim PageType As String
            ' Tag is an Object and is converted to a String here, then compared with integers in
            ' the Select Case. For example, Tag 2 becomes "2" and matches Case 2. If no node is
            ' selected, this line throws and the Catch below reports it.
            PageType = Me.tvPMMIS.SelectedNode.Tag

            ' Tags 1 to 4 all run the same wp_Query. Any other tag, such as 0 or 1000, falls
            ' through and does nothing.
            Select Case PageType
                Case 1
                    Call Me.wp_Query()
                Case 2
                    Call Me.wp_Query()
                Case 3
                    Call Me.wp_Query()
                Case 4
                    Call Me.wp_Query()
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub


End Class
