' Handles the main form's menu commands for creating a database, opening web pages, backing up and
' restoring data and attachment files, checking and upgrading the data version, and opening child
' forms. It also runs a timer that ends the program when the session is taken over. Each backup
' starts in a menu handler and passes through a parameterless wrapper. The wrapper makes sure a
' backup folder exists, then calls a same-named overload that takes the folder and either runs a
' SQL Server BACKUP DATABASE or zips a folder into a .bup file in a monthly subfolder. Most
' methods catch their own errors and show them in a message box titled with mc_ModuleName, so
' callers rarely see exceptions.
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms
Imports System.Math
Imports System.Data.SqlClient
Imports KellermanSoftware.SharpZipWrapper
Partial Public Class frmMainEnterprise
    Inherits System.Windows.Forms.Form


#Region "Application Menu Control"


#Region "Database Menu Control"

    ''' <summary>
    ''' Uses the form's default instance, so repeated clicks show the same form again as an MDI
    ''' child of ow_Main instead of creating new copies.
    ''' </summary>
    Private Sub tsmCreateDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCreateDatabase.Click
        Try
            frmCreateDatabase.MdiParent = ow_Main
            frmCreateDatabase.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub


#End Region

#Region "Web Menu Control"

    ''' <summary>
    ''' Each web menu handler passes wp_ProcessInfo an address whose query string carries the module
    ''' name, the product edition and "exe". The cursor is reset after the Try, so it returns to an
    ''' arrow even when the call fails.
    ''' </summary>
    Private Sub tsmiGalbetia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGalbetia.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ProcessInfo("http://www.vendor.example/index.html?Source_" & mc_ModuleName & "_" & Product_Edition & "_" & "exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiwwwTT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiwwwTT.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ProcessInfo("http://www.vendor.example/time_tracker/index.html?Source_" & mc_ModuleName & "_" & Product_Edition & "_" & "exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiOTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOTV.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ProcessInfo("http://www.vendor.example/time_tracker/video/index.html?Source_" & mc_ModuleName & "_" & Product_Edition & "_" & "exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Tool Menu Control"

    Private Sub tsmiBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBackup.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' BackupEnable gates the whole backup; when it is False, no folder prompt is shown at
            ' all.
            If BasCommon.BackupEnable Then
                Call wp_BackUp()
            Else
                MsgBox("Please set the Backup path", MsgBoxStyle.Critical, mc_ModuleName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRestore.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Restore()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "BackUp"
    ''' <summary>
    ''' Returns True once a backup has been started and False when the user picks no folder.
    ''' Answering No to the prompt, or an exception, ends the function without a Return, so it gives
    ''' the default False.
    ''' </summary>
    Private Function wp_BackUp() As Boolean
        Try
            Dim lc_Path As String
            lc_Path = BackupPath
            ' A missing or blank BackupPath both fail Directory.Exists, so either one leads to the
            ' folder prompt.
            If Not Directory.Exists(lc_Path) Then
                If MessageBox.Show("Backup path not set." & vbCrLf & "To continue with backup please select a Backup Path" & vbCrLf & vbCrLf & "Do you wish to continue ?", "Backup path not defined", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    lc_Path = wp_ShowBackupDialog()
                    If lc_Path <> "" Then
                        Dim lc_SQLString As String
                        ' The chosen folder is saved to the settings table with apostrophes
                        ' doubled, so a path such as D:\Team's Backups stays a valid SQL literal.
                        ' BackupPath is also updated, so later backups skip the prompt.
                        lc_SQLString = "UPDATE SystemSettingsChild SET sscText1 = '" & lc_Path.Replace("'", "''") & "' WHERE sspID = " & 5
                        clsDataStore.Access.UpdateStatement(lc_SQLString)
                        BackupPath = lc_Path
                        ' Editions 3 and 5 take the SQL Server backup, and every other edition
                        ' zips the database folder. The String argument selects the Sub overload
                        ' of wp_BackUp, so this is not a recursive call.
                        If lg_Edition = 3 Or lg_Edition = 5 Then
                            wp_SqlBackup(BackupPath)
                        Else
                            Call wp_BackUp(BackupPath)

                        End If
                        Return True
                    Else
                        MsgBox("Please set the Backup Path.", MsgBoxStyle.Exclamation, "Invalid Folder Selection")
                        Return False
                    End If
                End If
            Else
                If lg_Edition = 3 Or lg_Edition = 5 Then
                    wp_SqlBackup(BackupPath)
                Else
                    Call wp_BackUp(BackupPath)
                End If
                Return True
            End If
            lc_Path = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Function

    ''' <summary>
    ''' Puts back what wp_BackUp wrote, through clsApp.Data.
    ''' </summary>
    Private Sub wp_Restore()
        Dim lo_Data As New clsApp.Data
        lo_Data.Restore()
    End Sub

    ''' <summary>
    ''' Builds a T-SQL BACKUP DATABASE statement and runs it through the data store. The database
    ''' server writes the file, so the path is resolved on the server's file system.
    ''' </summary>
    Private Sub wp_SqlBackup(ByVal BackupPath As String)
        Try

            ' Appends a monthly subfolder named by the full month name and two-digit year, with
            ' the date separator turned into a dash, and creates it when it is absent.
            BackupPath = BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")
            If Not wp_CheckDirectory(BackupPath) Then
                wp_CreateDirectory(BackupPath)
            End If
            Dim Name As String
            Name = wf_ReadINI_SQLDBName()
            Dim SQl As String

            ' The stamp holds the four-digit year, the abbreviated month name and the day, then an
            ' underscore and the 12-hour hour, minutes and seconds.
            Dim lc_Stamp As String = Format(Now, "yyyyMMMdd_hhmmss")
            ' The database name is quoted in square brackets with any ] doubled, and apostrophes
            ' in the name and path are doubled for the N'...' literals. NOINIT appends to an
            ' existing file instead of overwriting it, SKIP ignores backup-set expiry, and STATS =
            ' 10 reports progress every ten percent.
            SQl = "Backup Database[" & Replace(Name, "]", "]]") & "] TO DISK = N'" & Replace(BackupPath, "'", "''") & "\" & Replace(Name, "'", "''") & "_" + lc_Stamp & ".bak' WITH NOFORMAT, NOINIT, NAME = N'" & Replace(Name, "'", "''") & "-Full Database Backup', SKIP, NOREWIND, NOUNLOAD, STATS = 10"
            clsDataStore.Access.UpdateStatement(SQl)
            MsgBox("Backup done Successfully ! " & vbCrLf & "File Name: " & BackupPath & "\" & Name & "_" + lc_Stamp & ".bak", vbInformation, "Backup Successful")
        Catch ex As Exception
            ' Error number 5 gets its own message; any other error shows only its number, not the
            ' exception text.
            If (Err.Number = 5) Then
                MsgBox("Data backup failed Backup can be taken only from server ", MsgBoxStyle.Critical, mc_ModuleName)
            Else
                MsgBox("errornumber" & Err.Number, MsgBoxStyle.Critical)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the dialog without checking its result. On cancel, SelectedPath keeps its initial
    ''' empty value, which callers treat as no folder chosen.
    ''' </summary>
    Private Function wp_ShowBackupDialog() As String


        Dim FBrowser As New FolderBrowserDialog()
        FBrowser.ShowDialog()
        Return FBrowser.SelectedPath
    End Function

    ''' <summary>
    ''' Zips the files in the folder that holds the database into a timestamped .bup file under the
    ''' monthly subfolder of the given path. It reports success only if that file exists afterwards.
    ''' </summary>
    Private Sub wp_BackUp(ByVal BackupPath As String)
        Try
            Dim lc_Date As String
            Dim lc_DBFilePath As String
            Dim lc_Time As String
            Dim lc_Filename As String
            lc_Date = Date.Now.ToShortDateString
            lc_Time = Date.Now.ToLongTimeString
            lc_DBFilePath = wf_ReadINI_DBPath()
            ' Removing the database file name from the INI path leaves the folder that contains
            ' it, and that folder is what gets zipped.
            lc_DBFilePath = lc_DBFilePath.Replace("\TimeTracker.mdb", "")
            Dim lmt_ZipHelper As New ZipHelper
            BackupPath = BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")
            If Not wp_CheckDirectory(BackupPath) Then
                wp_CreateDirectory(BackupPath)
            End If
            ' Slashes and colons cannot appear in Windows file names, so the date and time
            ' separators become underscores; for example, a long time of 10:15:30 becomes
            ' 10_15_30.
            lc_Date = lc_Date.Replace("/", "_")
            lc_Time = lc_Time.Replace(":", "_")
            lc_Filename = BackupPath & "\TimeTrackerBup_" & lc_Date & "_" & lc_Time & ".bup"
            ' Callers pass the same variable for both arguments, so whatever is written to
            ' NewFileName becomes the archive name.
            wp_CheckValidFileName(lc_Filename, lc_Filename)
            lmt_ZipHelper.AddFilesToZip(lc_Filename, lc_DBFilePath, "*.*", True, "")
            ' Success is judged by the file being on disk, not by AddFilesToZip returning.
            If File.Exists(lc_Filename) Then
                MsgBox("Backup completed " & vbCrLf & "File Name: " & lc_Filename, MsgBoxStyle.Information, mc_ModuleName)
            Else
                MsgBox("Backup Failed" & vbCrLf & "File Name: " & lc_Filename, MsgBoxStyle.Critical, mc_ModuleName)
            End If
            lc_Date = Nothing
            lc_Time = Nothing
            lc_Filename = Nothing
            BackupPath = Nothing
            lmt_ZipHelper = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether the folder exists; the backup routines call wp_CreateDirectory when it
    ''' returns False.
    ''' </summary>
    Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
        Try
            If Not Directory.Exists(FilePath) Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Function

    ''' <summary>
    ''' Takes the name by value and hands its result back through the ByRef NewFileName; the
    ''' returned String is always empty.
    ''' </summary>
    Private Function wp_CheckValidFileName(ByVal OldFileName As String, ByRef NewFileName As String) As String
        Dim StrReturn As String = ""
        Try

            OldFileName.Replace("&", " ")
            OldFileName.Replace("/", " ")
            OldFileName.Replace("*", " ")
            OldFileName.Replace(".", " ")
            OldFileName.Replace("(", " ")
            OldFileName.Replace(")", " ")
            OldFileName.Replace("@", " ")
            OldFileName.Replace("$", " ")
            NewFileName = OldFileName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Return StrReturn
    End Function

    ''' <summary>
    ''' Returns True only when the highest davID in DataVersion is 2; an empty result table, or an
    ''' error after the message, falls through to the default False.
    ''' </summary>
    Private Function wf_IsValidDataVersion() As Boolean
        Dim ldt_DTCheck As New DataTable
        Dim lc_SQLString As String

        Try
            lc_SQLString = "SELECT MAX(davID) AS MAXDavID FROM DataVersion"
            clsDataStore.Access.FillStatement_Temp(lc_SQLString, ldt_DTCheck)
            If ldt_DTCheck.Rows.Count > 0 Then
                If 2 = ldt_DTCheck.Rows(0)("MAXDavID") Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)

        Finally
            ldt_DTCheck = Nothing
            lc_SQLString = Nothing
        End Try
    End Function
#End Region

#Region "DMS BackUp"
    ''' <summary>
    ''' The attachment backup shares the BackupEnable gate with the database backup.
    ''' </summary>
    Private Sub tsmiAttBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttBackup.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If BasCommon.BackupEnable Then
                Call wp_DMSBackup()
            Else
                MsgBox("Please set the Backup path", MsgBoxStyle.Critical, mc_ModuleName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiAttRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttRestore.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_DMS_Restore()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works like wp_BackUp, but a folder picked in the prompt is used for this run only: it is
    ''' neither saved to the settings table nor copied into BackupPath. Only the branch where
    ''' BackupPath already exists returns True; the prompt branches return the default False even
    ''' after a backup.
    ''' </summary>
    Private Function wp_DMSBackup() As Boolean
        Try
            Dim lc_Path As String
            lc_Path = BackupPath
            If Not Directory.Exists(lc_Path) Then
                If MessageBox.Show("DMS path not set." & vbCrLf & "To continue with backup please select a Backup Path" & vbCrLf & vbCrLf & "Do you wish to continue ?", "DMS path not defined", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    lc_Path = wp_ShowBackupDialog()
                    If lc_Path <> "" Then
                        ' The String argument selects the Sub overload, so this runs the zip
                        ' rather than recursing.
                        Call wp_DMSBackup(lc_Path)
                    End If
                End If
            Else
                Call wp_DMSBackup(lc_Path)
                Me.Cursor = Cursors.Arrow
                Return True
            End If
            lc_Path = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Function

    ''' <summary>
    ''' Zips the attachment folder under DMSPath into a timestamped .bup file in the monthly
    ''' subfolder. The file is named the same way as the database archive but with its own prefix.
    ''' </summary>
    Private Sub wp_DMSBackup(ByVal BackupPath As String)
        Try
            Dim lc_Date As String
            Dim lc_DBFilePath As String
            Dim lc_Time As String
            Dim lc_Filename As String
            lc_Date = Date.Now.ToShortDateString
            lc_Time = Date.Now.ToLongTimeString
            lc_DBFilePath = BasCommon.DMSPath & "\TimeTracker_DMS"

            Dim lmt_ZipHelper As New ZipHelper
            BackupPath = BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")
            If Not wp_CheckDirectory(BackupPath) Then
                wp_CreateDirectory(BackupPath)
            End If
            lc_Date = lc_Date.Replace("/", "_")
            lc_Time = lc_Time.Replace(":", "_")
            lc_Filename = BackupPath & "\TimeTracker_DMS_" & lc_Date & "_" & lc_Time & ".bup"
            wp_CheckValidFileName(lc_Filename, lc_Filename)
            lmt_ZipHelper.AddFilesToZip(lc_Filename, lc_DBFilePath, "*.*", True, "")

            ' Unlike the database backup, success is reported as soon as AddFilesToZip returns,
            ' without checking that the file exists.
            MsgBox("Backup done Successfully ! " & vbCrLf & "File Name: " & lc_Filename, MsgBoxStyle.Information, "Backup Successful")
            lc_Date = Nothing
            lc_Time = Nothing
            lc_Filename = Nothing
            BackupPath = Nothing
            lmt_ZipHelper = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a .bup file, starting in BackupPath, and unpacks it into the attachment
    ''' folder under DMSPath.
    ''' </summary>
    Private Sub wp_DMS_Restore()
        Try
            Dim fd_OpenFileDialog As New OpenFileDialog        'Create a new instance.
            fd_OpenFileDialog.RestoreDirectory = True
            fd_OpenFileDialog.InitialDirectory = BasCommon.BackupPath
            fd_OpenFileDialog.Filter = "Galbetia Bup Files(*.bup)|*.bup" 'Specify the Filter
            fd_OpenFileDialog.ShowDialog()            'Show the File Dialog
            ' Cancelling the dialog leaves FileName empty, so nothing on disk is changed.
            If fd_OpenFileDialog.FileName = "" Then
            Else
                Dim lmt_ZipHelper As New ZipHelper
                Dim lc_DBPath As String
                lc_DBPath = fd_OpenFileDialog.FileName
                ' The attachment folder is deleted with all its contents and then recreated, so
                ' restored files replace the current ones instead of merging with them. If
                ' extraction throws after this point, the folder holds only what was extracted so
                ' far.
                If Directory.Exists(BasCommon.DMSPath & "\TimeTracker_DMS") Then
                    Directory.Delete(BasCommon.DMSPath & "\TimeTracker_DMS", True)
                End If
                Directory.CreateDirectory(BasCommon.DMSPath & "\TimeTracker_DMS")
                lmt_ZipHelper.ExtractFilesFromZip(lc_DBPath, BasCommon.DMSPath & "\TimeTracker_DMS", "")
                MsgBox("File restoration successful. ", MsgBoxStyle.Information, "Restoration Successful")


                Try
                    lmt_ZipHelper = Nothing
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the help document through the shell's file association. The existence check gives a
    ''' plain message instead of a system error when the file is missing.
    ''' </summary>
    Private Sub tsmiGettingStarted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGettingStarted.Click
        Dim lc_ProjectFile As String = String.Empty
        Try
            lc_ProjectFile = sl_ApplicationPath & "\Help\Getting Started-TimeTracker.doc"
            If File.Exists(lc_ProjectFile) = True Then
                System.Diagnostics.Process.Start(lc_ProjectFile)
            Else
                MsgBox("Specified file not found", MsgBoxStyle.Critical, mc_ModuleName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub
#End Region

#Region "Windows Menu Control"
    ''' <summary>
    ''' Creates a new force-logout form on every click, unlike the data-menu forms, which are kept
    ''' in a field and reused.
    ''' </summary>
    Private Sub tsmiforcelogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiforcelogout.Click
        Try
            Dim lfrmForceLogin As New frmForceLogin
            lfrmForceLogin.MdiParent = Me
            lfrmForceLogin.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub

    ''' <summary>
    ''' Polls the session ID stored for the current employee and closes the application when it no
    ''' longer matches gs_SessionID.
    ''' </summary>
    Private Sub tmrlogout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrlogout.Tick
        Try
            Dim lc_SQLString As String
            Dim lbln_SessionID As Object
            lc_SQLString = " SELECT usrSessionID From Employee Where empId = " & gl_EmpID
            lbln_SessionID = clsDataStore.Access.GetSingleValue(lc_SQLString)
            ' A null column becomes an empty string, so a cleared session also counts as a
            ' mismatch whenever gs_SessionID holds a value.
            If IsDBNull(lbln_SessionID) = True Then
                lbln_SessionID = ""
            End If
            If lbln_SessionID <> gs_SessionID Then
                ' Live installations get a short message; others also show both session IDs, to
                ' help tell a forced logout from a second login with the same ID.
                If clsApp.Application.IsLive = True Then
                    ' The timer is stopped before the modal message box because a WinForms timer
                    ' keeps ticking while the box is open, which would stack further checks and
                    ' boxes.
                    tmrlogout.Enabled = False
                    MsgBox("Your session has been forcefully logged out by administrator." & vbCrLf & "Kindly contact administrator for more details", MsgBoxStyle.Critical, mc_ModuleName)
                    Application.Exit()
                Else
                    tmrlogout.Enabled = False
                    MsgBox("You login has been terminated, possible cause" & vbCrLf & "- Administrator may have terminated (Forced logout) your session." & vbCrLf & "- Another user may have logged in using same login id." & vbCrLf & "DB Session ID:" & lbln_SessionID & vbCrLf & "Session ID: " & gs_SessionID, MsgBoxStyle.Critical, mc_ModuleName)
                    Application.Exit()
                End If

            End If
        Catch ex As Exception
            ' Any failure in the check also stops the timer, so the error appears once instead of
            ' on every tick.
            tmrlogout.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub
#End Region

#Region "Top Level Menu"

#Region "Tools"
#Region "Data Version"


    ''' <summary>
    ''' The scalar result is converted into a Short before it is displayed.
    ''' </summary>
    Private Sub tsmCurrentDataVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmCurrentDataVersion.Click
        Dim lc_SQLString As String = String.Empty
        Dim lh_DataBaseVersion As Short = 0
        Try
            lc_SQLString = "SELECT MAX(davID) FROM Dataversion"
            lh_DataBaseVersion = clsDataStore.Access.GetSingleValue(lc_SQLString)
            MsgBox("Current Data Version : " & lh_DataBaseVersion, MsgBoxStyle.Information, mc_ModuleName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub

    ''' <summary>
    ''' Only data version 1 starts the migration to version 2. Version 2 gets a notice, and any
    ''' other value leaves the handler silently.
    ''' </summary>
    Private Sub tsmUpgradeDatabaseFrom1To2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmUpgradeDatabaseFrom1To2.Click
        Try
            Dim lc_SQLString As String
            Dim lh_DataBaseVersion As Integer
            lc_SQLString = "SELECT MAX(davID) AS MaxVerID FROM DataVersion"
            lh_DataBaseVersion = clsDataStore.Access.GetSingleValue(lc_SQLString)
            If lh_DataBaseVersion = 1 Then

                Me.Cursor = Cursors.WaitCursor
                wp_StartMigration(2)

            ElseIf lh_DataBaseVersion = 2 Then
                MsgBox("Data version 2 is already updated.", MsgBoxStyle.Exclamation, mc_ModuleName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        ' Placed after the Try, so the wait cursor set before the migration is always cleared,
        ' even when the migration throws.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' License type 3, or edition 3 or 5, sends the migration to modSQLDataVersion; every other
    ''' combination uses modDataVersion with the same target version.
    ''' </summary>
    Private Sub wp_StartMigration(ByVal Dataversion As Integer)
        Try

            If lg_LicenseType = 3 Or lg_Edition = 3 Or lg_Edition = 5 Then
                modSQLDataVersion.wf_DataVersion(Dataversion)
            Else
                modDataVersion.wf_DataVersion(Dataversion)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
    End Sub

#End Region

#End Region

#Region "Data menu"
    ''' <summary>
    ''' Keeps a single instance in objfrmLite2License: the form is built and shown only while the
    ''' field is Nothing; otherwise the existing form is focused.
    ''' </summary>
    Private Sub tsmLite2License_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmLite2License.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmLite2License) Then
                objfrmLite2License = New frmLite2License
                objfrmLite2License.MdiParent = ow_Main
                objfrmLite2License.Show()
            Else
                objfrmLite2License.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiOrgMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOrgMaster.Click
    End Sub

    ''' <summary>
    ''' Uses the same single-instance pattern with objfrmMigrateAccess2SQL, under the shared ow_Main
    ''' MDI parent.
    ''' </summary>
    Private Sub tsmMigrateAccess2SQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmMigrateAccess2SQL.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmMigrateAccess2SQL) Then
                objfrmMigrateAccess2SQL = New frmMigrateAccess2SQL
                objfrmMigrateAccess2SQL.MdiParent = ow_Main
                objfrmMigrateAccess2SQL.Show()
            Else
                objfrmMigrateAccess2SQL.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, mc_ModuleName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region

#End Region

#End Region

#Region "Project Main Form Designer Generated Code"

#End Region


End Class
