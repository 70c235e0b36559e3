' Shows a licence-expiry notice and decides where the user goes next. On load, the licence type
' and the days until expiry set the title and text, and in most cases enable the agree button. For
' an AMC that has already expired, the agree button is enabled only after a timer has ticked
' wl_Wait times. Agreeing counts the Project and Task rows. If both tables are empty, a modal
' wizard opens; otherwise the main window is shown. The other picture controls open web pages
' through the shell or exit the application.
Option Strict Off
Option Explicit On
Public Class frmAMCExpired
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Timer ticks still to go before agreeing is allowed on an expired AMC. Starting at 3, the
    ''' third tick brings it to zero.
    ''' </summary>
    Private wl_Wait As Long = 3
    ''' <summary>
    ''' The two counts are added together, so the wizard opens only when both tables are empty. For
    ''' example, 0 projects and 0 tasks give 0, so the wizard opens; 2 projects and 0 tasks give 2,
    ''' so the main window opens.
    ''' </summary>
    Private Sub btnIAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIAgree.Click
        Try
            Dim ls_SQL As String
            Dim ll_Count As Long
            ls_SQL = "SELECT COUNT(PMID) FROM Project"
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            ls_SQL = "SELECT COUNT(tsID) FROM Task"
            ll_Count = ll_Count + clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count = 0 Then
                ' The form is hidden before ShowDialog because ShowDialog blocks this handler
                ' until the wizard closes.
                Me.Hide()
                objfrmWizard = New frmWizard
                objfrmWizard.ShowDialog()
            Else
                ow_Main.Show()
                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub frmAMCExpired_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The AMC branch handles three ranges: 1 to 30 days, 0 days, and negative days. The
            ' other branch handles only the first two. Any case that is not handled leaves the
            ' labels and the button as they were designed.
            Select Case lg_LicenseType
                Case clsLicense.LicenseType.AMC
                    ' GetExpiryDays is called again for each test, and VB's And evaluates both
                    ' sides. For example, a return of 12 gives the title "...will expire in 12
                    ' day(s)".
                    If og_License.GetExpiryDays <= 30 And og_License.GetExpiryDays > 0 Then
                        lblTitle.Text = "Your AMC will expire in " & og_License.GetExpiryDays() & " day(s)"
                        lblText.Text = "-  You would not be entitled for free support " & vbNewLine & "-  To renew your AMC contact galbetia.example"
                        btnIAgree.Enabled = True
                    ElseIf og_License.GetExpiryDays = 0 Then
                        lblTitle.Text = "Your AMC will expire TODAY"
                        lblText.Text = "-  You would not be entitled for free support " & vbNewLine & "-  To renew your AMC contact galbetia.example"
                        btnIAgree.Enabled = True
                    ElseIf og_License.GetExpiryDays < 0 Then
                        lblTitle.Text = "Your AMC has expired"
                        lblText.Text = "-  You would not be entitled for free support " & vbNewLine & "-  To renew your AMC contact galbetia.example"
                        ' An expired AMC does not enable the agree button here. Only the timer's
                        ' countdown does that.
                        tmAMC.Start()
                    End If
                Case Else
                    If og_License.GetExpiryDays <= 30 And og_License.GetExpiryDays > 0 Then
                        lblTitle.Text = "Your Subscription will expire in " & og_License.GetExpiryDays() & " day(s)"
                        lblText.Text = "We request you to renew your Subscription to continue using TimeTracker. To Renew your Subscription contact support@galbetia.example"
                        btnIAgree.Enabled = True
                    ElseIf og_License.GetExpiryDays = 0 Then
                        lblTitle.Text = "Your Subscription will expire TODAY"
                        lblText.Text = "We request you to renew your Subscription to continue using TimeTracker. To Renew your Subscription contact support@galbetia.example"
                        btnIAgree.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub tmAMC_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmAMC.Tick
        Try
            wl_Wait = wl_Wait - 1
            ' When the count reaches zero, the timer is stopped and disposed so it raises no more
            ' ticks, and the button is enabled and focused.
            If wl_Wait = 0 Then
                tmAMC.Stop()
                tmAMC.Dispose()
                btnIAgree.Enabled = True
                btnIAgree.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try
            Dim ls_Mailto As String = ""
            Me.Cursor = Cursors.WaitCursor
            ls_Mailto = "http://www.galbetia.example/contact_us/index.html"
            ' The extra segment from ExitUrl_Ext is appended to the contact address before
            ' gp_ProcessInfo opens it.
            ls_Mailto &= clsApp.Application.ExitUrl_Ext()
            gp_ProcessInfo(ls_Mailto)
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' This handler repeats the agree button's logic, so the picture behaves the same as the
    ''' button. Any change to one handler needs the same change in the other.
    ''' </summary>
    Private Sub picIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picIagree.Click
        Try
            Dim ls_SQL As String
            Dim ll_Count As Long
            ls_SQL = "SELECT COUNT(PMID) FROM Project"
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            ls_SQL = "SELECT COUNT(tsID) FROM Task"
            ll_Count = ll_Count + clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count = 0 Then
                Me.Hide()
                objfrmWizard = New frmWizard
                objfrmWizard.ShowDialog()
            Else
                ow_Main.Show()
                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Try
            ' Application.Exit returns to its caller, so the next line still runs and opens the
            ' page while the forms close.
            System.Windows.Forms.Application.Exit()
            wp_ProcessInfo("http://www.galbetia.example/index.htm?Source=TimeTracker_" & Product_Edition & "_Exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub picspinso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picspinso.Click
        wp_ProcessInfo("http://www.galbetia.example/TimeTracker?Source=TimeTracker_Exe")
    End Sub
    ''' <summary>
    ''' UseShellExecute lets a web address open in the default handler. The start info is passed to
    ''' the shared Process.Start, and the window is requested maximised.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim objprocess As New Process()
            Dim ObjpsiProcessInfo As New System.Diagnostics.ProcessStartInfo()
            ObjpsiProcessInfo.FileName = ProcessName
            ObjpsiProcessInfo.UseShellExecute = True
            ObjpsiProcessInfo.WindowStyle = ProcessWindowStyle.Maximized
            objprocess.StartInfo = ObjpsiProcessInfo
            Process.Start(ObjpsiProcessInfo)
            objprocess.Dispose()
            ObjpsiProcessInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub Pictimetracker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pictimetracker.Click
        ' The page's Source parameter includes Product_Edition, so the opened address differs
        ' between editions.
        wp_ProcessInfo("http://www.galbetia.example/time_tracker/index.htm?Source=TimeTracker_" & Product_Edition & "_Exe")
    End Sub
End Class
