' Builds and handles two parts of the timesheet form: clearing the leave recorded on the current
' timesheet row, and filling the recent-task menu. wp_DeleteLeave works on the row whose tmID is
' wl_TmID, and it only writes when wl_ReqLeave is 0. wp_FillRecentTask reloads odt_RecentTask from
' the database for the employee in gl_EmpID. It then turns at most the first ten rows into
' captions for the menu items tsmiTask1 to tsmiTask10. Both methods catch any exception and show
' its message in a box instead of throwing it on.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports System.Security
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing
Imports CommonReports
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Clears the leave data on the current timesheet row without deleting the row, and only when
    ''' wl_ReqLeave is 0.
    ''' </summary>
    Private Sub wp_DeleteLeave()
        Try
            If wl_ReqLeave = 0 Then
                Dim ls_SQL As String
                ' lvID and lvType_SyscID become NULL and the notes become an empty string, so the
                ' row's hours and details stay as they are. The id is joined straight into the SQL
                ' text.
                ls_SQL = "UPDATE Timesheet SET  lvID = NULL,lvType_SyscID = NULL, " & _
                         "tmlvNotes = ''  WHERE tmID = " & wl_TmID
                clsDataStore.Access.UpdateStatement(ls_SQL)
            Else
                ' Any value of wl_ReqLeave other than 0 blocks the update, so nothing is written.
                Call MsgBox("You cannot delete Leave its already approved by " & _
                            "Reporting manager" & vbCrLf & "Please contact reporting manager", _
                           MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
            End If
        Catch ex As System.Exception
            Call MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads odt_RecentTask and rebuilds the recent-task submenu, one caption per result row, for
    ''' at most ten rows.
    ''' </summary>
    Private Sub wp_FillRecentTask()
        Try
            Dim ls_SQL As String
            Dim ls_Task As String
            Dim ls_Work As String
            Dim ls_Project As String
            Dim ls_Subtask As String

            ' Everything is cleared and hidden before the query runs. If the query returns nothing
            ' or throws, the submenu stays hidden rather than showing old captions.
            odt_RecentTask.Clear()
            Me.tsmiRecentTask.Visible = False
            Me.tsmiTask1.Visible = False
            Me.tsmiTask2.Visible = False
            Me.tsmiTask3.Visible = False
            Me.tsmiTask4.Visible = False
            Me.tsmiTask5.Visible = False
            Me.tsmiTask6.Visible = False
            Me.tsmiTask7.Visible = False
            Me.tsmiTask8.Visible = False
            Me.tsmiTask9.Visible = False
            Me.tsmiTask10.Visible = False

            ' Gets each distinct project, work, task and subtask combination for gl_EmpID whose
            ' timesheet date is no more than 7 days before the database date. The HAVING test
            ' tsName <> '' also drops rows with a NULL task name, since that comparison is not
            ' true for NULL.
            ls_SQL = " SELECT DISTINCT Task.tsName AS TaskName ," & _
                     "TimeSheetDetail.tsID AS TaskID, " & _
                     " Project.PMName AS ProjectName " & _
                     ",TimeSheetDetail.PMID AS ProjectID, Work.WMName AS WorkName, " & _
                     " TimeSheetDetail.WMID AS WorkID " & _
                     ",SubTask.stsName AS SubtaskName " & _
                     ",TimeSheetDetail.stsID AS SubtaskID, " & _
                     "Task.tsIncludeInWrkHrs " & _
                     " FROM (((((Timesheet LEFT JOIN TimeSheetDetail " & _
                     "ON Timesheet.tmID =  TimeSheetDetail.tmID) LEFT JOIN Task " & _
                     "ON TimeSheetDetail.tsID =   Task.tsID) " & _
                     "LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " & _
                     " LEFT JOIN Project ON TimeSheetDetail.PMID = Project.PMID)" & _
                     " LEFT JOIN  [Work] ON TimeSheetDetail.WMID = Work.WMID) " & _
                     "LEFT JOIN SubTask ON  TimeSheetDetail.stsID = SubTask.stsID " & _
                     " GROUP BY TimesheetDetail.tmdID,Task.tsName, Project.PMName, " & _
                     " Work.WMName, SubTask.stsName, TimeSheetDetail.PMID, " & _
                     " TimeSheetDetail.WMID, TimeSheetDetail.tsID,TimeSheetDetail.stsID," & _
                     "Employee.empID,  Task.tsIncludeInWrkHrs,TimeSheet.tmdate " & _
                     " HAVING Task.tsName <> '' AND " & _
                     " Employee.empID = " & gl_EmpID & " AND TimeSheet.tmdate >= " & ClsFieldParser.DbDateAdd(ClsFieldParser.DateInterval.day, -7, ClsValueParser.GetdbDate)
            clsDataStore.Access.FillStatement(ls_SQL, odt_RecentTask)

            ' There is no ORDER BY, so the order of the rows, and which ten of them get menu
            ' items, is whatever the database returns.
            For Num As Integer = 0 To odt_RecentTask.Rows.Count - 1

                ' A NULL name becomes "", which leaves an empty part between the dashes in the
                ' caption, for example "Proj-Work--Sub".
                ls_Project = IIf(IsDBNull(odt_RecentTask.Rows(Num).Item("ProjectName")), "", odt_RecentTask.Rows(Num).Item("ProjectName"))

                ls_Work = IIf(IsDBNull(odt_RecentTask.Rows(Num).Item("WorkName")), "", odt_RecentTask.Rows(Num).Item("WorkName"))

                ls_Task = IIf(IsDBNull(odt_RecentTask.Rows(Num).Item("TaskName")), "", odt_RecentTask.Rows(Num).Item("TaskName"))

                ls_Subtask = IIf(IsDBNull(odt_RecentTask.Rows(Num).Item("SubtaskName")), "", odt_RecentTask.Rows(Num).Item("SubtaskName"))


                ' Each part is cut to its first 20 characters. A 25-character project name keeps
                ' characters 1 to 20.
                ls_Project = Mid(ls_Project, 1, 20)
                ls_Work = Mid(ls_Work, 1, 20)
                ls_Task = Mid(ls_Task, 1, 20)
                ls_Subtask = Mid(ls_Subtask, 1, 20)

                ' Adds "..." whenever the part is now exactly 20 characters long. A 25-character
                ' name becomes 20 + 3 = 23 characters, and a name that was already exactly 20
                ' characters also gets "..." even though nothing was cut.
                If ls_Project.Length = 20 Then
                    ls_Project = ls_Project & "..."
                End If
                If ls_Work.Length = 20 Then
                    ls_Work = ls_Work & "..."
                End If
                If ls_Task.Length = 20 Then
                    ls_Task = ls_Task & "..."
                End If
                If ls_Subtask.Length = 20 Then
                    ls_Subtask = ls_Subtask & "..."
                End If
                ' Row index Num fills menu item Num + 1. Indexes 10 and above match no Case, so
                ' those rows stay in odt_RecentTask but get no menu item.
                Select Case Num
                    Case 0
                        ' The parent menu is made visible here, when the first row arrives. With
                        ' no rows it stays hidden.
                        Me.tsmiRecentTask.Visible = True
                        Me.tsmiTask1.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask1.Visible = True
                    Case 1
                        Me.tsmiTask2.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask2.Visible = True
                    Case 2
                        Me.tsmiTask3.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask3.Visible = True
                    Case 3
                        Me.tsmiTask4.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask4.Visible = True
                    Case 4
                        Me.tsmiTask5.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask5.Visible = True
                    Case 5
                        Me.tsmiTask6.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask6.Visible = True
                    Case 6
                        Me.tsmiTask7.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask7.Visible = True
                    Case 7
                        Me.tsmiTask8.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask8.Visible = True
                    Case 8
                        Me.tsmiTask9.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask9.Visible = True
                    Case 9
                        Me.tsmiTask10.Text = ls_Project & "-" & ls_Work & "-" & ls_Task & "-" & ls_Subtask
                        Me.tsmiTask10.Visible = True
                End Select
            Next
        Catch ex As System.Exception
            ' Captions and visibility set before the failure are kept, so the submenu can show
            ' only part of the rows.
            Call MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

End Class
