' Opens the files attached to a timesheet and loads the timesheet header for the day picked in the
' month view. wp_retriveheder queries the employee's row for the active day and sets wl_TmID along
' with the hours, leave and status fields and their labels. wl_TmID then steers the viewers.
' Attachments are copied from the document-store folder of that timesheet into a local temp folder
' and opened there. Links open their stored path directly. FTP rows either open a local path or
' are downloaded into a temp folder for the timesheet. Where a grid file name is joined to a
' folder, wf_PathInFolder keeps the result inside that folder.
Imports System.Data.SqlClient
Imports System.Net
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form

#Region "View File of Attachment, Link and FTP"

    Private Sub wp_ViewAttFile()
        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select file to view", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            Dim ls_dmsFolder As String
            ls_dmsFolder = DMSPath
            If System.IO.Directory.Exists(ls_dmsFolder) = False Then
                MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Information, "TimeTracker")
                Exit Sub
            End If
            ' With wl_TmID at 0, wp_retriveheder found no timesheet for the day, so nothing is
            ' opened and no message appears.
            If wl_TmID > 0 Then
                ' For tmID 57 and file a.pdf, the source is
                ' <DMS>\TimeTracker_DMS\Timesheet\57\a.pdf and the copy keeps the same name in the
                ' temp folder. A name that climbs out of either folder makes wf_PathInFolder
                ' throw, and the Catch reports it.
                Dim ls_AttFileName As String = Convert.ToString(grdAttachment.CurrentRow.Cells("atmFileName").Value)
                Dim ls_FilePath As String = wf_PathInFolder(ls_dmsFolder & "\TimeTracker_DMS\Timesheet\" & CStr(wl_TmID), ls_AttFileName)
                Dim ls_TempPath As String = wf_PathInFolder("C:\Temp\TimeTracker_DMS", ls_AttFileName)
                If System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS") = False Then System.IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS")

                ' An existing temp file with this name is replaced by a fresh copy from the store
                ' before it is opened.
                If System.IO.File.Exists(ls_TempPath) Then

                    System.IO.File.Copy(ls_FilePath, ls_TempPath, True)
                    Process.Start(ls_TempPath)

                Else
                    System.IO.File.Copy(ls_FilePath, ls_TempPath)
                    Process.Start(ls_TempPath)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Stores the clicked row's atmID in wl_AttID, which tsmiAttachmentView_Click requires to be
    ''' positive.
    ''' </summary>
    Private Sub grdAttachment_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttachment.CellClick
        Try
            If grdAttachment.RowCount > 0 Then
                wl_AttID = grdAttachment.Item("atmID", grdAttachment.CurrentRow.Index).Value
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try
    End Sub
    
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdLink.Rows.Count > 0 Then
                Call wp_ViewLinkFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ViewLinkFile()
        Try
            If grdLink.RowCount = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            ' ltmFilePath is used exactly as stored and opened only if it exists; a missing file
            ' gets an information message instead.
            If grdLink.RowCount > 0 Then
                Dim ls_ViewFilePathName As String
                ls_ViewFilePathName = grdLink.CurrentRow.Cells("ltmFilePath").Value
                If File.Exists(ls_ViewFilePathName) Then
                    System.Diagnostics.Process.Start(ls_ViewFilePathName)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try
    End Sub
    Private Sub grdLink_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLink.CellClick
        Try
            If grdLink.Rows.Count > 0 Then

            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try
    End Sub

    Private Sub btnViewFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                Call wp_ViewFTP()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ViewFTP()
        Try
            ' A row counts as a local file when no timesheet is loaded (wl_TmID 0) or when its
            ' ftmID is 0, and its ftmFilePath is then opened directly. Otherwise the file is
            ' fetched by ftmFileName from the server folder of the loaded timesheet.
            If wl_TmID = 0 Or grdFTP.CurrentRow.Cells("ftmID").Value = 0 Then

                Dim ls_ViewFilePathName As String
                ls_ViewFilePathName = grdFTP.CurrentRow.Cells("ftmFilePath").Value
                If File.Exists(ls_ViewFilePathName) Then
                    System.Diagnostics.Process.Start(ls_ViewFilePathName)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If

            Else
                ' Exceptions that the download rethrows end up in the Catch below and are shown to
                ' the user.
                Call wp_DwnldFileFrmFTP(grdFTP.CurrentRow.Cells("ftmFileName").Value)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Downloads one file into a temp subfolder named after wl_TmID and opens it. A file already
    ''' there is reused without contacting the server. A partly written file is removed in Finally,
    ''' so a later call never opens it as if it were complete.
    ''' </summary>
    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)

        Dim ftpStream As Stream = Nothing
        Dim outputStream As FileStream = Nothing
        Dim readStream As StreamReader = Nothing
        Dim ls_PartTempPath As String = Nothing
        Dim lb_Complete As Boolean = False

        Try
            Dim ls_FTPUrlName, ls_FTPUserID, ls_FTPPassWord As String
            ls_FTPUrlName = FTPURL
            ls_FTPUserID = FTPUserID
            ls_FTPPassWord = FTPPassword
            ' The literal "Not Defined" marks an unset setting, and all three of URL, user and
            ' password must differ from it.
            If ls_FTPUserID <> "Not Defined" And ls_FTPPassWord <> "Not Defined" And ls_FTPUrlName <> "Not Defined" Then

                If System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS\" & wl_TmID) = False Then System.IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS\" & wl_TmID)
                ' A file already in the timesheet's temp folder is opened without contacting the server.
                Dim ls_TempPath As String = wf_PathInFolder("C:\Temp\TimeTracker_DMS\" & wl_TmID, ls_ViewFileName)
                If System.IO.File.Exists(ls_TempPath) Then

                    Process.Start(ls_TempPath)
                Else

                    ' For base URL U, tmID 57 and file a.pdf, the request targets
                    ' U/TimeTracker_DMS/Timesheet/57/a.pdf. FtpWebRequest's default method
                    ' downloads the file.
                    Dim request As FtpWebRequest = WebRequest.Create(ls_FTPUrlName & "/TimeTracker_DMS/Timesheet/" & wl_TmID & "/" & ls_ViewFileName)

                    request.Credentials = New NetworkCredential(ls_FTPUserID, ls_FTPPassWord)

                    Dim response As FtpWebResponse = request.GetResponse()

                    ftpStream = response.GetResponseStream()
                    outputStream = File.Create(ls_TempPath)
                    ' Recorded only once the local file exists, so a failure before that point,
                    ' such as a rejected login or a missing remote file, leaves nothing for
                    ' Finally to delete.
                    ls_PartTempPath = ls_TempPath

                    ' Buffer(1024) has indices 0 to 1024, so each read takes up to 1025 bytes. A
                    ' read returning 0 marks the end of the stream.
                    Dim buffer(1024) As Byte
                    Dim bytesRead As Integer
                    Do
                        bytesRead = ftpStream.Read(buffer, 0, buffer.Length)
                        If bytesRead = 0 Then Exit Do
                        outputStream.Write(buffer, 0, bytesRead)
                    Loop While True
                    outputStream.Flush()
                    outputStream.Close()
                    lb_Complete = True

                    Process.Start(ls_TempPath)
                End If
            Else
                MsgBox("Please verify the settings for" & vbNewLine & " - UserID" & vbNewLine & " - Password" & vbNewLine & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
                Exit Sub
            End If
            Return

        Catch ex As UriFormatException
            Throw ex
        Catch ex As WebException
            Throw ex
        Catch ex As IOException
            Throw ex
        Finally
            ' The streams are closed before the delete, because the output file is still open when
            ' the copy failed part way.
            If Not readStream Is Nothing Then
                readStream.Close()
            ElseIf Not ftpStream Is Nothing Then
                ftpStream.Close()
            End If
            If Not outputStream Is Nothing Then
                outputStream.Close()
            End If
            If Not lb_Complete AndAlso Not ls_PartTempPath Is Nothing Then
                File.Delete(ls_PartTempPath)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Resolves ls_FileName against ls_Folder and returns the full path only if it lies inside that
    ''' folder. The base gets exactly one trailing separator, so folder ...\12 does not accept
    ''' ...\123\x. A name like ..\13\b.pdf resolves outside the folder, and Path.Combine lets a
    ''' rooted name replace the folder. Both fail the case-insensitive prefix test and raise
    ''' IOException.
    ''' </summary>
    Private Function wf_PathInFolder(ByVal ls_Folder As String, ByVal ls_FileName As String) As String
        Dim ls_Base As String = Path.GetFullPath(ls_Folder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim ls_Full As String = Path.GetFullPath(Path.Combine(ls_Base, ls_FileName))
        If Not ls_Full.StartsWith(ls_Base, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("The file name does not refer to a file in the folder: " & ls_FileName)
        End If
        Return ls_Full
    End Function
    ''' <summary>
    ''' Keeps the clicked row's ftmID in wl_FtmID; wp_ViewFTP itself reads ftmID from the current
    ''' row.
    ''' </summary>
    Private Sub grdFTP_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFTP.CellClick
        Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                wl_FtmID = grdFTP.Item("ftmID", grdFTP.CurrentRow.Index).Value
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region
#Region "Working Hours"
    Private Sub wp_retriveheder()
        Dim loConBuilder As New ClsConditionBuilder
        Dim ls_date As Date
        Dim lsQuery As String
        Try

            ls_date = umvmMonth.CalendarInfo.ActiveDay.Date


            ' Hours, requested leave, tmID and the leave and status labels are reset first, so a
            ' day with no row leaves them at 0 or hidden. wl_TmID at 0 then makes wp_ViewAttFile
            ' open nothing and wp_ViewFTP open local paths.
            odt_retriveheader.Clear()
            lblHoliday.Text = ""


            lblLeaveDisplay.Visible = False
            lblLeave.Text = ""
            wl_ReqLeave = 0
            wd_TotNoOfhrs = 0
            wl_TmID = 0
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False

            ' lvID, tmStatus_syscID and stmID pass through FieldIsNull with '0' and are read below
            ' without a DBNull check. The left joins keep the timesheet row even when it has no
            ' leave or request record.
            lsQuery = "SELECT Timesheet.tmID,Timesheet.TmDate,Timesheet.tmNoOfHours,Timesheet.rlID,RequestLeave.rlStatus_syscID, Timesheet.lvType_SyscID, " &
                        ClsFieldParser.FieldIsNull("Timesheet.lvID", "'0'") &
                        " as lvID, leave.lvname , " &
                        ClsFieldParser.FieldIsNull("Timesheet.tmStatus_syscID", "'0'") &
                        " As tmStatus_syscID ," &
                        ClsFieldParser.FieldIsNull(" Timesheet.stmID ", "'0'") + "As stmID FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  WHERE Timesheet.empID=" & wl_EmpID

            With loConBuilder
                .BaseQuery = lsQuery


                .Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)


                lsQuery = .GetQuery
            End With

            clsDataStore.Access.FillStatement(lsQuery, odt_retriveheader)


            lblHoliday.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag

            If Not lblHoliday.Text = "" Then
                lblHoliday.Visible = True
            End If

            ' Each returned row overwrites the fields, so if the day has several rows, the last
            ' one wins.
            For Each odr As DataRow In odt_retriveheader.Rows
                wl_TmID = odr.Item("tmID")


                If Not IsDBNull(odr.Item("tmNoOfHours")) Then
                    wd_TotNoOfhrs = odr.Item("tmNoOfHours")
                Else
                    wd_TotNoOfhrs = 0

                End If


                If Not IsDBNull(odr.Item("rlID")) Then
                    wl_ReqLeave = odr.Item("rlID")
                End If


                ' A null leave type sets wl_LvID to 0 and leaves wl_LvType unchanged; otherwise
                ' both are taken from the row.
                If Not IsDBNull(odr.Item("lvType_SyscID")) Then
                    wl_LvType = odr.Item("lvType_SyscID")
                    wl_LvID = odr.Item("lvID")
                Else
                    wl_LvID = 0
                End If

                ' For lvID 0, rlID 12 and an orange day, the leave label stays empty; on any other
                ' fore color it shows the day's Tag.
                If wl_LvID <> 0 Or (wl_ReqLeave <> 0 And UltraCalendarLook1.GetDayLook(CDate(odr.Item("TmDate")), True).Appearance.ForeColor <> Color.Orange) Then '(If the date has leave set for initial leave (with confirmed and reject status) OR Requested Leave only confirmed -- Then show the leave as not available in dayview)
                    lblLeave.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag

                End If

                wl_stmID = odr.Item("stmID")

                wl_StatusID = odr.Item("tmStatus_syscID")
                If wl_StatusID <> 0 Then

                End If

                ' Status values 4, 6 and 5 each show exactly one of lblStatus, lblStatusApproved
                ' and lblStatusRejected. Any other value, including the '0' default, hides all
                ' three, and picLock is hidden in every branch.
                If wl_StatusID = 4 Then
                    lblStatus.Visible = True
                    lblStatusApproved.Visible = False
                    lblStatusRejected.Visible = False
                    picLock.Visible = False
                ElseIf wl_StatusID = 6 Then
                    lblStatusApproved.Visible = True
                    lblStatus.Visible = False
                    lblStatusRejected.Visible = False
                    picLock.Visible = False
                ElseIf wl_StatusID = 5 Then
                    lblStatusRejected.Visible = True
                    lblStatus.Visible = False
                    lblStatusApproved.Visible = False
                    picLock.Visible = False
                Else
                    lblStatus.Visible = False
                    lblStatusApproved.Visible = False
                    lblStatusRejected.Visible = False
                    picLock.Visible = False
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Sub
        End Try
    End Sub


#End Region

End Class
