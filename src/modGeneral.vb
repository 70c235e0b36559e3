''' <summary>
''' Folder helpers of the backup, attachment (DMS) and FTP checks in clsApp, the restore of the
''' Access-type database, and the message box titles of frmMainEnterprise and frmDMSSettings.
''' </summary>
Module modGeneral

    Public Const gc_ApplicationName As String = gcs_ApplicationTitle
    Public Const mc_ModuleName As String = gcs_ApplicationTitle

    Public Sub wp_CreateDirectory(ByVal FolderPath As String)
        IO.Directory.CreateDirectory(FolderPath)
    End Sub

    ''' <summary>
    ''' Makes and removes the BkTemp folder in which clsApp.Data.Verify writes its test file.
    ''' </summary>
    Public Function wf_CreateDirectory_Backup(ByVal FolderPath As String) As Boolean
        Return wf_CreateDirectory(FolderPath & "\BkTemp")
    End Function

    Public Function wf_DeleteDirectory_Backup(ByVal FolderPath As String) As Boolean
        Return wf_DeleteDirectory(FolderPath & "\BkTemp")
    End Function

    ''' <summary>
    ''' Makes and removes the ST_DMS\DMSTemp folder in which clsApp.Attachment.Verify writes its
    ''' test file.
    ''' </summary>
    Public Function wf_CreateDirectory_DMS(ByVal FolderPath As String) As Boolean
        Return wf_CreateDirectory(FolderPath & "\ST_DMS\DMSTemp")
    End Function

    Public Function wf_DeleteDirectory_DMS(ByVal FolderPath As String) As Boolean
        Return wf_DeleteDirectory(FolderPath & "\ST_DMS\DMSTemp")
    End Function

    ''' <summary>
    ''' Makes and removes the local folder that clsApp.Attachment_S.Verify uploads its test file
    ''' from; the folder on the server is made by the upload and removed by
    ''' wp_DeleteDirectoryFrom_FTP.
    ''' </summary>
    Public Sub wp_CreateDirectory_FTP(ByVal FolderPath As String)
        IO.Directory.CreateDirectory(FolderPath)
    End Sub

    Public Sub wp_DeleteDirectory_FTP(ByVal FolderPath As String)
        If IO.Directory.Exists(FolderPath) Then IO.Directory.Delete(FolderPath)
    End Sub

    ''' <summary>
    ''' The reverse of frmMainEnterprise's wp_BackUp: the chosen .bup archive is extracted into the
    ''' folder of the database file, over the files there.
    ''' </summary>
    Public Sub wp_Restore_Access()
        Try
            Dim fd_OpenFileDialog As New OpenFileDialog
            fd_OpenFileDialog.RestoreDirectory = True
            fd_OpenFileDialog.InitialDirectory = BasCommon.BackupPath
            fd_OpenFileDialog.Filter = "Bup Files(*.bup)|*.bup"
            If fd_OpenFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim lc_DBFilePath As String = wf_ReadINI_DBPath().Replace("\TimeTracker.mdb", "")
            Dim lmt_ZipHelper As New KellermanSoftware.SharpZipWrapper.ZipHelper
            lmt_ZipHelper.ExtractFilesFromZip(fd_OpenFileDialog.FileName, lc_DBFilePath, "")
            MsgBox("Restore completed " & vbCrLf & "File Name: " & fd_OpenFileDialog.FileName, MsgBoxStyle.Information, gcs_ApplicationTitle)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gcs_ApplicationTitle)
        End Try
    End Sub

    ' The Verify checks read False as "failed": the error is shown and the check stops.
    Private Function wf_CreateDirectory(ByVal FolderPath As String) As Boolean
        Try
            IO.Directory.CreateDirectory(FolderPath)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gcs_ApplicationTitle)
            Return False
        End Try
    End Function

    Private Function wf_DeleteDirectory(ByVal FolderPath As String) As Boolean
        Try
            IO.Directory.Delete(FolderPath)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gcs_ApplicationTitle)
            Return False
        End Try
    End Function

End Module
