''' <summary>
''' The settings: the database settings dialog the menu opens for the edition (frmINISettings for
''' an Access-type database, frmSqlSettings for editions 3 and 5), and the encrypt tool.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Answers the next file or folder dialog as a person would: a file dialog gets the name typed
    ''' in and its Open/Save button pressed, a folder dialog gets the folder chosen.
    ''' </summary>
    Private Shared Sub wp_AnswerDialog(ByVal Path As String)
        ' A modal dialog blocks the click that opens it until it closes, so the answer runs from a
        ' timer whose Tick is pumped by the dialog's own message loop and checks every 50 ms for
        ' the dialog form.
        Dim lo_Timer As New Timer With {.Interval = 50}
        AddHandler lo_Timer.Tick, Sub()
                                      Dim lo_Form As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
                                      ' No dialog is open yet, so this tick returns and the timer
                                      ' keeps polling.
                                      If lo_Form Is Nothing Then Exit Sub
                                      ' Stopping before answering keeps a later tick from
                                      ' answering the same dialog again while the click below is
                                      ' still running.
                                      lo_Timer.Stop()
                                      Dim lo_Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                      ' The dialog object is reached through non-public fields
                                      ' looked up by name, so the answer depends on those field
                                      ' names on the form and on FileDialog.
                                      Dim lo_Dialog As Object = lo_Form.GetType().GetField("owner", lo_Flags).GetValue(lo_Form)
                                      If TypeOf lo_Dialog Is FileDialog Then
                                          CType(GetType(FileDialog).GetField("fileNameComboBox", lo_Flags).GetValue(lo_Dialog), ComboBox).Text = Path
                                          ' Pressing the button rather than setting a result lets
                                          ' the dialog take the typed name through its own
                                          ' Open/Save path.
                                          CType(GetType(FileDialog).GetField("openSaveButton", lo_Flags).GetValue(lo_Dialog), Button).PerformClick()
                                      Else
                                          CType(lo_Dialog, FolderBrowserDialog).SelectedPath = Path
                                          ' Setting DialogResult on a modal form closes it, so the
                                          ' folder dialog returns OK with the path set just
                                          ' before.
                                          lo_Form.DialogResult = DialogResult.OK
                                      End If
                                  End Sub
        ' Callers start this before the click that shows the dialog, because that click does not
        ' return until the dialog is answered.
        lo_Timer.Start()
    End Sub

    ''' <summary>Opens the database settings as the menu does (not modal, so the test can go on).</summary>
    Private Shared Function wf_OpenDbSettings(ByVal Edition As eEdition) As Form
        ' The edition is set before the settings are built so the form built next matches it; each
        ' test then casts the result to frmINISettings or frmSqlSettings, and that cast fails if
        ' the wrong form was built.
        lg_Edition = Edition
        BasCommon.gp_EditionINISettings()
        ' Show rather than ShowDialog, so this returns and the test can drive the form's controls.
        BasCommon.go_ObjFrmAdmin.Show()
        Return BasCommon.go_ObjFrmAdmin
    End Function

    <Fact>
    Public Sub INISettings_DatabasePathIsVerifiedExportedImportedAndSaved()
        Dim ls_Folder As String = TestDatabase.Create()
        ' The database path the settings file holds now, read back later to check what the form
        ' saved.
        Dim ls_DBPath As String = INIReadWrite.INIRead(sl_INIPath, "App", "Path")
        Dim ls_Other As String = IO.Path.Combine(ls_Folder, "Other", "TimeTracker.mdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ls_Other))
        ' A real copy under another folder gives the import step a second, valid path to switch
        ' to.
        IO.File.Copy(ls_DBPath, ls_Other)
        Using lo_Helper As New FormTestHelper, lo_Form As frmINISettings = wf_OpenDbSettings(eEdition.Basic)
            Assert.Equal(ls_DBPath, lo_Form.txtDBPath.Text)
            ' Save stays disabled until Verify succeeds; the checks on tsbSave below follow it
            ' through a failed and a passing verify.
            Assert.False(lo_Form.tsbSave.Enabled)

            ' A file of another name, or one that is not there, is refused.
            lo_Form.txtDBPath.Text = IO.Path.Combine(ls_Folder, "TimeTracker-Setting.db")
            lo_Form.tsbVerify.PerformClick()
            ' A wrong file name and a missing file give different messages, matched with their
            ' exact spacing.
            Assert.Equal("Invalid Database" & vbCrLf & " DB Path ...  Not OK " & vbCrLf, lo_Helper.LastMessage)
            lo_Form.txtDBPath.Text = IO.Path.Combine(ls_Folder, "Gone", "TimeTracker.mdb")
            lo_Form.tsbVerify.PerformClick()
            Assert.Equal(" DB Path ...   Not OK" & vbCrLf, lo_Helper.LastMessage)
            Assert.False(lo_Form.tsbSave.Enabled)

            ' Exported to a folder, changed there, imported back.
            Dim ls_Export As String = IO.Path.Combine(ls_Folder, "Export")
            IO.Directory.CreateDirectory(ls_Export)
            ' The answer is queued before the click, since the click waits on the dialog.
            wp_AnswerDialog(ls_Export)
            lo_Form.tsmiExport.PerformClick()
            Dim ls_Exported As String = IO.Path.Combine(ls_Export, "TimeTracker-Setting.db")
            ' The export writes the live settings file out unchanged under the name
            ' TimeTracker-Setting.db in the chosen folder.
            Assert.Equal(IO.File.ReadAllText(sl_INIPath), IO.File.ReadAllText(ls_Exported))
            INIReadWrite.INIWrite(ls_Exported, "App", "Path", ls_Other)
            wp_AnswerDialog(ls_Exported)
            lo_Form.tsmiImport.PerformClick()
            Assert.Equal(ls_Other, lo_Form.txtDBPath.Text)
            ' Import both fills the text box and writes the imported path into the live settings
            ' file.
            Assert.Equal(ls_Other, INIReadWrite.INIRead(sl_INIPath, "App", "Path"))

            ' Verified, then saved: the program ends so that the new path takes effect.
            lo_Form.txtDBPath.Text = ls_DBPath
            ' Setting the original path back and verifying it is what enables Save again.
            lo_Form.tsbVerify.PerformClick()
            Assert.Equal(" DB Path ...  OK " & vbCrLf, lo_Helper.LastMessage)
            Assert.True(lo_Form.tsbSave.Enabled)
            lo_Form.tsbSave.PerformClick()
            Assert.StartsWith("Record Saved !", lo_Helper.LastMessage)
            Assert.Equal(ls_DBPath, INIReadWrite.INIRead(sl_INIPath, "App", "Path"))
            ' A save disposes the form, which the Using block then disposes again.
            Assert.True(lo_Form.IsDisposed)
            ' Application.Exit leaves a quit message that would end the next test's dialog.
            Application.DoEvents()
        End Using
    End Sub

    <Fact>
    Public Sub INISettings_ChosenBackupFolderIsSaved()
        Dim ls_Backup As String = IO.Path.Combine(TestDatabase.Create(), "Backup")
        IO.Directory.CreateDirectory(ls_Backup)
        Using lo_Helper As New FormTestHelper, lo_Form As frmINISettings = wf_OpenDbSettings(eEdition.Basic)
            wp_AnswerDialog(ls_Backup)
            ' The protected OnClick raises Click directly; PerformClick on a Button first checks
            ' that the button can be selected.
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Form.btnBackup, {EventArgs.Empty})
            Assert.Equal(ls_Backup, lo_Form.txtBackupPath.Text)
            ' Verify comes first because Save is enabled only by a passing verify.
            lo_Form.tsbVerify.PerformClick()
            lo_Form.tsbSave.PerformClick()
            Assert.StartsWith("Record Saved !", lo_Helper.LastMessage)
            Assert.Equal(ls_Backup, wf_ReadIni_BackupPath())
            ' Clears the quit message this save leaves, for the same reason as in the test above.
            Application.DoEvents()
        End Using
    End Sub

    <Fact>
    Public Sub SqlSettings_ConnectionIsVerified_AndSettingsAreImported()
        Dim ls_Folder As String = TestDatabase.Create()
        ' The SQL Server database TT on the server ls_Folder.
        IO.File.Copy(INIReadWrite.INIRead(sl_INIPath, "App", "Path"), IO.Path.Combine(ls_Folder, "TT.sqldb"))
        Using lo_Helper As New FormTestHelper, lo_Form As frmSqlSettings = wf_OpenDbSettings(eEdition.Premium)
            Assert.Equal("<<Not Defined>>", lo_Form.txtDBName.Text)
            lo_Form.txtServer.Text = ls_Folder
            ' A database name that has no file beside the server folder makes the verify fail.
            lo_Form.txtDBName.Text = "Missing"
            lo_Form.txtUserID.Text = "sa"
            lo_Form.txtPassword.Text = "Pa55"
            lo_Form.tsbVerify.PerformClick()
            ' EndsWith because the failure text has a prefix before this part.
            Assert.EndsWith(" SQL Connection ...   Not OK" & vbCrLf, lo_Helper.LastMessage)
            Assert.False(lo_Form.tsbSave.Enabled)

            lo_Form.txtDBName.Text = "TT"
            lo_Form.tsbVerify.PerformClick()
            Assert.Equal("Connection Succeeded SQL Connection ...  OK " & vbCrLf, lo_Helper.LastMessage)
            Assert.True(lo_Form.tsbSave.Enabled)
            ' Saved only with every field given (a save ends the program).
            lo_Form.txtPassword.Text = ""
            lo_Form.tsbSave.PerformClick()
            Assert.Equal("Please enter Password", lo_Form.epSQLSettings.GetError(lo_Form.txtPassword))
            ' The refusal leaves the live settings file untouched, so the database name there is
            ' still empty.
            Assert.Equal("", INIReadWrite.INIRead(sl_INIPath, "SqlServer", "DatabaseName"))

            ' Settings saved elsewhere, password encrypted, are imported.
            Dim ls_Other As String = IO.Path.Combine(ls_Folder, "Other-Setting.db")
            ' Copying the live file keeps every other key, so only the four SqlServer keys below
            ' differ in what is imported.
            IO.File.Copy(sl_INIPath, ls_Other)
            INIReadWrite.INIWrite(ls_Other, "SqlServer", "Server", ls_Folder)
            INIReadWrite.INIWrite(ls_Other, "SqlServer", "DatabaseName", "TT")
            INIReadWrite.INIWrite(ls_Other, "SqlServer", "UserID", "tt")
            INIReadWrite.INIWrite(ls_Other, "SqlServer", "Password", ClsEncryptDecrypt.Encrypt("S3cret"))
            wp_AnswerDialog(ls_Other)
            lo_Form.tsmiImport.PerformClick()
            ' Import shows the password decrypted, so the text box holds S3cret, not the stored
            ' form.
            Assert.Equal(New String() {ls_Folder, "TT", "tt", "S3cret"}, New String() {lo_Form.txtServer.Text, lo_Form.txtDBName.Text, lo_Form.txtUserID.Text, lo_Form.txtPassword.Text})
            Assert.Equal("TT", INIReadWrite.INIRead(sl_INIPath, "SqlServer", "DatabaseName"))
        End Using
    End Sub

    <Fact>
    Public Sub Encrypt_GivesTheTextEncrypted_AndCopiesIt()
        TestDatabase.Create()
        Using lo_Form As New frmEncrypt
            lo_Form.Show()
            lo_Form.txtEncrypt.Text = "Adm1n"
            lo_Form.btnEncrypt.PerformClick()
            ' Encrypting has to change the text, and decrypting the result has to give it back.
            Assert.NotEqual("Adm1n", lo_Form.txtCopy.Text)
            Assert.Equal("Adm1n", ClsEncryptDecrypt.Decrypt(lo_Form.txtCopy.Text))
            lo_Form.btnCopy.PerformClick()
            Assert.Equal(lo_Form.txtCopy.Text, Clipboard.GetText())
        End Using
    End Sub

End Class
