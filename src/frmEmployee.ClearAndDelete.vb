' Resets the employee form to a blank new-record state and deletes the currently loaded employee,
' serving as the clear and delete actions of the ITransaction interface. Both routines depend on
' wl_EmpID: zero means no employee is loaded, so clearing sets it to zero and deleting refuses to
' run while it is zero. A successful delete calls wp_Clear and then wp_Fill, so the removed record
' is dropped before the form reloads. Exceptions caught in either routine are shown in a message
' box.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Setting the ID to zero first marks the form as holding no saved employee, which wp_Delete
    ''' checks before it will delete.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            Me.wl_EmpID = 0

            Me.txtEmpName.Text = ""
            Me.lblEmp.Text = ""
            Me.txtEmpAddress.Text = ""
            Me.txtEmpTelephoneNo.Text = ""
            Me.txtEmpMobileNo.Text = ""
            Me.txtEmpEMail.Text = ""
            Me.txtRemarks.Text = ""
            Me.txtLogin.Text = ""
            Me.txtPassword.Text = ""
            Me.txtCost.Text = ""
            Me.txtOTCPH.Text = ""
            Me.txtLOB.Text = ""
            Me.txtLOC.Text = ""
            Me.txtCC.Text = ""
            ' Base hours start at 24 rather than blank.
            Me.txtBaseHrs.Text = "24"
            Me.txtBDED.Text = ""

            Me.dtpJoinDate.Value = Today
            Me.dtpEffectiveDate.Value = Today

            Me.dtpLeaveDate.Value = Today
            ' Unchecking the leave date leaves it empty, and the leaving reason combo is disabled
            ' below to match.
            Me.dtpLeaveDate.Checked = False

            Me.cboDesignation.ResetText()
            Me.chkIsActive.CheckState = CheckState.Checked

            ' SelectedIndex is set only when the list has items, so an empty combo is left as it
            ' is.
            If Me.cboDesignation.Items.Count > 0 Then
                Me.cboDesignation.SelectedIndex = -1
            End If

            If Me.cboReportingManager.Items.Count > 0 Then
                Me.cboReportingManager.SelectedIndex = -1
            End If

            Me.cboLeavingReason.ResetText()
            If Me.cboLeavingReason.Items.Count > 0 Then
                Me.cboLeavingReason.SelectedIndex = -1
            End If
            Me.cboLeavingReason.Enabled = False

            If Me.cboHldLst.Items.Count > 0 Then
                Me.cboHldLst.SelectedIndex = -1
            End If

            Me.cboProfile.ResetText()
            If Me.cboProfile.Items.Count > 0 Then
                Me.cboProfile.SelectedIndex = -1
            End If

            ' Emptying these data tables clears the related rows held for the previous employee.
            Me.odt_AhcEmp.Clear()
            Me.odt_AhcPro.Clear()
            Me.odt_Project.Clear()
            Me.odt_Task.Clear()
            Me.odt_EmpLeave.Clear()
            Me.odt_PMOf.Clear()

            ' An empty string removes any error icon left on each validated control.
            Me.epEmployee.SetError(Me.txtEmpName, "")
            Me.epEmployee.SetError(Me.cboDesignation, "")
            Me.epEmployee.SetError(Me.txtLogin, "")
            Me.epEmployee.SetError(Me.txtPassword, "")
            Me.epEmployee.SetError(Me.cboProfile, "")
            Me.epEmployee.SetError(Me.dtpLeaveDate, "")


            Me.txtEmpName.Focus()

            ' Rights are applied again after the reset, and cboProfile is then enabled whatever
            ' the rights check did.
            wp_CheckRightsOnLoad()

            cboProfile.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        If Me.wl_EmpID = 0 Then
            MsgBox("Please select the Employee to Delete", MsgBoxStyle.Exclamation, "About to Delete")
        ElseIf MessageBox.Show("Are you sure you want to Delete this Employee ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim wl_Transaction As New clsDataStore.Access.Transaction

            Try

                ' The transaction opens before the deletability check, so either branch ends it
                ' with a commit or a rollback.
                wl_Transaction.BeginTransaction()


                If wp_CheckCanDeleted() = True Then

                    ' Only the row matching wl_EmpID is removed; with wl_EmpID = 7 the statement
                    ' becomes DELETE FROM Employee WHERE empID=7.
                    wl_Transaction.DeleteStatement("DELETE FROM Employee WHERE empID=" & wl_EmpID)
                    wl_Transaction.CommitTransaction()

                    ' Clear runs before Fill so the deleted ID is reset before the form reloads.
                    wp_Clear()
                    wp_Fill()

                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, Me.Text)

                Else
                    wl_Transaction.RollbackTransaction()
                    MsgBox("Employee cannot be deleted " & vbCrLf & _
                           "Employee already used in " & vbCrLf & _
                           "Timesheet " & vbCrLf & _
                           "Project " & vbCrLf & _
                           "Task ", MsgBoxStyle.Critical, Me.Text)
                End If

            Catch ex As Exception

                ' Any exception from the check, the delete or the commit rolls back the open
                ' transaction.
                wl_Transaction.RollbackTransaction()
                MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)

            Finally

                wl_Transaction = Nothing

            End Try

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.No Then

            Exit Sub

        End If
    End Sub

End Class
