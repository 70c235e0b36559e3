Imports System.IO
Partial Public Class frmExpense
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Inserts an Expense row for the current user with total wd_TotAmt. It then stamps the new
    ''' expID on that user's timesheet rows for the expense date and inserts the kept detail, link,
    ''' attachment and FTP rows, all in one transaction. wp_DMS and wp_Upload_File_On_FTP run inside
    ''' the loops, before CommitTransaction. They have therefore already run if a later statement
    ''' fails and the transaction is rolled back.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim owl_Trans As New clsDataStore.Access.Transaction()
        Dim owl_ConBuidler As New ClsConditionBuilder
        Dim wl_ProjID, wl_WorkID, wl_TaskID, wl_SubTaskID As Long
        Dim ldt_Date As String
        Try
            ' This one yyyy-MM-dd string is used both as the expense date and as the timesheet
            ' filter value, so the two always match.
            ldt_Date = Format(dtpExpDate.Value.Date, "yyyy-MM-dd")

            ' An unselected project, work, task or subtask is stored as 0.
            If cboProject.SelectedValue = Nothing Then
                wl_ProjID = 0
            Else
                wl_ProjID = CType(cboProject.SelectedValue, Long)
            End If

            If cboWork.SelectedValue = Nothing Then
                wl_WorkID = 0
            Else
                wl_WorkID = CType(cboWork.SelectedValue, Long)
            End If

            If cboTask.SelectedValue = Nothing Then
                wl_TaskID = 0
            Else
                wl_TaskID = CType(cboTask.SelectedValue, Long)
            End If

            If cboSubtask.SelectedValue = Nothing Then
                wl_SubTaskID = 0
            Else
                wl_SubTaskID = CType(cboSubtask.SelectedValue, Long)
            End If

            Dim ls_Note As String
            If Trim(txtNote.Text) = "" Then
                ls_Note = ""
            Else
                ' Single quotes are doubled so the note can sit inside a single-quoted SQL
                ' literal.
                ls_Note = Trim(txtNote.Text.Replace("'", "''"))
            End If

            owl_Trans.BeginTransaction()
            Dim ls_SQL As String = "INSERT INTO Expense(expDate,expDescription,expTotalAmount,empID, pmID,wmID,tsID,stsID) VALUES('" & ldt_Date & "','" & ls_Note & "'," & wd_TotAmt & "," & ObjectForm.gl_EmpID & "," & wl_ProjID & "," & wl_WorkID & "," & wl_TaskID & "," & wl_SubTaskID & ")"
            ' InsertStatement returns the new expense id. It is kept in wl_ExpID and used by the
            ' timesheet update and every child insert below.
            wl_ExpID = owl_Trans.InsertStatement(ls_SQL)


            ls_SQL = "UPDATE Timesheet SET " &
                    "expID = " & wl_ExpID & ""

            ' The condition builder adds the tmDate filter to the UPDATE base query. Every
            ' timesheet row of the user on that date gets the new expID.
            owl_ConBuidler.BaseQuery = ls_SQL
            owl_ConBuidler.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ldt_Date, Nothing, True)
            ' The empID filter is appended after GetQuery, so the update reaches only the current
            ' user's rows.
            ls_SQL = owl_ConBuidler.GetQuery & " AND empID = " & ObjectForm.gl_EmpID

            owl_Trans.UpdateStatement(ls_SQL)

            For Each wdt_Dr As DataRow In odt_ExpDetail.Rows
                If wdt_Dr("IsDeleted") = False Then
                    Dim ls_Descr As String = CType(wdt_Dr("exdDescription"), String)
                    ls_Descr = ls_Descr.Replace("'", "''")
                    ls_SQL = "INSERT INTO ExpenseDetail(expID,exdType_usrcID,exdDescription,exdAmount) " & _
                             " VALUES(" & wl_ExpID & "," & CLng(wdt_Dr("exdType_usrcID")) & "," & " '" & _
                             ls_Descr & "'," & "" & CDbl(wdt_Dr("exdAmount")) & ")"
                    owl_Trans.InsertStatement(ls_SQL)
                End If
            Next

            For Each wdt_Dr1 As DataRow In odt_ExpLink.Rows
                If wdt_Dr1("IsDeleted") = False Then
                    Dim ls_ExpLinkNotes As String = CType(wdt_Dr1("lexNotes"), String)
                    ls_ExpLinkNotes = ls_ExpLinkNotes.Replace("'", "''")
                    ls_SQL = "INSERT INTO LinkExpense(expID,lexFilePath,lexFileName,lexNotes)VALUES(" & wl_ExpID & ",'" & CStr(wdt_Dr1("lexFilePath") & "").Replace("'", "''") & "'," & "'" & CStr(wdt_Dr1("lexFileName") & "").Replace("'", "''") & "','" & ls_ExpLinkNotes & "')"
                    owl_Trans.InsertStatement(ls_SQL)
                End If
            Next

            For Each wdt_Dr2 As DataRow In odt_ExpAttmnt.Rows
                If wdt_Dr2("IsDeleted") = False Then
                    ' ws_FileName and ws_FileFrom are form fields set for each row just before
                    ' wp_DMS. wp_DMS takes no arguments, so these fields are how it receives the
                    ' row's file name and source path.
                    ws_FileName = CType(wdt_Dr2("aexFileName"), String)
                    ws_FileFrom = CType(wdt_Dr2("aexFilePath"), String)
                    ls_SQL = "INSERT INTO AttachmentExpense(expID,aexFileName,aexNotes) " & _
                             " VALUES(" & wl_ExpID & ",'" & ws_FileName.Replace("'", "''") & "'," & _
                             "'" & CStr(wdt_Dr2("aexNotes") & "").Replace("'", "''") & "')"
                    owl_Trans.InsertStatement(ls_SQL)
                    wp_DMS()
                End If

            Next
            For Each wdt_Dr_ftp As DataRow In odt_FTP.Rows
                If wdt_Dr_ftp("IsDeleted") = False Then
                    Dim ls_FtpFileName As String
                    ' Only the name part of fexFileName is stored, for example C:\docs\a.pdf is
                    ' stored as a.pdf. The full fexFilePath is what gets uploaded.
                    ls_FtpFileName = Path.GetFileName(CType(wdt_Dr_ftp("fexFileName"), String))
                    ls_SQL = "INSERT INTO FtpExpense(expID,fexFileName,fexNotes,fexFilesize) " & _
                         " VALUES(" & wl_ExpID & ",'" & ls_FtpFileName.Replace("'", "''") & "'," & _
                         "'" & CStr(wdt_Dr_ftp("fexNotes") & "").Replace("'", "''") & "'," & CLng(wdt_Dr_ftp("fexFilesize")) & ")"
                    owl_Trans.InsertStatement(ls_SQL)
                    ls_FtpFileName = CType(wdt_Dr_ftp("fexFilePath"), String)
                    wp_Upload_File_On_FTP(ls_FtpFileName)
                End If
            Next
            owl_Trans.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            owl_Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the expense id, the status, the four grid tables, the date, the combos and the note.
    ''' It then refills the work and subtask combos and reapplies rights.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            wl_ExpID = 0
            wl_Status = 0
            odt_ExpDetail.Clear()
            odt_ExpLink.Clear()
            odt_ExpAttmnt.Clear()
            odt_FTP.Clear()
            dtpExpDate.Value = ObjectForm.gdt_SQLDate
            ' SelectedIndex is set to -1 only when the combo has items, which leaves it with no
            ' selection.
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = -1
            End If
            If cboWork.Items.Count > 0 Then
                cboWork.SelectedIndex = -1
            End If
            If cboTask.Items.Count > 0 Then
                cboTask.SelectedIndex = -1
            End If
            If cboSubtask.Items.Count > 0 Then
                cboSubtask.SelectedIndex = -1
            End If
            ' Modules 4, 20, 37 and 47 blank the employee name. Any other module keeps it.
            Select Case wl_ModID
                Case 4
                    txtEmpName.Text = ""
                Case 20, 37, 47
                    txtEmpName.Text = ""
            End Select

            txtNote.Clear()
            lblTotalAmount.Text = "Total Amount : 0"
            epExpense.SetError(grdExpDetails, "")
            cboProject.Focus()
            If wl_Status <> 5 Then
                tsExpense.Items(2).Enabled = True
            End If
            wp_FillCboWork()
            wp_FillCboSubTask()
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the toolbar title from the module id. Ids other than 4, 37, 47 and 20 leave the title
    ''' unchanged.
    ''' </summary>
    Private Sub wp_SetICon()

        Try
            Select Case wl_ModID
                Case 4
                    tsptitle.Text = "My" & ControlChars.NewLine & "Expense"
                Case 37
                    tsptitle.Text = "Project Manager" & ControlChars.NewLine & "Expense"
                Case 47
                    tsptitle.Text = "Reporting Manager" & ControlChars.NewLine & "Expense"
                Case 20
                    tsptitle.Text = "Organization" & ControlChars.NewLine & "Expense"
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub
    ''' <summary>
    ''' Asks for confirmation and reads the stored status. It refuses statuses 4, 5 and 6 or a
    ''' failed dependency check, and otherwise deletes the expense and all its child rows in one
    ''' transaction before clearing and refilling the form.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Dim owl_Dependent As New Collection
        Dim owl_Trans As New clsDataStore.Access.Transaction
        Dim ws_SQL As String
        ' This local shadows the form's wl_Status, so the status read here does not change the
        ' form field.
        Dim wl_Status As Long
        Try
            If wl_ExpID = 0 Then
                MsgBox("Please select an Expense to Delete", MsgBoxStyle.Exclamation, "About to delete")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Expense ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' FieldIsNull turns a NULL status into 0, so the CType to Long below always gets a
                ' value.
                ws_SQL = "Select " & ClsFieldParser.FieldIsNull("expStatus_syscID", "0") & " As expStatus_syscID " & _
                         " From Expense WHERE expID = " & wl_ExpID & ""

                wl_Status = CType(clsDataStore.Access.GetSingleValue(ws_SQL), Long)

                If clsDataStore.Access.CanDeleteStatements(owl_Dependent) Then
                    ' Statuses 4, 5 and 6 stop the delete before the transaction begins, so
                    ' nothing is written.
                    If wl_Status = 4 Or wl_Status = 6 Or wl_Status = 5 Then
                        MsgBox("Expense cannot be deleted  " & ControlChars.NewLine & "Expense already in used.", MsgBoxStyle.Critical, "TimeTracker")
                        Exit Sub
                    End If

                    owl_Trans.BeginTransaction()
                    ' The parent Expense row and its four child tables are deleted in one
                    ' transaction. Either all five deletes commit or the rollback in the Catch
                    ' restores them.
                    ws_SQL = "DELETE FROM Expense WHERE expID = " & wl_ExpID & ""
                    owl_Trans.DeleteStatement(ws_SQL)
                    ws_SQL = "DELETE FROM ExpenseDetail WHERE expID = " & wl_ExpID & ""
                    owl_Trans.DeleteStatement(ws_SQL)
                    ws_SQL = "DELETE FROM AttachmentExpense WHERE expID = " & wl_ExpID & ""
                    owl_Trans.DeleteStatement(ws_SQL)
                    ws_SQL = "DELETE FROM LinkExpense WHERE expID = " & wl_ExpID & ""
                    owl_Trans.DeleteStatement(ws_SQL)
                    ws_SQL = "DELETE FROM FTPExpense WHERE expID = " & wl_ExpID & ""
                    owl_Trans.DeleteStatement(ws_SQL)
                    owl_Trans.CommitTransaction()

                    wp_Clear()
                    wp_Fill()
                Else
                    ' A failed dependency check shows the same message as the blocked statuses.
                    MsgBox("Expense cannot be deleted  " & ControlChars.NewLine & "Expense already in used.", MsgBoxStyle.Critical, "TimeTracker")
                End If
            Else
                Exit Sub
            End If

        Catch ex As Exception
            owl_Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            owl_Dependent = Nothing
        End Try
    End Sub
End Class
