Imports System.Reflection

''' <summary>
''' The admin and system administrator jobs, each started from the main window's menu: control
''' panel, registration, force logout, data and attachment backup and restore, data version, run
''' script, create database, migration to SQL Server, help.
''' </summary>
Public Class AdminTests

    ''' <summary>
    ''' The main window as the start makes it, shown, for the signed-in employee (-1: sysadmin). It is
    ''' loaded as sysadmin's, which opens no dashboard and keeps no session. The test disposes of it
    ''' (closing it would end the program).
    ''' </summary>
    Private Shared Function MainWindow(ByVal EmpID As Long) As frmMainEnterprise
        ' Val turns a missing or non-numeric Edition entry into 0, so an INI file without it still
        ' gives an edition.
        lg_Edition = Val(INIReadWrite.INIRead(sl_INIPath, "App", "Edition"))
        gp_SetLicenseObject()
        gp_SetMdiEdition()
        gl_EmpID = -1
        gl_ProfileID = -1
        ow_Main.Show()
        ' The IDs are set back only after Show, so the load itself ran as sysadmin, while later
        ' menu clicks see the employee asked for.
        gl_EmpID = EmpID
        ' Any real employee gets profile 1 and sysadmin gets -1; for example MainWindow(1) leaves
        ' employee 1 with profile 1.
        gl_ProfileID = If(EmpID = -1, -1, 1)
        Return CType(ow_Main, frmMainEnterprise)
    End Function

    ''' <summary>Clicks a menu item of the main window: its tool's ToolClick.</summary>
    Private Shared Sub ClickTool(ByVal Key As String)
        Dim lo_Main As frmMainEnterprise = CType(ow_Main, frmMainEnterprise)
        ' The handler is called directly by reflection, so the click runs even when the menu item
        ' is disabled or hidden. It gets the manager's tool of that key, not the menu's copy, and
        ' both carry the same Key. A key the manager lacks throws KeyNotFoundException from the
        ' stub's indexer.
        GetType(frmMainEnterprise).GetMethod("utmMenu_ToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lo_Main, New Object() {lo_Main.utmMenu, New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(lo_Main.utmMenu.Tools(Key))})
    End Sub

    ''' <summary>
    ''' Picks FileName in the next open-file dialog that opens (Mono's dialog form: its file name box,
    ''' then Open).
    ''' </summary>
    Private Class FileChoice
        Implements IDisposable
        ''' <summary>
        ''' A WinForms timer ticks on the UI thread. While the click that opens a dialog is blocked
        ''' in that modal dialog, the ticks run inside the dialog's message loop, which is how this
        ''' class reaches the dialog. It checks every 50 ms.
        ''' </summary>
        Private WithEvents wo_Timer As New Timer With {.Interval = 50}
        Private ReadOnly ws_FileName As String

        Public Sub New(ByVal FileName As String)
            ws_FileName = FileName
            ' The timer starts at construction, so the FileChoice must exist before the click that
            ' opens the dialog, as the Using blocks around those clicks ensure.
            wo_Timer.Start()
        End Sub

        Private Sub wo_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles wo_Timer.Tick
            ' The list is a copy because clicking Open closes the dialog, which changes
            ' Application.OpenForms while the loop runs.
            For Each lo_Form As Form In Application.OpenForms.Cast(Of Form).ToList()
                If lo_Form.GetType().FullName <> "System.Windows.Forms.CommonDialog+DialogForm" Then Continue For
                ' The timer stops before the dialog is filled in, so a later tick can't act on the
                ' same dialog while it closes, and each FileChoice answers only one dialog.
                wo_Timer.Stop()
                ' First throws when the dialog has no such label, so the test fails at once if the
                ' dialog's layout differs.
                Dim lo_Label As Label = lo_Form.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
                ' The combo box chosen is the one nearest the label in height. For example, with
                ' the label at Top 300 and combo boxes at 10 and 296, the distances are 290 and 4,
                ' so the one at 296 gets the name.
                lo_Form.Controls.OfType(Of ComboBox).OrderBy(Function(c) Math.Abs(c.Top - lo_Label.Top)).First().Text = ws_FileName
                lo_Form.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing also stops a timer that never found a dialog, so it can't fire during a
            ' later test.
            wo_Timer.Dispose()
        End Sub
    End Class

    ''' <summary>The file a backup message names ("File Name: ...").</summary>
    Private Shared Function FileNamed(ByVal Message As String) As String
        ' Everything after the marker is returned, trimmed. For example, "Backup completed. File
        ' Name: D:\bk\a.zip " gives "D:\bk\a.zip".
        Return Message.Substring(Message.IndexOf("File Name: ") + "File Name: ".Length).Trim()
    End Function

    Private Shared Function NewFolder() As String
        ' The "N" format gives 32 hex digits with no hyphens, so each call makes a new empty
        ' folder under the temp folder.
        Dim ls_Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "TimeTracker.Tests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(ls_Folder)
        Return ls_Folder
    End Function

    <Fact>
    Public Sub ControlPanel_SavesTheSettingsThatItAndClsAppReadBack()
        ' Create returns the folder of the fresh database; other tests use it to find
        ' TimeTracker.mdb.
        Dim ls_Folder As String = TestDatabase.Create()
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(1)
            ' Saved after the helper's turn, so that the helper answers the message the save shows.
            lo_Helper.WhenShown(Of frmDMSSettings)(Sub(f) f.BeginInvoke(Sub()
                                                                            f.cboattachment.SelectedIndex = 1
                                                                            f.btnSave.PerformClick()
                                                                            f.Close()
                                                                        End Sub))
            ClickTool("mnuAdminSettingsControlPanel")
            ' The panel is reached through the global that the menu click sets; the check after
            ' the Using expects that global to be cleared once the panel closes.
            Dim lo_Panel As frmCpNew = go_frmCpNew
            ' The DMS settings are saved before the panel's own save, which fixes the order of the
            ' two messages checked below.
            lo_Panel.btnDMSSettings.PerformClick()
            lo_Panel.txtDMSPath.Text = ls_Folder
            lo_Panel.txtFTPPassword.Text = "ftp-secret"
            lo_Panel.chkBackup.Checked = True
            lo_Panel.txtBackupPath.Text = ls_Folder
            lo_Panel.chkMail.Checked = True
            lo_Panel.txtMailHost.Text = "smtp.example.org"
            lo_Panel.nudMailPort.Value = 587
            lo_Panel.txtMailPassword.Text = "mail-secret"
            lo_Panel.chkFinancialYear.Checked = True
            lo_Panel.nudFYDay.Value = 1
            lo_Panel.nudFYMonth.Value = 4
            lo_Panel.btnSave.PerformClick()
            lo_Panel.btnClose.PerformClick()
            ' Messages come in the order they were shown: the DMS dialog's message first, then the
            ' panel's.
            Assert.Equal(New String() {"DMS Settings saved!", "Settings saved!"}, lo_Helper.Messages.ToArray())
        End Using
        Assert.Null(go_frmCpNew)
        ' The running program has the new values; the start reads the same rows (StartTests).
        Assert.True(DMSEnable)
        Assert.Equal(ls_Folder, DMSPath)
        Assert.True(BackupEnable)
        Assert.Equal(ls_Folder, BackupPath)
        Assert.Equal(ls_Folder, CStr(clsDataStore.Access.GetSingleValue("SELECT sscText1 FROM SystemSettingsChild WHERE sspID = 2")))
        ' Opened again, the control panel shows what was saved, and clsApp reads it.
        Using lo_Panel As New frmCpNew
            lo_Panel.Show()
            Assert.Equal("ftp-secret", lo_Panel.txtFTPPassword.Text)
            Assert.Equal("smtp.example.org", lo_Panel.txtMailHost.Text)
            ' NumericUpDown.Value is a Decimal, so the expected 587 is written as 587D.
            Assert.Equal(587D, lo_Panel.nudMailPort.Value)
            Assert.Equal("mail-secret", lo_Panel.txtMailPassword.Text)
            ' And evaluates all three checks. SSL was never ticked, so it must come back unticked.
            Assert.True(lo_Panel.chkMail.Checked And Not lo_Panel.chkMailSSL.Checked And lo_Panel.chkFinancialYear.Checked)
            Assert.Equal(4D, lo_Panel.nudFYMonth.Value)
        End Using
        ' Mail is on for employees because the mail box was ticked and saved.
        Assert.True(New clsApp.Utility.Mail.Employee().IsEnable)
        Dim ldt_From, ldt_To As Date
        Dim lo_Year As New clsApp.DatePeriod.FinancialYear
        ' Current fills both dates through its ByRef arguments.
        lo_Year.Current(ldt_From, ldt_To)
        Assert.True(lo_Year.IsEnable)
        ' With the start saved as day 1 of month 4, the year runs from day 1 of month 4 to the day
        ' before that date a year on, the last day of month 3 of the next year.
        Assert.Equal(New Date(ldt_From.Year, 4, 1), ldt_From)
        Assert.Equal(ldt_From.AddYears(1).AddDays(-1), ldt_To)
    End Sub

    <Fact>
    Public Sub ControlPanel_RefusesBackupToAMissingFolderAndAStartDayTheMonthLacks()
        TestDatabase.Create()
        Using lo_Helper As New FormTestHelper, lo_Panel As New frmCpNew
            lo_Panel.Show()
            lo_Panel.chkBackup.Checked = True
            ' A new GUID folder name under temp that is never created, so the backup path check
            ' must refuse it.
            lo_Panel.txtBackupPath.Text = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
            lo_Panel.btnSave.PerformClick()
            ' Backup is turned off before the second save, so only the financial-year check can
            ' refuse it.
            lo_Panel.chkBackup.Checked = False
            ' Day 29 of month 2 is refused, because February can lack day 29.
            lo_Panel.nudFYDay.Value = 29
            lo_Panel.nudFYMonth.Value = 2
            lo_Panel.btnSave.PerformClick()
            Assert.Equal(New String() {"Please set the Backup path", "Please enter a valid start day of the financial year."}, lo_Helper.Messages.ToArray())
        End Using
        ' Neither refused save reached the settings rows read here: the backup flag is still false
        ' and the financial-year day is still null.
        Assert.False(CBool(clsDataStore.Access.GetSingleValue("SELECT sscYesNo1 FROM SystemSettingsChild WHERE sspID = 5")))
        Assert.True(IsDBNull(clsDataStore.Access.GetSingleValue("SELECT sscNumber1 FROM SystemSettingsChild WHERE sspID = 8")))
    End Sub

    <Fact>
    Public Sub RegistrationAndLite2License_RefuseTheKeyAndUnlockNothing()
        TestDatabase.Create()
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(1)
            ClickTool("mnuAdminSettingsRegisteredTo")
            ' Single throws unless exactly one registration form is open.
            Dim lo_Register As frmRegister = Application.OpenForms.OfType(Of frmRegister).Single()
            ' The first click has an empty key, which gives "Please enter the licence key."
            lo_Register.btnRegister.PerformClick()
            lo_Register.txtKey.Text = "ABCD-EFGH-IJKL-MNOP"
            ' The licence stub's Activate returns False for every key, so both filled-in keys get
            ' "not valid".
            lo_Register.btnRegister.PerformClick()
            lo_Register.Close()
            ' The window is shown again as sysadmin, for the sysadmin menu item that follows.
            MainWindow(-1)
            ClickTool("mnuSysadminLite2License")
            objfrmLite2License.txtKey.Text = "ABCD-EFGH-IJKL-MNOP"
            objfrmLite2License.btnRegister.PerformClick()
            objfrmLite2License.Close()
            Assert.Equal(New String() {"Please enter the licence key.", "The licence key is not valid.", "The licence key is not valid."}, lo_Helper.Messages.ToArray())
        End Using
        Assert.Null(objfrmLite2License)
        ' Nothing was unlocked: the licence type is still FreeTrial, and the stub still reports an
        ' empty LicenseType.
        Assert.Equal(CLng(eLicenseType.FreeTrial), lg_LicenseType)
        Assert.Equal("", og_License.LicenseType)
    End Sub

    <Fact>
    Public Sub ForceLogout_ListsTheSignedInUsersAndEndsTheChosenSession()
        TestDatabase.Create()
        ' Two employees get session ids and the third an empty one. Only the two with sessions are
        ' expected in the list.
        For Each ls_User As String() In {New String() {"Asha Rao", "s-asha"}, New String() {"Ben Lee", "s-ben"}, New String() {"Cy Dunn", ""}}
            clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, profID, empIsActive, usrSessionID) VALUES(@p0, 8, 1, @p1)", ls_User(0), ls_User(1))
        Next
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(1)
            ClickTool("mnuAdminForceLogout")
            Dim lo_Form As frmForceLogin = Application.OpenForms.OfType(Of frmForceLogin).Single()
            Assert.Equal(New String() {"Asha Rao", "Ben Lee"}, lo_Form.clbUsers.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("empName"))).ToArray())
            ' The first click has nothing checked and only gives the warning.
            lo_Form.btnLogout.PerformClick()
            ' Checking the first listed user and logging out ends that session and lists the rest
            ' again.
            lo_Form.clbUsers.SetItemChecked(0, True)
            lo_Form.btnLogout.PerformClick()
            Assert.Equal(New String() {"Ben Lee"}, lo_Form.clbUsers.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("empName"))).ToArray())
            lo_Form.Close()
            Assert.Equal(New String() {"Please select the users to log out.", "1 user(s) logged out."}, lo_Helper.Messages.ToArray())
        End Using
        ' The ended session is left as an empty string, not NULL, and the other session is
        ' untouched.
        Assert.Equal("", clsDataStore.Access.GetSingleValue("SELECT usrSessionID FROM Employee WHERE empName = 'Asha Rao'"))
        Assert.Equal("s-ben", clsDataStore.Access.GetSingleValue("SELECT usrSessionID FROM Employee WHERE empName = 'Ben Lee'"))
    End Sub

    <Fact>
    Public Sub DataBackupAndRestore_BringBackADeletedRow()
        Dim ls_Folder As String = TestDatabase.Create()
        Dim ls_Backup As String = NewFolder()
        ' The backup zips the folder of the database file, named as the shipped .\TimeTracker.mdb resolves.
        INIReadWrite.INIWrite(sl_INIPath, "App", "Path", ls_Folder & "\TimeTracker.mdb")
        ' The backup row and the running program's globals are both set, so the saved settings and
        ' the live values agree.
        clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0, sscYesNo1 = @p1 WHERE sspID = 5", ls_Backup, True)
        BackupEnable = True
        BackupPath = ls_Backup
        ' This row is what the restore must bring back after the delete below.
        clsDataStore.Access.InsertStatement("INSERT INTO Leave(lvName, lvIsActive) VALUES('Casual', 1)")
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(1)
            ClickTool("mnuAdminDataBackup")
            ' The archive name is taken from the backup's own message before the restore needs it.
            Dim ls_File As String = FileNamed(lo_Helper.LastMessage)
            Assert.StartsWith("Backup completed", lo_Helper.LastMessage)
            clsDataStore.Access.DeleteStatement("DELETE FROM Leave")
            ' The FileChoice answers the open-file dialog that the restore click shows.
            Using New FileChoice(ls_File)
                ClickTool("mnuAdminDataRestore")
            End Using
            ' There must be exactly two messages, backup and restore, with no other prompt between
            ' them.
            Assert.Equal(2, lo_Helper.Messages.Count)
            Assert.StartsWith("Restore completed", lo_Helper.LastMessage)
        End Using
        ' There must be exactly one such row: the row came back and was not doubled.
        Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Leave WHERE lvName = 'Casual'")))
    End Sub

    <Fact>
    Public Sub AttachmentBackupAndRestore_RoundTripAFile()
        Dim ls_Folder As String = TestDatabase.Create()
        DMSEnable = True
        DMSPath = ls_Folder
        BackupEnable = True
        BackupPath = NewFolder()
        Dim ls_File As String = IO.Path.Combine(ls_Folder, "TimeTracker_DMS", "12", "report.txt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ls_File))
        IO.File.WriteAllText(ls_File, "8 hours")
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(1)
            ' With attachments kept (DMS), the menu offers their backup and restore.
            Assert.True(lo_Main.utmMenu.Tools("mnuAdminAttachment").SharedProps.Visible And lo_Main.utmMenu.Tools("mnuAdminAttachment").SharedProps.Enabled)
            ClickTool("mnuAdminAttachmentBackup")
            Dim ls_Archive As String = FileNamed(lo_Helper.LastMessage)
            ' The whole attachment folder is deleted, so only the restore can bring the file back.
            IO.Directory.Delete(IO.Path.Combine(ls_Folder, "TimeTracker_DMS"), True)
            Using New FileChoice(ls_Archive)
                ClickTool("mnuAdminAttachmentRestore")
            End Using
            Assert.StartsWith("Backup done Successfully !", lo_Helper.Messages(0))
            Assert.Equal("File restoration successful. ", lo_Helper.Messages(1))
        End Using
        ' The restored file holds the text written before the backup.
        Assert.Equal("8 hours", IO.File.ReadAllText(ls_File))
    End Sub

    <Fact>
    Public Sub DataVersion_ShowsTwoAndUpgradesADatabaseOfVersionOne()
        TestDatabase.Create()
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(-1)
            ClickTool("mnuSysadminUpgradeDbCurrentdataversion")
            ClickTool("mnuSysadminUpgradeDatabaseFrom1To2")
            ' Deleting data version row 2 makes the database look like version 1, so the second
            ' upgrade runs, where the first was refused.
            clsDataStore.Access.DeleteStatement("DELETE FROM DataVersion WHERE davID = 2")
            ClickTool("mnuSysadminUpgradeDatabaseFrom1To2")
            ClickTool("mnuSysadminUpgradeDbCurrentdataversion")
            Assert.Equal(New String() {"Current Data Version : 2", "Data version 2 is already updated.", "Database Migrated!", "Current Data Version : 2"}, lo_Helper.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub RunScript_RunsTheChosenFileOrUndoesItWhole()
        Dim ls_Folder As String = TestDatabase.Create()
        Dim ls_Good As String = IO.Path.Combine(ls_Folder, "good.sql")
        Dim ls_Bad As String = IO.Path.Combine(ls_Folder, "bad.sql")
        ' GO splits the good script into an insert and an update, each touching one row, hence "2
        ' row(s) affected".
        IO.File.WriteAllText(ls_Good, "INSERT INTO Leave(lvName, lvIsActive) VALUES('Casual', 1);" & vbLf & "GO" & vbLf & "UPDATE Leave SET lvNoOfDays = 12 WHERE lvName = 'Casual';" & vbLf)
        ' The insert succeeds and then the update fails on a missing table; the Sick count of 0
        ' checked below shows the insert was undone as well.
        IO.File.WriteAllText(ls_Bad, "INSERT INTO Leave(lvName, lvIsActive) VALUES('Sick', 1);" & vbLf & "UPDATE NoSuchTable SET x = 1;" & vbLf)
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(-1)
            ClickTool("mnuSysadminRunScript")
            Dim lo_Form As frmRunScript = go_frmRunScript
            For Each ls_Script As String In {ls_Good, ls_Bad}
                ' A new FileChoice is made for each script, so each open dialog gets its own file.
                Using New FileChoice(ls_Script)
                    lo_Form.btnOpen.PerformClick()
                End Using
                Assert.Equal(ls_Script, lo_Form.lblFile.Text)
                lo_Form.btnRun.PerformClick()
            Next
            lo_Form.Close()
            Assert.Equal("Script executed successfully." & vbCrLf & "2 row(s) affected.", lo_Helper.Messages(0))
            Assert.StartsWith("Script failed, nothing was changed." & vbCrLf, lo_Helper.Messages(1))
        End Using
        Assert.Null(go_frmRunScript)
        Assert.Equal(12.0, CDbl(clsDataStore.Access.GetSingleValue("SELECT lvNoOfDays FROM Leave WHERE lvName = 'Casual'")))
        Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Leave WHERE lvName = 'Sick'")))
    End Sub

    ''' <summary>The rows of a table in a database of the engine.</summary>
    Private Shared Function RowCount(ByVal Type As ClsDataStore2.Transaction.dbType, ByVal Where As String, ByVal Table As String) As Long
        Dim lo_Db As New ClsDataStore2.Transaction
        lo_Db.DatabaseType = Type
        ' Both the path and the server name are set to Where, so one call serves either engine.
        ' Here a SQL Server "server" is a folder holding the database file TimeTrackerSQL.sqldb,
        ' as the copy in the migration test shows.
        lo_Db.DatabasePath = Where
        lo_Db.ServerName = Where
        lo_Db.DatabaseName = "TimeTrackerSQL"
        lo_Db.BeginTransaction()
        ' Assigning to the function's name sets its return value; the count is read inside a
        ' transaction that is committed just after.
        RowCount = CLng(lo_Db.GetSingleValue("SELECT COUNT(*) FROM " & Table))
        lo_Db.CommitTransaction()
    End Function

    <Fact>
    Public Sub CreateDatabaseAndMigration_CopyEveryTableToTheNewSqlServerDatabase()
        Dim ls_Folder As String = TestDatabase.Create()
        Dim ls_Server As String = NewFolder()
        ' The program's folder, where the schema ships.
        sl_ApplicationPath = AppDomain.CurrentDomain.BaseDirectory
        ' A row in every table the program writes; the lists SysParent, UsrParent,
        ' SystemSettingsParent and DataVersion are seeded alike in every new database.
        Dim ls_Tables As List(Of String) = Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TimeTracker.sql")), "CREATE TABLE (\w+)").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value).ToList()
        ' Except also drops duplicate names, so each table gets one row even if the schema names
        ' it twice.
        For Each ls_Table As String In ls_Tables.Except({"SysParent", "UsrParent", "SystemSettingsParent", "DataVersion"})
            ' DEFAULT VALUES gives every table at least one row, so the row count check below is
            ' above zero for each table.
            clsDataStore.Access.InsertStatement("INSERT INTO " & ls_Table & " DEFAULT VALUES")
        Next
        ' The time, date and enum id values are set so the test can check that they survive the
        ' copy unchanged.
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, tmdFromTime, tmdToTime) VALUES(1, '09:00', '17:30')")
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID) VALUES(@p0, 1)", New Date(2024, 3, 5))
        clsDataStore.Access.UpdateStatement("UPDATE RequestLeave SET rlType_syscID = @p0", CLng(eSysChild.HalfDay))
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(-1)
            ClickTool("mnuSysadminCreateDatabase")
            Dim lo_Create As frmCreateDatabase = Application.OpenForms.OfType(Of frmCreateDatabase).Single()
            lo_Create.txtServer.Text = ls_Server
            lo_Create.txtDBName.Text = "TimeTrackerSQL"
            lo_Create.txtUserID.Text = "sa"
            lo_Create.txtPassword.Text = "Sa-secret"
            lo_Create.btnCreate.PerformClick()
            ' A second create with the same name must be refused with "already exists".
            lo_Create.btnCreate.PerformClick()
            lo_Create.Close()
            ' After the create, the INI names the new database and its password.
            Assert.Equal("TimeTrackerSQL", wf_ReadINI_SQLDBName())
            Assert.Equal("Sa-secret", wf_ReadINI_SQLPassword())

            ClickTool("mnuSysadminMigrateAccesstoSQL")
            Dim lo_Form As frmMigrateAccess2SQL = objfrmMigrateAccess2SQL
            ' The migration form opens already filled in from the INI.
            Assert.Equal(wf_ReadINI_DBPath(), lo_Form.txtDBPath.Text)
            Assert.Equal("TimeTrackerSQL", lo_Form.txtdatabasename.Text)
            lo_Form.btnVerify.PerformClick()
            Assert.True(lo_Form.btnMigrate.Enabled)
            lo_Form.btnMigrate.PerformClick()
            lo_Form.Close()
            Assert.StartsWith("Database TimeTrackerSQL created.", lo_Helper.Messages(0))
            Assert.Equal("Database 'TimeTrackerSQL' already exists.", lo_Helper.Messages(1))
            ' The third message is Verify's result, which must contain no "NOT OK" in any letter
            ' case.
            Assert.DoesNotContain("NOT OK", lo_Helper.Messages(2).ToUpper())
            Assert.Equal(New String() {"Data sucessfully Migrated"}, lo_Helper.Messages.Skip(3).ToArray())
        End Using
        Dim ls_Access As String = ls_Folder & "/TimeTracker.mdb"
        For Each ls_Table As String In ls_Tables
            Assert.True(RowCount(ClsDataStore2.Transaction.dbType.Access, ls_Access, ls_Table) > 0, ls_Table)
            ' The table name is prefixed to both counts so that a mismatch names its table, for
            ' example "Leave 3" against "Leave 2".
            Assert.Equal(ls_Table & " " & RowCount(ClsDataStore2.Transaction.dbType.Access, ls_Access, ls_Table), ls_Table & " " & RowCount(ClsDataStore2.Transaction.dbType.SQLServer, ls_Server, ls_Table))
        Next
        ' The program now runs on the new database, with the copied values.
        Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM TimesheetDetail WHERE tmdFromTime = '09:00' AND tmdToTime = '17:30'")))
        Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM RequestLeave WHERE rlType_syscID = @p0", CLng(eSysChild.HalfDay))))
        Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Timesheet WHERE tmDate = '2024-03-05'")))
    End Sub

    <Fact>
    Public Sub Migration_UndoesItWholeWhenARowCannotBeCopied()
        Dim ls_Folder As String = TestDatabase.Create()
        Dim ls_Server As String = NewFolder()
        clsDataStore.Access.InsertStatement("INSERT INTO AdhocEmployee(ateReportingMngr_EmpID, empID) VALUES(1, 1)")
        clsDataStore.Access.InsertStatement("INSERT INTO AdhocEmployee(ateReportingMngr_EmpID, empID) VALUES(1, 2)")
        ' The SQL Server database is a copy of the Access one; then a leave type is added, and a null
        ' empID the copy cannot take.
        IO.File.Copy(ls_Folder & "/TimeTracker.mdb", ls_Server & "/TimeTrackerSQL.sqldb")
        ' The SQL copy's Leave count is taken before the Casual row is added to Access, so an
        ' undone migration leaves it unchanged.
        Dim ll_Leave As Long = RowCount(ClsDataStore2.Transaction.dbType.SQLServer, ls_Server, "Leave")
        clsDataStore.Access.InsertStatement("INSERT INTO Leave(lvName, lvIsActive) VALUES('Casual', 1)")
        ' The second AdhocEmployee row gets a null empID, which the copy can't turn into a Long.
        clsDataStore.Access.UpdateStatement("UPDATE AdhocEmployee SET empID = NULL WHERE empID = 2")
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(-1)
            ClickTool("mnuSysadminMigrateAccesstoSQL")
            Dim lo_Form As frmMigrateAccess2SQL = objfrmMigrateAccess2SQL
            lo_Form.txtServerName.Text = ls_Server
            lo_Form.txtdatabasename.Text = "TimeTrackerSQL"
            lo_Form.btnVerify.PerformClick()
            lo_Form.btnMigrate.PerformClick()
            lo_Form.Close()
            ' Skip(1) passes over Verify's message; the migration's only message is the conversion
            ' error.
            Assert.Equal(New String() {"Conversion from type 'DBNull' to type 'Long' is not valid."}, lo_Helper.Messages.Skip(1).ToArray())
        End Using
        ' Both counts are as copied before the migration, so nothing from it was kept, not even
        ' the Leave row that could be copied.
        Assert.Equal(2L, RowCount(ClsDataStore2.Transaction.dbType.SQLServer, ls_Server, "AdhocEmployee"))
        Assert.Equal(ll_Leave, RowCount(ClsDataStore2.Transaction.dbType.SQLServer, ls_Server, "Leave"))
    End Sub

    <Fact>
    Public Sub Migration_TakesNoVerifyMigrateOrCloseWhileItRuns()
        Dim ls_Folder As String = TestDatabase.Create()
        Dim ls_Server As String = NewFolder()
        IO.File.Copy(ls_Folder & "/TimeTracker.mdb", ls_Server & "/TimeTrackerSQL.sqldb")
        clsDataStore.Access.InsertStatement("INSERT INTO Leave(lvName, lvIsActive) VALUES('Casual', 1)")
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(-1)
            ClickTool("mnuSysadminMigrateAccesstoSQL")
            Dim lo_Form As frmMigrateAccess2SQL = objfrmMigrateAccess2SQL
            lo_Form.txtServerName.Text = ls_Server
            lo_Form.txtdatabasename.Text = "TimeTrackerSQL"
            lo_Form.btnVerify.PerformClick()
            ' Clicks that wait till the migration lets the form handle its messages. Mono's
            ' PerformClick of a tool button clicks it even when it is off, as no mouse click does.
            lo_Form.BeginInvoke(Sub()
                                    lo_Form.btnVerify.PerformClick()
                                    lo_Form.btnMigrate.PerformClick()
                                    If lo_Form.btnClose.Enabled Then lo_Form.btnClose.PerformClick()
                                End Sub)
            ' The queued clicks run only when the migration lets the form handle its messages,
            ' that is, while it is still running.
            lo_Form.btnMigrate.PerformClick()
            ' The form was not closed: the queued close did nothing while the migration ran.
            Assert.Same(lo_Form, objfrmMigrateAccess2SQL)
            ' All three buttons are on again once the migration ends.
            Assert.True(lo_Form.btnMigrate.Enabled And lo_Form.btnVerify.Enabled And lo_Form.btnClose.Enabled)
            lo_Form.Close()
            ' Only one success message appears, so the queued second Migrate did not run.
            Assert.Equal(New String() {"Data sucessfully Migrated"}, lo_Helper.Messages.Skip(1).ToArray())
        End Using
        ' The Leave counts match, so the Casual row was copied once.
        Assert.Equal(RowCount(ClsDataStore2.Transaction.dbType.Access, ls_Folder & "/TimeTracker.mdb", "Leave"), RowCount(ClsDataStore2.Transaction.dbType.SQLServer, ls_Server, "Leave"))
    End Sub

    <Fact>
    Public Sub Help_OpensTheSiteOrShowsWhyItCannot()
        TestDatabase.Create()
        ' What the shell says of a web page here: nothing when a browser opens it.
        Dim ls_Why As New List(Of String)
        Try
            ' Opening a web page through the shell; a browser opening it adds nothing, and a
            ' failure adds the shell's message, which the website menu item must then show as
            ' well.
            Process.Start(New ProcessStartInfo("http://www.product-site.example/Index.html") With {.UseShellExecute = True})
        Catch ex As Exception
            ls_Why.Add(ex.Message)
        End Try
        Using lo_Helper As New FormTestHelper, lo_Main As frmMainEnterprise = MainWindow(1)
            ClickTool("mnuHelpWebsite")
            ClickTool("mnuHelpGettingstarted")
            ' Getting started is expected to report a missing file every time.
            ls_Why.Add("Specified file not found")
            Assert.Equal(ls_Why.ToArray(), lo_Helper.Messages.ToArray())
        End Using
    End Sub

End Class
