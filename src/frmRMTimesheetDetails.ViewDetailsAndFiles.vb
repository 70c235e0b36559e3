' Builds a per-task hours summary from the day table, shows the timesheet's overtime reason, loads
' the employee's base hours, and opens day-view details, attachments, links and FTP files. The
' click handlers store the selected IDs in form fields (wl_StaticID, wl_TmdID, wl_AttID,
' wl_FtmID), and the view methods and details dialog read them together with wl_TmID and wl_EmpID.
' Attachments are copied from the DMS folder into C:\Temp\TimeTracker_DMS before opening. FTP
' files are downloaded into a per-timesheet temp folder and reused once present. wf_PathInFolder
' checks each file name taken from a grid so that it resolves inside its target folder.
Imports TimeTracker.clsDataStore
Imports System.IO
Imports System.Net

Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class frmRMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster
    'Grid Table

#Region "User Define Method"
    'To fill the Grid 
    Private Sub wp_FillGridTaskSummary()
        ' Rebuilds odt_TaskSummary with one row per task, holding the task's non-deleted hours
        ' from odt_DayTable summed and rounded.
        Dim ldr_DayRow() As DataRow = Nothing
        Dim ldr_SummaryRow() As DataRow = Nothing
        ' Holds the TaskID of the last row handled, so a row is skipped when it repeats the
        ' previous TaskID. Starting at 0 also skips a leading blank row with TaskID 0.
        Dim ldl_TaskID As Double = 0

        Try
            Dim ldr_SmryRow As DataRow

            'Clear the datatable
            odt_TaskSummary.Clear()

            ' Example with TaskIDs 5,5,7,5: the first 5 is summed and the second skipped, 7 is
            ' summed, and the last 5 is summed again. Its earlier summary row is replaced, so the
            ' table ends with two rows.
            For l_count As Integer = 0 To odt_DayTable.Rows.Count - 1
                'Static row with 0 taskid is added for blank row
                'Ignore this row.
                If odt_DayTable.Rows(l_count).Item("TaskID") <> ldl_TaskID AndAlso _
                        (odt_DayTable.Rows(l_count).Item("IsDeleted").ToString.Trim.ToUpper = "FALSE") Then
                    ldl_TaskID = CDbl(odt_DayTable.Rows(l_count).Item("TaskID"))
                    ' Selects every non-deleted row of this task, not just consecutive ones, so
                    ' the total covers the whole day table.
                    ldr_DayRow = odt_DayTable.Select("TaskID = " & ldl_TaskID & " AND IsDeleted='FALSE'")

                    ldr_SummaryRow = odt_TaskSummary.Select("TaskID = " & ldl_TaskID)
                    'If row already added then add hours to it
                    If ldr_DayRow.Length > 0 Then
                        ' A task seen earlier already has a summary row, which is deleted so the
                        ' recomputed total does not create a duplicate.
                        If ldr_SummaryRow.Length > 0 Then
                            For l_srcount As Integer = 0 To ldr_SummaryRow.Length - 1
                                ldr_SummaryRow(l_srcount).Delete()
                            Next
                            ' AcceptChanges removes the rows marked deleted from the table before
                            ' the replacement row is added.
                            odt_TaskSummary.AcceptChanges()
                        End If

                        'If row not  added then add total hours to it
                        ldr_SmryRow = odt_TaskSummary.NewRow()

                        ldr_SmryRow.Item("TaskID") = ldr_DayRow(0).Item("TaskID")
                        ldr_SmryRow.Item("TaskName") = ldr_DayRow(0).Item("TaskName")
                        ' Compute returns the sum over the same filter used for ldr_DayRow, which
                        ' has at least one row here, so the result is a number and not DBNull.
                        ldr_SmryRow.Item("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "TaskID = " & ldr_DayRow(0).Item("TaskID") & " AND IsDeleted = 'FALSE'")
                        ' Rounds to two decimals, e.g. 2.333 + 1.5 = 3.833 becomes 3.83.
                        ldr_SmryRow.Item("TmdNoOfHours") = Math.Round(CDbl(ldr_SmryRow.Item("TmdNoOfHours")), 2)

                        ' A TaskID 0 row that follows another task reaches this point, but it is
                        ' still kept out of the summary.
                        If ldr_SmryRow.Item("TaskID") <> 0 Then
                            odt_TaskSummary.Rows.Add(ldr_SmryRow)
                        End If
                        ldr_SmryRow = Nothing
                        odt_TaskSummary.AcceptChanges()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldr_DayRow = Nothing
            ldr_SummaryRow = Nothing
        End Try
    End Sub

    'To Check the different modules rights that working on LOAD event
    Private Sub wp_CheckRightsOnLoad()
        Try
            'To check the Export Rights
            Call gp_CheckModuleRights(41, wb_Export)
            If wb_Export = False Then
            ElseIf wb_Export = True Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'For FTP is Enabled or not
    Private Sub wp_IsFTPEnabled()
        Try
            ' Copies the FTPEnable setting into the form field that the FTP features check.
            wb_FTP_Enable = FTPEnable
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'To get the Overtime reason
    Private Sub wp_GetOTReason()
        Dim ls_OTReasonSQL As String
        Dim ls_OTReason As String

        Try
            ' Looks up the overtime reason name for the current timesheet wl_TmID by joining the
            ' reason's usrcID to UsrChild.
            ls_OTReasonSQL = "SELECT usrchild.usrcName FROM OTReasonTimesheet LEFT JOIN UsrChild ON " & _
                                " OTReasonTimesheet.ortReason_usrcID = UsrChild.usrcID WHERE tmID = " & wl_TmID

            ' IIf evaluates both branches, so the query runs twice: once for the DBNull test and
            ' once for the value. A DBNull result becomes an empty string, which hides the label
            ' below.
            ls_OTReason = IIf(IsDBNull(Access.GetSingleValue(ls_OTReasonSQL)) = True, "", Access.GetSingleValue(ls_OTReasonSQL))

            'Label for OT Reason and it's text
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

    'To get the Employee's base hours
    Private Sub wp_GetBaseHours()
        Dim ls_BaseHrs As String

        Try
            ' Reads the base hours of employee wl_EmpID. A DBNull value becomes 0 in wd_BaseHrs.
            ls_BaseHrs = "SELECT empbasehrs FROM Employee WHERE empID = " & wl_EmpID
            wd_BaseHrs = IIf(IsDBNull(Access.GetSingleValue(ls_BaseHrs)) = True, 0, Access.GetSingleValue(ls_BaseHrs))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_BaseHrs = Nothing
        End Try
    End Sub

#End Region

#Region "Month View Button Events"
    ''' <summary>
    ''' Each navigation button shows its "Fill" image while hovered, and its MouseLeave handler
    ''' restores the plain image.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
            Me.btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try
            Me.btnPrev.BackgroundImage = My.Resources.left2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try
            Me.btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try
            Me.btnNext.BackgroundImage = My.Resources.Right2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPreMonth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreMonth.MouseHover
        Try
            Me.btnPreMonth.BackgroundImage = My.Resources.left2022b16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPreMonth_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreMonth.MouseLeave
        Try
            Me.btnPreMonth.BackgroundImage = My.Resources.left2022b16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNxtMnth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtMnth.MouseHover
        Try
            Me.btnNxtMnth.BackgroundImage = My.Resources.right2022b16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNxtMnth_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtMnth.MouseLeave
        Try
            Me.btnNxtMnth.BackgroundImage = My.Resources.right2022b16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the time-details dialog for the first selected appointment in the day view. If nothing
    ''' is selected, wl_StaticID keeps whatever value it held before.
    ''' </summary>
    Private Sub tsmiViewDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiViewDetails.Click
        Dim ldlg_TimeDetails As New frmTimeDetails

        Try
            For Each objAPP As Appointment In Me.udvDay.CalendarInfo.SelectedAppointments.All
                OAppointment = objAPP
                ' The appointment's DataKey is the static row ID that odt_DayTable uses as its
                ' key.
                wl_StaticID = CLng(OAppointment.DataKey)
                Exit For
            Next objAPP

            With ldlg_TimeDetails
                .StaticID = wl_StaticID
                ' The dialog gets references to the form's own day table and views, not copies.
                .odt_TimeDetails = Me.odt_DayTable
                .o_Dayview = Me.udvDay
                .o_MonthView = Me.umvmMonth
                .wl_EmployeeID = wl_EmpID
                .TmDetailID = wl_TmdID
                .OTHrs = wd_OThrs
                ' The dialog is opened in editable mode.
                .RreadOnly = False
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Disposing in Finally frees the dialog even when ShowDialog or the setup throws.
            ldlg_TimeDetails.Dispose()
        End Try
    End Sub
#End Region

#Region "DayView"
    Private Sub udvDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles udvDay.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ll_Index As Long
        Dim ldr_Row As DataRow

        Try
            ' Reset first, so a click with no appointment selected leaves ID 0 and disables View
            ' Details.
            wl_StaticID = 0
            For Each ll_Appt As Appointment In Me.udvDay.CalendarInfo.SelectedAppointments.All
                OAppointment = ll_Appt
                wl_StaticID = CLng(OAppointment.DataKey)
                Exit For
            Next

            If wl_StaticID = 0 Then
                Me.tsmiViewDetails.Enabled = False
            Else
                Me.tsmiViewDetails.Enabled = True
            End If
            ' Rows.Find looks up the primary key. A missing row gives Nothing, and IndexOf then
            ' returns -1, which the check below filters out.
            ldr_Row = Me.odt_DayTable.Rows.Find(wl_StaticID)
            ll_Index = Me.odt_DayTable.Rows.IndexOf(ldr_Row)

            'Get the tmdID
            If ll_Index <> -1 Then
                ' Records the detail ID of the clicked appointment for the details dialog.
                wl_TmdID = CLng(odt_DayTable.Rows(CInt(ll_Index)).Item("tmdID"))
            End If
            If odt_DayTable.Rows.Count = 0 Then
                MsgBox("Their is no Task!!!", MsgBoxStyle.Information, "TimeTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is restored after the Try block, so it comes back even after an error.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Attachment "
    ''' <summary>
    ''' Views the attachment only when a row was clicked first: wl_AttID is set by
    ''' grdAttachment_CellClick. Otherwise the error provider marks the grid.
    ''' </summary>
    Private Sub btnViewAtt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewAtt.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdAttachment.RowCount > 0 Then
                If wl_AttID > 0 Then
                    Me.eptimesheet.SetError(Me.grdAttachment, "")
                    wp_ViewAttFile()
                Else
                    Me.eptimesheet.SetError(Me.grdAttachment, "Please select the attachment to view")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Returns the full path of ls_FileName inside ls_Folder, or throws if it would land outside.
    ''' For folder C:\Temp\X and name ..\a.txt, the result C:\Temp\a.txt does not start with
    ''' C:\Temp\X\ and is rejected.
    ''' </summary>
    Private Function wf_PathInFolder(ByVal ls_Folder As String, ByVal ls_FileName As String) As String
        ' The trailing separator stops a sibling folder such as C:\Temp\X2 from passing the prefix
        ' test for C:\Temp\X.
        Dim ls_Base As String = Path.GetFullPath(ls_Folder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        ' If ls_FileName is rooted, Path.Combine returns it unchanged, so an absolute name fails
        ' the prefix test too.
        Dim ls_Full As String = Path.GetFullPath(Path.Combine(ls_Base, ls_FileName))
        If Not ls_Full.StartsWith(ls_Base, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Invalid file name: " & ls_FileName)
        End If
        Return ls_Full
    End Function

    ''' <summary>
    ''' Copies the current attachment row's file from the DMS timesheet folder into a local temp
    ''' folder and opens it with its associated program.
    ''' </summary>
    Private Sub wp_ViewAttFile()
        Dim ls_SourceFilePath As String
        Dim ls_DestFilePath As String
        Dim ls_FileName As String
        Dim ls_TempFilePath As String

        Try
            If Me.grdAttachment.RowCount = 0 Then
                MsgBox("Please select file to view", MsgBoxStyle.Exclamation, "TimeTracker")
            Else
                ' The DMS root must exist as a directory; otherwise the user is told to set it and
                ' nothing is copied.
                ls_SourceFilePath = BasCommon.DMSPath
                If System.IO.Directory.Exists(ls_SourceFilePath) = False Then
                    MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
                ' With no saved timesheet (wl_TmID not above 0) nothing is done, and no message is
                ' shown.
                If wl_TmID > 0 Then
                    ' Uses the grid's current row, not wl_AttID, to pick the file.
                    ls_FileName = Convert.ToString(Me.grdAttachment.CurrentRow.Cells("atmFileName").Value)
                    ls_DestFilePath = wf_PathInFolder(ls_SourceFilePath & "\TimeTracker_DMS\Timesheet\" & wl_TmID, ls_FileName)
                    ' The temp copy sits directly in C:\Temp\TimeTracker_DMS, not in a
                    ' per-timesheet folder, so same-named files from different timesheets share
                    ' one temp path.
                    ls_TempFilePath = wf_PathInFolder("C:\Temp\TimeTracker_DMS", ls_FileName)
                    If (System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS")) = False Then
                        System.IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS")
                    End If
                    ' A file already copied is copied over from the DMS before it is opened.
                    If (System.IO.File.Exists(ls_TempFilePath)) = True Then
                        System.IO.File.Copy(ls_DestFilePath, ls_TempFilePath, True)
                        System.Diagnostics.Process.Start(ls_TempFilePath)
                    Else
                        ' This copy does not overwrite, which works because this branch runs only
                        ' when the temp file is absent.
                        System.IO.File.Copy(ls_DestFilePath, ls_TempFilePath)
                        System.Diagnostics.Process.Start(ls_TempFilePath)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdAttachment_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttachment.CellClick
        Try
            If grdAttachment.RowCount > 0 Then
                wl_AttID = grdAttachment.Item("atmID", grdAttachment.CurrentRow.Index).Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Link View "
    ''' <summary>
    ''' Opens the current link row only when the grid has rows.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdLink.Rows.Count > 0 Then
                wp_ViewLinkFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ViewLinkFile()
        Dim ls_ViewFileName As String

        Try
            If Me.grdLink.RowCount = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
            Else
                If grdLink.RowCount > 0 Then
                    ' ltmFilePath holds a full path that is opened in place. Nothing is copied.
                    ls_ViewFileName = grdLink.CurrentRow.Cells("ltmFilePath").Value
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

    Private Sub grdLink_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLink.CellClick
        Try
            If grdLink.Rows.Count > 0 Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "FTP"
    ''' <summary>
    ''' Opens the current FTP row only when the grid has rows.
    ''' </summary>
    Private Sub btnViewFTP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewFTP.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                wp_ViewFTP()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ViewFTP()
        Dim ls_ViewFileName As String

        Try
            ' With no timesheet ID or a row whose ftmID is 0, the file is opened from its local
            ' path. Otherwise it is downloaded from the server by file name. Or evaluates both
            ' sides, so the cell is always read.
            If ((wl_TmID = 0) Or (grdFTP.CurrentRow.Cells("ftmID").Value = 0)) Then
                ls_ViewFileName = grdFTP.CurrentRow.Cells("ftmFilePath").Value
                If System.IO.File.Exists(ls_ViewFileName) Then
                    System.Diagnostics.Process.Start(ls_ViewFileName)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            Else
                wp_DwnldFileFrmFTP(grdFTP.CurrentRow.Cells("ftmFileName").Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Downloads a timesheet file from the FTP server into C:\Temp\TimeTracker_DMS\&lt;TmID&gt; and
    ''' opens it. A file already in that folder is opened without downloading again.
    ''' </summary>
    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)
        Dim ls_FTPURL As String
        Dim ls_FTPPswd As String
        Dim ls_FTPUsrID As String
        Dim ls_TempFilePath As String

        Dim ftp_StreamRead As System.IO.Stream = Nothing
        Dim ftp_StreamSave As System.IO.FileStream = Nothing
        Dim ftp_StreamReader As System.IO.StreamReader = Nothing

        ' A VB array declared (1024) has 1025 elements, and every Read fills at most that many
        ' bytes.
        Dim al_Buffres(1024) As Byte
        Dim al_Count As Integer

        Dim ftp_Create As System.Net.FtpWebRequest
        Dim ftp_Response As System.Net.FtpWebResponse

        Try
            'Get the FTP Details
            ls_FTPURL = FTPURL()
            ls_FTPUsrID = FTPUserID()
            ls_FTPPswd = FTPPassword()

            ' "Not Defined" is the value these settings return when unset. If any of the three has
            ' it, the user is asked to check the settings.
            If ls_FTPUsrID <> "Not Defined" And _
                   ls_FTPPswd <> "Not Defined" And _
                       ls_FTPURL <> "Not Defined" Then

                ' The name comes from the grid, so it is checked to stay within the per-timesheet
                ' temp folder.
                ls_TempFilePath = wf_PathInFolder("C:\Temp\TimeTracker_DMS\" & wl_TmID, ls_ViewFileName)
                If Not System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS\" & wl_TmID) Then
                    Directory.CreateDirectory("C:\Temp\TimeTracker_DMS\" & wl_TmID)
                End If
                ' A cached copy is opened as is, so later changes to the file on the server are
                ' not picked up here.
                If File.Exists(ls_TempFilePath) Then
                    System.Diagnostics.Process.Start(ls_TempFilePath)
                Else
                    ftp_Create = System.Net.FtpWebRequest.Create(ls_FTPURL & "/TimeTracker_DMS/Timesheet/" & wl_TmID & "/" & ls_ViewFileName)
                    ftp_Create.Credentials = New System.Net.NetworkCredential(ls_FTPUsrID, ls_FTPPswd)

                    ftp_Response = ftp_Create.GetResponse
                    ftp_StreamRead = ftp_Response.GetResponseStream
                    ftp_StreamSave = File.Create(ls_TempFilePath)

                    ' Read returns 0 only at the end of the response stream, which ends the copy
                    ' loop.
                    Do While True
                        al_Count = ftp_StreamRead.Read(al_Buffres, 0, al_Buffres.Length)
                        If al_Count = 0 Then Exit Do
                        ftp_StreamSave.Write(al_Buffres, 0, al_Count)
                    Loop

                    ftp_StreamSave.Flush()
                    ftp_StreamSave.Close()
                    ' Clearing the reference marks the copy as finished, so the Finally block
                    ' keeps the file.
                    ftp_StreamSave = Nothing

                    System.Diagnostics.Process.Start(ls_TempFilePath)
                End If
            Else
                MsgBox("Please verify the settings for" & vbCrLf _
                       & " - UserID" & vbCrLf _
                       & " - Password" & vbCrLf _
                       & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
            End If

        Catch ex As System.UriFormatException

            ' URI, network and I/O errors are rethrown to wp_ViewFTP, whose handler shows the
            ' message box.
            Throw ex
        Catch ex As System.Net.WebException

            Throw ex
        Catch ex As System.IO.IOException

            Throw ex
        Finally
            If Not ftp_StreamReader Is Nothing Then
                ftp_StreamReader.Close()
            ElseIf Not ftp_StreamRead Is Nothing Then
                ' Closes the response stream whenever a download was started.
                ftp_StreamRead.Close()
            End If

            ' The file stream is still set here only when the copy did not finish, so that
            ' partial file is removed.
            If Not ftp_StreamSave Is Nothing Then
                ftp_StreamSave.Close()
                File.Delete(ls_TempFilePath)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Records the clicked row's ftmID in wl_FtmID. wp_ViewFTP itself reads the grid's current row.
    ''' </summary>
    Private Sub grdFTP_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFTP.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                wl_FtmID = grdFTP.Item("ftmID", grdFTP.CurrentRow.Index).Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
End Class
