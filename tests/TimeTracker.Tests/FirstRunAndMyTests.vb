''' <summary>
''' The first run (sign-in, splash, setup wizard), the main window (rights, edition, single-session
''' timer, closing) and the jobs of the My menu, each driven through the program's own forms.
''' </summary>
Public Class FirstRunAndMyTests
    Implements IDisposable

    ''' <summary>
    ''' Makes a fresh database for the given edition and signs in through the login form, as the
    ''' start does; an empty login is the built-in sysadmin (password "sysadmin").
    ''' </summary>
    Friend Shared Sub Start(ByVal Edition As Long, Optional ByVal LoginID As String = "", Optional ByVal Password As String = "")
        TestDatabase.Create()
        If LoginID <> "" Then SeedOrganization()
        INIReadWrite.INIWrite(sl_INIPath, "App", "SysAdminPassword", ClsEncryptDecrypt.Encrypt("sysadmin"))
        lg_Edition = Edition
        gp_SetLicenseObject()
        gp_SetMdiEdition()
        gs_SessionID = Nothing
        Dim lo_Login As New frmLogin
        lo_Login.Show()
        lo_Login.txtLoginID.Text = If(LoginID = "", "sysadmin", LoginID)
        lo_Login.txtPassword.Text = If(LoginID = "", "sysadmin", Password)
        lo_Login.btnLogin.PerformClick()
        Assert.Equal(DialogResult.OK, lo_Login.DialogResult)
    End Sub

    ''' <summary>The main window: the program's default instance, as the splash and the wizard show it.</summary>
    Friend Shared Function Main() As frmMainEnterprise
        Return TimeTracker.My.MyProject.Forms.frmMainEnterprise
    End Function

    ''' <summary>Clicks an item of the main window's menu, found by its captions.</summary>
    Friend Shared Sub ClickMenu(ByVal ParamArray Captions() As String)
        Dim lo_Items As ToolStripItemCollection = Main()._frmMainEnterprise_Toolbars_Dock_Area_Top.Controls.OfType(Of MenuStrip).First().Items
        Dim lo_Item As ToolStripMenuItem = Nothing
        For Each ls_Caption As String In Captions
            lo_Item = lo_Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = ls_Caption)
            lo_Items = lo_Item.DropDownItems
        Next
        lo_Item.PerformClick()
    End Sub

    Friend Shared Function Scalar(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        Return clsDataStore.Access.FillStatement(Sql, Values).Rows(0)(0)
    End Function

    ''' <summary>Closes every window the test left open, so the next test starts as the program does.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form).ToList()
            lo_Form.Dispose()
        Next
        ' Where the program quit (Application.Exit), the quit it left waiting is taken here.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The organization the wizard leaves (see the first-run test), made directly: the administrator
    ''' (admin/secret), an employee (asha/asha, profile 8) who reports to him, a project and a task of both.
    ''' </summary>
    Friend Shared Sub SeedOrganization()
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET empLoginID = 'admin', empPassword = 'secret' WHERE empID = 1")
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empID, empName, empLoginID, empPassword, profID, empIsActive, empReportingMngr_empID, empbasehrs) VALUES (2, 'Asha Rao', 'asha', 'asha', 8, 1, 1, 8)")
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMID, PMName, empID, PMIsActive) VALUES (1, 'Website', 1, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID, tsName, tsIsActive, tsFwdCapture, tsIncludeInWrkHrs) VALUES (1, 'Design', 1, 0, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeProject(empID, pmID) VALUES (1, 1), (2, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeTask(empID, tsID) VALUES (1, 1), (2, 1)")
    End Sub

    <Fact>
    Public Sub FirstRun_SplashOpensTheWizardWhoseStepsSaveTheOrganization()
        Start(eEdition.Lite)
        Using lo_Helper As New FormTestHelper
            Dim ls_StepAfterMistake As String = ""
            ' The steps run after the helper's turn, so that the wizard's own message box is answered.
            lo_Helper.WhenShown(Of frmWizard)(Sub(w) w.BeginInvoke(New MethodInvoker(
                Sub()
                    w.btnNxtEmployee.PerformClick()
                    ' A harmless mistake the wizard checks: the passwords differ.
                    w.txtLoginName.Text = "admin"
                    w.txtPassword.Text = "secret"
                    w.txtReEnterPassword.Text = "secreX"
                    w.btnNExtLogin.PerformClick()
                    ls_StepAfterMistake = w.tcTTWizard.SelectedTab.Name
                    w.txtReEnterPassword.Text = "secret"
                    w.btnNExtLogin.PerformClick()
                    w.txtEmployee.Text = "Asha Rao" & vbCrLf & "Ben Cole" & vbCrLf & "Carl Dunn"
                    w.btnNextRM.PerformClick()
                    w.txtProject.Text = "Website"
                    w.btnNxtTask.PerformClick()
                    w.txtTask.Text = "Design" & vbCrLf & "Testing"
                    w.btnNxtExpense.PerformClick()
                    If w.tcTTWizard.SelectedTab Is w.tpThankyou Then w.btnFinish.PerformClick() Else w.Close()
                End Sub)))
            Dim lo_Splash As New frmSplash
            lo_Splash.Show()
            lo_Splash.btnIAgreeNew.PerformClick()
            Assert.Equal("Password does not match", lo_Helper.Messages(0))
            Assert.Equal("tpLoginDetails", ls_StepAfterMistake)
        End Using

        Assert.True(Main().Visible)
        ' Lite takes two employees besides the administrator, whose login the wizard set.
        Assert.Equal("secret", Scalar("SELECT empPassword FROM Employee WHERE empID = 1 AND empLoginID = @p0", "admin"))
        Assert.Equal(3L, CLng(Scalar("SELECT COUNT(1) FROM Employee")))
        Assert.Equal("Asha", Scalar("SELECT empPassword FROM Employee WHERE empName = @p0 AND profID = 8", "Asha Rao"))
        Assert.Equal(3L, CLng(Scalar("SELECT COUNT(1) FROM EmployeeProject ep JOIN Project p ON p.PMID = ep.pmID WHERE p.PMName = @p0", "Website")))
        Assert.Equal(6L, CLng(Scalar("SELECT COUNT(1) FROM EmployeeTask")))
        Assert.True(CLng(Scalar("SELECT COUNT(1) FROM HolidayList WHERE hllName = 'Weekly off'")) >= 52)
    End Sub

    <Fact>
    Public Sub MainWindow_MenusFollowTheProfilesRightsAndTheEdition()
        Start(eEdition.Standard, "asha", "asha")
        Using lo_Helper As New FormTestHelper
            Dim lo_Splash As New frmSplash
            lo_Splash.Show()
            lo_Splash.btnIAgreeNew.PerformClick()
        End Using
        Assert.True(Main().Visible)
        Assert.Contains("[Asha Rao]", Main().Text)
        With Main().utmMenu.Tools
            ' Profile 8 has the rights of the My modules only.
            Assert.True(.Item("mnuMyTimesheetDetails").SharedProps.Enabled)
            Assert.False(.Item("mnuMasterProject").SharedProps.Enabled)
            Assert.False(.Item("mnuAdminDataBackup").SharedProps.Enabled)
            ' Standard has no timesheet submission, and nobody but sysadmin sees the Sysadmin menu.
            Assert.False(.Item("mnuMyTimesheetSubmit").SharedProps.Visible)
            Assert.True(.Item("mnuMyTimesheetDetails").SharedProps.Visible)
            Assert.False(.Item("mnuSysadmin").SharedProps.Visible)
        End With
        ' The employee's dashboard opens with the window.
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmLiteDashboard_My)
    End Sub

    <Fact>
    Public Sub MainWindow_EndsTheSessionWhenAnotherSignInTakesTheLogin()
        Start(eEdition.Lite, "asha", "asha")
        Using lo_Helper As New FormTestHelper
            Main().Show()
            Dim ls_Session As String = Scalar("SELECT usrSessionID FROM Employee WHERE empID = 2")
            Assert.NotEqual("", ls_Session)
            ' The timer keeps the window open while the stored session is its own.
            Main().tmrlogout.Interval = 20
            Dim ld_Until As Date = Now.AddSeconds(1)
            While Now < ld_Until : Application.DoEvents() : End While
            Assert.Empty(lo_Helper.Messages)
            Assert.True(Main().Visible)

            clsDataStore.Access.UpdateStatement("UPDATE Employee SET usrSessionID = @p0 WHERE empID = 2", "another sign-in")
            ld_Until = Now.AddSeconds(5)
            While Now < ld_Until And lo_Helper.Messages.Count = 0 : Application.DoEvents() : End While
            Assert.StartsWith("Your session has been forcefully logged out", lo_Helper.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub MainWindow_ClosingOffersTheBackupAndTakesIt()
        Start(eEdition.Lite, "admin", "secret")
        ' The backup zips the database's folder, found as the shipped setting writes it (...\TimeTracker.mdb).
        Dim ls_Folder As String = IO.Path.GetDirectoryName(sl_INIPath)
        INIReadWrite.INIWrite(sl_INIPath, "App", "Path", ls_Folder & "\TimeTracker.mdb")
        Dim ls_Backups As String = IO.Path.Combine(ls_Folder, "Backups")
        IO.Directory.CreateDirectory(ls_Backups)
        BackupEnable = True
        BackupPath = ls_Backups
        Using lo_Helper As New FormTestHelper
            lo_Helper.Answer = DialogResult.Yes
            Main().Show()
            ClickMenu("User", "Exit")
            Assert.Equal("Do you wish to take backup now ?", lo_Helper.Messages(0))
            Assert.StartsWith("Backup completed", lo_Helper.Messages(1))
        End Using
        Assert.Single(IO.Directory.GetFiles(ls_Backups, "*.bup", IO.SearchOption.AllDirectories))
        ' Closing ends the session.
        Assert.Equal("", Scalar("SELECT usrSessionID FROM Employee WHERE empID = 1"))
    End Sub

End Class
