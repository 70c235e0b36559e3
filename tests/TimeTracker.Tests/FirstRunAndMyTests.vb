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
        ' A fresh database is made on every call, so no test sees another's rows; SeedOrganization
        ' runs only when a login is given, so the sysadmin sign-in of the first-run tests finds no
        ' organization and the wizard has to build it.
        TestDatabase.Create()
        If LoginID <> "" Then SeedOrganization()
        ' The sysadmin password is written encrypted into the INI file before the login form
        ' opens, so the sysadmin pair typed below has something to match.
        INIReadWrite.INIWrite(sl_INIPath, "App", "SysAdminPassword", ClsEncryptDecrypt.Encrypt("sysadmin"))
        ' The edition is set before the license object and the main window's edition are derived
        ' from it, so both follow the edition this test asks for.
        lg_Edition = Edition
        gp_SetLicenseObject()
        gp_SetMdiEdition()
        ' The session id is a shared global; clearing it keeps a previous test's session from
        ' carrying into this sign-in.
        gs_SessionID = Nothing
        Dim lo_Login As New frmLogin
        lo_Login.Show()
        ' An empty LoginID fills "sysadmin" into both boxes and ignores Password;
        ' Start(eEdition.Lite, "admin", "secret") types the given pair instead.
        lo_Login.txtLoginID.Text = If(LoginID = "", "sysadmin", LoginID)
        lo_Login.txtPassword.Text = If(LoginID = "", "sysadmin", Password)
        lo_Login.btnLogin.PerformClick()
        ' Checking DialogResult.OK here makes a refused sign-in fail at once, rather than later as
        ' a missing or empty main window.
        Assert.Equal(DialogResult.OK, lo_Login.DialogResult)
        ' The database's own date is read after sign-in into gdt_SQLDate, so date rules in the
        ' forms under test use the database clock.
        gdt_SQLDate = CDate(clsDataStore.Access.GetSingleValue("SELECT " & ClsValueParser.GetdbDate()))
    End Sub

    ''' <summary>The open window of type T (a form the menu opened inside the main window).</summary>
    Friend Shared Function Opened(Of T As Form)() As T
        ' Single throws when no window of type T is open or when more than one is, so a test fails
        ' if a menu click opened nothing or opened the form twice.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>A day of Asha's timesheet, as the timesheet form keeps it (hours of a project and task).</summary>
    Friend Shared Sub AddTimesheet(ByVal Day As Date, ByVal Hours As Double)
        ' The header row comes first; the detail finds it by MAX(tmID), which holds only while
        ' nothing else inserts into Timesheet between the two statements. Employee 2, project 1
        ' and task 1 are the rows SeedOrganization makes, so this needs Start with a login.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID, tmNoOfHours) VALUES (@p0, 2, @p1)", Format(Day, "yyyy-MM-dd"), Hours)
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, PMID, tsID, tmdNoOfHours) VALUES ((SELECT MAX(tmID) FROM Timesheet), 1, 1, @p0)", Hours)
    End Sub

    ''' <summary>The main window: the program's default instance, as the splash and the wizard show it.</summary>
    Friend Shared Function Main() As frmMainEnterprise
        ' The My.Forms default instance is returned instead of a new form, because the splash and
        ' the wizard show that same instance; a New frmMainEnterprise would be a window the
        ' program never drives.
        Return TimeTracker.My.MyProject.Forms.frmMainEnterprise
    End Function

    ''' <summary>Clicks an item of the main window's menu, found by its captions.</summary>
    Friend Shared Sub ClickMenu(ByVal ParamArray Captions() As String)
        ' The menu is looked up as the first MenuStrip among the controls of the top toolbar dock
        ' area.
        Dim lo_Items As ToolStripItemCollection = Main()._frmMainEnterprise_Toolbars_Dock_Area_Top.Controls.OfType(Of MenuStrip).First().Items
        Dim lo_Item As ToolStripMenuItem = Nothing
        ' Each caption goes one level deeper: ("My", "Timesheet", "Submit") finds "My" among the
        ' top items, "Timesheet" in its drop-down, then "Submit" in that one. First throws when a
        ' caption is missing, and at least one caption is needed for lo_Item to be set.
        For Each ls_Caption As String In Captions
            lo_Item = lo_Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = ls_Caption)
            lo_Items = lo_Item.DropDownItems
        Next
        ' Only the last item is clicked; the parent menus are never opened.
        lo_Item.PerformClick()
    End Sub

    Friend Shared Function Scalar(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        ' The first column of the first row is returned, with Values bound in order to @p0, @p1 as
        ' the calls here use them; an empty result throws on Rows(0) instead of giving Nothing.
        Return clsDataStore.Access.FillStatement(Sql, Values).Rows(0)(0)
    End Function

    ''' <summary>Closes every window the test left open, so the next test starts as the program does.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The windows the menu opens once are forgotten with the program.
        For Each lo_Field As Reflection.FieldInfo In GetType(ObjectForm).GetFields()
            ' GetFields without flags gives the public fields; each one typed as a Form is set to
            ' Nothing with a null target, as Shared fields allow, so the next test's menu click
            ' builds a new window and does not reuse a disposed one.
            If GetType(Form).IsAssignableFrom(lo_Field.FieldType) Then lo_Field.SetValue(Nothing, Nothing)
        Next
        ' ToList copies the open windows first, because disposing a form removes it from
        ' Application.OpenForms while it is being walked.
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
        ' Employee 1 already exists in the fresh database; only its login and password are set,
        ' and that is the pair Start(..., "admin", "secret") signs in with.
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET empLoginID = 'admin', empPassword = 'secret' WHERE empID = 1")
        ' Employee 2 reports to employee 1, and its fixed id 2 is what AddTimesheet and the
        ' queries in the tests use.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empID, empName, empLoginID, empPassword, profID, empIsActive, empReportingMngr_empID, empbasehrs) VALUES (2, 'Asha Rao', 'asha', 'asha', 8, 1, 1, 8)")
        ' Project 1 and task 1 are the ids that AddTimesheet and the expense rows write.
        clsDataStore.Access.InsertStatement("INSERT INTO Project(PMID, PMName, empID, PMIsActive) VALUES (1, 'Website', 1, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsID, tsName, tsIsActive, tsFwdCapture, tsIncludeInWrkHrs) VALUES (1, 'Design', 1, 0, 1)")
        ' Both employees are linked to the one project and the one task, so each of them sees
        ' exactly one of each, as the profile test counts.
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeProject(empID, pmID) VALUES (1, 1), (2, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeTask(empID, tsID) VALUES (1, 1), (2, 1)")
    End Sub

    <Fact>
    Public Sub FirstRun_SplashOpensTheWizardWhoseStepsSaveTheOrganization()
        ' This is a sysadmin start with no organization, so the splash's agree button leads into
        ' the wizard, which the WhenShown handler drives step by step.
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
                    ' The tab is kept in a local, so the check that the refused step stayed on the
                    ' login tab can run in the test body after the wizard has closed.
                    ls_StepAfterMistake = w.tcTTWizard.SelectedTab.Name
                    w.txtReEnterPassword.Text = "secret"
                    w.btnNExtLogin.PerformClick()
                    ' Each line of the text box is one entry; three names are offered, and the
                    ' counts below show how many of them the edition keeps.
                    w.txtEmployee.Text = "Asha Rao" & vbCrLf & "Ben Cole" & vbCrLf & "Carl Dunn"
                    w.btnNextRM.PerformClick()
                    w.txtProject.Text = "Website"
                    w.btnNxtTask.PerformClick()
                    w.txtTask.Text = "Design" & vbCrLf & "Testing"
                    w.btnNxtExpense.PerformClick()
                    ' Finish is clicked only when the steps reached the thank-you tab; otherwise
                    ' the wizard is closed, so the test does not hang on an open wizard and the
                    ' asserts below report the failure.
                    If w.tcTTWizard.SelectedTab Is w.tpThankyou Then w.btnFinish.PerformClick() Else w.Close()
                End Sub)))
            Dim lo_Splash As New frmSplash
            lo_Splash.Show()
            ' The asserts right after this click expect the wizard to have run and closed by the
            ' time PerformClick returns.
            lo_Splash.btnIAgreeNew.PerformClick()
            ' Messages(0) is the first message box of the run, the one raised by the mismatched
            ' passwords.
            Assert.Equal("Password does not match", lo_Helper.Messages(0))
            Assert.Equal("tpLoginDetails", ls_StepAfterMistake)
        End Using

        Assert.True(Main().Visible)
        ' Lite takes two employees besides the administrator, whose login the wizard set.
        Assert.Equal("secret", Scalar("SELECT empPassword FROM Employee WHERE empID = 1 AND empLoginID = @p0", "admin"))
        Assert.Equal(3L, CLng(Scalar("SELECT COUNT(1) FROM Employee")))
        ' The wizard gives a new employee the first word of the name as password, and profile 8.
        Assert.Equal("Asha", Scalar("SELECT empPassword FROM Employee WHERE empName = @p0 AND profID = 8", "Asha Rao"))
        ' Three links to the project: the administrator plus the two employees kept.
        Assert.Equal(3L, CLng(Scalar("SELECT COUNT(1) FROM EmployeeProject ep JOIN Project p ON p.PMID = ep.pmID WHERE p.PMName = @p0", "Website")))
        ' Six rows: three employees times the two tasks entered.
        Assert.Equal(6L, CLng(Scalar("SELECT COUNT(1) FROM EmployeeTask")))
        ' At least 52 weekly-off holidays, about one for each week of a year.
        Assert.True(CLng(Scalar("SELECT COUNT(1) FROM HolidayList WHERE hllName = 'Weekly off'")) >= 52)
    End Sub

    <Fact>
    Public Sub FirstRun_WizardGivesEmployeesOfOneFirstNameTheirOwnLogins()
        Start(eEdition.Lite)
        Using lo_Helper As New FormTestHelper
            lo_Helper.WhenShown(Of frmWizard)(Sub(w) w.BeginInvoke(New MethodInvoker(
                Sub()
                    w.btnNxtEmployee.PerformClick()
                    w.txtLoginName.Text = "admin"
                    w.txtPassword.Text = "secret"
                    w.txtReEnterPassword.Text = "secret"
                    w.btnNExtLogin.PerformClick()
                    w.txtEmployee.Text = "Asha Rao" & vbCrLf & "Asha Khan"
                    w.btnNextRM.PerformClick()
                    w.txtProject.Text = "Website"
                    w.btnNxtTask.PerformClick()
                    w.txtTask.Text = "Design"
                    w.btnNxtExpense.PerformClick()
                    w.btnFinish.PerformClick()
                End Sub)))
            Dim lo_Splash As New frmSplash
            lo_Splash.Show()
            lo_Splash.btnIAgreeNew.PerformClick()
        End Using
        Assert.Equal("Asha", Scalar("SELECT empLoginID FROM Employee WHERE empName = @p0", "Asha Rao"))
        ' The first employee takes the bare first name as login; the second one with the same
        ' first name gets it with 2 appended.
        Assert.Equal("Asha2", Scalar("SELECT empLoginID FROM Employee WHERE empName = @p0", "Asha Khan"))
    End Sub

    <Fact>
    Public Sub MainWindow_MenusFollowTheProfilesRightsAndTheEdition()
        ' With an organization already seeded, the same agree click is expected to end with the
        ' main window visible, so no wizard handler is registered.
        Start(eEdition.Standard, "asha", "asha")
        Using lo_Helper As New FormTestHelper
            Dim lo_Splash As New frmSplash
            lo_Splash.Show()
            lo_Splash.btnIAgreeNew.PerformClick()
        End Using
        Assert.True(Main().Visible)
        ' The window title carries the signed-in employee's name in brackets.
        Assert.Contains("[Asha Rao]", Main().Text)
        ' Rights are checked through Enabled, while the edition and the sysadmin rule are checked
        ' through Visible, so the two are asserted separately.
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
            ' Sign-in stored a session id for the employee, which the timer compares with its own.
            Dim ls_Session As String = Scalar("SELECT usrSessionID FROM Employee WHERE empID = 2")
            Assert.NotEqual("", ls_Session)
            ' The timer keeps the window open while the stored session is its own.
            Main().tmrlogout.Interval = 20
            Dim ld_Until As Date = Now.AddSeconds(1)
            While Now < ld_Until : Application.DoEvents() : End While
            Assert.Empty(lo_Helper.Messages)
            Assert.True(Main().Visible)

            ' Overwriting the stored id acts as a sign-in elsewhere under the same login; the loop
            ' waits up to five seconds and leaves as soon as the first message appears.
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
        ' Both backup globals are set, so closing offers a backup into the folder made just above.
        BackupEnable = True
        BackupPath = ls_Backups
        Using lo_Helper As New FormTestHelper
            ' Answering Yes to every box accepts the backup offer.
            lo_Helper.Answer = DialogResult.Yes
            Main().Show()
            ClickMenu("User", "Exit")
            Assert.Equal("Do you wish to take backup now ?", lo_Helper.Messages(0))
            Assert.StartsWith("Backup completed", lo_Helper.Messages(1))
        End Using
        ' Exactly one .bup file, searched in subfolders as well.
        Assert.Single(IO.Directory.GetFiles(ls_Backups, "*.bup", IO.SearchOption.AllDirectories))
        ' Closing ends the session.
        Assert.Equal("", Scalar("SELECT usrSessionID FROM Employee WHERE empID = 1"))
    End Sub

    <Fact>
    Public Sub My_SubmitTimesheet_SubmitsThePeriodAndEveryDayOfIt()
        Start(eEdition.Lite, "asha", "asha")
        ' One day with a timesheet, two days back; the period from two days back to today covers
        ' three days, so two of them are empty, which gives the "2 Day(s)" message below.
        AddTimesheet(Today.AddDays(-2), 8)
        Using lo_Helper As New FormTestHelper
            ' Yes answers the question about the incomplete days, so the form goes on and submits.
            lo_Helper.Answer = DialogResult.Yes
            Main().Show()
            ClickMenu("My", "Timesheet", "Submit")
            With Opened(Of frmSubmitTimesheet)()
                ' A harmless mistake: the period ends before it starts.
                .dtpFromDate.Value = Today.AddDays(-2)
                .dtpToDate.Value = Today.AddDays(-3)
                .btnSave.PerformClick()
                ' The date mistake goes to the error provider and not to a message box, so
                ' Messages(0) below is still the incomplete-days question.
                Assert.Equal("From date cannot be greater than To date", .epSubTimesheet.GetError(.dtpFromDate))
                .dtpToDate.Value = Today
                .txtNotes.Text = "Week's work"
                .btnSave.PerformClick()
                ' Two of the three days have no timesheet: the form asks before it submits them.
                Assert.StartsWith("Incomplete timesheet for 2 Day(s)", lo_Helper.Messages(0))
                ' The grid holds the single submission just made.
                Assert.Equal(1, .grdSubTms.Rows.Count)
            End With
        End Using
        Assert.Equal("Week's work", Scalar("SELECT stmNotes FROM SubmitTimesheet WHERE empID = 2 AND stmFromDate = @p0 AND stmStatus_SyscID = 4", Format(Today.AddDays(-2), "yyyy-MM-dd")))
        ' Three rows: the existing day plus one for each of the two empty days, all carrying the
        ' submission's id and status 4.
        Assert.Equal(3L, CLng(Scalar("SELECT COUNT(1) FROM Timesheet WHERE empID = 2 AND tmStatus_syscID = 4 AND stmID > 0")))
    End Sub

    <Fact>
    Public Sub My_MonthView_ShowsTheMonthsHoursAndADoubleClickOpensTheDay()
        Start(eEdition.Lite, "asha", "asha")
        AddTimesheet(Today, 7.5)
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("My", "Timesheet", "Monthview")
            With Opened(Of frmMonthView)()
                ' Appointment 0 is the only day with hours; its subject keeps a trailing space
                ' after "Hrs".
                Dim lo_Hours = .UmvsMonthview.CalendarInfo.Appointments(0)
                Assert.Equal("7.5 Hrs ", lo_Hours.Subject)
                Assert.Equal(Today, lo_Hours.StartDateTime.Date)
                ' OnDoubleClick is protected, so it is called through reflection to raise the
                ' DoubleClick event the form handles, as a user's double-click would.
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.UmvsMonthview, New Object() {EventArgs.Empty})
            End With
        End Using
        ' The day's timesheet opens on the month view's day.
        Assert.Equal(Today, Opened(Of frmTimeSheet)().umvmMonth.CalendarInfo.ActiveDay.Date)
    End Sub

    <Fact>
    Public Sub My_ForgotTimesheetRequest_IsSavedOnceForADay()
        Start(eEdition.Lite, "asha", "asha")
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("My", "Timesheet", "Forgot Timesheet")
            With Opened(Of frmForgotTimesheetRequest)()
                .dtpDate.Value = Today.AddDays(-10)
                ' A harmless mistake: no reason.
                .btnSave.PerformClick()
                ' A missing reason shows on the error provider, and no row is saved.
                Assert.Equal("Please enter the reason to open the timesheet", .epReqFrgtTms.GetError(.txtReason))
                .txtReason.Text = "Was on site"
                .btnSave.PerformClick()
                Assert.Equal("Record Saved!", lo_Helper.LastMessage)
                Assert.Equal(1, .grdReqFrgtTms.Rows.Count)
                ' The same day again is refused.
                .btnNew.PerformClick()
                .dtpDate.Value = Today.AddDays(-10)
                .txtReason.Text = "Again"
                .btnSave.PerformClick()
                ' LastMessage is read, since earlier boxes of this test are already in the list.
                Assert.StartsWith("Request forgot timesheet for the date", lo_Helper.LastMessage)
            End With
        End Using
        Assert.Equal("Was on site", Scalar("SELECT ftrReason FROM ForgotTimesheetRequest WHERE empID = 2 AND ftrTimesheetDate = @p0 AND ftrStatus_syscID = 4", Format(Today.AddDays(-10), "yyyy-MM-dd")))
    End Sub

    <Fact>
    Public Sub My_SubmitExpense_SubmitsTheExpensesOfThePeriod()
        Start(eEdition.Lite, "asha", "asha")
        ' One expense dated yesterday, inside the period submitted below.
        clsDataStore.Access.InsertStatement("INSERT INTO Expense(expDate, empID, pmID) VALUES (@p0, 2, 1)", Format(Today.AddDays(-1), "yyyy-MM-dd"))
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("My", "Expense", "Submit")
            With Opened(Of frmSubmitExpense)()
                .dtpFromDate.Value = Today.AddDays(-3)
                .dtpToDate.Value = Today
                .btnSave.PerformClick()
                Assert.Equal("Record saved!", lo_Helper.LastMessage)
                ' A period that overlaps a submitted one is refused.
                .btnNew.PerformClick()
                ' This period, from yesterday to today, overlaps the one just submitted.
                .dtpFromDate.Value = Today.AddDays(-1)
                .dtpToDate.Value = Today
                .btnSave.PerformClick()
                Assert.StartsWith("Expense already submitted from", lo_Helper.LastMessage)
            End With
        End Using
        ' Scalar reads the first row; with one expense, that is the row the submission linked
        ' through seID and set to status 4.
        Assert.Equal(4L, CLng(Scalar("SELECT e.expStatus_SyscID FROM Expense e JOIN SubmitExpense s ON s.seID = e.seID WHERE s.empID = 2 AND s.seStatus_syscID = 4")))
    End Sub

    <Fact>
    Public Sub My_Dashboards_ShowThisMonthsHours()
        ' Each pass calls Start again, which makes a new database, and ends with Dispose, so the
        ' second edition does not reuse the first pass's windows.
        For Each ll_Edition As Long In New Long() {eEdition.Lite, eEdition.Professional}
            Start(ll_Edition, "asha", "asha")
            AddTimesheet(Today, 5)
            Using lo_Helper As New FormTestHelper
                Main().Show()
                ClickMenu("My", "Reports", "Dashboard")
                If ll_Edition = eEdition.Lite Then
                    ' Lite opens frmLiteDashboard_My, while Professional opens frmMyDashboard;
                    ' both show the day's 5 hours as "5 hours".
                    Assert.Equal("5 hours", Opened(Of frmLiteDashboard_My)().lblMnthProjectHours.Text)
                Else
                    Assert.Equal("5 hours", Opened(Of frmMyDashboard)().lblMnthProjectHours.Text)
                End If
                Assert.Empty(lo_Helper.Messages)
            End Using
            Dispose()
        Next
    End Sub

    <Fact>
    Public Sub My_Profile_ShowsTheEmployeeHisManagerAndProjects()
        Start(eEdition.Lite, "asha", "asha")
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("My", "My Profile")
            With Opened(Of frmMyProfile)()
                Assert.Equal("Asha Rao", .lblname.Text)
                ' The manager label shows the name of employee 1 from the fresh database.
                Assert.Equal("Administrator", .lblRM.Text)
                Assert.Equal(1, .lstProjectList.Items.Count)
                Assert.Equal(1, .lstTaskList.Items.Count)
                ' Closing here matters: Opened uses Single, so a second open profile would make
                ' the next lookup throw.
                .btnClose.PerformClick()
            End With
            ' An employee with no manager (as the Lite wizard leaves them) still sees himself.
            clsDataStore.Access.UpdateStatement("UPDATE Employee SET empReportingMngr_empID = 0 WHERE empID = 2")
            ClickMenu("My", "My Profile")
            With Opened(Of frmMyProfile)()
                Assert.Equal("Asha Rao", .lblname.Text)
                ' Manager id 0 matches no employee, so the label stays empty, and the check on
                ' Messages below shows that no error box appeared.
                Assert.Equal("", .lblRM.Text)
            End With
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub My_ChangePassword_RefusesAWrongOldPassword()
        Start(eEdition.Lite, "asha", "asha")
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("User", "Change Password")
            With Opened(Of frmChangePassword)()
                .txtOldPwd.Text = "wrong"
                .txtNewPwd.Text = "n3w"
                .txtConfirmPwd.Text = "n3w"
                .btnSave.PerformClick()
                ' A wrong old password saves nothing; the same form is then saved again with the
                ' right one.
                Assert.Equal("Old Password Did Not Match !!!", lo_Helper.LastMessage)
                .txtOldPwd.Text = "asha"
                .btnSave.PerformClick()
                Assert.Equal("Record Saved.", lo_Helper.LastMessage)
            End With
        End Using
        ' The stored password is read back and compared directly with the new text.
        Assert.Equal("n3w", Scalar("SELECT empPassword FROM Employee WHERE empID = 2"))
    End Sub

    <Fact>
    Public Sub My_PendingTask_ListsTheTeamsSubmissionsAndMyRejections()
        Start(eEdition.Lite, "admin", "secret")
        ' One timesheet submission by employee 2, who reports to the signed-in administrator, and
        ' one leave request by the administrator himself with status 5.
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitTimesheet(stmDate, stmFromDate, stmToDate, empID, stmStatus_SyscID) VALUES ('2024-03-08', '2024-03-04', '2024-03-08', 2, 4)")
        clsDataStore.Access.InsertStatement("INSERT INTO RequestLeave(empID, rlFromDate, rlToDate, rlStatus_syscID) VALUES (1, '2024-03-11', '2024-03-12', 5)")
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("My", "Pending Task")
            With Opened(Of frmPopup)()
                Dim ldt_Items As DataTable = .grdReportsMy.DataSource
                ' OrderByDescending makes the check independent of the grid's row order:
                ' "Timesheet|…" sorts above "Leave|…" because T comes after L.
                Assert.Equal({"Timesheet|Asha Rao", "Leave|Administrator"}, ldt_Items.Rows.Cast(Of DataRow).Select(Function(r) r("Approval For") & "|" & r("Employee")).OrderByDescending(Function(x) x))
            End With
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub My_SubmitTimesheet_TheNextPeriodStartsAfterTheLastSubmitted()
        Start(eEdition.Lite, "asha", "asha")
        ' The stored period runs from eight days back to two days back, and @p0 serves as both its
        ' date and its end date.
        clsDataStore.Access.InsertStatement("INSERT INTO SubmitTimesheet(stmDate, stmFromDate, stmToDate, empID, stmStatus_SyscID) VALUES (@p0, @p1, @p0, 2, 4)", Format(Today.AddDays(-2), "yyyy-MM-dd"), Format(Today.AddDays(-8), "yyyy-MM-dd"))
        Using lo_Helper As New FormTestHelper
            Main().Show()
            ClickMenu("My", "Timesheet", "Submit")
            With Opened(Of frmSubmitTimesheet)()
                ' The next period starts the day after the last submitted end, one day back, and
                ' the start date is locked.
                Assert.Equal(Today.AddDays(-1), .dtpFromDate.Value.Date)
                Assert.False(.dtpFromDate.Enabled)
            End With
            Assert.Empty(lo_Helper.Messages)
        End Using
    End Sub

End Class
