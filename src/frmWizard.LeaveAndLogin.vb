' Sets up leave types and handles the login-details step of the setup wizard form. wp_AddLeave
' reads "name,days" lines from txtLeave and inserts a Leave row for each through OTrans. It then
' grants that leave to every row already loaded in odt_Employee, so that table must be filled
' before it runs, and finally stamps the leave effective date on all employees. The button
' handlers move between wizard tabs, and Next runs wf_IsValid_Login only while the login tab is
' showing.
Imports TimeTracker.modDeclare
Imports TimeTracker.modGeneral
Imports TimeTracker.modLogin
Imports GalbetiaKey
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Windows Form Designer generated code "

    Private Sub wp_AddLeave()

        Try

            Dim lstrLine As String
            Dim lstrType As String = ""
            Dim lintDaysPerYear As Double
            Dim lstrTemp As String
            Dim larrData() As String
            Dim lintLeaveID As Long

            ' A line is used only if it splits into exactly two comma parts. For example,
            ' "Annual,21" gives type "Annual" and 21 days; blank lines and "Annual" alone are
            ' skipped.
            For intIndex As Integer = 0 To txtLeave.Lines.Length - 1

                lstrLine = txtLeave.Lines(intIndex)

                If lstrLine <> "" Then

                    larrData = lstrLine.Split(New Char() {","c})

                    If larrData.Length = 2 Then

                        For intCheckIndex As Integer = 0 To larrData.Length - 1

                            lstrType = larrData(0)

                            ' CDbl throws on a non-numeric day count, and the Catch rethrows it,
                            ' so the rest of the leave list is not processed.
                            lintDaysPerYear = CDbl(larrData(1))

                        Next

                        'here make the entry to the leave
                        Select Case lg_Edition
                            ' These editions create leave that needs no approval; all others need
                            ' approval. Every type includes holidays and is active (1). Doubling
                            ' single quotes lets a name containing an apostrophe sit inside the
                            ' SQL string literal.
                            Case TimeTrackerEdition.AfricanSales, TimeTrackerEdition.MultiUser

                                lstrTemp = "INSERT INTO Leave(lvName,lvNeedsApproval,lvIncludeHoliday,lvNoOfDays,lvIsActive) " & _
                                                          "VALUES('" & lstrType.Replace("'", "''") & "'," & _
                                                          ClsValueParser.BooleanValue(False) & "," & "" & _
                                                          ClsValueParser.BooleanValue(True) & "," & _
                                                          lintDaysPerYear & _
                                                          ",1)"

                            Case Else
                                lstrTemp = "INSERT INTO Leave(lvName,lvNeedsApproval,lvIncludeHoliday,lvNoOfDays,lvIsActive) " & _
                                                      "VALUES('" & lstrType.Replace("'", "''") & "'," & _
                                                      ClsValueParser.BooleanValue(True) & "," & "" & _
                                                      ClsValueParser.BooleanValue(True) & "," & _
                                                      lintDaysPerYear & _
                                                      ",1)"

                        End Select

                        ' The value returned here is used as lvID when linking each employee to
                        ' the new leave.
                        lintLeaveID = OTrans.InsertStatement(lstrTemp)

                        Dim ldr As DataRow
                        ' Each employee gets the full yearly allowance as elvDays for this leave
                        ' type.
                        For Each ldr In odt_Employee.Rows

                            lstrTemp = "INSERT INTO EmployeeLeave(empID,lvID,elvDays) " & _
                                "VALUES(" & ldr("empID") & ", " & lintLeaveID & _
                                "," & lintDaysPerYear & ")"

                            OTrans.InsertStatement(lstrTemp)

                        Next

                    End If

                End If

            Next

            ' This runs even when no leave lines were valid. With no WHERE clause it sets the date
            ' on every Employee row, formatted as yyyy-MM-dd.
            lstrTemp = "UPDATE Employee  " & _
                        "SET empLeaveEffectiveDate = '" & Format(dtpEffectiveDate.Value.Date, "yyyy-MM-dd") & "'"
            OTrans.UpdateStatement(lstrTemp)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Closes the wizard without saving anything from this step. The cursor is restored afterwards,
    ''' including when Close raises an error.
    ''' </summary>
    Private Sub btnSkipLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipLogin.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub btnPreLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreLogin.Click
        Try
            ' Goes back to the introduction tab and clears any tooltips set on the current one.
            tcTTWizard.SelectedTab = tpIntroduction
            ttToolTip.RemoveAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "TimeTracker")
        End Try

    End Sub


    Private Sub btnNExtLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNExtLogin.Click
        Try
            ' The tab is matched by its caption text, so validation applies only while the login
            ' tab is selected.
            If tcTTWizard.SelectedTab.Text = tpLoginDetails.Text Then
                If wf_IsValid_Login() = False Then Exit Sub
            End If


            ' NonProfit skips the employee tab. It hides the project manager fields and moves the
            ' project label and box up into the space they left.
            If lg_Edition = TimeTrackerEdition.NonProfit Then

                tcTTWizard.SelectedTab = tpProject
                lblProjectManager.Visible = False
                cboProjectManager.Visible = False
                lblPro.Location = New Point(33, 173)
                txtProject.Location = New Point(242, 170)

            Else
                tcTTWizard.SelectedTab = tpEmployee
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "TimeTracker")
        End Try

    End Sub


#Region " Log In Details "

    ''' <summary>
    ''' The checks run in order and stop at the first failure. Each failure shows a message and sets
    ''' an error icon on its field, while each passing field has its icon cleared. If an exception
    ''' occurs, a message is shown and the function falls through, returning False.
    ''' </summary>
    Private Function wf_IsValid_Login() As Boolean
        Try

            If txtLoginName.Text = "" Then

                MsgBox("Login name cannot be blank", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TimeTracker")

                epwizard.SetError(txtLoginName, "Login name cannot be blank")

                Return False

            End If


            epwizard.SetError(txtLoginName, "")

            If txtPassword.Text = "" Then

                MsgBox("Password cannot be blank", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TimeTracker")
                epwizard.SetError(txtPassword, "Password cannot be blank")
                txtPassword.Focus()
                Return False

            End If

            epwizard.SetError(txtPassword, "")

            If txtReEnterPassword.Text = "" Then

                MsgBox("Password cannot be blank", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TimeTracker")
                epwizard.SetError(txtReEnterPassword, "Password cannot be blank")
                txtReEnterPassword.Focus()
                Return False

            End If

            epwizard.SetError(txtReEnterPassword, "")

            ' The two password boxes must hold identical text. On a mismatch the error icon goes
            ' on the re-entry box.
            If txtPassword.Text <> txtReEnterPassword.Text Then

                MsgBox("Password does not match", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TimeTracker")
                epwizard.SetError(txtReEnterPassword, "Password does not match")
                Return False

            End If

            epwizard.SetError(txtReEnterPassword, "")

            Return True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "TimeTracker")

        End Try

    End Function

#End Region

#End Region

End Class
