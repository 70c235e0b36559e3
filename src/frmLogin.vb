''' <summary>
''' Signs the user in: the login ID and password are checked against an active Employee row, or
''' against the built-in system administrator (sysadmin) whose encrypted password is kept in the
''' settings file. Sets gl_EmpID, gl_ProfileID and gs_EmpName; Cancel leaves the form with no user.
''' </summary>
Public Class frmLogin

    Private Const cs_SysAdmin As String = "sysadmin"

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            If Trim(txtLoginID.Text) = "" Or txtPassword.Text = "" Then
                MsgBox("Please enter Login ID and Password", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If

            If wf_IsValidUser(Trim(txtLoginID.Text), txtPassword.Text) = True Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                MsgBox("Invalid Login ID or Password", MsgBoxStyle.Critical, "TimeTracker")
                txtPassword.Text = ""
                txtPassword.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The password is compared here, not in SQL, so that it stays case sensitive.
    ''' </summary>
    Private Function wf_IsValidUser(ByVal LoginID As String, ByVal Password As String) As Boolean
        Dim ldt_Employee As DataTable
        Dim ls_Stored As String

        If String.Compare(LoginID, cs_SysAdmin, True) = 0 Then
            ls_Stored = INIReadWrite.INIRead(sl_INIPath, "App", "SysAdminPassword")
            If ls_Stored = "" OrElse ClsEncryptDecrypt.Decrypt(ls_Stored) <> Password Then Return False
            gl_EmpID = -1
            gl_ProfileID = -1
            gs_EmpName = " " & cs_SysAdmin & " "
            Return True
        End If

        ldt_Employee = clsDataStore.Access.FillStatement("SELECT empID, empName, profID, empPassword FROM Employee " &
                                                         "WHERE empLoginID = @p0 AND empIsActive = @p1", LoginID, True)
        For Each ldr_Row As DataRow In ldt_Employee.Rows
            If Not IsDBNull(ldr_Row("empPassword")) AndAlso ldr_Row("empPassword") = Password Then
                gl_EmpID = ldr_Row("empID")
                gl_ProfileID = IIf(IsDBNull(ldr_Row("profID")), 0, ldr_Row("profID"))
                gs_EmpName = ldr_Row("empName") & ""
                Return True
            End If
        Next
        Return False
    End Function

End Class
