Imports System.IO
Imports System.Net
''' <summary>
''' The expense form's load, its buttons and menus, and the IMaster members that read and change a
''' saved expense. An expense's detail lines, links and attachments are kept in tables until the
''' save; a line removed before the save is only flagged IsDeleted.
''' </summary>
Partial Public Class frmExpense

    Dim wpt_DragOffset As Point

#Region " Form events "

    ''' <summary>
    ''' The combos are filled before the list, and wp_FillDetails runs before wp_Clear and wp_Fill.
    ''' That builds the four tab tables and binds their grids early, so odt_ExpDetail already exists
    ''' when a total is worked out from it.
    ''' </summary>
    Private Sub frmExpense_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            tsExpense.Renderer = New ClsToolbarRenderer
            ' Each of the four context menus gets its own renderer instance, so the toolbar and
            ' the menus are drawn the same way.
            For Each lo_Menu As ContextMenuStrip In New ContextMenuStrip() {cmsExpenseDetails, cmsLink, cmsAttachment, cmsAttachmentS}
                lo_Menu.Renderer = New ClsToolbarRenderer
            Next
            ' The manager and organization views show whose expense is open.
            lblEmployee.Visible = wl_ModID <> eModules.My_Expense_Detail
            ' The name box is shown or hidden together with its label, so both appear only in the
            ' manager and organization views.
            txtEmpName.Visible = lblEmployee.Visible
            wp_SetICon()
            wp_FillCboProject()
            wp_FillCboTask()
            wp_FillCboSearch()
            wp_FillDetails()
            wp_Clear()
            wp_Fill()
        Catch ex As Exception
            ' An error here is only shown: the form still opens, with whatever was filled before
            ' the failing step.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmExpense_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timesheet keeps the one expense form it opened; the menus open theirs anew.
        If ObjectForm.objfrmExpense Is Me Then ObjectForm.objfrmExpense = Nothing
    End Sub

#End Region

