' Drives page changes in a tabbed wizard form: each Next or Previous click handler sets
' tcTTWizard.SelectedTab, and each Close handler closes the form. Several handlers choose their
' target tab from modLogin.lg_Edition, so some edition values skip pages and others visit them.
' Every handler catches any exception and shows its message in a critical MsgBox titled
' "TimeTracker", so errors never leave the click event. The handlers share the selected tab,
' ttToolTip, the two manager combo boxes filled from txtEmployee, and the epwizard error provider.
Imports Microsoft.VisualBasic


Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Me.Close raises the form's closing events, and any exception thrown by them is caught here
    ''' and shown instead of propagating.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds both manager combo boxes from the employee text before moving on, so going back,
    ''' editing the employee list and clicking again replaces the choices instead of appending to
    ''' them.
    ''' </summary>
    Private Sub btnNextRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextRM.Click
        Try

            Dim lngRowCount As Integer
            Dim strItem As String
            Dim arrItems As String()
            ' Lines splits the text on line breaks, so blank lines, including one from a trailing
            ' newline, come back as empty strings that the check below drops; for "Ann", "", "Bob"
            ' both combos end up holding Ann and Bob.
            arrItems = txtEmployee.Lines
            cboProjectManager.Items.Clear()
            cboRM.Items.Clear()
            For lngRowCount = 0 To arrItems.Length - 1
                strItem = arrItems(lngRowCount).ToString()
                ' Only exact empty strings are skipped, so duplicate names and lines holding only
                ' spaces are still added to both combos.
                If strItem <> "" Then
                    cboRM.Items.Add(strItem)
                    cboProjectManager.Items.Add(strItem)
                End If
            Next
            ' Edition values 1, 2 and 8 skip the reporting-manager tab and go straight to
            ' tpProject; every other value lands on tpReportingManager.
            Select Case modLogin.lg_Edition

                Case 1, 2, 8
                    tcTTWizard.SelectedTab = tpProject
                Case Else
                    tcTTWizard.SelectedTab = tpReportingManager

            End Select
            ' Clears every tooltip registered on ttToolTip once the tab has changed.
            ttToolTip.RemoveAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnPreEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreEmp.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpEmployee
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnCloseEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseEmp.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnNxtProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtProject.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpProject
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Edition 6 goes back to tpIntroduction, and 1, 2 and 8 go back to tpEmployee, matching the
    ''' tab btnNextRM skips for them; other values go to tpReportingManager.
    ''' </summary>
    Private Sub btnPreRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreRM.Click
        Try
            Select Case modLogin.lg_Edition

                Case 6
                    tcTTWizard.SelectedTab = tpIntroduction
                Case 1, 2, 8
                    tcTTWizard.SelectedTab = tpEmployee
                Case Else
                    tcTTWizard.SelectedTab = tpReportingManager

            End Select

            ttToolTip.RemoveAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnClosePro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosePro.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnNxtTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtTask.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpTask
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnPreProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreProject.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpProject
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnCloseTsk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTsk.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Splits editions three ways. 1 and 8 finish at tpThankyou, 2, 4 and 5 jump to tpWeeklyOff and
    ''' bypass tpExpense, and every other value continues to tpExpense.
    ''' </summary>
    Private Sub btnNxtExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtExpense.Click
        Try
            Select Case modLogin.lg_Edition

                Case 1, 8
                    tcTTWizard.SelectedTab = tpThankyou
                Case 2, 4, 5
                    tcTTWizard.SelectedTab = tpWeeklyOff
                Case Else
                    tcTTWizard.SelectedTab = tpExpense

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnpreTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpreTask.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpTask
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnCloseExpenseType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseExpenseType.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the weekly-off tab whatever the edition, then drops all tooltips.
    ''' </summary>
    Private Sub btnNextWeeklyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextWeeklyOff.Click
        Try

            tcTTWizard.SelectedTab = tpWeeklyOff
            ttToolTip.RemoveAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' For 2, 4 and 5, which btnNxtExpense sends past tpExpense, Previous returns to tpTask; other
    ''' values go to tpExpense.
    ''' </summary>
    Private Sub btnPreExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreExpense.Click

        Try
            Select Case modLogin.lg_Edition

                Case 2, 4, 5
                    tcTTWizard.SelectedTab = tpTask
                Case Else
                    tcTTWizard.SelectedTab = tpExpense
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnCloseWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseWO.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Blocks the move until the date range is in order. Only the Date parts are compared, so two
    ''' pickers on the same day with different times pass.
    ''' </summary>
    Private Sub btnNxtLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtLeave.Click
        Try
            If dtpFromDate.Value.Date > dtpToDate.Value.Date Then

                ' On a reversed range the error icon is shown beside dtpFromDate and focus moves
                ' there, while the selected tab stays where it is.
                epwizard.SetError(dtpFromDate, "Fromdate must be less then Todate")
                dtpFromDate.Focus()
            Else
                ' An empty message clears any error icon left by an earlier failed attempt, so a
                ' corrected range leaves no stale warning.
                epwizard.SetError(dtpFromDate, "")

                ' Edition 2 ends the wizard here by going to tpThankyou; any other value continues
                ' to tpLeave.
                Select Case lg_Edition
                    Case 2
                        tcTTWizard.SelectedTab = tpThankyou
                    Case Else
                        tcTTWizard.SelectedTab = tpLeave
                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnPreWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreWO.Click
        Try
            tcTTWizard.SelectedTab = tpWeeklyOff
            ttToolTip.RemoveAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnLvClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLvClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Editions 4 and 5 finish at tpThankyou at this step, skipping tpOT; other values go on to
    ''' tpOT before tooltips are cleared.
    ''' </summary>
    Private Sub btnNxtOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtOT.Click
        Try


            Select Case modLogin.lg_Edition
                Case 4, 5
                    tcTTWizard.SelectedTab = tpThankyou
                Case Else
                    tcTTWizard.SelectedTab = tpOT
            End Select
            ttToolTip.RemoveAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Returns to tpLeave with no edition check.
    ''' </summary>
    Private Sub btnPreLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreLeave.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpLeave
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnCloseOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseOT.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Moves to tpBDEntry with no edition check.
    ''' </summary>
    Private Sub btnNextBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextBD.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpBDEntry
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' For 4 and 5, which btnNxtOT sends past tpOT, Previous goes to tpLeave; other values go to
    ''' tpOT.
    ''' </summary>
    Private Sub btnPreOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreOT.Click
        Try
            Select Case modLogin.lg_Edition

                Case 4, 5
                    tcTTWizard.SelectedTab = tpLeave
                Case Else
                    tcTTWizard.SelectedTab = tpOT

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnCloseBDE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseBDE.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Jumps to tpThankyou with no edition check.
    ''' </summary>
    Private Sub btnNxtTU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtTU.Click
        Try
            Me.tcTTWizard.SelectedTab() = tpThankyou
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Editions reach tpThankyou from different handlers: 1 and 8 from btnNxtExpense, 2 from
    ''' btnNxtLeave, and 4 and 5 from btnNxtOT. This handler sends them to tpTask, tpWeeklyOff and
    ''' tpLeave, in that order. Edition 6 also goes to tpTask, and any other value goes to
    ''' tpBDEntry. When a forward route changes for an edition, this mapping has to change with it.
    ''' </summary>
    Private Sub btnPreBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreBD.Click
        Try
            Select Case modLogin.lg_Edition

                Case 1, 6, 8
                    tcTTWizard.SelectedTab = tpTask
                Case 2
                    tcTTWizard.SelectedTab = tpWeeklyOff
                Case 4, 5
                    tcTTWizard.SelectedTab = tpLeave
                Case Else
                    tcTTWizard.SelectedTab = tpBDEntry

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
End Class
