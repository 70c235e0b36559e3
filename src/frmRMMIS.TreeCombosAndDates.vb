' Runs the reporting-manager MIS screen. It builds the report tree, fills the filter combo boxes
' from database queries, sets the from/to date pickers from the quick-date menus, and exports or
' enlarges the chart. Each tree node's Tag holds an enum value, and later handlers read it to
' decide whether a date filter applies and which report the zoom form shows. The Previous and
' Current menu items write the dates and then call wp_ShowReport, but only when the selected node
' accepts a date filter; the other date items only set the pickers. Each event handler catches
' exceptions and shows them in a message box instead of letting them propagate.
Partial Public Class frmRMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Only read in this file, where it is passed to the zoom dialog, so it must already hold the
    ''' chart's data when Zoom is clicked.
    ''' </summary>
    Dim odt_Table As New DataTable

    ''' <summary>
    ''' Replaces the chart's invalid-data message with centred, bold, grey "No Data.." text.
    ''' Best-fit sizing is turned off so the fixed 12-point font is kept.
    ''' </summary>
    Private Sub ucRMMIS_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucRMMIS.InvalidDataReceived
        Try
            e.Text = "No Data.."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the quick-date menu over the button itself, because the point is relative to btnDates'
    ''' top-left corner rather than to the screen.
    ''' </summary>
    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim p As New Point
            p.X = 2
            p.Y = 2
            cmsQuickDateQ.Show(btnDates, p)
            p = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Both pickers are checked first so that the dates become active filters. The values then come
    ''' from the helper writing its two arguments back, which is why they are passed uninitialised.
    ''' </summary>
    Private Sub tsmiThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtFrom As DateTime
        Dim dtTo As DateTime
        Try
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            wp_GetCurrentWeekDate(dtFrom, dtTo)
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only the picker values change here; their checked state stays as the user or an earlier menu
    ''' item left it. None of these plain menu items runs the report.
    ''' </summary>
    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtFrom As DateTime
        Dim dtTo As DateTime
        Try
            wp_GetLastWeekDate(dtFrom, dtTo)
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern as last week, with the current month's range coming from wp_GetThisMonthDate.
    ''' </summary>
    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtFrom As DateTime
        Dim dtTo As DateTime
        Try
            wp_GetThisMonthDate(dtFrom, dtTo)
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the previous month's range coming from wp_GetLastMonthDate.
    ''' </summary>
    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtFrom As DateTime
        Dim dtTo As DateTime
        Try
            wp_GetLastMonthDate(dtFrom, dtTo)
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the current year's range coming from wp_GetThisYearDate.
    ''' </summary>
    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtFrom As DateTime
        Dim dtTo As DateTime
        Try
            wp_GetThisYearDate(dtFrom, dtTo)
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the previous year's range coming from wp_GetLastYearDate.
    ''' </summary>
    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtFrom As DateTime
        Dim dtTo As DateTime
        Try
            wp_GetLastYearDate(dtFrom, dtTo)
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecking both pickers removes the date bounds rather than setting a wide range, and the
    ''' old values stay in the controls.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the full tree: a root tagged enumMaster.Common, a Timesheet group with Project
    ''' Summary and Task Summary leaves, and an Expense group with a Summary leaf. Only the root and
    ''' group nodes get the bold Verdana font; leaves use the tree's default font. The string given
    ''' to Nodes.Add becomes the node text and is replaced on the next line, so it is not a lookup
    ''' key.
    ''' </summary>
    Private Sub wp_FillTreeView()
        Try
            Dim tvnmain As New TreeNode
            tvnmain = tvRMMIS.Nodes.Add("RMMIS")
            tvnmain.Text = "Reporting Manager MIS"
            tvnmain.Tag = enumMaster.Common
            tvnmain.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tvnChild As New TreeNode

            tvnChild = tvnmain.Nodes.Add("Timesheet")
            tvnChild.Text = "Timesheet"
            ' The group tags enumRMMIS.Timesheet and enumRMMIS.Expense are among the values the
            ' quick-date handlers refuse, so only the leaf nodes accept a date filter.
            tvnChild.Tag = enumRMMIS.Timesheet
            tvnChild.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tvnChild1 As New TreeNode


            tvnChild1 = tvnChild.Nodes.Add("ProjectSummary")
            tvnChild1.Text = "Project Summary"
            tvnChild1.Tag = enumRMMIS.Project


            tvnChild1 = tvnChild.Nodes.Add("ProjectSummary")
            tvnChild1.Text = "Task Summary"
            tvnChild1.Tag = enumRMMIS.tsk

            Dim tvnChild3 As New TreeNode
            tvnChild3 = tvnmain.Nodes.Add("Expense")
            tvnChild3.Text = "Expense"
            tvnChild3.Tag = enumRMMIS.Expense
            tvnChild3.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            Dim tvnChild2 As New TreeNode

            tvnChild1 = tvnChild3.Nodes.Add("ExpenseSummary")
            tvnChild1.Text = "Summary"
            tvnChild1.Tag = enumRMMIS.ExpSummary

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same root and Timesheet group as wp_FillTreeView but leaves out the Expense group
    ''' and its Summary leaf.
    ''' </summary>
    Private Sub wp_FillTreeView_prof()
        Try
            Dim tvnmain As New TreeNode
            tvnmain = tvRMMIS.Nodes.Add("RMMIS")
            tvnmain.Text = "Reporting Manager MIS"
            tvnmain.Tag = enumMaster.Common
            tvnmain.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tvnChild As New TreeNode

            tvnChild = tvnmain.Nodes.Add("Timesheet")
            tvnChild.Text = "Timesheet"
            tvnChild.Tag = enumRMMIS.Timesheet
            tvnChild.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tvnChild1 As New TreeNode


            tvnChild1 = tvnChild.Nodes.Add("ProjectSummary")
            tvnChild1.Text = "Project Summary"
            tvnChild1.Tag = enumRMMIS.Project


            tvnChild1 = tvnChild.Nodes.Add("ProjectSummary")
            tvnChild1.Text = "Task Summary"
            tvnChild1.Tag = enumRMMIS.tsk

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same nodes as wp_FillTreeView_prof: the root plus the Timesheet group with its
    ''' two summary leaves.
    ''' </summary>
    Private Sub wp_FillTreeView_prem()
        Try
            Dim tvnmain As New TreeNode
            tvnmain = tvRMMIS.Nodes.Add("RMMIS")
            tvnmain.Text = "Reporting Manager MIS"
            tvnmain.Tag = enumMaster.Common
            tvnmain.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tvnChild As New TreeNode

            tvnChild = tvnmain.Nodes.Add("Timesheet")
            tvnChild.Text = "Timesheet"
            tvnChild.Tag = enumRMMIS.Timesheet
            tvnChild.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tvnChild1 As New TreeNode


            tvnChild1 = tvnChild.Nodes.Add("ProjectSummary")
            tvnChild1.Text = "Project Summary"
            tvnChild1.Tag = enumRMMIS.Project


            tvnChild1 = tvnChild.Nodes.Add("ProjectSummary")
            tvnChild1.Text = "Task Summary"
            tvnChild1.Tag = enumRMMIS.tsk

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The UNION adds an '&lt;&lt;All&gt;&gt;' row with ID '0'. Because that row is selected once
    ''' per Project row, UNION's duplicate removal collapses it to one row, and an empty Project
    ''' table yields no rows at all. The count check avoids setting SelectedIndex on an empty list,
    ''' which would throw.
    ''' </summary>
    Private Sub wp_FillCboProject()
        Try
            Dim strQuery As String = "SELECT PMID,PMName FROM Project UNION " & _
                                     " SELECT '0','<<All>>' FROM Project  ORDER BY PMName"
            cboProject.DataSource = clsDataStore.Access.FillStatement(strQuery)
            cboProject.DisplayMember = "PMName"
            cboProject.ValueMember = "PMID"
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillCboTask()
        Try
            ' The LEFT JOIN keeps EmployeeTask rows that have no matching Task, giving them a null
            ' name. The column names come from the first SELECT, which is why the display and
            ' value members are tsName and tsID.
            Dim strQuery As String = "SELECT EmployeeTask.tsID, Task.tsName FROM EmployeeTask " & _
                                     " LEFT JOIN Task ON EmployeeTask.tsID = Task.tsID UNION " & _
                                     " SELECT '0','<<All>>' FROM EmployeeTask  ORDER BY Task.tsName"
            ' Binding to cboProject replaces the project list and its display and value members
            ' with the task columns.
            cboProject.DataSource = clsDataStore.Access.FillStatement(strQuery)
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
            ' Only child rows whose parent id equals enumAdminMaster.ExpenseHeadType are listed.
            ' The '<<All>>' row has no such filter, so it appears whenever usrChild has any row.
            Dim strQuery As String = "SELECT usrChild.usrcID, usrChild.usrcName FROM usrChild WHERE usrpID = " & enumAdminMaster.ExpenseHeadType & " UNION " & _
                                     " SELECT '0','<<All>>'  FROM usrChild  ORDER BY usrChild.usrcName"
            ' Also binds to cboProject, replacing whichever list was there before.
            cboProject.DataSource = clsDataStore.Access.FillStatement(strQuery)
            cboProject.DisplayMember = "usrcName"
            cboProject.ValueMember = "usrcID"
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillCboEmployee()
        Try
            ' Lists only employees whose reporting-manager column equals ObjectForm.gl_EmpID. The
            ' '<<All>>' row comes from the whole Employee table, so it still appears when nobody
            ' reports to this id.
            Dim strQuery As String = "SELECT empID,empName FROM Employee WHERE empReportingMngr_empID = " & ObjectForm.gl_EmpID & " UNION " & _
                                     " SELECT '0','<<All>>'  FROM Employee  ORDER BY empName"
            cboEmployee.DataSource = clsDataStore.Access.FillStatement(strQuery)
            cboEmployee.DisplayMember = "empName"
            cboEmployee.ValueMember = "empID"
            If cboEmployee.Items.Count > 0 Then
                cboEmployee.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' Passes the RMMIS module id and wb_Export to the shared rights check.
            gp_CheckModuleRights(ModuleMaster.RMMIS, wb_Export)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub tsbZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' If no node is selected, reading Tag throws, and the catch below shows the message.
            Dim PID As String = tvRMMIS.SelectedNode.Tag

            ' The string tag is compared numerically, so a node tagged 0 opens nothing.
            If PID <> 0 Then
                Dim frmZoom As New frmMISEnlarge
                frmZoom.LoadType = "My"
                frmZoom.pCanExportToPng = tsbExportToPng.Enabled
                frmZoom.pTitle = lblGrdName.Text
                frmZoom.DataTable = odt_Table
                frmZoom.Tags = PID
                ' The zoom form gets the export permission, title, shared table and report tag
                ' before opening. It is disposed explicitly because a form shown with ShowDialog
                ' is hidden, not disposed, when it closes.
                frmZoom.ShowDialog()
                frmZoom.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbExportToPng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToPng.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_ExportToPng has its own catch, so this outer one only guards the call itself.
            wp_ExportToPng()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ExportToPng()
        Try
            sfd_MIS.Filter = "PNG (*.png)|*.png"
            If sfd_MIS.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Works on a clone so that making white pixels transparent does not alter the
                ' chart's own image. Using disposes the copy once it is saved.
                Using bmp As Bitmap = CType(ucRMMIS.Image.Clone(), Bitmap)
                    ' White pixels become transparent in the saved PNG, for example the chart's
                    ' white background.
                    bmp.MakeTransparent(Color.White)
                    bmp.Save(sfd_MIS.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End Using
                MsgBox("MIS Save Sucessfully! FileName : - " & sfd_MIS.FileName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
                ' Runs only after a successful save; cancelling the dialog skips both the message
                ' and opening the file.
                wp_openimage(sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' With UseShellExecute on, Windows opens the file in the program associated with its extension
    ''' and is asked to maximise the window. Process.Start can return Nothing, which VB's Using
    ''' accepts without calling Dispose. The separate mProces object is never started and is only
    ''' disposed.
    ''' </summary>
    Private Sub wp_openimage(ByVal File As String)
        Try
            Dim mProces As New Process
            Dim mInfo As New ProcessStartInfo
            mInfo.FileName = File
            mInfo.UseShellExecute = True
            mInfo.WindowStyle = ProcessWindowStyle.Maximized
            mProces.StartInfo = mInfo
            Using mStarted As Process = Process.Start(mInfo)
            End Using
            mProces.Dispose()
            mInfo = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call. 

        tsRMMIS.Renderer = New ClsToolbarRenderer
        ' The two context menus get the same renderer class as the toolbar; this must come after
        ' InitializeComponent, which creates them.
        cmsDateFilter.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer

    End Sub
    ''' <summary>
    ''' The range comes from clsApp.DatePeriod and is written to both pickers before any check, so
    ''' the pickers keep it even when the report is refused. Exit Try skips wp_ShowReport and goes
    ''' straight to the cursor reset.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        Dim dtFrom As Date
        Dim dtTo As Date
        Me.Cursor = Cursors.WaitCursor
        Try

            clsApp.DatePeriod.Previous.Week(dtFrom, dtTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try

            Else
                Dim id As Object = tvRMMIS.SelectedNode.Tag
                ' The tag is compared as a late-bound Object. The root and group tags are refused,
                ' and so is enumRMMIS.Leave, which no tree built here uses. Example: with the
                ' Timesheet group selected, the message appears and no report runs; with Project
                ' Summary selected, wp_ShowReport runs.
                If id = enumMaster.Common OrElse id = enumRMMIS.Timesheet OrElse id = enumRMMIS.Expense OrElse id = enumRMMIS.Leave Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If

            End If
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as the previous-week item, using the range from clsApp.DatePeriod.Previous.Month.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Dim dtFrom As Date
        Dim dtTo As Date
        Me.Cursor = Cursors.WaitCursor
        Try

            clsApp.DatePeriod.Previous.Month(dtFrom, dtTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            Else
                Dim id As Object = tvRMMIS.SelectedNode.Tag
                If id = enumMaster.Common OrElse id = enumRMMIS.Timesheet OrElse id = enumRMMIS.Expense OrElse id = enumRMMIS.Leave Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If
            End If
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow, using the range from clsApp.DatePeriod.Previous.Year.
    ''' </summary>
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Dim dtFrom As Date
        Dim dtTo As Date
        Me.Cursor = Cursors.WaitCursor
        Try

            clsApp.DatePeriod.Previous.Year(dtFrom, dtTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            Else
                Dim id As Object = tvRMMIS.SelectedNode.Tag
                If id = enumMaster.Common OrElse id = enumRMMIS.Timesheet OrElse id = enumRMMIS.Expense OrElse id = enumRMMIS.Leave Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If
            End If
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow, with both dates coming from clsApp.DatePeriod.Current.Today.
    ''' </summary>
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Dim dtFrom As Date
        Dim dtTo As Date
        Me.Cursor = Cursors.WaitCursor
        Try

            clsApp.DatePeriod.Current.Today(dtFrom, dtTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = dtFrom
            dtpToDate.Value = dtTo
            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try

            Else
                Dim id As Object = tvRMMIS.SelectedNode.Tag
                If id = enumMaster.Common OrElse id = enumRMMIS.Timesheet OrElse id = enumRMMIS.Expense OrElse id = enumRMMIS.Leave Then
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try
                End If
            End If
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