#Region " IMaster "

    ''' <summary>
    ''' Writes the open expense back: its header, then its detail lines and links anew, then the
    ''' attachments added (their files copied or uploaded) and removed since it was opened.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        ' One transaction covers the header update, the rewrite of lines and links, and the
        ' attachment rows. The file copies, uploads and deletes run inside the same Try, so an
        ' exception from any of them rolls back the database work; files already copied, uploaded
        ' or removed stay that way.
        Dim owl_Trans As New clsDataStore.Access.Transaction()
        Try
            owl_Trans.BeginTransaction()
            ' Dates are passed as yyyy-MM-dd text. wf_Value gives 0 for a combo with nothing
            ' chosen, and that 0 is what gets stored. The total is the wd_TotAmt last worked out
            ' by wp_TotalAmount, so it matches the lines that are not flagged.
            owl_Trans.UpdateStatement("UPDATE Expense SET expDate = @p0, expDescription = @p1, expTotalAmount = @p2, pmID = @p3, wmID = @p4, tsID = @p5, stsID = @p6 WHERE expID = @p7",
                                      Format(dtpExpDate.Value.Date, "yyyy-MM-dd"), Trim(txtNote.Text), wd_TotAmt, wf_Value(cboProject), wf_Value(cboWork), wf_Value(cboTask), wf_Value(cboSubtask), wl_ExpID)
            ' Detail lines are not updated in place: all of them are deleted and the unflagged
            ' ones are inserted again. Lines flagged IsDeleted simply drop out, and the rows get
            ' new ids on each save.
            owl_Trans.DeleteStatement("DELETE FROM ExpenseDetail WHERE expID = @p0", wl_ExpID)
            ' The Select also returns rows added in the table since the expense was opened,
            ' because those rows start with IsDeleted False.
            For Each ldr_Row As DataRow In odt_ExpDetail.Select("IsDeleted = False")
                owl_Trans.InsertStatement("INSERT INTO ExpenseDetail(expID,exdType_usrcID,exdDescription,exdAmount) VALUES(@p0,@p1,@p2,@p3)",
                                          wl_ExpID, ldr_Row("exdType_usrcID"), ldr_Row("exdDescription"), ldr_Row("exdAmount"))
            Next
            ' Links follow the same delete-and-reinsert pattern as the detail lines, so only
            ' unflagged links survive the save.
            owl_Trans.DeleteStatement("DELETE FROM LinkExpense WHERE expID = @p0", wl_ExpID)
            For Each ldr_Row As DataRow In odt_ExpLink.Select("IsDeleted = False")
                owl_Trans.InsertStatement("INSERT INTO LinkExpense(expID,lexFilePath,lexFileName,lexNotes) VALUES(@p0,@p1,@p2,@p3)",
                                          wl_ExpID, ldr_Row("lexFilePath"), ldr_Row("lexFileName"), ldr_Row("lexNotes"))
            Next
            ' A row without an id was added since the expense was opened.
            For Each ldr_Row As DataRow In odt_ExpAttmnt.Rows
                ' There are four cases. New and kept means insert and copy the file. Saved and
                ' flagged means delete the row and its file. New and flagged is skipped, since it
                ' never reached the database. Saved and kept is left as it is.
                If IsDBNull(ldr_Row("aexID")) AndAlso ldr_Row("IsDeleted") = False Then
                    owl_Trans.InsertStatement("INSERT INTO AttachmentExpense(expID,aexFileName,aexNotes) VALUES(@p0,@p1,@p2)", wl_ExpID, ldr_Row("aexFileName"), ldr_Row("aexNotes"))
                    ' wp_DMS takes no arguments and reads ws_FileName and ws_FileFrom, so both
                    ' must be set for this row just before the call.
                    ws_FileName = ldr_Row("aexFileName")
                    ws_FileFrom = ldr_Row("aexFilePath")
                    wp_DMS()
                ElseIf Not IsDBNull(ldr_Row("aexID")) AndAlso ldr_Row("IsDeleted") = True Then
                    owl_Trans.DeleteStatement("DELETE FROM AttachmentExpense WHERE aexID = @p0", ldr_Row("aexID"))
                    ' The stored copy is looked up by aexFileName inside the expense's DMS folder,
                    ' which is the same name wp_DMS copied it under.
                    File.Delete(wf_DMSFolder() & "\" & ldr_Row("aexFileName"))
                End If
            Next
            For Each ldr_Row As DataRow In odt_FTP.Rows
                ' The FTP attachments follow the same four cases as the DMS ones, with fexID
                ' marking rows already saved.
                If IsDBNull(ldr_Row("fexID")) AndAlso ldr_Row("IsDeleted") = False Then
                    ' Only the file name part of fexFileName is stored; the full local path in
                    ' fexFilePath is what gets uploaded.
                    owl_Trans.InsertStatement("INSERT INTO FtpExpense(expID,fexFileName,fexNotes,fexFilesize) VALUES(@p0,@p1,@p2,@p3)",
                                              wl_ExpID, Path.GetFileName(ldr_Row("fexFileName")), ldr_Row("fexNotes"), ldr_Row("fexFilesize"))
                    wp_Upload_File_On_FTP(ldr_Row("fexFilePath"))
                ElseIf Not IsDBNull(ldr_Row("fexID")) AndAlso ldr_Row("IsDeleted") = True Then
                    owl_Trans.DeleteStatement("DELETE FROM FtpExpense WHERE fexID = @p0", ldr_Row("fexID"))
                    ' The server file is addressed by the stored name under the expense's FTP
                    ' folder, which is the name wp_Upload_File_On_FTP gave it.
                    wp_FtpRequest(wf_FtpFolder() & "/" & ldr_Row("fexFileName"), WebRequestMethods.Ftp.DeleteFile)
                End If
            Next
            ' The commit comes only after all file work has succeeded, so "Record Saved!" means
            ' both the database and the files were handled.
            owl_Trans.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' On any failure the database changes are undone and the message shown. The caller,
            ' btnSave_Click, still clears and reloads the form afterwards.
            owl_Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        ' Lists the expenses of the current view with no search conditions.
        wp_Search(False)
    End Sub

    ''' <summary>
    ''' Opens the expense wl_ExpID: its header into the controls and its lines into the tabs.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Try
            ' The LEFT JOIN keeps the expense even when its employee row is missing; empName is
            ' then DBNull and shows as empty.
            Dim ldt_Expense As DataTable = clsDataStore.Access.FillStatement("SELECT expDate, expDescription, Expense.pmID, wmID, tsID, stsID, expStatus_syscID, Expense.empID, empName " &
                                                                             "FROM Expense LEFT JOIN Employee ON Employee.empID = Expense.empID WHERE expID = @p0", wl_ExpID)
            ' With no matching row, the controls keep whatever wp_Clear left in them.
            If ldt_Expense.Rows.Count = 0 Then Exit Sub
            With ldt_Expense.Rows(0)
                dtpExpDate.Value = CDate(.Item("expDate"))
                ' Appending "" turns a DBNull description into an empty string instead of failing
                ' the assignment.
                txtNote.Text = .Item("expDescription") & ""
                ' The views of other people's expenses list the expense's own project and task.
                If wl_ModID <> eModules.My_Expense_Detail Then
                    ' The combo is cut down to this one project and this one task, so they can be
                    ' shown even when the viewer's own lists would not contain them.
                    cboProject.DataSource = clsDataStore.Access.FillStatement("SELECT PMID, PMName FROM Project WHERE PMID = @p0", .Item("pmID"))
                    cboTask.DataSource = clsDataStore.Access.FillStatement("SELECT tsID, tsName FROM Task WHERE tsID = @p0", .Item("tsID"))
                End If
                ' Choosing the project fills the work list, and the task the subtask list.
                cboProject.SelectedValue = .Item("pmID")
                ' This works only because setting the project raised SelectedIndexChanged, which
                ' refilled the work list for that project just before.
                cboWork.SelectedValue = .Item("wmID")
                cboTask.SelectedValue = .Item("tsID")
                ' SelectionChangeCommitted fires only on a user's choice, not when SelectedValue
                ' is set in code, so the subtask list must be filled here before stsID is set.
                wp_FillCboSubTask()
                cboSubtask.SelectedValue = .Item("stsID")
                ' The status and the employee id are kept in fields for use outside the controls.
                wl_Status = .Item("expStatus_syscID")
                wl_EmpID = .Item("empID")
                txtEmpName.Text = .Item("empName") & ""
            End With
            ' wp_FillDetails reads the lines, links and attachments of the wl_ExpID set by the
            ' caller.
            wp_FillDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Lists "

    ''' <summary>
    ''' The SELECT of the listed expenses: the user's own, those of the employees reporting to the
    ''' user (47), those of the user's projects (37) or all (20). Values go into Values as @p0...
    ''' </summary>
    Private Function wf_ModeQuery(ByVal Fields As String, ByVal Values As List(Of Object)) As String
        ' "WHERE 1 = 1" lets every later condition start with " AND ". The nested parentheses are
        ' the form Access SQL needs for more than one join.
        Dim ls_SQL As String = "SELECT " & Fields & " FROM ((Expense LEFT JOIN Employee ON Employee.empID = Expense.empID)" &
                               " LEFT JOIN Project ON Project.PMID = Expense.pmID) LEFT JOIN sysChild ON sysChild.syscID = Expense.expStatus_syscID WHERE 1 = 1"
        Select Case wl_ModID
            ' The view decides the first condition, and its value becomes @p0 in Values. The
            ' organization view adds nothing and so lists every expense, while the own view and
            ' any other value filter by the user's employee id.
            Case eModules.ReportingManager_Expense_Details
                ls_SQL &= wf_Condition("Employee.empReportingMngr_empID =", gl_EmpID, Values)
            Case eModules.ProjectManager_Expense_Details
                ls_SQL &= wf_Condition("Project.empID =", gl_EmpID, Values)
            Case eModules.Organization_Expense_Details
            Case Else
                ls_SQL &= wf_Condition("Expense.empID =", gl_EmpID, Values)
        End Select
        Return ls_SQL
    End Function

    Private Function wf_Condition(ByVal Test As String, ByVal Value As Object, ByVal Values As List(Of Object)) As String
        ' Values are numbered by their place in the list, so the text and the parameter array stay
        ' in step. For example, with Values empty, ("Expense.empID =", 5) adds 5 and returns " AND
        ' Expense.empID = @p0"; the next call returns "@p1".
        Values.Add(Value)
        Return " AND " & Test & " @p" & (Values.Count - 1)
    End Function

    ''' <summary>
    ''' Lists the expenses; with Filter, only those the search box asks for.
    ''' </summary>
    Private Sub wp_Search(ByVal Filter As Boolean)
        ' A fresh list for each search makes the numbering start again at @p0.
        Dim lcol_Values As New List(Of Object)
        Try
            Dim ls_SQL As String = wf_ModeQuery("Expense.expID, expDate, empName, PMName, expTotalAmount, syscName, expDescription", lcol_Values)
            If Filter Then
                ' The checkbox of each date picker turns its bound on. yyyy-MM-dd text keeps the
                ' comparison in date order. In the own view with only a from date, @p0 is the
                ' user's id and @p1 the date.
                If dtpSExpFromDate.Checked Then ls_SQL &= wf_Condition("expDate >=", Format(dtpSExpFromDate.Value.Date, "yyyy-MM-dd"), lcol_Values)
                If dtpSToDate.Checked Then ls_SQL &= wf_Condition("expDate <=", Format(dtpSToDate.Value.Date, "yyyy-MM-dd"), lcol_Values)
                ' SelectedValue is Nothing while SelectedIndex is -1, which is how
                ' wp_FillCboSearch leaves both combos, so an untouched combo adds no condition.
                If cboStatus.SelectedValue IsNot Nothing Then ls_SQL &= wf_Condition("Expense.expStatus_syscID =", cboStatus.SelectedValue, lcol_Values)
                If cboSEmployee.SelectedValue IsNot Nothing Then ls_SQL &= wf_Condition("Expense.empID =", cboSEmployee.SelectedValue, lcol_Values)
            End If
            ' The headers are stored in the Tag before binding so that DataBindingComplete can
            ' name the columns; the empty first header hides expID.
            grdExpense.Tag = New String() {"", "Date", "Employee", "Project", "Amount", "Status", "Notes"}
            grdExpense.DataSource = clsDataStore.Access.FillStatement(ls_SQL & " ORDER BY expDate", lcol_Values.ToArray())
            ' ClearSelection keeps the grid from showing its first row as selected, since
            ' selection only opens an expense through CellClick.
            grdExpense.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillCboSearch()
        Dim lcol_Values As New List(Of Object)
        ' The display and value members are set before the data source, so the bound items show
        ' names and return ids.
        cboSEmployee.DisplayMember = "empName"
        cboSEmployee.ValueMember = "empID"
        ' The same view query with DISTINCT lists only employees who have expenses in this view;
        ' in the own view that is just the user.
        cboSEmployee.DataSource = clsDataStore.Access.FillStatement(wf_ModeQuery("DISTINCT Expense.empID, empName", lcol_Values) & " ORDER BY empName", lcol_Values.ToArray())
        ' Leaving both combos with no selection means a search does not filter by employee or
        ' status until one is chosen.
        cboSEmployee.SelectedIndex = -1
        cboStatus.DisplayMember = "syscName"
        cboStatus.ValueMember = "syscID"
        ' The statuses are the sysChild rows under the Status parent.
        cboStatus.DataSource = clsDataStore.Access.FillStatement("SELECT syscID, syscName FROM sysChild WHERE syspID = @p0", eSysParent.Status)
        cboStatus.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Reads the detail lines, links and attachments of wl_ExpID (none for a new expense) into the
    ''' tables the tabs show, and works out the total.
    ''' </summary>
    Private Sub wp_FillDetails()
        ' Empty headers hide exdID and exdType_usrcID; the type's name is shown through the
        ' usrChild join instead.
        odt_ExpDetail = wf_Table("SELECT exdID, exdType_usrcID, usrcName, exdDescription, exdAmount FROM ExpenseDetail LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID WHERE expID = @p0",
                                 grdExpDetails, Nothing, "", "", "Expense Type", "Description", "Amount")
        odt_ExpLink = wf_Table("SELECT lexID, lexFileName, lexFilePath, lexNotes FROM LinkExpense WHERE expID = @p0", grdExpLink, Nothing, "", "File Name", "Path", "Notes")
        ' aexFilePath and fexFilePath are columns that exist only in the table. They hold the
        ' local path of attachments added before the save.
        odt_ExpAttmnt = wf_Table("SELECT aexID, aexFileName, aexNotes FROM AttachmentExpense WHERE expID = @p0", grdExpAttchment, "aexFilePath", "", "File Name", "Notes")
        odt_FTP = wf_Table("SELECT fexID, fexFileName, fexNotes, fexFilesize FROM FtpExpense WHERE expID = @p0", grdFTP, "fexFilePath", "", "File Name", "Notes", "Size (KB)")
        ' The total is worked out again because odt_ExpDetail has just been replaced.
        wp_TotalAmount()
    End Sub

    ''' <summary>
    ''' FilePathColumn, when given, holds where an attachment added before the save is on disk.
    ''' </summary>
    Private Function wf_Table(ByVal SQL As String, ByVal Grid As DataGridView, ByVal FilePathColumn As String, ByVal ParamArray Headers() As String) As DataTable
        ' The single parameter @p0 is always wl_ExpID.
        Dim ldt_Table As DataTable = clsDataStore.Access.FillStatement(SQL, wl_ExpID)
        ' The False default means rows added through the dialogs or NewRow start undeleted, which
        ' the "IsDeleted = False" filters in the view, Select and Compute rely on.
        ldt_Table.Columns.Add(New DataColumn("IsDeleted", GetType(Boolean)) With {.DefaultValue = False})
        ' The column goes after the query's columns and IsDeleted, past the last header, so
        ' wp_SetColumns hides it. For the DMS attachments, the headers "", "File Name", "Notes"
        ' hide aexID, IsDeleted and aexFilePath.
        If FilePathColumn IsNot Nothing Then ldt_Table.Columns.Add(FilePathColumn, GetType(String))
        ' Flagged rows drop out of the grid but stay in the table, where wp_Edit still finds them
        ' to delete what was saved.
        ldt_Table.DefaultView.RowFilter = "IsDeleted = False"
        Grid.Tag = Headers
        ' The grid is bound to the view rather than the table, which is why wf_SelectedRow gets
        ' DataRowView items.
        Grid.DataSource = ldt_Table.DefaultView
        Return ldt_Table
    End Function

    ''' <summary>
    ''' A grid makes its columns anew when it is bound again (as when its tab comes up), so their
    ''' headers (kept in the grid's Tag) are given after each binding.
    ''' </summary>
    Private Sub grdExpense_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles grdExpense.DataBindingComplete, grdExpDetails.DataBindingComplete, grdExpLink.DataBindingComplete, grdExpAttchment.DataBindingComplete, grdFTP.DataBindingComplete
        ' One handler serves all five grids; a grid whose Tag is Nothing keeps the columns it
        ' generated.
        Dim lo_Grid As DataGridView = CType(sender, DataGridView)
        If lo_Grid.Tag IsNot Nothing Then wp_SetColumns(lo_Grid, CType(lo_Grid.Tag, String()))
    End Sub

    ''' <summary>
    ''' Gives the grid's columns their headers in order; a column with no header (or past the last)
    ''' is hidden.
    ''' </summary>
    Private Sub wp_SetColumns(ByVal Grid As DataGridView, ByVal ParamArray Headers() As String)
        ' With the detail headers "", "", "Expense Type", "Description", "Amount": columns 0 and 1
        ' are hidden, 2 to 4 are named, and IsDeleted at 5 is past the end and hidden.
        For li_Col As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(li_Col).Visible = li_Col < Headers.Length AndAlso Headers(li_Col) <> ""
            If Grid.Columns(li_Col).Visible Then Grid.Columns(li_Col).HeaderText = Headers(li_Col)
        Next
    End Sub

    Private Sub wp_TotalAmount()
        ' Compute returns DBNull when no row passes the filter, such as an expense with no lines
        ' or with all of them flagged.
        Dim lo_Sum As Object = odt_ExpDetail.Compute("SUM(exdAmount)", "IsDeleted = False")
        wd_TotAmt = If(IsDBNull(lo_Sum), 0, CDbl(lo_Sum))
        ' With lines of 12.5 and 7.5 where the second is flagged, the sum is 12.5 and the label
        ' reads "Total Amount : 12.5".
        lblTotalAmount.Text = "Total Amount : " & wd_TotAmt
    End Sub

    ''' <summary>
    ''' The row of the grid's current line, or Nothing (and the message on the grid) when none.
    ''' </summary>
    Private Function wf_SelectedRow(ByVal Grid As DataGridView, ByVal Message As String) As DataRow
        ' CurrentRow is Nothing when the grid shows no rows, which includes a tab where every line
        ' has been flagged.
        If Grid.CurrentRow Is Nothing Then
            epExpense.SetError(Grid, Message)
            Return Nothing
        End If
        ' Any earlier error mark left on the grid is cleared once a row is found.
        epExpense.SetError(Grid, "")
        ' The returned row is the table's own row, so setting IsDeleted on it is seen by the view,
        ' by Compute and by wp_Edit.
        Return CType(Grid.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    Private Function wf_Value(ByVal Combo As ComboBox) As Long
        ' No selection gives 0, and 0 is what gets saved and used in the work and subtask queries.
        Return If(Combo.SelectedValue Is Nothing, 0, CLng(Combo.SelectedValue))
    End Function

#End Region

#Region " Project, work, task and subtask "

    ''' <summary>
    ''' Editions 1, 2, 6 and 8 list every active project, the others the employee's own, as the
    ''' timesheet does; the same goes for tasks (edition 6 lists the employee's).
    ''' </summary>
    Private Sub wp_FillCboProject()
        cboProject.DisplayMember = "PMName"
        cboProject.ValueMember = "PMID"
        ' Lite, Standard, MyEdition and Basic list every active project; other editions go through
        ' EmployeeProject for the user.
        Select Case lg_Edition
            Case eEdition.Lite, eEdition.Standard, eEdition.MyEdition, eEdition.Basic
                cboProject.DataSource = clsDataStore.Access.FillStatement("SELECT PMID, PMName FROM Project WHERE PMIsActive = @p0 ORDER BY PMName", True)
            Case Else
                cboProject.DataSource = clsDataStore.Access.FillStatement("SELECT Project.PMID, PMName FROM EmployeeProject LEFT JOIN Project ON EmployeeProject.pmID = Project.PMID WHERE EmployeeProject.empID = @p0 AND PMIsActive = @p1 ORDER BY PMName", gl_EmpID, True)
        End Select
        ' When the index changes, this raises SelectedIndexChanged, so the work list is refilled
        ' for no project, that is for PMID 0.
        cboProject.SelectedIndex = -1
    End Sub

    Private Sub wp_FillCboWork()
        cboWork.DisplayMember = "WMName"
        cboWork.ValueMember = "WMID"
        ' The list depends on the project chosen at the time of the call, which is why both the
        ' project change and the refresh button call it.
        cboWork.DataSource = clsDataStore.Access.FillStatement("SELECT WMID, WMName FROM [Work] WHERE PMID = @p0 AND WMIsActive = @p1 ORDER BY WMName", wf_Value(cboProject), True)
        cboWork.SelectedIndex = -1
    End Sub

    Private Sub wp_FillCboTask()
        cboTask.DisplayMember = "tsName"
        cboTask.ValueMember = "tsID"
        Select Case lg_Edition
            ' Unlike the project list, MyEdition falls to the per-employee task list here.
            Case eEdition.Lite, eEdition.Standard, eEdition.Basic
                cboTask.DataSource = clsDataStore.Access.FillStatement("SELECT tsID, tsName FROM Task WHERE tsIsActive = @p0 ORDER BY tsName", True)
            Case Else
                cboTask.DataSource = clsDataStore.Access.FillStatement("SELECT Task.tsID, tsName FROM EmployeeTask LEFT JOIN Task ON EmployeeTask.tsID = Task.tsID WHERE EmployeeTask.empID = @p0 AND tsIsActive = @p1 ORDER BY tsName", gl_EmpID, True)
        End Select
        cboTask.SelectedIndex = -1
    End Sub

    Private Sub wp_FillCboSubTask()
        cboSubtask.DisplayMember = "stsName"
        cboSubtask.ValueMember = "stsID"
        ' Subtasks are those of the task currently chosen; with none chosen the query uses tsID 0.
        cboSubtask.DataSource = clsDataStore.Access.FillStatement("SELECT stsID, stsName FROM SubTask WHERE tsID = @p0 AND stsIsActive = @p1 ORDER BY stsName", wf_Value(cboTask), True)
        cboSubtask.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' This also fires when code changes the project, which wp_Retrieve and wp_FillCboProject
    ''' depend on to refill the work list.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        Try
            wp_FillCboWork()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' This fires only for a user's pick, so code that sets the task must call wp_FillCboSubTask
    ''' itself.
    ''' </summary>
    Private Sub cboTask_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTask.SelectionChangeCommitted
        Try
            wp_FillCboSubTask()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnAddProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddProject.Click
        Try
            ' The project form opens as a non-modal MDI child. Projects added there appear here
            ' only after the refresh button.
            Dim lfrm_Project As New frmProject
            lfrm_Project.MdiParent = ow_Main
            lfrm_Project.LoadProject = eModules.Organization_Master_Project
            lfrm_Project.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnAddWork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddWork.Click
        Try
            Dim lfrm_Work As New frmWork
            lfrm_Work.MdiParent = ow_Main
            lfrm_Work.LoadWork = eModules.Organization_Master_Work
            lfrm_Work.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnRefProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefProject.Click
        Try
            ' A refresh leaves no project chosen, and through SelectedIndexChanged that also
            ' resets the work list.
            wp_FillCboProject()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnRefWork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefWork.Click
        Try
            wp_FillCboWork()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Toolbar and list "

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' wp_Clear sets the form back to an empty expense; clearing the list selection keeps a
            ' highlighted row from suggesting otherwise.
            wp_Clear()
            grdExpense.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The cursor is put back after the Try, so it returns to normal even when an error was
        ' caught.
        Cursor = Cursors.WaitCursor
        Try
            If IMaster_wf_Isvalid() Then
                ' An id of 0 marks an expense that has not been saved yet, which CellClick
                ' replaces with the clicked row's id.
                If wl_ExpID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' The form is cleared and the list reloaded even when wp_Edit reported an error,
                ' because wp_Edit catches its own exceptions.
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdExpense_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdExpense.CellClick
        Try
            ' A RowIndex of -1 is a click on the header row, which opens nothing.
            If grdExpense.RowCount > 0 AndAlso e.RowIndex >= 0 Then
                ' wp_Clear empties wl_ExpID, so the id is read after it.
                wp_Clear()
                ' The id is read by column name, which works even though the expID column is
                ' hidden.
                wl_ExpID = CLng(grdExpense.Item("expID", e.RowIndex).Value)
                wp_Retrieve()
                ' On load, toolbar item 2 follows the add right. Once a saved expense is open it
                ' follows the modify right, except when gl_ProfileID is -1.
                If gl_ProfileID <> -1 Then tsExpense.Items(2).Enabled = wb_Modify
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' New and Save follow the add right, Delete the delete right. Expenses are recorded by their
    ''' own employee: the manager and organization views only show them.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' Whatever the module rights give, the manager and organization views end up with all
            ' three rights False.
            gp_CheckModuleRights(wl_ModID, wb_Add, wb_Modify, wb_Delete)
            If wl_ModID <> eModules.My_Expense_Detail Then
                wb_Add = False
                wb_Modify = False
                wb_Delete = False
            End If
            ' Items 0 and 2 follow the add right and item 4 the delete right; the items between
            ' them are left as they are.
            tsExpense.Items(0).Enabled = wb_Add
            tsExpense.Items(2).Enabled = wb_Add
            tsExpense.Items(4).Enabled = wb_Delete
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Search "

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            ' The button toggles the search box; the focus and position are set only when it
            ' opens.
            grpsearch.Visible = Not grpsearch.Visible
            If grpsearch.Visible Then
                grpsearch.Expanded = True
                ' The box opens 750 pixels left of the toolbar's right edge and 10 pixels below
                ' its top.
                grpsearch.Location = New System.Drawing.Point(tsExpense.Right - 750, tsExpense.Top + 10)
                grpsearch.BringToFront()
                dtpSExpFromDate.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        wp_Search(True)
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        ' Show All reloads the unfiltered list but leaves the search fields as they were set.
        wp_Fill()
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        grpsearch.Visible = False
    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        ' The press point is kept relative to the box, which is what MouseMove compares against.
        If e.Button = Windows.Forms.MouseButtons.Left Then wpt_DragOffset = e.Location
    End Sub

    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        ' The box follows the pointer, keeping the pressed point under it.
        If e.Button = Windows.Forms.MouseButtons.Left Then grpsearch.Location += (e.Location - wpt_DragOffset)
    End Sub

#End Region

#Region " Expense details "

    Private Sub btnMnuExpenseDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuExpenseDetails.Click, btnMnuLink.Click, btnMnuAttachment.Click, btnMnuAttachmentS.Click
        ' Each tab's menu button carries its tab's menu.
        Dim lo_Button As Button = CType(sender, Button)
        ' The menu opens 10 pixels right and 15 pixels down from the button's corner.
        lo_Button.ContextMenuStrip.Show(lo_Button, 10, 15)
    End Sub

    Private Sub grdExpDetails_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdExpDetails.MouseDown, grdExpLink.MouseDown, grdExpAttchment.MouseDown, grdFTP.MouseDown
        ' Only the right button opens a menu; other presses leave selection to the grid.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' Each grid picks the menu of its own tab; the details menu is the default when none of
        ' the other grids matches.
        Dim lo_Menu As ContextMenuStrip = cmsExpenseDetails
        If sender Is grdExpLink Then lo_Menu = cmsLink
        If sender Is grdExpAttchment Then lo_Menu = cmsAttachment
        If sender Is grdFTP Then lo_Menu = cmsAttachmentS
        lo_Menu.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub btnAddExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddExpense.Click, tsmiExpenseDetailsAdd.Click
        ' Nothing tells the detail dialog to add a new line rather than edit one.
        wp_OpenDetail(Nothing)
    End Sub

    Private Sub btnEditExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditExpense.Click, tsmiExpenseDetailsEdit.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdExpDetails, "Please select the expense detail to edit")
        If ldr_Row IsNot Nothing Then wp_OpenDetail(ldr_Row)
    End Sub

    Private Sub btnDeleteExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteExpense.Click, tsmiExpenseDetailsDelete.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdExpDetails, "Please select the expense detail to delete")
        If ldr_Row IsNot Nothing Then
            ' The line is only flagged: the view hides it and wp_Edit leaves it out. The total is
            ' worked out again so the label drops its amount at once.
            ldr_Row("IsDeleted") = True
            wp_TotalAmount()
        End If
    End Sub

    Private Sub wp_OpenDetail(ByVal Row As DataRow)
        Try
            Dim lfrm_Detail As New frmExpenseDetail
            ' The dialog receives the table itself, so a line it adds or edits goes straight into
            ' odt_ExpDetail and the grid.
            lfrm_Detail.ExpenseDetail = odt_ExpDetail
            lfrm_Detail.DetailRow = Row
            ' The dialog is modal, so the total is worked out only after it closes, whatever it
            ' changed.
            lfrm_Detail.ShowDialog()
            wp_TotalAmount()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Link "

    Private Sub btnAddLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLink.Click, tsmiLinkAdd.Click
        Try
            ' A link keeps the file where it is, by its path.
            Dim lo_Open As New OpenFileDialog
            lo_Open.Filter = "All files(*.*)|*.*"
            If lo_Open.ShowDialog() = DialogResult.OK Then
                ' NewRow leaves lexID as DBNull and IsDeleted at its default False, so the save
                ' inserts the link.
                Dim ldr_Row As DataRow = odt_ExpLink.NewRow
                ldr_Row("lexFilePath") = lo_Open.FileName
                ldr_Row("lexFileName") = Path.GetFileName(lo_Open.FileName)
                ldr_Row("lexNotes") = ""
                odt_ExpLink.Rows.Add(ldr_Row)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnViewLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewLink.Click, tsmiLinkView.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdExpLink, "Please select the link to view")
        ' A link opens the file at its stored path; it is not copied anywhere.
        If ldr_Row IsNot Nothing Then wp_OpenFile(ldr_Row("lexFilePath"))
    End Sub

    Private Sub btnDeleteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteLink.Click, tsmiLinkDelete.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdExpLink, "Please select the link to delete")
        ' Links carry no amount, so no total is worked out again after a link is flagged.
        If ldr_Row IsNot Nothing Then ldr_Row("IsDeleted") = True
    End Sub

