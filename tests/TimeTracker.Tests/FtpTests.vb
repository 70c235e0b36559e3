''' <summary>
''' FTP attachments against a real FTP server on this machine (Debian's
''' python3-pyftpdlib), which the control panel's FTP settings point at: a day's files and an
''' expense's files are uploaded, listed and deleted there.
''' </summary>
Public Class FtpTests
    Implements IDisposable

    ''' <summary>
    ''' The FTP server process, started in the constructor and killed in Dispose so that no server
    ''' outlives the test.
    ''' </summary>
    Private ReadOnly wo_Server As Process
    ''' <summary>
    ''' The folder the FTP server serves; wf_OnServer reads uploaded files straight from disk under
    ''' it.
    ''' </summary>
    Private ReadOnly ws_Root As String
    ''' <summary>
    ''' The local file every upload sends; its content is "plan", which the tests read back from the
    ''' server folder.
    ''' </summary>
    Private ReadOnly ws_File As String

    ''' <summary>
    ''' A fresh database with an employee (3) signed in, and an FTP server on a free port of
    ''' 127.0.0.1 serving a temp folder to one user; the settings name it as the control panel
    ''' saves them, and are read as the start reads them.
    ''' </summary>
    Public Sub New()
        Dim ls_Folder As String = TestDatabase.Create()
        ws_Root = IO.Directory.CreateDirectory(IO.Path.Combine(ls_Folder, "ftp")).FullName
        ws_File = IO.Path.Combine(ls_Folder, "plan.txt")
        IO.File.WriteAllText(ws_File, "plan")
        ' Binding to port 0 lets the system pick a free port; the listener is stopped at once so
        ' the server can take that same port.
        Dim lo_Port As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        lo_Port.Start()
        Dim li_Port As Integer = CType(lo_Port.LocalEndpoint, Net.IPEndPoint).Port
        lo_Port.Stop()
        wo_Server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & li_Port & " -w -u tt -P s3cret -d """ & ws_Root & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Standard error is redirected, so it is read asynchronously and the pipe is kept drained
        ' while the server runs.
        wo_Server.BeginErrorReadLine()
        ' The server needs time to start, so the loop polls up to 50 times at 100 ms (about 5 s)
        ' until a TCP connect succeeds.
        For li_Try As Integer = 1 To 50
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", li_Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next

        ' Employee 3, profile 8, is the user the constructor signs in below.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empID, empName, profID, empIsActive, empbasehrs) VALUES (3, 'Worker', 8, @p0, 8)", True)
        ' usrChild row 1 is the value the expense test picks in cboType.
        clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrcID, usrpID, usrcName, usrcIsActive) VALUES (1, 4, 'Travel', @p0)", True)
        ' Turns on the DMS switch in the system settings.
        clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo2 = @p0 WHERE sspID = @p1", True, eSystemSettingsParent.DMS)
        ' The URL carries the server's chosen port; the password is stored encrypted, as the
        ' program expects to read it.
        clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0, sscText2 = 'tt', sscText3 = @p1 WHERE sspID = @p2", "ftp://127.0.0.1:" & li_Port, ClsEncryptDecrypt.Encrypt("s3cret"), eSystemSettingsParent.AttachmentS)
        wp_LoadSystemSettings()
        gl_EmpID = 3
        gl_ProfileID = 8
        gdt_SQLDate = Today
        lg_Edition = eEdition.Online_Standard
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' WaitForExit after Kill makes sure the process has ended before the next test starts.
        wo_Server.Kill()
        wo_Server.WaitForExit()
        ' The program's FTP switch is one for the whole test run: the tests after these find it off.
        FTPEnable = False
    End Sub

    Private Function wf_OnServer(ByVal ParamArray Folders() As String) As String
        ' Uploaded files land under TimeTracker_DMS/<module>/<record id>/plan.txt. Nothing is
        ' returned when the file is absent, which lets the tests assert that it was deleted.
        Dim ls_Path As String = IO.Path.Combine(ws_Root, "TimeTracker_DMS", IO.Path.Combine(Folders), "plan.txt")
        Return If(IO.File.Exists(ls_Path), IO.File.ReadAllText(ls_Path), Nothing)
    End Function

    <Fact>
    Public Sub Timesheet_AttachesAFileToTheDayThroughFtp_ThenDeletesIt()
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID) VALUES(@p0, 3)", Today.ToString("yyyy-MM-dd"))
        ' The new timesheet's id, which is the name of its folder on the server.
        Dim ls_TmID As String = CStr(clsDataStore.Access.GetSingleValue("SELECT MAX(tmID) FROM Timesheet"))
        Using lo_Helper As New FormTestHelper
            ' Clearing both globals makes the menu click build a new timesheet form rather than
            ' reuse one.
            ObjectForm.objfrmTimeSheet = Nothing
            ow_Main = Nothing
            TimeTracker.My.MyProject.Forms.frmMainEnterprise.tsmiDTimesheet.PerformClick()
            Dim lo_Form As frmTimeSheet = ObjectForm.objfrmTimeSheet
            ' The action is registered before the click, so the timer finds it when
            ' frmFTPTimesheet shows.
            lo_Helper.WhenShown(Of frmFTPTimesheet)(Sub(f)
                                                        f.txtFileName.Text = ws_File
                                                        f.btnSave.PerformClick()
                                                    End Sub)
            lo_Form.tsmiFTPAdd.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            Assert.Equal("plan.txt", lo_Form.grdFTP.Rows(0).Cells("ftmFileName").Value)
            Assert.Equal("plan", wf_OnServer("Timesheet", ls_TmID))

            lo_Form.grdFTP.CurrentCell = lo_Form.grdFTP.Rows(0).Cells("ftmFileName")
            ' Setting CurrentCell raises no CellClick, so the protected OnCellClick is invoked by
            ' reflection to act as the user's click on the attachment.
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Form.grdFTP, New Object() {New DataGridViewCellEventArgs(0, 0)})
            lo_Form.tsmiFTPDelete.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            Assert.Equal(0, lo_Form.grdFTP.RowCount)
            ' The delete removes the database row as well as the file on the server.
            Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM FtpTimesheet")))
            Assert.Null(wf_OnServer("Timesheet", ls_TmID))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Expense_AttachesAFileThroughFtp_ThenDeletesIt()
        ' The expense form is in the Using block so that it is disposed at the end of the test.
        Using lo_Helper As New FormTestHelper, lo_Form As New frmExpense
            lo_Form.LoadExpDetail = eModules.My_Expense_Detail
            lo_Form.Show()
            lo_Helper.WhenShown(Of frmExpenseDetail)(Sub(f)
                                                         ' 1 matches the usrcID of the 'Travel' row the
                                                         ' constructor inserts.
                                                         f.cboType.SelectedValue = 1L
                                                         f.txtAmount.Text = "20"
                                                         f.btnSave.PerformClick()
                                                     End Sub)
            lo_Form.tsmiExpenseDetailsAdd.PerformClick()
            lo_Helper.WhenShown(Of frmFTPExpense)(Sub(f)
                                                      f.txtFileName.Text = ws_File
                                                      f.btnSave.PerformClick()
                                                  End Sub)
            lo_Form.tsmiAttachmentSadd.PerformClick()
            lo_Form.btnSave.PerformClick()
            ' Exactly one message box was shown: the save confirmation. The upload and the detail
            ' form raised none.
            Assert.Equal(New String() {"Record Saved!"}, lo_Helper.Messages)
            ' The expense id is found through its attachment row, and the server folder is named
            ' after it.
            Dim ls_ExpID As String = CStr(clsDataStore.Access.GetSingleValue("SELECT expID FROM FtpExpense WHERE fexFileName = 'plan.txt'"))
            Assert.Equal("plan", wf_OnServer("Expense", ls_ExpID))

            ' Opened again from the list, the file is listed and deleted.
            lo_Form.grdExpense.CurrentCell = lo_Form.grdExpense.Rows(0).Cells(1)
            ' A click on the expense row loads its details, including the attachments grid.
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Form.grdExpense, New Object() {New DataGridViewCellEventArgs(1, 0)})
            Assert.Equal("plan.txt", lo_Form.grdFTP.Rows(0).Cells("fexFileName").Value)
            lo_Form.grdFTP.CurrentCell = lo_Form.grdFTP.Rows(0).Cells("fexFileName")
            lo_Form.tsmiAttachmentSdelete.PerformClick()
            lo_Form.btnSave.PerformClick()
            ' The second save adds exactly one message, so the list holds the two confirmations
            ' and nothing else.
            Assert.Equal(New String() {"Record Saved!", "Record Saved!"}, lo_Helper.Messages)
            Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM FtpExpense")))
            Assert.Null(wf_OnServer("Expense", ls_ExpID))
        End Using
    End Sub

    <Fact>
    Public Sub Attachment_CreatesTheMissingFoldersBelowOnesThatExist()
        Using lo_Helper As New FormTestHelper
            Dim lo_Ftp As New clsApp.Attachment_S
            ' Verify finds no ST_DMS on the server yet, and keeps the URL and user for the upload.
            Assert.False(lo_Ftp.Verify(FTPURL, "tt", "s3cret"))
            ' The served root is a local folder, so creating ST_DMS here makes it exist on the
            ' server.
            IO.Directory.CreateDirectory(IO.Path.Combine(ws_Root, "ST_DMS"))
            ' Lead attachments go under ST_DMS/Enquiry/<id>; the Enquiry and 5 folders are missing
            ' and must be created by AddFile.
            lo_Ftp.AddFile(ws_File, clsApp.Attachment_S.eAttachmentModule.Lead, 5)
            Assert.Equal("plan", IO.File.ReadAllText(IO.Path.Combine(ws_Root, "ST_DMS", "Enquiry", "5", "plan.txt")))
        End Using
    End Sub

End Class
