Imports System.IO
Imports System.Net
Partial Public Class frmTimeDetails
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Holds the ortID of the overtime reason row for wl_TmID, as loaded by wp_GetOTID. A value of
    ''' 0 means no row was found, and wp_EditOTReason then inserts a row instead of updating one.
    ''' </summary>
    Dim wl_OTID As Long

    ''' <summary>
    ''' Set from FTPEnable by wp_IsFTPEnabled, which frmTimeDetails_Load calls before the other
    ''' setup steps.
    ''' </summary>
    Private wb_FTP_Enable As Boolean
    ''' <summary>
    ''' The transaction that the overtime reason insert, update and delete statements run through.
    ''' None of the methods here opens or commits it, so it must be assigned before wp_AddOTReason,
    ''' wp_EditOTReason or wp_DeleteOT is called.
    ''' </summary>
    Private OAccessTrans As clsDataStore.Access.Transaction

    ''' <summary>
    ''' The overtime description box and reason combo read by wp_AddOTReason and wp_EditOTReason.
    ''' The combo's list comes from wp_FillcboRsn.
    ''' </summary>
    Friend WithEvents txtOTDescription As System.Windows.Forms.TextBox
    Friend WithEvents cboOTReason As System.Windows.Forms.ComboBox


#Region "Procedures related to Project files"


    ''' Procedure to Copy Project Files from Client machine to Server machine.
    ''' Added FilePath parameter and modified procedure According to DMS (14th Sept 2016)
    Private Sub wp_CopyFlieClientToServer(ByVal FilePath As String)
        ' Copies an attachment row only when two things hold: the file is new (atmdID 0) and the
        ' task is already saved (wl_TmdID not 0). The copy goes from the row's client path into
        ' FilePath under the row's stored file name. Rows with an empty path are skipped. A failed
        ' copy is rethrown, which stops the loop and leaves the later rows uncopied.
        Try
            For Each drFile As DataRow In odt_TskAttachment.Rows
                ' If the ID = 0 then it is a new file.
                If drFile("atmdID") = 0 Then
                    ' If TmdID = 0 then it is a new task.
                    ' If the file is new and the task already exist in DB then copy the file.
                    If wl_TmdID <> 0 Then
                        Dim ls_FileName As String = CStr(drFile("atmdFileName"))
                        Dim ls_FilePath As String = CStr(drFile("atmdFilePath"))

                        ' Check the File Path is not Blank then move the file from Client to Server.
                        If ls_FilePath <> "" Then
                            ' File.Copy is called without the overwrite flag, so it throws if the
                            ' target already exists. For example, FilePath "D:\Dms" and file name
                            ' "a.doc" give the target "D:\Dms\a.doc".
                            File.Copy(ls_FilePath, FilePath & "\" & ls_FileName)
                            ' A copied file is not copied again by the next call of the same save.
                            drFile("atmdFilePath") = ""
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' A bare Throw passes the original exception up with its stack trace unchanged.
            Throw
        End Try
    End Sub


    ''to delete file from DMS folder if it is not exist in DB but exist in DMS folder like in case of duplicates 
    Private Sub wp_DeleteDMS(ByVal FileName As String)
        Dim ls_DMSPath As String
        Try
            ' The file looked for is DMSPath\TimeTracker_DMS\Task\<wl_TmdID>\<FileName>. For
            ' example, wl_TmdID 42 and "a.doc" give ...\Task\42\a.doc. A missing file is simply
            ' skipped. Errors are shown rather than rethrown, so the caller carries on.
            ls_DMSPath = DMSPath
            'Checking the file is exists in DMS
            If File.Exists(ls_DMSPath & "\TimeTracker_DMS\Task\" & wl_TmdID & "\" & FileName) Then
                'deleting the file from DMS
                File.Delete(ls_DMSPath & "\TimeTracker_DMS\Task\" & wl_TmdID & "\" & FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_AddTemp()
        ' Builds a new odt_Temp row from the form's current control values. The row is added to
        ' the table only at the end, so an exception partway through shows a message and leaves
        ' odt_Temp unchanged.
        Dim ldr_Temp As DataRow = odt_Temp.NewRow

        Try
            ' Both times are stored as "HH:mm" text, so the date part of each picker is dropped.
            ldr_Temp.Item("FromTime") = Format(Me.dtpFromTime.Value, "HH:mm")
            ldr_Temp.Item("ToTime") = Format(Me.dtpToTime.Value, "HH:mm")

            '***** Calculate total no of hours
            Dim li_Minutes As Double

            ' The minute difference is taken from the stored HH:mm strings, so CDate puts both
            ' times on the same date. A To time earlier than the From time, such as 23:00 to
            ' 01:00, therefore gives -120 minutes. The week arguments have no effect on a minute
            ' interval.
            li_Minutes = DateDiff(DateInterval.Minute, CDate(ldr_Temp.Item("FromTime")), CDate(ldr_Temp.Item("ToTime")), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            ' From here on the variable holds hours. For example, 09:00 to 10:20 is 80 minutes, 80
            ' / 60 gives 1.333..., and rounding to two places stores 1.33.
            li_Minutes = li_Minutes / 60
            li_Minutes = Math.Round(li_Minutes, 2)
            ldr_Temp.Item("TmdNoOfHours") = li_Minutes
            '*****----------

            If Me.cboProject.SelectedValue = Nothing Then
                ldr_Temp.Item("ProjectID") = 0
            Else
                ldr_Temp.Item("ProjectID") = Me.cboProject.SelectedValue
            End If
            ' An empty name is stored as an empty string, which keeps the column free of nulls.
            If Me.cboProject.Text = "" Then
                ldr_Temp.Item("ProjectName") = ""
            Else
                ldr_Temp.Item("ProjectName") = Me.cboProject.Text
            End If


            If Me.cboTask.SelectedValue = Nothing Then
                ldr_Temp.Item("TaskID") = 0
            Else
                ldr_Temp.Item("TaskID") = Me.cboTask.SelectedValue
            End If

            If Me.cboTask.Text = "" Then
                ldr_Temp.Item("TaskName") = ""
            Else
                ldr_Temp.Item("TaskName") = Me.cboTask.Text
            End If


            If Me.cboSubTask.SelectedValue = Nothing Then
                ldr_Temp.Item("SubTaskID") = 0
            Else
                ldr_Temp.Item("SubTaskID") = Me.cboSubTask.SelectedValue
            End If

            If Me.cboSubTask.Text = "" Then
                ldr_Temp.Item("SubTaskName") = ""
            Else
                ldr_Temp.Item("SubTaskName") = Me.cboSubTask.Text
            End If

            If Me.cboWork.SelectedValue = Nothing Then
                ldr_Temp.Item("WorkID") = 0
            Else
                ldr_Temp.Item("WorkID") = Me.cboWork.SelectedValue
            End If

            If Me.cboWork.Text = "" Then
                ldr_Temp.Item("WorkName") = ""
            Else
                ldr_Temp.Item("WorkName") = Me.cboWork.Text
            End If

            ' The notes are trimmed, so text made only of spaces is stored as an empty string.
            If Trim(Me.txtDescription.Text) = "" Then
                ldr_Temp.Item("tmdtNotes") = ""
            Else
                ldr_Temp.Item("tmdtNotes") = Trim(Me.txtDescription.Text)
            End If

            ' wb_IncInWrkHrs is reloaded by wp_ShowSubTask on each task change, so the row takes
            ' the flag of the most recently shown task.
            ldr_Temp.Item("tsIncludeInWrkHrs") = wb_IncInWrkHrs
            odt_Temp.Rows.Add(ldr_Temp)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_EditTemp()
        Dim li_Minutes As Double
        Dim li_RowID As Integer
        Dim ldr_Temp As DataRow

        Try
            ' Rows.Find needs wl_TimeDetID to be a primary key value of odt_Temp. When no row
            ' matches, Find returns Nothing and IndexOf gives -1. Rows(-1) then throws, the
            ' message is shown, and no column is changed.
            ldr_Temp = odt_Temp.Rows.Find(wl_TimeDetID)
            li_RowID = odt_Temp.Rows.IndexOf(ldr_Temp)

            odt_Temp.Rows(li_RowID).Item("FromTime") = Format(Me.dtpFromTime.Value, "HH:mm")
            odt_Temp.Rows(li_RowID).Item("ToTime") = Format(Me.dtpToTime.Value, "HH:mm")

            '***** Calculate total no of hours

            li_Minutes = DateDiff(DateInterval.Minute, Me.dtpFromTime.Value, Me.dtpToTime.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            ' The stored hours come from the HH:mm strings just written, worked out the same way
            ' as in wp_AddTemp.
            li_Minutes = DateDiff(DateInterval.Minute, CDate(odt_Temp.Rows(li_RowID).Item("FromTime")), CDate(odt_Temp.Rows(li_RowID).Item("ToTime")), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            li_Minutes = li_Minutes / 60
            li_Minutes = Math.Round(li_Minutes, 2)
            odt_Temp.Rows(li_RowID).Item("TmdNoOfHours") = li_Minutes
            '*****----------

            If Me.cboProject.SelectedValue = Nothing Then
                odt_Temp.Rows(li_RowID).Item("ProjectID") = 0
            Else
                odt_Temp.Rows(li_RowID).Item("ProjectID") = Me.cboProject.SelectedValue
            End If

            ' Unlike wp_AddTemp, the names here are copied straight from the combo text, empty
            ' text included. Only the notes are trimmed.
            odt_Temp.Rows(li_RowID).Item("ProjectName") = Me.cboProject.Text

            If Me.cboTask.SelectedValue = Nothing Then
                odt_Temp.Rows(li_RowID).Item("TaskID") = 0
            Else
                odt_Temp.Rows(li_RowID).Item("TaskID") = Me.cboTask.SelectedValue
            End If

            odt_Temp.Rows(li_RowID).Item("TaskName") = Me.cboTask.Text

            If Me.cboSubTask.SelectedValue = Nothing Then
                odt_Temp.Rows(li_RowID).Item("SubTaskID") = 0
            Else
                odt_Temp.Rows(li_RowID).Item("SubTaskID") = Me.cboSubTask.SelectedValue
            End If

            odt_Temp.Rows(li_RowID).Item("SubTaskName") = Me.cboSubTask.Text


            If Me.cboWork.SelectedValue = Nothing Then
                odt_Temp.Rows(li_RowID).Item("WorkID") = 0
            Else
                odt_Temp.Rows(li_RowID).Item("WorkID") = Me.cboWork.SelectedValue
            End If

            odt_Temp.Rows(li_RowID).Item("WorkName") = Me.cboWork.Text


            If Trim(Me.txtDescription.Text) = "" Then
                odt_Temp.Rows(li_RowID).Item("tmdtNotes") = ""
            Else
                odt_Temp.Rows(li_RowID).Item("tmdtNotes") = Trim(Me.txtDescription.Text)
            End If
            ' Takes the same include-in-work-hours flag as wp_AddTemp, from the last task shown.
            odt_Temp.Rows(li_RowID).Item("tsIncludeInWrkHrs") = wb_IncInWrkHrs


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "Handling FTP procesess"

    Private Sub wp_ViewFTP()
        ' A task not saved yet (wl_TmID 0), or a grid row not saved yet (ftmdID 0), still has its
        ' file at a local path, so the file is opened from there. Otherwise the file is fetched by
        ' name with wp_DwnldFileFrmFTP. Or evaluates both sides, so CurrentRow is read even when
        ' wl_TmID is 0; with no current row this throws and is shown as a message.
        Dim ls_ViewFilePath As String
        Try
            ' If TmID = 0 then it is a new task.
            ' If the file is new and the task already exist in DB then only view from FTP.

            If wl_TmID = 0 Or grdFTP.CurrentRow.Cells("ftmdID").Value = 0 Then
                ls_ViewFilePath = CStr(grdFTP.CurrentRow.Cells("ftmdFilePath").Value)

                ' Check If the File Path Exist then open the file ELSE unable to view the file.
                If File.Exists(ls_ViewFilePath) Then
                    ' Process.Start opens the file in the application the system associates with
                    ' its type.
                    Process.Start(ls_ViewFilePath)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", _
                           MsgBoxStyle.Information, "TimeTracker")
                End If
            Else
                ' Saved files are looked up on the FTP server by file name alone, under the
                ' current task's folder.
                wp_DwnldFileFrmFTP(CStr(grdFTP.CurrentRow.Cells("ftmdFileName").Value))
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'This subroutine is for Downloading the file from the Server .
    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)

        Dim ls_FtpURL As String
        Dim ls_FtpPassword As String
        Dim ls_FTPUserId As String
        Dim ls_FilepathFtp As String
        Dim respStrm As Stream = Nothing
        Dim ls_FileDwnldName As FileStream = Nothing
        Dim lo_SR As StreamReader = Nothing
        ' Downloaded files are kept at C:\Temp\TimeTracker_DMS\Task\<wl_TmdID>\<name>. For
        ' example, wl_TmdID 42 and "plan.pdf" give ...\Task\42\plan.pdf. A file already at that
        ' path is opened without downloading again, so a newer server copy is not fetched while
        ' the local one exists.
        Dim ls_LocalFile As String = "C:\Temp\TimeTracker_DMS\Task\" & wl_TmdID & "\" & ls_ViewFileName

        Try

            'TT000785 Retrieving FTP information from SettingDMS Table.
            ls_FtpURL = FTPURL
            ls_FTPUserId = FTPUserID
            ls_FtpPassword = FTPPassword

            ' "Not Defined" is the value taken to mean a setting is unset. All three settings must
            ' differ from it before anything is downloaded, and And evaluates all three tests.
            If ls_FTPUserId <> "Not Defined" And ls_FtpPassword <> "Not Defined" _
                And ls_FtpURL <> "Not Defined" Then

                ' Check the directory exists for Downloading the file from DMS
                If Not Directory.Exists("C:\Temp\TimeTracker_DMS\Task\" & wl_TmdID) Then
                    ' CreateDirectory also creates any missing parent folders, so C:\Temp need not
                    ' exist beforehand.
                    Directory.CreateDirectory("C:\Temp\TimeTracker_DMS\Task\" & wl_TmdID)
                End If


                ' If the file is already exists in the download path then open the file
                If File.Exists(ls_LocalFile) Then

                    'Starting the file
                    Process.Start(ls_LocalFile)

                Else
                    ' The server path follows the same layout as the local cache:
                    ' <url>/TimeTracker_DMS/Task/<wl_TmdID>/<name>. No Method is set on the
                    ' request below, so FtpWebRequest uses its default, which is a file download.
                    ls_FilepathFtp = ls_FtpURL & "/TimeTracker_DMS/Task/" & wl_TmdID & _
                        "/" & ls_ViewFileName

                    'Creating the request for the file view.
                    Dim request As FtpWebRequest = _
                        CType(FtpWebRequest.Create(ls_FilepathFtp), FtpWebRequest)

                    'Setting the credentials for the file view
                    request.Credentials = _
                        New NetworkCredential(ls_FTPUserId, ls_FtpPassword)

                    'Assigning response for the file view
                    Dim response As FtpWebResponse = _
                        CType(request.GetResponse(), FtpWebResponse)

                    'Getting the response stream
                    respStrm = response.GetResponseStream()

                    ' This FileStream is use for downloading the file from DMS to Local system.
                    ls_FileDwnldName = File.Create(ls_LocalFile & ".part")

                    'Creating the byte array for the length of the file identified
                    Dim buffer(1024) As Byte
                    Dim readCount As Integer

                    ' Start the loop to read all the bytes  
                    Do While True
                        ' Each Read returns up to buffer.Length bytes, fewer near the end. It
                        ' returns 0 only when the stream is finished, which ends the loop. Each
                        ' pass writes only readCount bytes, so no stale buffer bytes reach the
                        ' file.
                        readCount = respStrm.Read(buffer, 0, buffer.Length)
                        If readCount = 0 Then
                            Exit Do
                        Else
                            ' Write the bytes of length  
                            ls_FileDwnldName.Write(buffer, 0, readCount)
                        End If
                    Loop

                    ' this Flush() method makes sure all bytes are written
                    ls_FileDwnldName.Flush()
                    ls_FileDwnldName.Close()
                    ' The download is written to a ".part" file and renamed only once it is
                    ' complete. This way the File.Exists check above never takes a half-written
                    ' file as ready to open. File.Move throws if the target name already exists.
                    File.Move(ls_LocalFile & ".part", ls_LocalFile)

                    'Starting the file
                    Process.Start(ls_LocalFile)

                End If
            Else
                ' Error message displayed when the username and password is not registered.
                MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
            End If
        Catch wcEx As UriFormatException
            ' Each of the three named exception types is rethrown, and any other type passes up
            ' uncaught. In every case the Finally block closes the open streams before the
            ' exception reaches the caller.
            Throw wcEx
        Catch seEx As WebException
            Throw seEx
        Catch ioEx As IOException
            Throw ioEx
        Finally
            If Not lo_SR Is Nothing Then
                lo_SR.Close()
            ElseIf Not (respStrm Is Nothing) Then
                respStrm.Close()
            End If
            ' After a normal run the file stream was already closed before the rename, so closing
            ' it again here has no effect.
            If Not ls_FileDwnldName Is Nothing Then
                ls_FileDwnldName.Close()
            End If
        End Try

    End Sub

    'For instance file (.dib) is not available at DMS 
    ' then we need to upload that file to DMS.

    Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
        '*******************************************************************************
        'This subroutine is used to upload file on FTP directory.
        '*******************************************************************************
        Dim ls_FtpPassword As String
        ' Makes sure the folders TimeTracker_DMS/Task and Task/<wl_TmdID> exist on the server,
        ' then uploads FileName into the task folder with STOR. The Task folder is checked and
        ' created before the task folder, because the task folder is created inside it. The upload
        ' itself runs whether or not either folder was just created.
        Dim ls_FtpUrl As String
        Dim ls_FTPUserId As String
        Dim lb_IsDirOnFTPExist As Boolean = False
        Dim ls_FileName As String
        Dim leFileStream As FileStream = Nothing
        Dim loRequestStream As Stream = Nothing
        Dim loChildFtpRequest As FtpWebRequest = Nothing
        Dim loChildFtpResponse As FtpWebResponse = Nothing
        Dim ls_FtpChildCreateDirPath As String = String.Empty

        Try
            ls_FtpUrl = FTPURL
            ls_FTPUserId = FTPUserID
            ls_FtpPassword = FTPPassword

            'Checking that all the FTP settings are defined.
            If ls_FTPUserId <> "Not Defined" And ls_FtpPassword <> "Not Defined" _
                And ls_FtpUrl <> "Not Defined" Then

                ' Create the directory if not exists on FTP for DMS files.
                ' Changed from DMS to TimeTracker_DMS to avoid conflicts
                ls_FtpChildCreateDirPath = ls_FtpUrl + "/TimeTracker_DMS/Task/"

                ' wf_CheckDirectoryOnFTP returns False for any error, not only for a missing
                ' folder. An unreachable server or rejected login therefore also leads to an MKD
                ' attempt, and that failure arrives here as a WebException.
                lb_IsDirOnFTPExist = wf_CheckDirectoryOnFTP(ls_FtpChildCreateDirPath)

                ' If the directory is not exist then create the directory on FTP.
                If lb_IsDirOnFTPExist = False Then
                    loChildFtpRequest = CType(FtpWebRequest.Create(ls_FtpChildCreateDirPath), FtpWebRequest)
                    loChildFtpRequest.Method = "MKD"
                    loChildFtpRequest.Credentials = New NetworkCredential(ls_FTPUserId, ls_FtpPassword)
                    loChildFtpResponse = CType(loChildFtpRequest.GetResponse(), FtpWebResponse)
                    ' Each MKD response is closed at once, so only the last response assigned is
                    ' left for the Finally block to close.
                    loChildFtpResponse.Close()
                End If

                ' Create the task ID directory if not exists on FTP.
                ls_FtpChildCreateDirPath = ls_FtpUrl + "/TimeTracker_DMS/Task/" + CStr(wl_TmdID)

                ' For example, a URL setting of <url> and wl_TmdID 42 give
                ' <url>/TimeTracker_DMS/Task/42.
                lb_IsDirOnFTPExist = wf_CheckDirectoryOnFTP(ls_FtpChildCreateDirPath)

                ' If the directory is not exist then create the directory on FTP.
                If lb_IsDirOnFTPExist = False Then
                    loChildFtpRequest = CType(FtpWebRequest.Create(ls_FtpChildCreateDirPath), FtpWebRequest)
                    loChildFtpRequest.Method = "MKD"
                    loChildFtpRequest.Credentials = New NetworkCredential(ls_FTPUserId, ls_FtpPassword)
                    loChildFtpResponse = CType(loChildFtpRequest.GetResponse(), FtpWebResponse)
                    loChildFtpResponse.Close()
                End If


                ' if the FTP enable then upload the attachment on FTP server.
                loChildFtpRequest = CType(FtpWebRequest.Create(ls_FtpChildCreateDirPath & "/" _
                    & Path.GetFileName(FileName)), FtpWebRequest)
                loChildFtpRequest.Method = "STOR"
                loChildFtpRequest.Credentials = New NetworkCredential(ls_FTPUserId, ls_FtpPassword)
                ' Setting Proxy to Nothing makes the request connect directly, bypassing any proxy
                ' configured on the system.
                loChildFtpRequest.Proxy = Nothing
                loRequestStream = loChildFtpRequest.GetRequestStream()

                ls_FileName = FileName
                ' FileMode.Open throws when the local file is missing. That exception is an
                ' IOException, so it is shown by the handler below and then rethrown.
                leFileStream = File.Open(ls_FileName, FileMode.Open)

                Dim lo_Buffer(1024) As Byte
                Dim loBytesRead As Integer

                Do While True
                    loBytesRead = leFileStream.Read(lo_Buffer, 0, lo_Buffer.Length)
                    If loBytesRead = 0 Then
                        Exit Do
                    End If
                    loRequestStream.Write(lo_Buffer, 0, loBytesRead)
                Loop
                ' The request stream must be closed before GetResponse. Closing it finishes the
                ' transfer, and GetResponse then returns the server's final status.
                loRequestStream.Close()
                loChildFtpResponse = CType(loChildFtpRequest.GetResponse(), FtpWebResponse)
            Else
                ' Error message displayed when the username and password is not registered.
                MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Upload Path", MsgBoxStyle.Information, "TimeTracker")
            End If

        Catch ufEx As UriFormatException
            Throw ufEx

        Catch ioEx As IOException
            MsgBox(ioEx.Message, MsgBoxStyle.Critical, "TimeTracker")
            Throw ioEx

        Catch webEx As WebException
            MsgBox(webEx.Message, MsgBoxStyle.Critical, "TimeTracker")
            Throw webEx

        Finally
            ' The Finally block closes whichever response, file stream and request stream are
            ' still held. Closing the request stream a second time after a normal run has no
            ' effect.
            If Not loChildFtpResponse Is Nothing Then
                loChildFtpResponse.Close()
            End If

            If Not leFileStream Is Nothing Then
                leFileStream.Close()
            End If

            If Not loRequestStream Is Nothing Then
                loRequestStream.Close()
            End If
        End Try
    End Sub

    Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean
        ' This function checks whether Given directory is available on ftp.
        Dim lb_IsFileOnFTPExist As Boolean = True
        Dim ls_Response As FtpWebResponse = Nothing
        Dim ls_FTPUserId As String
        Dim ls_FtpPassword As String

        Try
            ls_FTPUserId = FTPUserID
            ls_FtpPassword = FTPPassword

            Dim ls_Request As FtpWebRequest = CType(FtpWebRequest.Create(If(DirPath.EndsWith("/"), DirPath, DirPath & "/")), FtpWebRequest)
            ls_Request.Credentials = New NetworkCredential(ls_FTPUserId, ls_FtpPassword)
            ls_Request.Method = "NLST"
            ls_Response = CType(ls_Request.GetResponse(), FtpWebResponse)

        Catch ex As Exception
            lb_IsFileOnFTPExist = False
        Finally
            If (ls_Response IsNot Nothing) Then ls_Response.Close()
        End Try

        Return lb_IsFileOnFTPExist
    End Function

    Private Function wf_CheckDirectoryOnFTPDel(ByVal DirPath As String) As Boolean
        ' This function checks whether Given directory is available on ftp.
        Dim lb_IsFileOnFTPExist As Boolean = True
        Dim ls_Response As FtpWebResponse = Nothing
        Dim ls_FTPUserId As String
        Dim ls_FtpPassword As String

        Try
            ls_FTPUserId = FTPUserID
            ls_FtpPassword = FTPPassword

            Dim ls_Request As FtpWebRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
            ls_Request.Credentials = New NetworkCredential(ls_FTPUserId, ls_FtpPassword)
            ls_Request.Method = "NLST"
            ls_Response = CType(ls_Request.GetResponse(), FtpWebResponse)

        Catch ex As Exception
            lb_IsFileOnFTPExist = False
        Finally
            If (ls_Response IsNot Nothing) Then ls_Response.Close()
        End Try

        Return lb_IsFileOnFTPExist
    End Function

    ''' <summary>
    ''' Deletes &lt;url&gt;/TimeTracker_DMS/Task/&lt;wl_TmdID&gt;/&lt;FileName&gt; with DELE, but
    ''' only when the existence check passes. A missing file, or any failure of the check itself,
    ''' therefore skips the delete without an error. Errors from DELE are rethrown after the
    ''' response is closed.
    ''' </summary>
    Private Sub wp_DeleteFileFrom_FTP(ByVal FileName As String)

        Dim ls_FtpUrl As String
        Dim ls_FtpPassword As String
        Dim ls_FTPUserId As String
        Dim ls_FTPDirPath As String = String.Empty
        Dim ls_Response As FtpWebResponse = Nothing

        Try
            ls_FtpUrl = FTPURL
            ls_FTPUserId = FTPUserID
            ls_FtpPassword = FTPPassword

            ' TT000897 dms folder changed to timetracker_dms
            ls_FTPDirPath = ls_FtpUrl + "/TimeTracker_DMS/Task/" + CStr(wl_TmdID)

            If wf_CheckDirectoryOnFTPDel(ls_FTPDirPath + "/" + FileName) = True Then
                Dim request As FtpWebRequest = CType(FtpWebRequest.Create(ls_FTPDirPath + "/" + FileName), FtpWebRequest)
                request.Method = "DELE"
                request.Credentials = New NetworkCredential(ls_FTPUserId, ls_FtpPassword)
                ls_Response = CType(request.GetResponse(), FtpWebResponse)

                request = Nothing
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If Not ls_Response Is Nothing Then
                ls_Response.Close()
            End If
        End Try
    End Sub

    Private Sub wp_IsFTPEnabled()
        'Created on :26 apr 2013
        'purpose :to get the is ftp upload or download enable or not 
        Try

            ' frmTimeDetails_Load runs this before the other setup calls, so wb_FTP_Enable is set
            ' before anything else on the form reads it.
            wb_FTP_Enable = FTPEnable

        Catch ex1 As Exception
            MsgBox(ex1.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#End Region


#Region "OT Reason"
    Private Sub wp_FillcboRsn()

        ' Binds the reason combo to the active usrChild rows whose usrpID is 5, showing usrcName
        ' and keeping usrcID as the value. The selection is then cleared, so no reason is chosen
        ' by default. An unselected reason reaches wp_AddOTReason and wp_EditOTReason as id 0.
        Try
            Dim ls_SQL As String

            ls_SQL = "SELECT usrcID,usrcName FROM usrChild " & _
                        " WHERE usrpID = " & CStr(5) & "" & _
                        " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""
            cboOTReason.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboOTReason.DisplayMember = "usrcName"
            cboOTReason.ValueMember = "usrcID"

            If Me.cboOTReason.Items.Count > 0 Then
                Me.cboOTReason.SelectedIndex = -1
            End If
        Catch ex1 As Exception
            MsgBox(ex1.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub wp_AddOTReason()

        ' Inserts one OTReasonTimesheet row for wl_TmID holding the reason id, the trimmed
        ' description and wd_OTHrs, through OAccessTrans. Errors are rethrown rather than shown,
        ' so the caller decides what becomes of the transaction.
        Try
            Dim ll_OTReason As Long
            Dim ls_OTDescription As String
            Dim ls_SQL As String
            If Me.cboOTReason.SelectedValue = Nothing Then
                ll_OTReason = 0
            Else
                ll_OTReason = CLng(Me.cboOTReason.SelectedValue)
            End If
            If Trim(Me.txtOTDescription.Text) = "" Then
                ls_OTDescription = ""
            Else
                ' Single quotes are doubled so the text stays one SQL string literal. For example,
                ' it's late becomes it''s late.
                ls_OTDescription = Trim(Me.txtOTDescription.Text.Replace("'", "''"))
            End If


            '***Add Reason
            ls_SQL = "INSERT INTO OTReasonTimesheet(tmID,ortReason_usrcID,ortDescription,ortHours)" & _
                    " VALUES(" & wl_TmID & "," & ll_OTReason & ",'" & ls_OTDescription & "'," & _
                    wd_OTHrs & ")"
            ' For example, wl_TmID 12, reason 3, description "late build" and wd_OTHrs 1.5 give
            ' VALUES(12,3,'late build',1.5).
            OAccessTrans.InsertStatement(ls_SQL)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub wp_EditOTReason()
        ' The choice depends on wl_OTID as loaded by wp_GetOTID. A value of 0 inserts a row the
        ' same way as wp_AddOTReason. Any other value updates every row for wl_TmID, since the
        ' WHERE clause matches on tmID, not ortID. wl_OTID is not changed here, so wp_GetOTID must
        ' run again after an insert; otherwise a later call inserts a second row.
        Try
            Dim ll_OTReason As Long
            Dim ls_OTDescription As String
            Dim ls_SQL As String
            If Me.cboOTReason.SelectedValue = Nothing Then
                ll_OTReason = 0
            Else
                ll_OTReason = CLng(Me.cboOTReason.SelectedValue)
            End If
            If Trim(Me.txtOTDescription.Text) = "" Then
                ls_OTDescription = ""
            Else
                ls_OTDescription = Trim(Me.txtOTDescription.Text.Replace("'", "''"))
            End If

            If wl_OTID = 0 Then
                ls_SQL = "INSERT INTO OTReasonTimesheet(tmID,ortReason_usrcID,ortDescription,ortHours)" & _
                    " VALUES(" & wl_TmID & "," & ll_OTReason & ",'" & ls_OTDescription & "'," & _
                    wd_OTHrs & ")"
                OAccessTrans.InsertStatement(ls_SQL)
            Else
                ls_SQL = "UPDATE OTReasonTimesheet SET ortReason_usrcID = " & ll_OTReason & _
                                    ", ortDescription = '" & ls_OTDescription & "', ortHours = " & wd_OTHrs & _
                                    " WHERE tmID = " & wl_TmID
                OAccessTrans.UpdateStatement(ls_SQL)
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub wp_DeleteOT()

        ' Removes every OTReasonTimesheet row for wl_TmID through OAccessTrans, but only when the
        ' count query finds at least one. The count is read through clsDataStore.Access directly,
        ' not through OAccessTrans.
        Try
            Dim ls_SQL As String
            Dim ll_OTReason As Long
            ls_SQL = "SELECT COUNT(tmID) FROM OTReasonTimesheet WHERE tmID = " & wl_TmID
            ' IIf evaluates both of its arguments, so the count query runs twice whenever its
            ' result is not null. A null result is taken as 0, which skips the delete.
            ll_OTReason = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))

            If ll_OTReason > 0 Then
                ls_SQL = "DELETE FROM OTReasonTimesheet WHERE tmID = " & wl_TmID
                OAccessTrans.DeleteStatement(ls_SQL)
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub wp_GetOTID()
        Try
            ' Reads the ortID for the current wl_TmID, so it needs wl_TmID to be set first.
            ' frmTimeDetails_Load calls wp_GetTmID before this method. As in wp_DeleteOT, IIf runs
            ' the query twice, and a null result is stored as 0. Errors are shown and leave
            ' wl_OTID unchanged.
            Dim ls_SQL As String = "SELECT ortID FROM OTReasonTimesheet WHERE tmID = " & wl_TmID
            wl_OTID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))
        Catch ex1 As Exception
            MsgBox(ex1.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub
#End Region

End Class