#End Region

#Region " Attachment (DMS) "

    Private Sub btnAddAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAtt.Click, tsmiAttachmentAdd.Click
        Try
            ' The file is copied into the DMS folder on the save, so that folder must be there.
            If Not Directory.Exists(DMSPath) Then
                MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            Dim lfrm_Attachment As New frmAttachmentExpense
            ' The dialog adds its row directly to odt_ExpAttmnt, including the aexFilePath that
            ' wp_Edit copies from.
            lfrm_Attachment.ExpenseAttachment = odt_ExpAttmnt
            lfrm_Attachment.ShowDialog()
            ' Dispose is called once the modal dialog has closed.
            lfrm_Attachment.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnViewAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewAtt.Click, tsmiAttachmentView.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdExpAttchment, "Please select the attachment to view")
        If ldr_Row Is Nothing Then Exit Sub
        ' An attachment not saved yet is still at its own path.
        If IsDBNull(ldr_Row("aexID")) Then
            ' aexFilePath is filled only for rows added since the expense was opened, which are
            ' exactly the rows without an id.
            wp_OpenFile(ldr_Row("aexFilePath"))
        Else
            ' A saved attachment lives in the expense's DMS folder under its stored name.
            wp_OpenFile(wf_DMSFolder() & "\" & ldr_Row("aexFileName"))
        End If
    End Sub

    Private Sub btnDeleteAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAtt.Click, tsmiAttachmentDelete.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdExpAttchment, "Please select the attachment to delete")
        ' The file is not touched here; wp_Edit deletes it from the DMS folder only when the save
        ' runs.
        If ldr_Row IsNot Nothing Then ldr_Row("IsDeleted") = True
    End Sub

    ''' <summary>
    ''' Copies the attachment ws_FileFrom into the expense's DMS folder as ws_FileName.
    ''' </summary>
    Private Sub wp_DMS()
        Dim ls_Folder As String = wf_DMSFolder()
        ' CreateDirectory also makes any missing parent folders, so TimeTracker_DMS and Expense
        ' need not exist beforehand.
        If Not Directory.Exists(ls_Folder) Then Directory.CreateDirectory(ls_Folder)
        ' Overwrite is True, so a file of the same name already in the folder is replaced.
        File.Copy(ws_FileFrom, ls_Folder & "\" & ws_FileName, True)
    End Sub

    Private Function wf_DMSFolder() As String
        ' For expense 42, this is DMSPath followed by \TimeTracker_DMS\Expense\42. It depends on
        ' wl_ExpID at the time of the call.
        Return DMSPath & "\TimeTracker_DMS\Expense\" & wl_ExpID
    End Function

    Private Sub wp_OpenFile(ByVal FilePath As String)
        ' A missing file gives a message instead of an exception, which covers links to files
        ' moved since they were added.
        If File.Exists(FilePath) Then
            gp_ProcessInfo(FilePath)
        Else
            MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
        End If
    End Sub

#End Region

#Region " Attachment (S): FTP "

    Private Sub btnAddFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFTP.Click, tsmiAttachmentSadd.Click
        Try
            Dim lfrm_FTP As New frmFTPExpense
            ' As with the DMS dialog, the rows go straight into odt_FTP, with fexFilePath as the
            ' local source for the upload.
            lfrm_FTP.ExpenseFTP = odt_FTP
            lfrm_FTP.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnVieFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVieFTP.Click, tsmiAttachmentSview.Click
        Try
            Dim ldr_Row As DataRow = wf_SelectedRow(grdFTP, "Please select the attachment to view")
            If ldr_Row Is Nothing Then Exit Sub
            If IsDBNull(ldr_Row("fexID")) Then
                ' An unsaved FTP attachment is still at its local path, so it opens from there
                ' without any download.
                wp_OpenFile(ldr_Row("fexFilePath"))
            Else
                ' A saved one is fetched from the server into the temp folder first.
                Dim ls_Local As String = Path.Combine(Path.GetTempPath(), ldr_Row("fexFileName"))
                Using lo_Client As New WebClient
                    lo_Client.Credentials = New NetworkCredential(FTPUserID, FTPPassword)
                    lo_Client.DownloadFile(wf_FtpFolder() & "/" & ldr_Row("fexFileName"), ls_Local)
                End Using
                ' wp_OpenFile gets the downloaded copy; a failed download raises in DownloadFile
                ' and is caught below.
                wp_OpenFile(ls_Local)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDeleteFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteFTP.Click, tsmiAttachmentSdelete.Click
        Dim ldr_Row As DataRow = wf_SelectedRow(grdFTP, "Please select the attachment to delete")
        ' The server file stays until the save, when wp_Edit deletes it with the FtpExpense row.
        If ldr_Row IsNot Nothing Then ldr_Row("IsDeleted") = True
    End Sub

    ''' <summary>
    ''' Uploads the file into the expense's folder on the FTP server, making the folders it lacks.
    ''' </summary>
    Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
        ' Appending "" turns an FTPURL of Nothing into an empty string. In that case the method
        ' returns without uploading, and the caller carries on.
        If FTPURL & "" = "" Then
            MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Upload Path", MsgBoxStyle.Information, "TimeTracker")
            Exit Sub
        End If
        ' The folders are made one level at a time, parent first, since each MakeDirectory request
        ' creates a single level.
        For Each ls_Folder As String In New String() {"/TimeTracker_DMS", "/TimeTracker_DMS/Expense", "/TimeTracker_DMS/Expense/" & wl_ExpID}
            Try
                ' Only WebException is caught, so any other error from the request still reaches
                ' wp_Edit and rolls the save back.
                wp_FtpRequest(FTPURL & ls_Folder, WebRequestMethods.Ftp.MakeDirectory)
            Catch ex As WebException
                ' The folder is there already.
            End Try
        Next
        Using lo_Client As New WebClient
            lo_Client.Credentials = New NetworkCredential(FTPUserID, FTPPassword)
            ' The file goes up under its bare file name, the same name wp_Edit stores in
            ' fexFileName.
            lo_Client.UploadFile(wf_FtpFolder() & "/" & Path.GetFileName(FileName), FileName)
        End Using
    End Sub

    Private Sub wp_FtpRequest(ByVal Url As String, ByVal Method As String)
        ' The Url must be an ftp address, or the cast to FtpWebRequest fails.
        Dim lo_Request As FtpWebRequest = CType(WebRequest.Create(Url), FtpWebRequest)
        lo_Request.Method = Method
        lo_Request.Credentials = New NetworkCredential(FTPUserID, FTPPassword)
        ' GetResponse is what sends the command. A refused command raises WebException, and the
        ' response is closed at once since nothing is read from it.
        lo_Request.GetResponse().Close()
    End Sub

    Private Function wf_FtpFolder() As String
        ' The server folder mirrors the DMS layout: TimeTracker_DMS/Expense/ and then the expense
        ' id, taken from wl_ExpID when called.
        Return FTPURL & "/TimeTracker_DMS/Expense/" & wl_ExpID
    End Function

#End Region

End Class
