''' <summary>
''' Edits the local database path and the backup folder, which are kept as the "Path" and
''' "BackupPath" keys under the "App" section of the INI file at sl_INIPath. On load only the
''' database path is read in, and Save stays disabled until a Verify click gets True from wp_verify.
''' Save writes the non-empty boxes and then ends the application. Import copies a chosen .db file
''' over the INI file and reloads both boxes, and Export copies the INI file out to a folder. Either
''' Switch entry hides this form and shows frmSqlSettings modally.
''' </summary>
Public Class frmINISettings
#Region "Methods"

    Private Sub wp_DBPath()
        Try
            Cursor = Cursors.WaitCursor
            ' The dialog opens in the folder of the current path. The filter lists only files
            ' named exactly TimeTracker.mdb.
            Dim cn As New OpenFileDialog
            cn.RestoreDirectory = True
            cn.InitialDirectory = txtDBPath.Text
            cn.Filter = "TimeTracker DB Files (TimeTracker.mdb)|TimeTracker.mdb"
            cn.ShowDialog()
            ' Cancelling leaves FileName empty, so the old text is kept.
            If Not cn.FileName = "" Then
                txtDBPath.Text = cn.FileName

            End If
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_DBPath()")
        End Try
    End Sub

    Private Sub wp_BackupPath()
        Try
            Cursor = Cursors.WaitCursor
            Dim dirDialog As New FolderBrowserDialog
            ' The dialog starts at the current backup folder. On Cancel, SelectedPath keeps that
            ' seeded value, so the text box ends up unchanged.
            dirDialog.SelectedPath = txtBackupPath.Text
            dirDialog.ShowDialog()
            If Not dirDialog.SelectedPath = "" Then
                txtBackupPath.Text = dirDialog.SelectedPath.ToString()
            End If
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " wp_BackupPath() ")
        End Try
    End Sub

    ''' <summary>
    ''' Checks only editions 8, 2, 4 and 5; for any other edition it returns False without showing a
    ''' message. The result is assigned straight to tsbSave.Enabled, so it decides whether Save can
    ''' be used.
    ''' </summary>
    Private Function wp_verify() As Object
        Dim flag As Boolean
        Dim msg As String = ""
        Dim dbpath As String
        Try
            If lg_Edition = 8 Or lg_Edition = 2 Or lg_Edition = 4 Or lg_Edition = 5 Then
                ' Lowercased so the file-name test below ignores case, e.g.
                ' "D:\Data\TimeTracker.MDB" passes; the file itself is looked up as typed.
                dbpath = txtDBPath.Text.ToLower
                ' The file must exist and also be named timetracker.mdb in any case. For example,
                ' "C:/db/TimeTracker.mdb" becomes "c:\db\timetracker.mdb" and passes, while an
                ' existing "C:\db\Other.mdb" fails the name test.
                If IO.File.Exists(txtDBPath.Text) Then
                    flag = True
                    If Not (dbpath.Replace("/", "\").EndsWith("\timetracker.mdb")) Then
                        flag = False
                        msg += "Invalid Database" & vbCrLf & " DB Path ...  Not OK " & vbCrLf
                    Else
                        msg += " DB Path ...  OK " & vbCrLf
                    End If

                Else
                    flag = False
                    msg += " DB Path ...   Not OK" & vbCrLf
                End If
                ' The same text is shown with an information icon on success and a critical icon
                ' on failure.
                If flag = True Then
                    MsgBox(msg, vbInformation, "TimeTracker")
                Else
                    MsgBox(msg, vbCritical, "TimeTracker")
                End If
            End If

            ' flag starts as False, so editions that skip the checks return False. If an exception
            ' occurs, nothing is returned, and the assignment to Enabled turns that into False.
            Return flag
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Function

    Private Sub wp_Save()
        Try
            ' An empty box leaves the key already in the INI file as it is, so a setting cannot be
            ' cleared from here.
            If Not txtDBPath.Text = "" Then
                INIReadWrite.INIWrite(sl_INIPath, "App", "Path", txtDBPath.Text)
            End If
            If Not txtBackupPath.Text = "" Then
                INIReadWrite.INIWrite(sl_INIPath, "App", "BackupPath", txtBackupPath.Text)
            End If
            MsgBox("Record Saved !" & vbCrLf & "You need to restart your application before new settings will take effect.", vbInformation, "TimeTracker")
            ' The new paths are read only on the next start, so the application closes right after
            ' the write.
            Application.Exit()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    Private Sub wp_Import()
        Try
            Dim cn As New OpenFileDialog
            cn.Filter = ("TimeTracker-Setting.db|*.db")
            ' CheckFileExists makes the dialog reject names that don't exist. Cancelling gives an
            ' empty FileName, and then nothing is copied.
            cn.CheckFileExists = True
            cn.ShowDialog()
            If Not cn.FileName = "" Then
                ' The chosen file overwrites the INI file at sl_INIPath. Reading it back at once
                ' shows the imported values in both boxes, but Save stays in its current state
                ' until the next Verify.
                FileCopy(cn.FileName, sl_INIPath)
                wp_ReadINISettings()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Export()
        Try
            Dim dirDialog As New FolderBrowserDialog
            ' The dialog is not seeded, so Cancel leaves SelectedPath empty and nothing is copied.
            dirDialog.ShowDialog()
            If Not dirDialog.SelectedPath = "" Then
                ' The export always uses the fixed name TimeTracker-Setting.db, which matches the
                ' Import filter.
                FileCopy(sl_INIPath, dirDialog.SelectedPath & "\" & "TimeTracker-Setting.db")
                MsgBox("File Exported Successfully at " & vbCrLf & dirDialog.SelectedPath & "\" & "TimeTracker-Setting.db", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_ReadINISettings()
        Try
            ' Both boxes are filled from the read helpers, unlike Load, which fills only the
            ' database path.
            txtBackupPath.Text = wf_ReadIni_BackupPath()
            txtDBPath.Text = wf_ReadINI_DBPath()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_MkNotePadFile()
        Try
            Dim dbPath As String = (txtDMSPath.Text & "\TimeTracker_DMS\TT.txt")
            If dbPath = "" Then
                Exit Sub
            End If
            ' Writing a line and then deleting the file tests that the folder can be written to.
            ' Append mode creates TT.txt if it is missing, but the TimeTracker_DMS subfolder must
            ' already exist; otherwise the exception shows up in the message box.
            Dim sw As New IO.StreamWriter(dbPath, True)
            sw.WriteLine("TimeTracker DMS")
            sw.Close()
            IO.File.Delete(dbPath)
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Form Events "

    Private Sub frmINISettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Only the database path is loaded here; the backup box starts empty.
            txtDBPath.Text = INIReadWrite.INIRead(sl_INIPath, "App", "Path")
            ' Save is disabled so that nothing is written before a successful Verify.
            tsbSave.Enabled = False

            ' Edition 8 has no switch to the online settings, so that menu item is hidden.
            If lg_Edition = 8 Then
                tsmiSwitchtoOnlineSettings.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " frmINISettings_Load() ")

        End Try

    End Sub

    Private Sub frmINISettings_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the shared reference when this form closes.
            objfrmINISettings = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "BrowseBtns WPs"

    Private Sub btnDMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDMS.Click
        Try
            Dim dirDialog As New FolderBrowserDialog
            dirDialog.SelectedPath = txtDMSPath.Text
            dirDialog.ShowDialog()
            If Not dirDialog.SelectedPath = "" Then
                txtDMSPath.Text = dirDialog.SelectedPath.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Try
            wp_BackupPath()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnBackup_Click()")
        End Try
    End Sub

    Private Sub btnDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDB.Click
        Try
            wp_DBPath()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnDB_Click()")
        End Try
    End Sub

    Private Sub btnverify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnverify.Click
        Try
            ' Save is enabled only when verification returns True.
            tsbSave.Enabled = wp_verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " btnverify_Click()")
        End Try
    End Sub


#End Region

#Region "Import Export Save Close"

    Private Sub tsbImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImport.Click
        wp_Import()
    End Sub

    Private Sub tsbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        wp_Export()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        wp_Save()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    Private Sub SwitchToOnlineSettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwitchToOnlineSettingsToolStripMenuItem.Click
        Try
            ' This form stays hidden while frmSqlSettings is open, and the call returns here only
            ' after that dialog closes.
            Me.Hide()
            frmSqlSettings.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub
    Private Sub tsmiImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImport.Click
        Try
            wp_Import()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiExport_Click(sender As Object, e As EventArgs) Handles tsmiExport.Click
        Try
            wp_Export()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiSwitchtoOnlineSettings_Click(sender As Object, e As EventArgs) Handles tsmiSwitchtoOnlineSettings.Click
        Try
            Me.Hide()
            frmSqlSettings.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsbVerify_Click(sender As Object, e As EventArgs) Handles tsbVerify.Click
        Try
            ' Gives the same result as btnverify_Click, so both Verify controls set Save in the
            ' same way.
            tsbSave.Enabled = wp_verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " btnverify_Click()")
        End Try
    End Sub
#End Region


End Class
