' Shows an agreement screen whose image and wording depend on the global lg_Edition value, then
' sends the user on. Accepting counts projects and/or tasks: a count of zero closes this form and
' opens frmWizard modally, and anything else shows frmMainEnterprise. On load the messages are set
' first, and every edition other than 1 also gets a label comparing the Timesheet row count with
' gl_DataLock. Image and button clicks open web pages through the shell-execute helper
' wp_ProcessInfo. Declining clears the session and opens an exit page before the application
' quits.
Imports System.ComponentModel
Public Class frmSplash

    ''' <summary>
    ''' Chooses the table to count by edition: editions 1, 6 and 8 count Project rows and all others
    ''' count Task rows. For example, edition 6 with no projects opens the wizard, and edition 2
    ''' with three tasks opens the main form.
    ''' </summary>
    Private Sub btnIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIagree.Click
        Try
            Dim ProjectCount As Long
            Dim SQLString As String
            Select Case lg_Edition
                Case 1, 6, 8
                    SQLString = "SELECT COUNT(PMID) FROM Project"
                Case Else
                    SQLString = "SELECT COUNT(tsID) FROM Task"
            End Select

            ProjectCount = Access.GetSingleValue(SQLString)
            If ProjectCount = 0 Then
                ' The splash is closed before the wizard is created and shown as a modal dialog.
                Me.Close()
                objfrmWizard = New frmWizard
                objfrmWizard.ShowDialog()

            Else
                ' Show is non-modal, so it returns at once and Close runs right after the main
                ' form appears.
                Call frmMainEnterprise.Show()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call wp_SetMessage()
            ' Edition 1 hides the count label, and every other edition fills it from the database.
            If lg_Edition = 1 Then
                lblTrialCount.Visible = False
            Else
                Call wp_GetTrialCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Counts Timesheet rows and shows them against gl_DataLock. For example, 12 rows and a lock of
    ''' 50 give "Timesheet Trial :12/50". The cursor is reset after the Try block, so it returns to
    ''' the arrow even when the query fails.
    ''' </summary>
    Private Sub wp_GetTrialCount()

        Dim strSQL As String = ""
        Dim nCount As Long = 0

        Cursor = Cursors.WaitCursor

        Try
            strSQL = "select count(tmID) from Timesheet"
            nCount = Access.GetSingleValue(strSQL)
            lblTrialCount.Text = "Timesheet Trial :" & nCount & "/" & gl_DataLock
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub frmSplash_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Try
            ' Product_Edition goes into the query string so the page gets the edition. End then
            ' stops the process at once, without the usual form closing events.
            Call wp_ProcessInfo("http://www.vendor.example/time_tracker?Source=TimeTracker_" & Product_Edition & "_Exe")
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as btnIagree_Click, so any change to the edition-to-table mapping must be made
    ''' in both handlers.
    ''' </summary>
    Private Sub picIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picIagree.Click
        Try

            Dim ProjectCount As Long
            Dim SQLString As String
            Select Case lg_Edition
                Case 1, 6, 8
                    SQLString = "SELECT COUNT(PMID) FROM Project"
                Case Else
                    SQLString = "SELECT COUNT(tsID) FROM Task"
            End Select
            ProjectCount = Access.GetSingleValue(SQLString)
            If ProjectCount = 0 Then
                Me.Close()
                objfrmWizard = New frmWizard
                objfrmWizard.ShowDialog()

            Else
                Call frmMainEnterprise.Show()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub lblGalbetia_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Cursor = Cursors.WaitCursor
        Call wp_ProcessInfo("http://www.vendor.example/time_tracker?Source=TimeTracker_" & Product_Edition & "_Exe")
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' UseShellExecute = True lets the system's default handler open a URL instead of treating it
    ''' as an executable path. The actual launch is the shared Process.Start call. Errors are shown
    ''' here and not rethrown, so a caller's own Catch never sees a launch failure.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim myProcess As System.Diagnostics.Process = New System.Diagnostics.Process()
            Dim myProcessStartInfo As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo()
            myProcessStartInfo.FileName = ProcessName
            myProcessStartInfo.UseShellExecute = True
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            myProcess.StartInfo = myProcessStartInfo
            Dim startedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(myProcessStartInfo)
            ' Process.Start can return Nothing when no new process is started, for example when a
            ' running browser takes the URL, so the result is disposed only when one exists.
            If startedProcess IsNot Nothing Then startedProcess.Dispose()
            myProcess.Dispose()
            myProcessStartInfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub
   
    Private Sub picREgister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picREgister.Click
        ' The registration form opens only when the rights check returns True. Otherwise a message
        ' box reports that the user lacks authorization.
        If wf_GetRightsRegistration() = True Then
            frmRegister.Show()
        Else
            MsgBox("You have no authorization of Registration" & vbCrLf & "Please contact System Administrator " & vbCrLf & "For more details contact Northwind Softworks", MsgBoxStyle.Critical, "TimeTracker")
        End If
    End Sub

    Private Sub lblwarning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblwarning.Click

    End Sub

    Private Sub picspinso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picspinso.Click
        Call wp_ProcessInfo("http://www.vendor.example/index.html?Source=TimeTracker_" & Product_Edition & "_Exe")
    End Sub

    ''' <summary>
    ''' True from mouse press until release, and checked by OnMouseMove to decide whether to drag
    ''' the form.
    ''' </summary>
    Private wp_MouseDown As Boolean
    ''' <summary>
    ''' Screen position of the pointer at the last drag step, updated on every move so each step
    ''' uses only the newest offset.
    ''' </summary>
    Private wo_StartXY As Point

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Control.MousePosition is in screen coordinates, so the reference point stays correct
        ' even though the form itself moves.
        wo_StartXY = Control.MousePosition
        wp_MouseDown = True

    End Sub


    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)


        MyBase.OnMouseMove(e)

        If wp_MouseDown Then
            ' Example: the last point (100,200) and the pointer now at (110,195) move the form 10
            ' right and 5 up. The stored point then becomes (110,195).
            Dim nDelX As Integer = Control.MousePosition.X - wo_StartXY.X
            Dim nDelY As Integer = Control.MousePosition.Y - wo_StartXY.Y
            Left += nDelX
            Top += nDelY
            wo_StartXY = Control.MousePosition
        End If


    End Sub
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)

        MyBase.OnMouseUp(e)
        wp_MouseDown = False

    End Sub

    Private Sub Pictimetracker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pictimetracker.Click
        wp_ProcessInfo("http://www.vendor.example/TimeTracker/index.html?Source=TimeTracker_" & Product_Edition & "_Exe")
    End Sub

    Private Sub btnvideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvideo.Click
        Try
            wp_ProcessInfo("http://www.vendor.example/TimeTracker/video/Quick_tour.html")
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Unlike the other accept handlers, this one ignores the edition and adds Project and Task
    ''' counts together. The wizard opens only when both tables are empty; for example, 0 projects
    ''' plus 4 tasks gives 4 and shows the main form.
    ''' </summary>
    Private Sub btnIAgreeNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIAgreeNew.Click
        Try

            Dim ProjectCount As Long
            Dim SQLString As String
            SQLString = "SELECT COUNT(PMID) FROM Project"
            ProjectCount = Access.GetSingleValue(SQLString)
            SQLString = "SELECT COUNT(tsID) FROM Task"
            ProjectCount = ProjectCount + Access.GetSingleValue(SQLString)
            If ProjectCount = 0 Then
                Me.Close()
                objfrmWizard = New frmWizard
                objfrmWizard.ShowDialog()
            Else
                Call frmMainEnterprise.Show()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as picExit_Click: it opens the page, then ends the process at once.
    ''' </summary>
    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginExit.Click
        Try
            Call wp_ProcessInfo("http://www.vendor.example/time_tracker?Source=TimeTracker_" & Product_Edition & "_Exe")
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub
    
    ''' <summary>
    ''' Edition 1 gets the free image and free-use text, and every other edition gets the trial
    ''' image and text. In label text, "&amp;&amp;" shows as one ampersand because a single &amp;
    ''' would mark a mnemonic key.
    ''' </summary>
    Private Sub wp_SetMessage()
        Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 1 Then
                picFreeTrial.BackgroundImage = My.Resources.I_Agree_Free_2024

                lblTitle.Text = "Thank You for choosing TimeTracker Lite"
                lblMsg1.Text = "TimeTracker Lite is free for Life, for 3 users"
                lblMsg2.Text = "Lite has no cap on entries"
                lblMsg3.Text = "For free support mail us at sales@vendor.example"
                lblMsg4.Text = "Click 'I Agree' if you agree to above terms && conditions"
            Else
                picFreeTrial.BackgroundImage = My.Resources.I_Agree_2024
                lblTitle.Text = "Thank you for evaluating TimeTracker"
                lblMsg1.Text = "TimeTracker Trial version should be used for evaluation only"
                lblMsg2.Text = "Trial version has cap of few entries"
                lblMsg3.Text = "For free support during Trial period mail us at sales@vendor.example"
                lblMsg4.Text = "Click 'I Agree' if you agree to above terms && conditions"
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' wp_Button_exit runs before Application.Exit, so the session is cleared and the exit page is
    ''' requested first. Because wp_Button_exit catches its own errors, Application.Exit is still
    ''' reached when that cleanup fails.
    ''' </summary>
    Private Sub btnDontAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDontAgree.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Button_exit()
            Application.Exit()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Steps run in order: close this form, delete the session ID, then open the exit URL held in
    ''' clsApp.Application.ExitURLFull.
    ''' </summary>
    Private Sub wp_Button_exit()
        Try
            Me.Close()
            Call wp_DeletesessionID()
            Call wp_ProcessInfo(clsApp.Application.ExitURLFull)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub lblTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTrial.Click

    End Sub

    Private Sub picFreeTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFreeTrial.Click

    End Sub

    Private Sub lblMsg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMsg1.Click

    End Sub

    Private Sub lblTrialCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTrialCount.Click

    End Sub


End Class
