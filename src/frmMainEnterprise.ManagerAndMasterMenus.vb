' Opens the child windows of the enterprise main MDI form from the timesheet, project setup, MIS,
' report manager, adhoc, master and organization menus. Some handlers build a new form on every
' click and set an integer load property before Show, so one form class can be opened from several
' menus with a different value each time. Others keep their form in a class-level field, create it
' only while that field is Nothing, and otherwise just focus it. Every handler shows a wait
' cursor, reports any exception in a critical TimeTracker message box, then sets the arrow cursor.
#Region " Namespaces "
Imports SpinsoKey
#End Region

Partial Public Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

#Region " Private Form Control Event "
#Region "Timesheet.."

    ''' <summary>
    ''' Bound to tsmiPMLvDetails. A new frmRequestLeave is built on every click, so repeated clicks
    ''' leave several leave windows open side by side.
    ''' </summary>
    Private Sub tsmiAppLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPMLvDetails.Click
        ' The wait cursor covers both construction and Show. It is reset after the Try block, so
        ' the arrow returns whether the form opened or an exception was caught.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmLeaveDetail As New frmRequestLeave
            ' LoadRequestLeave is assigned before Show, so the value is already set when Show
            ' raises the form's Load event. frmRequestLeave receives 38 here, 48 from the Report
            ' Manager menu and 21 from the Organization menu.
            objfrmLeaveDetail.MdiParent = Me : objfrmLeaveDetail.LoadRequestLeave = 38 : objfrmLeaveDetail.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is set to Arrow rather than put back to whatever it was before the click.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same per-click pattern as the leave handler, using frmExpense.
    ''' </summary>
    Private Sub tsmiPMExpDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPMExpDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmExpenseDetail As New frmExpense
            ' frmExpense gets LoadExpDetail 37 here, 47 from the Report Manager menu and 20 from
            ' the Organization menu. The form is told apart only by this value.
            objfrmExpenseDetail.MdiParent = Me : objfrmExpenseDetail.LoadExpDetail = 37 : objfrmExpenseDetail.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Project Setup.."
    ''' <summary>
    ''' Bound to tsmiPProject. frmProject opens with LoadProject 9 here and 13 from the Master menu,
    ''' a new instance each time.
    ''' </summary>
    Private Sub tsmiProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPProject.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmProject As New frmProject
            objfrmProject.MdiParent = Me : objfrmProject.LoadProject = 9 : objfrmProject.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Bound to tsmiPWork. frmWork gets LoadWork 10 here and 14 from the Master menu.
    ''' </summary>
    Private Sub tsmiWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPWork.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objWork As New frmWork
            objWork.MdiParent = Me : objWork.LoadWork = 10 : objWork.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Bound to tsmiPEmployee. frmEmployee gets LoadEmployee 11 here, 49 from the Report Manager
    ''' menu and 28 from the Master menu.
    ''' </summary>
    Private Sub tsmiEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objemp As New frmEmployee
            objemp.MdiParent = Me : objemp.LoadEmployee = 11 : objemp.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "MIS & Reports"
    ''' <summary>
    ''' Single-instance pattern. objfrmPMReport is a class-level field shared across clicks, and the
    ''' handler either creates the form or reuses it.
    ''' </summary>
    Private Sub tsmiPMReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPMReport.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Nothing in this file sets the field back to Nothing. Once it holds a form, every
            ' later click takes the Else branch and focuses that form.
            If IsNothing(objfrmPMReport) Then
                ' The field is assigned before MdiParent and Show. If either of those throws, the
                ' field already holds the instance, and the next click focuses it instead of
                ' building a new one.
                objfrmPMReport = New frmPMReport : objfrmPMReport.MdiParent = ow_Main : objfrmPMReport.Show()
            Else
                ' Focus brings the existing window forward instead of opening a second copy.
                objfrmPMReport.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same single-instance pattern for objfrmPMMIS, parented to ow_Main rather than Me.
    ''' </summary>
    Private Sub tsmiPMMIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPMMIS.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmPMMIS) Then
                objfrmPMMIS = New frmPMMIS : objfrmPMMIS.MdiParent = ow_Main : objfrmPMMIS.Show()
            Else
                objfrmPMMIS.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Report Manager"
    ''' <summary>
    ''' The field objfrmRMTimesheetDetail holds a frmRMTimesheetDetails, so only one Report Manager
    ''' timesheet-detail window is created through this item.
    ''' </summary>
    Private Sub tsmiRMTmsDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMTmsDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmRMTimesheetDetail) Then
                objfrmRMTimesheetDetail = New frmRMTimesheetDetails : objfrmRMTimesheetDetail.MdiParent = ow_Main : objfrmRMTimesheetDetail.Show()
            Else
                objfrmRMTimesheetDetail.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Single-instance approval window kept in objfrmApproveTimesheet, parented to ow_Main.
    ''' </summary>
    Private Sub tsmiRMTmsApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMTmsApprove.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmApproveTimesheet) Then
                objfrmApproveTimesheet = New frmApproveTimesheet : objfrmApproveTimesheet.MdiParent = ow_Main : objfrmApproveTimesheet.Show()
            Else
                objfrmApproveTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Single-instance window for approving forgotten timesheets, in objfrmApproveForgotTimesheet,
    ''' created only while that field is Nothing.
    ''' </summary>
    Private Sub tsmiRMTmsAppFrgtTms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMTmsAppFrgtTms.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmApproveForgotTimesheet) Then
                objfrmApproveForgotTimesheet = New frmApproveForgotTimesheet : objfrmApproveForgotTimesheet.MdiParent = ow_Main : objfrmApproveForgotTimesheet.Show()
            Else
                objfrmApproveForgotTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Expense approval follows the same create-or-focus rule, using objfrmApproveExpense.
    ''' </summary>
    Private Sub tsmiRMExpApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMExpApprove.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmApproveExpense) Then
                objfrmApproveExpense = New frmApproveExpense : objfrmApproveExpense.MdiParent = ow_Main : objfrmApproveExpense.Show()
            Else
                objfrmApproveExpense.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Report Manager leave details reuse frmRequestLeave as a fresh instance per click, parented
    ''' to Me, with LoadRequestLeave 48 instead of 38.
    ''' </summary>
    Private Sub tsmiRMLvDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMLvDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmLeaveDetail As New frmRequestLeave
            objfrmLeaveDetail.MdiParent = Me : objfrmLeaveDetail.LoadRequestLeave = 48 : objfrmLeaveDetail.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Leave approval is single-instance through objfrmApproveLeave. Leave details, by contrast,
    ''' open a new frmRequestLeave every time.
    ''' </summary>
    Private Sub tsmiRMLvApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMLvApprove.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmApproveLeave) Then
                objfrmApproveLeave = New frmApproveLeave : objfrmApproveLeave.MdiParent = ow_Main : objfrmApproveLeave.Show()
            Else
                objfrmApproveLeave.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A new frmEmployee is opened on every click with LoadEmployee 49. The same form opens with 11
    ''' from the project-setup menu.
    ''' </summary>
    Private Sub tsmiRMMEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMMEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objemp As New frmEmployee
            objemp.MdiParent = Me : objemp.LoadEmployee = 49 : objemp.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The Report Manager month view is single-instance in objfrmRMMonthview, parented to ow_Main.
    ''' </summary>
    Private Sub tsmiRMTmsMonthview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMTmsMonthview.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmRMMonthview) Then
                objfrmRMMonthview = New frmRMMonthview : objfrmRMMonthview.MdiParent = ow_Main : objfrmRMMonthview.Show()
            Else
                objfrmRMMonthview.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Report Manager expense details open a new frmExpense with LoadExpDetail 47 on each click.
    ''' </summary>
    Private Sub tsmiRMExpDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMExpDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmExpenseDetail As New frmExpense
            objfrmExpenseDetail.MdiParent = Me : objfrmExpenseDetail.LoadExpDetail = 47 : objfrmExpenseDetail.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The Report Manager report window is created once in objfrmRMReport, then focused on later
    ''' clicks while the field is set.
    ''' </summary>
    Private Sub tsmiRMReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMReport.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmRMReport) Then
                objfrmRMReport = New frmRMReport : objfrmRMReport.MdiParent = ow_Main : objfrmRMReport.Show()
            Else
                objfrmRMReport.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The Report Manager MIS window follows the same create-or-focus rule with objfrmRMMIS.
    ''' </summary>
    Private Sub tsmiRMMIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRMMIS.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmRMMIS) Then
                objfrmRMMIS = New frmRMMIS : objfrmRMMIS.MdiParent = ow_Main : objfrmRMMIS.Show()
            Else
                objfrmRMMIS.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Adhoc"

    ''' <summary>
    ''' The adhoc timesheet window is single-instance in objfrmAdhocTimeSheet, parented to ow_Main.
    ''' </summary>
    Private Sub tsmiAGTimesheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAGTimesheet.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmAdhocTimeSheet) Then
                objfrmAdhocTimeSheet = New frmAdhocTimesheet : objfrmAdhocTimeSheet.MdiParent = ow_Main : objfrmAdhocTimeSheet.Show()
            Else
                objfrmAdhocTimeSheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The adhoc month view is single-instance in objfrmAdhocMonthView, parented to ow_Main.
    ''' </summary>
    Private Sub tsmiAGMonthview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAGMonthview.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmAdhocMonthView) Then
                objfrmAdhocMonthView = New frmAdhocMonthView : objfrmAdhocMonthView.MdiParent = ow_Main : objfrmAdhocMonthView.Show()
            Else
                objfrmAdhocMonthView.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Master Menu"
    ''' <summary>
    ''' frmParameter is single-instance like the report windows, but its MdiParent is Me rather than
    ''' ow_Main.
    ''' </summary>
    Private Sub tsmiMParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMParameter.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmParameter) Then
                objfrmParameter = New frmParameter : objfrmParameter.MdiParent = Me : objfrmParameter.Show()
            Else
                objfrmParameter.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Declaration, parent, LoadProject 13 and Show share one line. The value still reaches the
    ''' form before Show.
    ''' </summary>
    Private Sub tsmiMProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMProject.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmProject As New frmProject : objfrmProject.MdiParent = Me : objfrmProject.LoadProject = 13 : objfrmProject.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A new frmWork opens on each click with LoadWork 14.
    ''' </summary>
    Private Sub tsmiMWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMWork.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmWork As New frmWork : objfrmWork.MdiParent = Me : objfrmWork.LoadWork = 14 : objfrmWork.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The task master is single-instance through objfrmTask, parented to Me.
    ''' </summary>
    Private Sub tsmiTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTask.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmTask) Then
                objfrmTask = New frmTask : objfrmTask.MdiParent = Me : objfrmTask.Show()
            Else
                objfrmTask.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The subtask master uses objfrmSubTask with the same create-or-focus rule and Me as parent.
    ''' </summary>
    Private Sub tsmiSubTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSubTask.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmSubTask) Then
                objfrmSubTask = New frmSubTask : objfrmSubTask.MdiParent = Me : objfrmSubTask.Show()
            Else
                objfrmSubTask.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' A new frmEmployee opens on each click with LoadEmployee 28, set on the same line before
    ''' Show.
    ''' </summary>
    Private Sub tsmiMEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmEmp As New frmEmployee : objfrmEmp.MdiParent = Me : objfrmEmp.LoadEmployee = 28 : objfrmEmp.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The leave master uses frmLeave, a different class from the frmRequestLeave opened by the
    ''' leave-details items, and keeps a single instance in objfrmLeave.
    ''' </summary>
    Private Sub tsmiMLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMLeave.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmLeave) Then
                objfrmLeave = New frmLeave : objfrmLeave.MdiParent = Me : objfrmLeave.Show()
            Else
                objfrmLeave.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The holiday master is parented to ow_Main, while the other single-instance Master menu forms
    ''' here use Me.
    ''' </summary>
    Private Sub tsmiMHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMHoliday.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmHoliday) Then
                objfrmHoliday = New frmHoliday : objfrmHoliday.MdiParent = ow_Main : objfrmHoliday.Show()
            Else
                objfrmHoliday.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Organization"
    ''' <summary>
    ''' The organization timesheet window is kept in objfrmOrgTimesheet as a
    ''' frmOrganizationTimesheet and created only while that field is Nothing.
    ''' </summary>
    Private Sub tsmiOrgTimesheetDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOrgTimesheetDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmOrgTimesheet) Then
                objfrmOrgTimesheet = New frmOrganizationTimesheet : objfrmOrgTimesheet.MdiParent = ow_Main : objfrmOrgTimesheet.Show()
            Else
                objfrmOrgTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The organization month view is single-instance in objfrmOrgMonthview, parented to ow_Main.
    ''' </summary>
    Private Sub tsmiOrgTimesheetMonthview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOrgTimesheetMonthview.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If IsNothing(objfrmOrgMonthview) Then
                objfrmOrgMonthview = New frmOrganizationMonthview : objfrmOrgMonthview.MdiParent = ow_Main : objfrmOrgMonthview.Show()
            Else
                objfrmOrgMonthview.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Organization expense details open a new frmExpense on each click.
    ''' </summary>
    Private Sub tsmiOrgExpDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOrgExpDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmExpenseDetail As New frmExpense
            ' LoadExpDetail 20 is set before Show, the lowest of the three values this file passes
            ' to frmExpense.
            objfrmExpenseDetail.MdiParent = Me : objfrmExpenseDetail.LoadExpDetail = 20 : objfrmExpenseDetail.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Organization leave details open a new frmRequestLeave on each click.
    ''' </summary>
    Private Sub tsmiOrgLeaveDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOrgLeaveDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objfrmLeaveDetail As New frmRequestLeave
            ' LoadRequestLeave 21 is set before Show, so the form's Load code sees the
            ' organization value rather than 38 or 48.
            objfrmLeaveDetail.MdiParent = Me : objfrmLeaveDetail.LoadRequestLeave = 21 : objfrmLeaveDetail.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
#End Region
End Class
