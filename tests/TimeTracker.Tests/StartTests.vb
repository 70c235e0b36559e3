''' <summary>
''' The start: the sign-in form, then Sub Main from the sign-in to the splash, and the free trial's
''' entry cap that stops the start of a trial edition.
''' </summary>
Public Class StartTests

    Private Shared Sub AddEmployee(ByVal Name As String, ByVal Login As String, ByVal Password As String, ByVal Active As Boolean)
        ' Every employee added here gets profile 8, which the sign-in test expects back in
        ' gl_ProfileID; the values fill @p0 to @p3 in order.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, empLoginID, empPassword, profID, empIsActive) VALUES(@p0, @p1, @p2, 8, @p3)", Name, Login, Password, Active)
    End Sub

    Private Shared Function SignIn(ByVal Login As String, ByVal Password As String, ByVal Helper As FormTestHelper) As frmLogin
        Dim lo_Login As New frmLogin
        ' Shown without being modal, so the test can fill it in and read DialogResult after the
        ' click.
        lo_Login.Show()
        lo_Login.txtLoginID.Text = Login
        lo_Login.txtPassword.Text = Password
        lo_Login.btnLogin.PerformClick()
        Return lo_Login
    End Function

    <Fact>
    Public Sub SignIn_ChecksLoginPasswordAndActiveFlag()
        TestDatabase.Create()
        AddEmployee("Asha Rao", "asha", "Secret1", True)
        AddEmployee("Old Hand", "old", "Secret2", False)
        ' Cleared so a value left by an earlier test cannot pass the zero check below.
        gl_EmpID = 0
        Using lo_Helper As New FormTestHelper
            ' The four refusals: an empty password, the right password in the wrong case, an
            ' inactive employee, and an unknown login.
            For Each ls_Try As String() In New String()() {New String() {"asha", ""}, New String() {"asha", "secret1"}, New String() {"old", "Secret2"}, New String() {"nobody", "x"}}
                Dim lo_Login As frmLogin = SignIn(ls_Try(0), ls_Try(1), lo_Helper)
                ' Refused with a message; the form stays open and nobody is signed in.
                Assert.True(lo_Login.Visible)
                Assert.NotEqual(DialogResult.OK, lo_Login.DialogResult)
                Assert.Equal(0L, gl_EmpID)
                lo_Login.Close()
            Next
            ' Only the empty-field try gets its own message; the other three all get the same one.
            Assert.Equal(New String() {"Please enter Login ID and Password", "Invalid Login ID or Password", "Invalid Login ID or Password", "Invalid Login ID or Password"}, lo_Helper.Messages.ToArray())

            Dim lo_Right As frmLogin = SignIn("asha", "Secret1", lo_Helper)
            Assert.Equal(DialogResult.OK, lo_Right.DialogResult)
            ' The signed-in ID has to be that of the employee row with login asha.
            Assert.Equal(CLng(clsDataStore.Access.GetSingleValue("SELECT empID FROM Employee WHERE empLoginID = 'asha'")), gl_EmpID)
            Assert.Equal(8L, gl_ProfileID)
            Assert.Equal("Asha Rao", gs_EmpName)
        End Using
    End Sub

    <Fact>
    Public Sub SignIn_SysAdminNeedsThePasswordOfTheSettingsFile()
        TestDatabase.Create()
        Using lo_Helper As New FormTestHelper
            ' No password in the settings file: sysadmin cannot sign in.
            Assert.NotEqual(DialogResult.OK, SignIn("sysadmin", "anything", lo_Helper).DialogResult)
            INIReadWrite.INIWrite(sl_INIPath, "App", "SysAdminPassword", ClsEncryptDecrypt.Encrypt("Adm1n"))
            Assert.NotEqual(DialogResult.OK, SignIn("sysadmin", "adm1n", lo_Helper).DialogResult)
            ' The accepted and refused tries differ only in the case of login and password.
            Assert.Equal(DialogResult.OK, SignIn("SysAdmin", "Adm1n", lo_Helper).DialogResult)
            ' The system administrator signs in with -1 as both employee ID and profile ID, not
            ' with a row of Employee.
            Assert.Equal(-1L, gl_EmpID)
            Assert.Equal(-1L, gl_ProfileID)
        End Using
    End Sub

    <Fact>
    Public Sub Main_SignsInLoadsTheSystemSettingsAndOpensTheSplash()
        Dim ls_Folder As String = TestDatabase.Create()
        AddEmployee("Asha Rao", "asha", "Secret1", True)
        ' With only these two flags of setting 1 set, the checks after Main expect DMS and Link on
        ' and FTP off.
        clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1 = @p0, sscYesNo3 = @p0 WHERE sspID = 1", True)
        ' The text of setting 2 becomes the DMS path.
        clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0 WHERE sspID = 2", ls_Folder)
        Dim lb_SplashShown As Boolean
        Using lo_Helper As New FormTestHelper
            ' Main shows its forms on the test thread, so the helper answers each one as it
            ' appears: the sign-in is filled in and the splash is closed.
            lo_Helper.WhenShown(Of frmLogin)(Sub(f)
                                                 f.txtLoginID.Text = "asha"
                                                 f.txtPassword.Text = "Secret1"
                                                 f.btnLogin.PerformClick()
                                             End Sub)
            lo_Helper.WhenShown(Of frmSplash)(Sub(f)
                                                  lb_SplashShown = True
                                                  f.Close()
                                              End Sub)
            modMain.Main()
            ' A normal start shows no message box at all.
            Assert.Empty(lo_Helper.Messages)
        End Using
        Assert.True(lb_SplashShown)
        ' No edition is written to the settings file in this test, and the product edition comes
        ' out as Lite.
        Assert.Equal("Lite", Product_Edition)
        Assert.True(DMSEnable)
        Assert.False(FTPEnable)
        Assert.True(LinkEnable)
        Assert.Equal(ls_Folder, DMSPath)
    End Sub

    <Fact>
    Public Sub Main_StopsATrialEditionAtTheEntryCap()
        TestDatabase.Create()
        AddEmployee("Asha Rao", "asha", "Secret1", True)
        ' Edition 2 is the one expected below as Standard.
        INIReadWrite.INIWrite(sl_INIPath, "App", "Edition", "2")
        For li_Day As Integer = 1 To CInt(gl_DataLock)
            ' One timesheet row per day, gl_DataLock rows in all, brings the entries exactly up to
            ' the cap.
            clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID) VALUES(@p0, 1)", New Date(2024, 1, 1).AddDays(li_Day))
        Next
        Dim lb_SplashShown As Boolean
        Using lo_Helper As New FormTestHelper
            lo_Helper.WhenShown(Of frmLogin)(Sub(f)
                                                 f.txtLoginID.Text = "asha"
                                                 f.txtPassword.Text = "Secret1"
                                                 f.btnLogin.PerformClick()
                                             End Sub)
            lo_Helper.WhenShown(Of frmSplash)(Sub(f)
                                                  lb_SplashShown = True
                                                  f.Close()
                                              End Sub)
            modMain.Main()
            ' The cap ends the start with a free trial message before the splash is ever shown.
            Assert.Contains("free trial", lo_Helper.LastMessage)
        End Using
        Assert.False(lb_SplashShown)
        Assert.Equal("Standard", Product_Edition)
    End Sub

End Class
