Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Property"
    ''' <summary>
    ''' Gets and sets wl_ModID, the module id that wp_Add compares with
    ''' eModules.ReportingManager_Master_Employee to decide whether the new employee's reporting
    ''' manager is forced to the current user.
    ''' </summary>
    Public Property LoadEmployee() As Long
        Get
            Return wl_ModID
        End Get
        Set(value As Long)
            wl_ModID = value
        End Set
    End Property
#End Region

#Region "IEntry"

#Region "Function"
    ''' <summary>
    ''' Runs every check rather than stopping at the first failure, so all failing controls show
    ''' their error icon at once. Each failing check selects its tab and focuses its control, so the
    ''' last failing check decides which tab and control the user ends up on. A passing check clears
    ''' only its own control's error.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True

            ' A login made only of spaces fails here because the text is trimmed before the
            ' comparison.
            If Trim(txtLogin.Text) = "" Then
                wf_Isvalid = False
                epEmployee.SetError(txtLogin, "Please enter the Login ID")
                utcEmployee.Tabs("Login Details").Selected = True
                txtLogin.Focus()
            Else
                epEmployee.SetError(txtLogin, "")
            End If

            If Trim(txtPassword.Text) = "" Then
                wf_Isvalid = False
                epEmployee.SetError(txtPassword, "Please enter the Password")
                utcEmployee.Tabs("Login Details").Selected = True
                txtPassword.Focus()
            Else
                epEmployee.SetError(txtPassword, "")
            End If

            ' The profile must be picked from the list. Typed text with no matching item leaves
            ' SelectedValue as Nothing and fails.
            If IsNothing(cboProfile.SelectedValue) Then
                wf_Isvalid = False
                epEmployee.SetError(cboProfile, "Please select the Profile")
                utcEmployee.Tabs("Login Details").Selected = True
                cboProfile.Focus()
            Else
                epEmployee.SetError(cboProfile, "")
            End If

            ' The leave date is compared only when its checkbox is ticked, so an employee with no
            ' leave date passes. The comparison is strict, so equal dates pass. For example, a
            ' join date of 2020-05-10 and a leave date of 2020-05-01 fail.
            If dtpLeaveDate.Checked Then
                If dtpLeaveDate.Value < dtpJoinDate.Value Then
                    wf_Isvalid = False
                    epEmployee.SetError(dtpLeaveDate, "Please enter Leaving Date greater than Joining Date")
                    dtpLeaveDate.Focus()
                    utcEmployee.Tabs("General").Selected = True
                Else
                    epEmployee.SetError(dtpLeaveDate, "")
                End If
            End If

            If Trim(txtEmpName.Text) = "" Then
                wf_Isvalid = False
                epEmployee.SetError(txtEmpName, "Please enter the Name")
                utcEmployee.Tabs("General").Selected = True
                txtEmpName.Focus()
            Else
                epEmployee.SetError(txtEmpName, "")
            End If

            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            End If

            wf_Isvalid = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Function
#End Region

