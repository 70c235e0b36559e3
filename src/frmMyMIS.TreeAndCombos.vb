' Builds the report navigation tree and loads project, task or expense-type choices into the
' cboProject combo box from the database, then sends a tree selection to the query routine. Each
' tree node's Tag holds a number: 0 for the root, 1000 for the Timesheet group, and 1 or 2 for its
' two report leaves. wp_SetFilterQuery reads that Tag back, so the tree must be filled before it
' runs. The three combo loaders each replace cboProject's binding with their own rows, so
' whichever runs last decides what the box lists.
Option Explicit On

Imports System.Management

Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop
Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form

#Region " Member Variables and Properties "
#End Region
#Region " .............Others............. "
    ''' <summary>
    ''' Adds a root, one group node and two leaves to tvMyMIS without clearing it first, so a second
    ''' call appends a second copy of the tree.
    ''' </summary>
    Private Sub wp_FillTreeView_prof()
        Try
            ' First Node
            Dim Nd As New TreeNode
            Nd = tvMyMIS.Nodes.Add("MyMIS")
            Nd.Text = "My MIS"
            Nd.Tag = 0
            Nd.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            ' Second Node
            Dim FD As New TreeNode
            FD = Nd.Nodes.Add("Timesheet")
            FD.Text = "Timesheet"
            FD.Tag = 1000
            FD.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            ' Sub Second Node
            Dim LK As New TreeNode
            LK = FD.Nodes.Add("ProjectSummary")
            LK.Text = "Project Summary"
            LK.Tag = 1
            ' Sub Second Node
            Dim Tk As New TreeNode
            Tk = FD.Nodes.Add("ProjectSummary")
            Tk.Text = "Task Summary"
            Tk.Tag = 2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds exactly the same nodes, texts and Tags as wp_FillTreeView_prof.
    ''' </summary>
    Private Sub wp_FillTreeView_prem()
        Try
            ' First Node
            Dim Nd As New TreeNode
            Nd = tvMyMIS.Nodes.Add("MyMIS")
            Nd.Text = "My MIS"
            Nd.Tag = 0
            Nd.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            ' Second Node
            Dim FD As New TreeNode
            FD = Nd.Nodes.Add("Timesheet")
            FD.Text = "Timesheet"
            FD.Tag = 1000
            FD.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            ' Sub Second Node
            Dim LK As New TreeNode
            LK = FD.Nodes.Add("ProjectSummary")
            LK.Text = "Project Summary"
            LK.Tag = 1
            ' Sub Second Node
            Dim Tk As New TreeNode
            Tk = FD.Nodes.Add("ProjectSummary")
            Tk.Text = "Task Summary"
            Tk.Tag = 2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_FillCboProject()
        Try
            ' Joins the employee's assigned projects with the projects whose own empID matches,
            ' plus a synthetic row with value '0' and text <<All>>. UNION drops duplicate pairs,
            ' so a project found both ways appears once and the <<All>> row appears once. That row
            ' is selected from EmployeeProject, so it is missing when that table has no rows.
            Dim Query As String = "SELECT EmployeeProject.PMID,Project.PMName " & _
                                  " FROM EmployeeProject " & _
                                  " LEFT JOIN Project ON EmployeeProject.PMID = Project.PMID " & _
                                  " WHERE EmployeeProject.empID = " & gl_EmpID & _
                                  " UNION " & _
                                  " SELECT '0','<<All>>' FROM EmployeeProject " & _
                                  " UNION " & _
                                  " SELECT PMID,PMName FROM Project WHERE empID = " & gl_EmpID & _
                                  " ORDER BY Project.PMName"

            cboProject.DataSource = clsDataStore.Access.FillStatement(Query)
            cboProject.DisplayMember = "PMName"
            cboProject.ValueMember = "PMID"
            ' After sorting by PMName, index 0 is whichever row sorts first, not necessarily
            ' <<All>>. The guard avoids setting an index on an empty list.
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_FillCboTask()
        Try
            ' Lists the employee's assigned tasks plus an <<All>> row with value '0'. The result
            ' is bound to cboProject, not to a task-specific box, so it replaces any project list.
            Dim Query As String = "SELECT EmployeeTask.tsID, Task.tsName FROM EmployeeTask " & _
                                  " LEFT JOIN Task ON EmployeeTask.tsID = Task.tsID " & _
                                  "WHERE EmployeeTask.empID = " & gl_EmpID & _
                                  " UNION " & _
                                  " SELECT '0','<<All>>' FROM EmployeeTask " & _
                                  " ORDER BY Task.tsName"

            cboProject.DataSource = clsDataStore.Access.FillStatement(Query)
            cboProject.DisplayMember = "tsName"
            cboProject.ValueMember = "tsID"
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_FillCboExpType()
        Try
            ' Lists the usrChild rows whose usrpID is 4, plus an <<All>> row, and binds them to
            ' cboProject as well.
            Dim Query As String = "SELECT usrChild.usrcID, usrChild.usrcName FROM usrChild " & _
                                  "WHERE usrpID = " & 4 & _
                                  " UNION " & _
                                  " SELECT '0','<<All>>'  FROM usrChild " & _
                                  " ORDER BY usrChild.usrcName"

            cboProject.DataSource = clsDataStore.Access.FillStatement(Query)
            cboProject.DisplayMember = "usrcName"
            cboProject.ValueMember = "usrcID"
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_SetFilterQuery()
        Try
            ' The Tag is read into a String, and Select Case compares it with the integer cases
            ' through implicit conversion. If no node is selected, the exception is caught below
            ' and shown in a message box.
            Dim intVal As String = tvMyMIS.SelectedNode.Tag
            ' Tags 1, 2 and 3 all run wp_Query, so it must tell the reports apart by other means.
            ' The root (0) and the group (1000) match no case and do nothing.
            Select Case intVal
                Case 1
                    Call wp_Query()
                Case 2
                    Call wp_Query()
                Case 3
                    Call wp_Query()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
#End Region

End Class
