' Shows and opens the details behind a timesheet: the overtime reason, base hours, the task picked
' in the day view, and files attached, linked or stored on FTP. Grid and calendar click handlers
' save the current selection in form fields such as wl_StaticID, wl_TmdID, wl_AttID and wl_FtmID.
' The button handlers and view routines then read those fields. wl_TmID must already identify the
' timesheet, because it keys the overtime query and every DMS and FTP folder. Attachments and FTP
' files are copied into a per-timesheet folder under C:\Temp before the shell opens them, and
' wf_GetPathInFolder keeps every file name inside that folder. Each handler shows its own errors
' in a critical message box and does not rethrow them.
Imports System.IO
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinSchedule
Imports System.Drawing.Drawing2D
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.Mail
Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form

    Implements ITransaction

#Region "Global Variables"


#End Region

#Region "Form Load Updated on 22-08-15"

    ''' <summary>
    ''' Errors from the rights check are shown in a message box and swallowed, so the caller carries
    ''' on either way.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Try
            gp_CheckModuleRights(24, wb_Export)

            If wb_Export = False Then
            ElseIf wb_Export = True Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the global setting into a form field, so later code reads wb_FTP_Enable rather than
    ''' FTPEnable.
    ''' </summary>
    Private Sub wp_IsFTPEnabled()
        Try
            'This is using to check if FTP is enable to show Tab of DMS FTP.

            wb_FTP_Enable = FTPEnable

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "Updated to show overtime reason in Timesheet form."

    ''' <summary>
    ''' Reads the overtime reason for the timesheet in wl_TmID and shows it on lblOvertimeReason, or
    ''' hides the label when there is none.
    ''' </summary>
    Private Sub wp_GetOTReason()

        Dim ls_qry As String
        Dim ls_OTReason As String

        Try
            ' The LEFT JOIN returns NULL when the reason row points at no UsrChild entry; that
            ' case and a missing row both end up as an empty string below.
            ls_qry = "SELECT usrchild.usrcName FROM OTReasonTimesheet LEFT JOIN UsrChild ON  OTReasonTimesheet.ortReason_usrcID = UsrChild.usrcID WHERE tmID = " & wl_TmID
            ' IIf evaluates both arguments, so GetSingleValue runs once for the DBNull test and
            ' again for the value; a DBNull result becomes "".
            ls_OTReason = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_qry)) = True, "", clsDataStore.Access.GetSingleValue(ls_qry))

            ' A reason of "Late delivery" gives the label text "OT Reason : Late delivery"; an
            ' empty reason hides the label instead of showing a bare prefix.
            If ls_OTReason <> "" Then
                lblOvertimeReason.Visible = True
                lblOvertimeReason.Text = "OT Reason : " & ls_OTReason
            Else
                lblOvertimeReason.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the employee's base hours into wd_BaseHrs for the employee in wl_EmpID.
    ''' </summary>
    Private Sub wp_GetBaseHours()

        Dim ls_Sql As String

        Try
            ls_Sql = "SELECT empbasehrs FROM Employee WHERE empID = " & wl_EmpID
            ' A NULL empbasehrs is stored as 0, so later arithmetic on wd_BaseHrs never sees
            ' DBNull.
            wd_BaseHrs = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Sql)) = True, 0, clsDataStore.Access.GetSingleValue(ls_Sql))


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try

    End Sub

#End Region