#Region "SubProcedures"
    ''' <summary>
    ''' Turns the form into SQL literals and stops on a duplicate login before any write. It then
    ''' inserts the Employee row and each kept row of the five list tables under the new id, all in
    ''' one transaction. On success it clears and refills the form. Any exception rolls back every
    ''' insert and shows the message.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add

        Dim lt_DataAccess As New clsDataStore.Access.Transaction
        Dim ls_empName As String
        Dim ls_empAddress As String
        Dim ls_empTelNo As String
        Dim ls_empMobileNo As String
        Dim ls_empEmail As String
        Dim ll_empDesig As Long
        Dim ls_empJoinDate As String
        Dim ls_empEffectiveDate As String
        Dim ls_empLeaveDate As String
        Dim ll_empLeaveReason As Long
        Dim ls_empNotes As String
        Dim ls_empLoginID As String
        Dim ls_empPhoto As String
        Dim ls_empPassword As String
        Dim ll_profID As Long
        Dim ll_empReportingMngr As Long
        Dim ll_hlID As Long
        Dim ls_LOB As String
        Dim ls_LOC As String
        Dim ls_CC As String
        Dim ldbl_empBaseHrs As Double
        Dim ll_empBackdtEntyDays As Long
        Dim ldbl_empCostPerHr As Double
        Dim ldbl_empOTCostPerHr As Double
        Dim lr_Row As DataRow
        Dim li_Project As Integer = 0
        Dim li_Certificate As Integer = 0

        Try
            If Trim(txtEmpName.Text) = "" Then
                ls_empName = ""
            Else
                ' Single quotes are doubled so the text can sit inside a single-quoted SQL
                ' literal, for example O'Neil becomes O''Neil.
                ls_empName = Trim(txtEmpName.Text.Replace("'", "''"))
            End If

            If Trim(txtEmpAddress.Text) = "" Then
                ls_empAddress = ""
            Else
                ls_empAddress = Trim(txtEmpAddress.Text.Replace("'", "''"))
            End If

            If Trim(txtEmpTelephoneNo.Text) = "" Then
                ls_empTelNo = ""
            Else
                ls_empTelNo = Trim(txtEmpTelephoneNo.Text.Replace("'", "''"))
            End If

            If Trim(txtEmpMobileNo.Text) = "" Then
                ls_empMobileNo = ""
            Else
                ls_empMobileNo = Trim(txtEmpMobileNo.Text.Replace("'", "''"))
            End If


            If Trim(txtEmpEMail.Text) = "" Then
                ls_empEmail = ""
            Else
                ls_empEmail = Trim(txtEmpEMail.Text.Replace("'", "''"))
            End If

            ' An unselected combo is stored as 0, not NULL. The same rule applies to the other id
            ' combos below.
            If IsNothing(cboDesignation.SelectedValue) Then
                ll_empDesig = 0
            Else
                ll_empDesig = CLng(cboDesignation.SelectedValue)
            End If


            If IsNothing(cboReportingManager.SelectedValue) Then
                ll_empReportingMngr = 0
            Else
                ll_empReportingMngr = CLng(cboReportingManager.SelectedValue)
            End If
            If wl_ModID = eModules.ReportingManager_Master_Employee Then ll_empReportingMngr = ObjectForm.gl_EmpID ' The reporting manager's new employee reports to him.

            ' The quotes are added here, so the INSERT places ls_empJoinDate, ls_empEffectiveDate
            ' and ls_empLeaveDate without quotes of its own. This is what lets the unchecked leave
            ' date be the bare keyword NULL.
            ls_empJoinDate = "'" & Format(dtpJoinDate.Value.Date, "yyyy-MM-dd") & "'"

            ls_empEffectiveDate = "'" & Format(dtpEffectiveDate.Value.Date, "yyyy-MM-dd") & "'"

            If dtpLeaveDate.Checked = False Then
                ls_empLeaveDate = "NULL"
            Else
                ls_empLeaveDate = "'" & Format(dtpLeaveDate.Value.Date, "yyyy-MM-dd") & "'"
            End If

            If IsNothing(cboLeavingReason.SelectedValue) Then
                ll_empLeaveReason = 0
            Else
                ll_empLeaveReason = CLng(cboLeavingReason.SelectedValue)
            End If

            If Trim(txtRemarks.Text) = "" Then
                ls_empNotes = ""
            Else
                ls_empNotes = Trim(txtRemarks.Text.Replace("'", "''"))
            End If

            If Trim(txtLogin.Text) = "" Then
                ls_empLoginID = ""
            Else
                ls_empLoginID = Trim(txtLogin.Text.Replace("'", "''"))
            End If

            If Trim(txtPassword.Text) = "" Then
                ls_empPassword = ""
            Else
                ls_empPassword = Trim(txtPassword.Text.Replace("'", "''"))
            End If


            If IsNothing(cboProfile.SelectedValue) Then
                ll_profID = 0
            Else
                ll_profID = CLng(cboProfile.SelectedValue)
            End If


            If IsNothing(cboHldLst.SelectedValue) Then
                ll_hlID = 0
            Else
                ll_hlID = CLng(cboHldLst.SelectedValue)
            End If

            ' Non-numeric or empty text gives 0. A number is rounded to two decimals, for example
            ' 12.3456 gives 12.35.
            If IsNumeric(txtCost.Text) = False Then
                ldbl_empCostPerHr = 0
            Else
                ldbl_empCostPerHr = Math.Round(CDbl(txtCost.Text), 2)
            End If

            If IsNumeric(txtOTCPH.Text) = False Then
                ldbl_empOTCostPerHr = 0
            Else
                ldbl_empOTCostPerHr = Math.Round(CDbl(txtOTCPH.Text), 2)
            End If


            ' An empty LOB, LOC or CC is stored as the text "0", not as an empty string. wp_Edit
            ' follows the same rule.
            If Trim(txtLOB.Text) = "" Then
                ls_LOB = CStr(0)
            Else
                ls_LOB = Trim(txtLOB.Text.Replace("'", "''"))
            End If

            If Trim(txtLOC.Text) = "" Then
                ls_LOC = CStr(0)
            Else
                ls_LOC = Trim(txtLOC.Text.Replace("'", "''"))
            End If

            If Trim(txtCC.Text) = "" Then
                ls_CC = CStr(0)
            Else
                ls_CC = Trim(txtCC.Text.Replace("'", "''"))
            End If


            ' Base hours are not rounded, unlike the two cost fields.
            If IsNumeric(txtBaseHrs.Text) = False Then
                ldbl_empBaseHrs = 0
            Else
                ldbl_empBaseHrs = CDbl(Trim(txtBaseHrs.Text.Replace("'", "''")))
            End If

            ' CLng rounds a fractional entry, for example 2.6 gives 3.
            If IsNumeric(txtBDED.Text) = False Then
                ll_empBackdtEntyDays = 0
            Else
                ll_empBackdtEntyDays = CLng(Trim(txtBDED.Text.Replace("'", "''")))
            End If


            ' A duplicate login exits before BeginTransaction, so nothing is written. The query
            ' compares the trimmed login against every existing employee.
            If txtLogin.Text <> "" Then
                If wf_CheckLoginIdExist("SELECT empID FROM Employee WHERE empLoginID ='" & Trim(txtLogin.Text.Replace("'", "''")) & "'") = True Then
                    epEmployee.SetError(txtLogin, "Login ID already exist")
                    utcEmployee.Tabs("Login Details").Selected = True
                    txtLogin.Focus()
                    Exit Sub
                Else
                    epEmployee.SetError(txtLogin, "")
                End If
            End If

            lt_DataAccess.BeginTransaction()

            ' InsertStatement returns the new employee id. It is kept in wl_EmpID and used as the
            ' foreign key by every list insert below. Doubles are written with InvariantCulture so
            ' the decimal separator is always a period, for example 7.5 and never 7,5.
            ' chkIsActive.CheckState is concatenated as its numeric value, so checked is written
            ' as '1' and unchecked as '0'.
            wl_EmpID = lt_DataAccess.InsertStatement( _
                            "INSERT INTO  Employee" & _
                            "(empName,empAddress,empTelNo,empMobileNo, empEmail,empDesig_usrcID,empJoinDate,empLeaveDate, empLeaveReason_usrcID," & _
                            "empNotes,empLoginID, empPassword,profID,empCostPerHr,empLOB,empLOC, empCC,empBaseHrs,empBackdtEntryDays, " & _
                            "empReportingMngr_empID,hlID,empLeaveEffectiveDate,empOTCostPerHr,empIsActive) " & _
                            "VALUES ('" & ls_empName & "','" & ls_empAddress & "','" & ls_empTelNo & "','" & ls_empMobileNo & "','" & ls_empEmail & "'," & _
                            ll_empDesig & "," & ls_empJoinDate & "," & ls_empLeaveDate & "," & ll_empLeaveReason & ",'" & ls_empNotes & "','" & ls_empLoginID & _
                            "','" & ls_empPassword & "'," & ll_profID & "," & ldbl_empCostPerHr.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & ls_LOB & "','" & ls_LOC & "','" & ls_CC & "'," & ldbl_empBaseHrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _
                            ll_empBackdtEntyDays & "," & ll_empReportingMngr & "," & ll_hlID & "," & ls_empEffectiveDate & "," & ldbl_empOTCostPerHr.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & chkIsActive.CheckState & "')")

            For Each lr_Row In odt_Project.Rows
                If lr_Row("IsDeleted") = False Then                  'if a record is just inserted and deleted right after, reject
                    lt_DataAccess.InsertStatement("INSERT INTO  EmployeeProject(empID,pmID) VALUES (" & _
                                                CStr(wl_EmpID) & "," & _
                                                lr_Row("PMID") & ")")
                End If
            Next

            ' EmployeeTask lists tsID before empID, so the value order is reversed compared with
            ' EmployeeProject.
            For Each lr_Row In odt_Task.Rows
                If lr_Row("IsDeleted") = False Then
                    lt_DataAccess.InsertStatement( _
                    "INSERT INTO  EmployeeTask" & _
                            "(tsID,empID) " & _
                            "VALUES (" & lr_Row("TSID") & "," & _
                             wl_EmpID & ")")
                End If
            Next

            For Each lr_Row In odt_AhcPro.Rows
                If lr_Row("IsDeleted") = False Then
                    lt_DataAccess.InsertStatement( _
                        "INSERT INTO  AdhocProjectEmployee" & _
                        "(empID,pmID) " & _
                        "VALUES (" & CStr(wl_EmpID) & "," & _
                                     lr_Row("PMID") & ")")
                End If
            Next

            ' The new employee's id goes into ateReportingMngr_EmpID and each listed row's EmpID
            ' goes into empID. The new employee becomes the manager of the listed employees.
            ' wp_Edit binds these two columns in the same order.
            For Each lr_Row In odt_AhcEmp.Rows
                If lr_Row("IsDeleted") = False Then
                    lt_DataAccess.InsertStatement( _
                        "INSERT INTO  AdhocEmployee" & _
                        "(ateReportingMngr_EmpID,empID) " & _
                        "VALUES(" & CStr(wl_EmpID) & "," & _
                                     lr_Row("EmpID") & ")")
                End If
            Next

            For Each lr_Row In odt_EmpLeave.Rows
                If lr_Row("IsDeleted") = False Then
                    ' elvDays goes through CDbl and InvariantCulture, so a value such as 1.5 keeps
                    ' its period in the SQL text.
                    lt_DataAccess.InsertStatement( _
                        "INSERT INTO EmployeeLeave" & _
                        "(empID,lvID,elvDays) " & _
                        "VALUES(" & CStr(wl_EmpID) & "," & "" & lr_Row("lvID") & "," & CDbl(lr_Row("elvDays")).ToString(System.Globalization.CultureInfo.InvariantCulture) & ")")
                End If
            Next

            ' Commit happens only after the Employee row and every list row have been inserted. A
            ' failure in any loop rolls back the Employee insert as well.
            lt_DataAccess.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
            ' wp_Clear runs before wp_Fill, so the form is reset before the lists are reloaded.
            wp_Clear()
            wp_Fill()

        Catch ex As Exception
            lt_DataAccess.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lt_DataAccess = Nothing
            lr_Row = Nothing
            ls_empName = Nothing
            ls_empAddress = Nothing
            ls_empTelNo = Nothing
            ls_empMobileNo = Nothing
            ls_empEmail = Nothing
            ll_empDesig = 0
            ls_empJoinDate = Nothing
            ls_empLeaveDate = Nothing
            ll_empLeaveReason = 0
            ls_empNotes = Nothing
            ls_empLoginID = Nothing
            ls_empPassword = Nothing
            ll_profID = 0
        End Try

    End Sub

    ''' <summary>
    ''' Updates the loaded employee, then writes its lists as the grids left them (wp_EditList); a
    ''' kept leave quota is updated too. Activating an inactive employee takes a user, as adding one
    ''' does, so wf_CanAddEmployee's user limit holds.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim lt_DataAccess As New clsDataStore.Access.Transaction
        ' Maps a combo with no selection to 0 and otherwise to its value as a Long, matching the 0
        ' convention of wp_Add.
        Dim lf_ID = Function(Combo As ComboBox) If(IsNothing(Combo.SelectedValue), 0L, CLng(Combo.SelectedValue))
        Try
            ' Excluding the employee's own id means keeping the current login passes. The check
            ' runs before the transaction, so a clash writes nothing. The @pN placeholders are
            ' bound in order to the trailing arguments.
            If clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM Employee WHERE empLoginID = @p0 AND empID <> @p1", Trim(txtLogin.Text), wl_EmpID) > 0 Then
                epEmployee.SetError(txtLogin, "Login ID already exist")
                utcEmployee.Tabs("Login Details").Selected = True
                txtLogin.Focus()
                Exit Sub
            End If
            epEmployee.SetError(txtLogin, "")
            ' The user limit is checked only when the box is ticked and the stored row is
            ' inactive. Editing an already active employee, or deactivating one, never hits the
            ' limit. AndAlso skips the database read when the box is unticked.
            If chkIsActive.Checked AndAlso Not CBool(clsDataStore.Access.GetSingleValue("SELECT empIsActive FROM Employee WHERE empID = @p0", wl_EmpID)) AndAlso Not wf_CanAddEmployee() Then
                MsgBox("You have exceeded the maximum user limit" & vbCrLf & " Kindly deactivate current employee.", MsgBoxStyle.Information, "TimeTracker")
                Exit Sub
            End If

            lt_DataAccess.BeginTransaction()
            ' Values are passed as parameters, so no quote doubling is needed. An unchecked leave
            ' date is sent as DBNull.Value, and empty or non-numeric amounts become 0 as in
            ' wp_Add.
            lt_DataAccess.UpdateStatement("UPDATE Employee SET empName = @p0, empAddress = @p1, empTelNo = @p2, empMobileNo = @p3, empEmail = @p4, " & _
                "empDesig_usrcID = @p5, empJoinDate = @p6, empLeaveDate = @p7, empLeaveReason_usrcID = @p8, empNotes = @p9, empLoginID = @p10, " & _
                "empPassword = @p11, profID = @p12, empCostPerHr = @p13, empLOB = @p14, empLOC = @p15, empCC = @p16, empBaseHrs = @p17, " & _
                "empBackdtEntryDays = @p18, empReportingMngr_empID = @p19, hlID = @p20, empLeaveEffectiveDate = @p21, empOTCostPerHr = @p22, " & _
                "empIsActive = @p23 WHERE empID = @p24",
                Trim(txtEmpName.Text), Trim(txtEmpAddress.Text), Trim(txtEmpTelephoneNo.Text), Trim(txtEmpMobileNo.Text), Trim(txtEmpEMail.Text),
                lf_ID(cboDesignation), Format(dtpJoinDate.Value.Date, "yyyy-MM-dd"), If(dtpLeaveDate.Checked, CObj(Format(dtpLeaveDate.Value.Date, "yyyy-MM-dd")), DBNull.Value),
                lf_ID(cboLeavingReason), Trim(txtRemarks.Text), Trim(txtLogin.Text), Trim(txtPassword.Text), lf_ID(cboProfile),
                If(IsNumeric(txtCost.Text), Math.Round(CDbl(txtCost.Text), 2), 0), If(Trim(txtLOB.Text) = "", "0", Trim(txtLOB.Text)),
                If(Trim(txtLOC.Text) = "", "0", Trim(txtLOC.Text)), If(Trim(txtCC.Text) = "", "0", Trim(txtCC.Text)),
                If(IsNumeric(txtBaseHrs.Text), CDbl(txtBaseHrs.Text), 0), If(IsNumeric(txtBDED.Text), CLng(txtBDED.Text), 0),
                lf_ID(cboReportingManager), lf_ID(cboHldLst), Format(dtpEffectiveDate.Value.Date, "yyyy-MM-dd"),
                If(IsNumeric(txtOTCPH.Text), Math.Round(CDbl(txtOTCPH.Text), 2), 0), chkIsActive.Checked, wl_EmpID)

            ' Only rows loaded from the database (elvID above 0) and still kept get their days
            ' updated. New rows have elvID 0 and are inserted by the wp_EditList call for
            ' odt_EmpLeave below.
            For Each lr_Row As DataRow In odt_EmpLeave.Rows
                If lr_Row("IsDeleted") = False AndAlso lr_Row("elvID") > 0 Then
                    lt_DataAccess.UpdateStatement("UPDATE EmployeeLeave SET elvDays = @p0 WHERE elvID = @p1", lr_Row("elvDays"), lr_Row("elvID"))
                End If
            Next
            ' Each call names the grid table's key column and the SQL for that table. The trailing
            ' column names are bound after the employee id, so "PMID" becomes @p1 in the insert.
            wp_EditList(lt_DataAccess, odt_Project, "epID", "DELETE FROM EmployeeProject WHERE epID = @p0", "INSERT INTO EmployeeProject(empID,pmID) VALUES(@p0,@p1)", "PMID")
            wp_EditList(lt_DataAccess, odt_Task, "ETID", "DELETE FROM EmployeeTask WHERE etID = @p0", "INSERT INTO EmployeeTask(empID,tsID) VALUES(@p0,@p1)", "TSID")
            wp_EditList(lt_DataAccess, odt_AhcPro, "AhProID", "DELETE FROM AdhocProjectEmployee WHERE apeID = @p0", "INSERT INTO AdhocProjectEmployee(empID,pmID) VALUES(@p0,@p1)", "PMID")
            wp_EditList(lt_DataAccess, odt_AhcEmp, "AhEmpID", "DELETE FROM AdhocEmployee WHERE ateID = @p0", "INSERT INTO AdhocEmployee(ateReportingMngr_EmpID,empID) VALUES(@p0,@p1)", "EmpID")
            ' Two value columns are passed, so lvID binds to @p1 and elvDays to @p2.
            wp_EditList(lt_DataAccess, odt_EmpLeave, "elvID", "DELETE FROM EmployeeLeave WHERE elvID = @p0", "INSERT INTO EmployeeLeave(empID,lvID,elvDays) VALUES(@p0,@p1,@p2)", "lvID", "elvDays")

            ' The Employee update, the leave-day updates and every list delete and insert commit
            ' together. Any exception above rolls all of them back.
            lt_DataAccess.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
            wp_Clear()
            wp_Fill()

        Catch ex As Exception
            lt_DataAccess.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes one list of the employee: a loaded row (Key above 0) flagged deleted is deleted, and a
    ''' new row (Key 0) that is kept is inserted with the employee's id and the values of Columns.
    ''' </summary>
    Private Sub wp_EditList(ByVal Tran As clsDataStore.Access.Transaction, ByVal List As DataTable, ByVal Key As String, ByVal DeleteSQL As String, ByVal InsertSQL As String, ByVal ParamArray Columns() As String)
        ' A row that is both new (Key 0) and flagged deleted is skipped. A loaded row that is kept
        ' is left as it is.
        For Each lr_Row As DataRow In List.Rows
            If lr_Row("IsDeleted") = True Then
                If lr_Row(Key) > 0 Then Tran.DeleteStatement(DeleteSQL, lr_Row(Key))
            ElseIf lr_Row(Key) = 0 Then
                ' The parameter array is the employee id followed by the listed columns in order.
                ' For example, with wl_EmpID 42 and Columns {"lvID", "elvDays"} on a row with lvID
                ' 3 and elvDays 1.5, the array is {42, 3, 1.5}, bound to @p0, @p1 and @p2.
                Tran.InsertStatement(InsertSQL, New Object() {wl_EmpID}.Concat(Columns.Select(Function(ls_Column) lr_Row(ls_Column))).ToArray())
            End If
        Next
    End Sub

#End Region

#End Region

End Class