#Region "Form Design Changes for Back Button in Time Details Tab"

    ''' <summary>
    ''' The hover handlers in the four regions below swap each navigation button to its "Fill" image
    ''' on hover and back to the plain image on leave.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try

            btnPrev.BackgroundImage = My.Resources.left2022w16Fill

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try

            btnPrev.BackgroundImage = My.Resources.left2022w16

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Form Design Changes for Forward Button in Time Details Tab"

    Private Sub btnNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try

            btnNext.BackgroundImage = My.Resources.Right2022w16Fill

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try

            btnNext.BackgroundImage = My.Resources.Right2022w16

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Form Design Changes for Previous Month Button"

    Private Sub btnPreMonth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreMonth.MouseHover
        Try

            btnPreMonth.BackgroundImage = My.Resources.left2022b16Fill

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPreMonth_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreMonth.MouseLeave
        Try

            btnPreMonth.BackgroundImage = My.Resources.left2022b16

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Form Design Changes for Next Month Button"

    Private Sub btnNxtMnth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtMnth.MouseHover
        Try

            btnNxtMnth.BackgroundImage = My.Resources.right2022b16Fill

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNxtMnth_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtMnth.MouseLeave
        Try
            btnNxtMnth.BackgroundImage = My.Resources.right2022b16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


#End Region

#Region "VIEW DETAILS "

    ''' <summary>
    ''' Opens the time-details dialog for the first selected appointment in the day view and passes
    ''' it the day table, both calendar views and the current IDs.
    ''' </summary>
    Private Sub tsmiViewDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiViewDetails.Click

        Dim ofrm_TimeTracker As New frmTimeDetails


        Try

            ' Only the first selected appointment is used. Unlike udvDay_Click, wl_StaticID is not
            ' reset here, so with no selection the dialog gets the last stored ID.
            For Each OAppointment In Me.udvDay.CalendarInfo.SelectedAppointments.All
                wl_StaticID = CType(OAppointment.DataKey, Long)
                Exit For
            Next

            With ofrm_TimeTracker
                .StaticID = wl_StaticID
                .odt_TimeDetails = odt_DayTable
                .o_Dayview = udvDay
                .o_MonthView = umvmMonth
                .wl_EmployeeID = wl_EmpID
                ' wl_TmdID is set by udvDay_Click, so it reflects the last task clicked in the day
                ' view.
                .TmDetailID = wl_TmdID
                .OTHrs = wd_OThrs
                .RreadOnly = False
                .ShowDialog()
            End With


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' ShowDialog does not dispose the form when it closes, so it is disposed here,
            ' including when the dialog throws.
            ofrm_TimeTracker.Dispose()
        End Try
    End Sub

#End Region

#Region "DayView Click Event for Allowing Overtime approval Based on Selection of Task Status "

    ''' <summary>
    ''' Records which task is selected in the day view. It enables View Details only when an
    ''' appointment is selected and looks up that task's tmdID.
    ''' </summary>
    Private Sub udvDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles udvDay.Click
        Dim odr_Row As DataRow

        Dim ll_Index As Long
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Try

            ' Reset first, so that with no selected appointment the ID stays 0 and View Details is
            ' disabled.
            wl_StaticID = 0

            For Each OAppointment In Me.udvDay.CalendarInfo.SelectedAppointments.All
                wl_StaticID = CType(OAppointment.DataKey, Long)
                Exit For
            Next

            If wl_StaticID = 0 Then
                tsmiViewDetails.Enabled = False
            Else
                tsmiViewDetails.Enabled = True
            End If

            ' The empty-table message is informational only; the lookup below still runs and finds
            ' nothing.
            If CType(odt_DayTable.Rows.Count, Integer) = 0 Then
                MsgBox("Their is no Task!", MsgBoxStyle.Information, "TimeTracker")
            End If

            ' Rows.Find needs a primary key on odt_DayTable and returns Nothing when no row has
            ' that key; IndexOf then gives -1.
            odr_Row = odt_DayTable.Rows.Find(wl_StaticID)

            ll_Index = odt_DayTable.Rows.IndexOf(odr_Row)

            ' On no match, Exit Try leaves wl_TmdID at its previous value rather than clearing it.
            If ll_Index <> -1 Then
                wl_TmdID = CType(odt_DayTable.Rows(ll_Index).Item("tmdID"), Long)
            Else
                Exit Try
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        ' The cursor is restored after the Try block, so it is reset whether or not an error was
        ' caught.
        Me.Cursor = Windows.Forms.Cursors.Arrow

    End Sub

#End Region

#Region "View Attachment"

    ''' <summary>
    ''' An empty grid does nothing. A grid with no clicked attachment (wl_AttID not above 0) shows
    ''' an error-provider message instead of opening anything.
    ''' </summary>
    Private Sub btnViewAtt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewAtt.Click
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Try
            If grdAttachment.RowCount <= 0 Then
            ElseIf wl_AttID <= 0 Then
                eptimesheet.SetError(grdAttachment, "Please select the attachment to view")
            Else
                eptimesheet.SetError(grdAttachment, "")
                wp_ViewAttFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Returns the full path of ls_FileName inside ls_Folder and throws IOException if the name
    ''' resolves anywhere outside it.
    ''' </summary>
    Private Function wf_GetPathInFolder(ByVal ls_Folder As String, ByVal ls_FileName As String) As String
        ' The trailing separator keeps a sibling folder from passing the prefix test; "C:\Temp\12"
        ' becomes "C:\Temp\12\", which "C:\Temp\123\a.txt" does not start with.
        Dim ls_Base As String = Path.GetFullPath(ls_Folder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        ' GetFullPath resolves ".." segments, and Path.Combine returns a rooted file name
        ' unchanged. With folder "C:\Temp\5" and name "..\6\a.txt", the result is
        ' "C:\Temp\6\a.txt", which fails the check below.
        Dim ls_Full As String = Path.GetFullPath(Path.Combine(ls_Base, ls_FileName))
        If Not ls_Full.StartsWith(ls_Base, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Invalid file name: " & ls_FileName)
        End If
        Return ls_Full
    End Function

    ''' <summary>
    ''' Copies the selected attachment from the DMS share into a local folder for the timesheet,
    ''' then opens the local copy with its associated program.
    ''' </summary>
    Private Sub wp_ViewAttFile()
        Dim ls_DMSPath As String
        Dim ls_FilePath As String
        Dim ls_LocalFile As String
        Dim ls_AttFileName As String
        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select file to view", MsgBoxStyle.Exclamation, "TimeTracker")
            Else
                ls_DMSPath = DMSPath
                ' A DMSPath that is not an existing directory stops the routine with a message
                ' before any path is built.
                If Not Directory.Exists(ls_DMSPath) Then
                    MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If

                ' With wl_TmID at 0 or below nothing happens and no message is shown.
                If wl_TmID > 0 Then
                    ' The file name is taken from the grid's current row, not looked up by
                    ' wl_AttID.
                    ls_AttFileName = Convert.ToString(grdAttachment.CurrentRow.Cells("atmFileName").Value)
                    ls_FilePath = wf_GetPathInFolder(ls_DMSPath & "\TimeTracker_DMS\Timesheet\" & wl_TmID, ls_AttFileName)
                    ls_LocalFile = wf_GetPathInFolder("C:\Temp\TimeTracker_DMS\Timesheet\" & wl_TmID, ls_AttFileName)


                    If Not Directory.Exists(Path.GetDirectoryName(ls_LocalFile)) Then
                        Directory.CreateDirectory(Path.GetDirectoryName(ls_LocalFile))
                    End If

                    ' The local folder is kept per timesheet. If a file with the same name
                    ' is already there, it is copied over from the DMS before it is opened.
                    If System.IO.File.Exists(ls_LocalFile) Then
                        File.Copy(ls_FilePath, ls_LocalFile, True)
                        Process.Start(ls_LocalFile)
                    Else
                        File.Copy(ls_FilePath, ls_LocalFile)
                        Process.Start(ls_LocalFile)
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "Get Attachment ID"

    ''' <summary>
    ''' Saves the atmID of the clicked row in wl_AttID, which btnViewAtt_Click requires to be above
    ''' 0. A DBNull ID makes CType throw, which ends in the message box.
    ''' </summary>
    Private Sub grdAttachment_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttachment.CellClick
        Try

            If grdAttachment.RowCount <= 0 Then
            Else
                wl_AttID = CType(grdAttachment("atmID", grdAttachment.CurrentRow.Index).Value, Long)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "View Link File"

    ''' <summary>
    ''' Opens the selected linked file if the link grid has any rows.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        Try
            If grdLink.Rows.Count <= 0 Then
            Else
                wp_ViewLinkFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Linked files hold a full path in ltmFilePath and are opened where they are, without copying.
    ''' </summary>
    Private Sub wp_ViewLinkFile()
        Dim ls_ViewFileName As String
        Try
            If grdLink.RowCount = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
            Else
                If grdLink.RowCount > 0 Then
                    ls_ViewFileName = grdLink.CurrentRow.Cells("ltmFilePath").Value
                    ' A missing file only shows a message; the link row is left as it is.
                    If System.IO.File.Exists(ls_ViewFileName) Then
                        System.Diagnostics.Process.Start(ls_ViewFileName)
                    Else
                        MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                        Exit Sub
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Cell Click for View Document for Link File"

    Private Sub grdLink_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLink.CellClick

        Try

            If grdLink.Rows.Count <= 0 Then
            Else

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Code to View File From FTP"

    ''' <summary>
    ''' Opens the selected FTP file if the FTP grid has any rows.
    ''' </summary>
    Private Sub btnViewFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFTP.Click
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Try
            If grdFTP.RowCount <= 0 Then
            Else
                wp_ViewFTP()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Windows.Forms.Cursors.Arrow
    End Sub


    ''' <summary>
    ''' A row is opened from its local ftmFilePath when the timesheet ID or the row's ftmID is 0.
    ''' Otherwise it is fetched from the FTP server by ftmFileName.
    ''' </summary>
    Private Sub wp_ViewFTP()
        Dim ls_ViewFileName As String
        Try


            ' VB's Or evaluates both sides, so the current row's ftmID cell is read even when
            ' wl_TmID is 0.
            If wl_TmID = 0 Or grdFTP.CurrentRow.Cells("ftmID").Value = 0 Then
                ls_ViewFileName = grdFTP.CurrentRow.Cells("ftmFilePath").Value
                If System.IO.File.Exists(ls_ViewFileName) Then
                    System.Diagnostics.Process.Start(ls_ViewFileName)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If

            Else
                ' Exceptions rethrown by the download routine are caught by the handler below and
                ' shown as a message.
                wp_DwnldFileFrmFTP(grdFTP.CurrentRow.Cells("ftmFileName").Value)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Downloads one timesheet file from the FTP server into
    ''' C:\Temp\TimeTracker_DMS\&lt;wl_TmID&gt;\ and opens it, reusing a copy already there.
    ''' </summary>
    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)

        Dim ls_FTPUserID As String
        Dim ls_FTPPwd As String
        Dim ls_FTPURL As String
        Dim ls_LocalFile As String


        ' This local named File hides System.IO.File inside the method, which is why the file
        ' calls below are fully qualified.
        Dim File As System.IO.Stream = Nothing
        Dim wStream As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Dim oFTPResponse As FtpWebResponse = Nothing
        Dim lb_Downloaded As Boolean = False

        Try

            'using FtpWebRequest object, connect to the FTP Server
            ls_FTPURL = FTPURL
            ls_FTPUserID = FTPUserID
            ls_FTPPwd = FTPPassword

            ' All three settings must differ from the "Not Defined" marker; if any one still holds
            ' it, only the settings message is shown.
            If ls_FTPUserID <> "Not Defined" And ls_FTPPwd <> "Not Defined" And ls_FTPURL <> "Not Defined" Then

                ' The local folder here lacks the "Timesheet" level used for DMS attachments, so
                ' the two kinds of copies are kept in different places.
                ls_LocalFile = wf_GetPathInFolder("C:\Temp\TimeTracker_DMS\" & wl_TmID, ls_ViewFileName)

                If Not Directory.Exists(Path.GetDirectoryName(ls_LocalFile)) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(ls_LocalFile))
                End If

                ' An existing local copy is opened without contacting the server, so later changes
                ' on the server are not fetched for that name.
                If System.IO.File.Exists(ls_LocalFile) Then
                    Process.Start(ls_LocalFile)
                Else

                    Dim oFTPRequest As FtpWebRequest = FtpWebRequest.Create(ls_FTPURL & "/TimeTracker_DMS/Timesheet/" & wl_TmID & "/" & ls_ViewFileName)

                    oFTPRequest.Credentials = New NetworkCredential(ls_FTPUserID, ls_FTPPwd)

                    oFTPResponse = oFTPRequest.GetResponse
                    File = oFTPResponse.GetResponseStream

                    wStream = System.IO.File.Create(ls_LocalFile)
                    ' VB array bounds are inclusive, so this buffer holds 1025 bytes and each Read
                    ' asks for up to that many.
                    Dim byteBuffer(1024) As Byte
                    Dim bytesRead As Integer = File.Read(byteBuffer, 0, byteBuffer.Length)

                    ' Read returns 0 only at the end of the response stream, so the loop copies
                    ' the whole file in chunks of any size.
                    Do While bytesRead > 0
                        wStream.Write(byteBuffer, 0, bytesRead)
                        bytesRead = File.Read(byteBuffer, 0, byteBuffer.Length)
                    Loop

                    wStream.Flush()
                    wStream.Close()
                    ' The flag is set only after the whole file is written and closed; the Finally
                    ' block relies on it to tell a full download from a partial one.
                    lb_Downloaded = True
                    Process.Start(ls_LocalFile)
                End If
            Else
                MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
            End If

        Catch exFTPURL As System.UriFormatException
            Throw exFTPURL
        Catch webException As System.Net.WebException
            Throw webException
        Catch ioException As System.IO.IOException
            Throw ioException
        Finally
            ' sr is never assigned, so this branch always goes on to close the response stream.
            If (sr IsNot Nothing) Then
                sr.Close()
            ElseIf (File IsNot Nothing) Then
                File.Close()
            End If

            If (oFTPResponse IsNot Nothing) Then
                oFTPResponse.Close()
            End If

            If (wStream IsNot Nothing) Then
                wStream.Close()
                If Not lb_Downloaded Then
                    System.IO.File.Delete(ls_LocalFile)
                End If
            End If
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Saves the ftmID of the clicked row in wl_FtmID; wp_ViewFTP itself reads the current row
    ''' rather than this field.
    ''' </summary>
    Private Sub grdFTP_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFTP.CellClick
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        Try
            If grdFTP.RowCount <= 0 Then
            Else
                wl_FtmID = CType(grdFTP("ftmID", grdFTP.CurrentRow.Index).Value, Long)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Windows.Forms.Cursors.Arrow
    End Sub
End Class
