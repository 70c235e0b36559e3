' Drives the file and header parts of the project manager timesheet form. Link rows are opened
' straight from disk. FTP rows are either opened from their recorded local path or downloaded into
' a per-timesheet cache folder under C:\Temp\TimeTracker_DMS and then opened. wp_retriveheder
' loads the timesheet row for the calendar's active day and sets the shared wl_TmID, which later
' decides whether wp_ViewFTP downloads or opens locally, so it must run for the current day before
' FTP files are viewed. Each grid has a button and a right-click handler that show its context
' menu, and the menu items call the view routines.
#Region "Namespaces"
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
#End Region

Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form

#Region "variables"
    Dim odt_LeaveDate As New DataTable
    ''' <summary>
    ''' Holds the rows returned by wp_retriveheder. It is cleared at the start of each call, so only
    ''' the active day's rows remain.
    ''' </summary>
    Dim odt_retriveheader As New DataTable
    Dim odt_Holiday As New DataTable
    Dim odt_alltable As New DataTable


#End Region

#Region "Controls"
#End Region

    ''' <summary>
    ''' The renderers are assigned after InitializeComponent because the toolstrip and context menus
    ''' are only created there. Assigning them earlier would hit Nothing references.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        tsPMTimesheet.Renderer = New ClsToolbarRenderer()
        cmsAttachment.Renderer = New ClsToolbarRenderer()
        cmsLink.Renderer = New ClsToolbarRenderer()
        cmsFTP.Renderer = New ClsToolbarRenderer()
        cmsOTReason.Renderer = New ClsToolbarRenderer()
        cmsViewDetail.Renderer = New ClsToolbarRenderer()
    End Sub

#Region "View Link File"
    ''' <summary>
    ''' Opens the file whose full path is stored in the current link row, using the program the
    ''' operating system associates with that file type.
    ''' </summary>
    Private Sub wp_ViewLinkFile()
        Try

            ' An empty grid has no current row, so the user is warned and the method returns
            ' before CurrentRow is read.
            If grdLink.RowCount = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            If grdLink.RowCount > 0 Then
                Dim ls_LinkFilePath As String
                ls_LinkFilePath = grdLink.CurrentRow.Cells("ltmFilePath").Value
                ' File.Exists returns False for a missing, empty or invalid path instead of
                ' throwing. A moved or deleted file therefore gets a friendly message rather than
                ' a Process.Start failure.
                If File.Exists(ls_LinkFilePath) Then
                    System.Diagnostics.Process.Start(ls_LinkFilePath)
                Else

                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                End If

            End If

        Catch ex As Exception
            ' Any other failure, such as the associated program failing to start, is shown as a
            ' message and not rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdLink_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLink.CellClick
        Try
            If grdLink.Rows.Count > 0 Then
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "View FTP File"

    ''' <summary>
    ''' The wait cursor is reset after the Try block. Every exception is caught, so the reset is
    ''' always reached.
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

    ''' <summary>
    ''' Picks where the file comes from. If the timesheet is unsaved (wl_TmID = 0) or the row has no
    ''' server id (ftmID = 0), the file still sits at its original local path. Otherwise it is
    ''' fetched by name from the timesheet's FTP folder. Example: with wl_TmID = 12 and ftmID = 3,
    ''' the download branch runs with the row's ftmFileName. VB's Or evaluates both sides, so the
    ''' grid must have a current row even when wl_TmID is 0.
    ''' </summary>
    Private Sub wp_ViewFTP()
        Try
            If wl_TmID = 0 Or grdFTP.CurrentRow.Cells("ftmID").Value = 0 Then

                Dim ls_LinkFilePath As String
                ls_LinkFilePath = grdFTP.CurrentRow.Cells("ftmFilePath").Value
                If File.Exists(ls_LinkFilePath) Then
                    System.Diagnostics.Process.Start(ls_LinkFilePath)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                End If

            Else
                ' Exceptions rethrown by the download routine land in the Catch below and are
                ' shown as a message.
                wp_DwnldFileFrmFTP(grdFTP.CurrentRow.Cells("ftmFileName").Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub


    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)
        Dim oFile As FileStream = Nothing
        Dim ls_path As String
        Dim ls_FTPUSerID As String
        Dim ls_PASS As String
        Dim oResponseStream As Stream = Nothing
        Dim oSr As StreamReader = Nothing
        Dim ls_PartialFile As String = Nothing
        Try
            ls_path = BasCommon.FTPURL
            ls_FTPUSerID = BasCommon.FTPUserID
            ls_PASS = BasCommon.FTPPassword

            ' The three connection settings are compared with the text "Not Defined". The download
            ' runs only when none of them equals it. Otherwise the user is told which settings to
            ' check.
            If (Not ls_FTPUSerID = "Not Defined") And (Not ls_PASS = "Not Defined") And (Not ls_path = "Not Defined") Then

                If (Not IO.Directory.Exists("C:\Temp\TimeTracker_DMS")) Then
                    IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS")
                End If

                ' The name is checked by wf_LocalDmsPath, so a file name containing ".." segments
                ' cannot point the cache outside the TimeTracker_DMS folder.
                Dim ls_LocalFile As String = wf_LocalDmsPath(wl_TmID & "\" & ls_ViewFileName)

                ' A file already in the cache is opened without contacting the server. A changed
                ' server copy is therefore not fetched again while the local file exists.
                If File.Exists(ls_LocalFile) Then
                    System.Diagnostics.Process.Start(ls_LocalFile)
                Else
                    Dim oFTPRequesr As FtpWebRequest = DirectCast(WebRequest.Create(ls_path & "/TimeTracker_DMS/Timesheet/" & wl_TmID & "/" & ls_ViewFileName), FtpWebRequest)
                    oFTPRequesr.Credentials = New NetworkCredential(ls_FTPUSerID, ls_PASS)
                    ' GetResponse sends the request. Server errors such as a missing file surface
                    ' here as a WebException.
                    Dim oFTPResponse As FtpWebResponse = DirectCast(oFTPRequesr.GetResponse(), FtpWebResponse)
                    oResponseStream = oFTPResponse.GetResponseStream()
                    ' Creates the <wl_TmID> subfolder. CreateDirectory does nothing when the
                    ' folder already exists.
                    IO.Directory.CreateDirectory(Path.GetDirectoryName(ls_LocalFile))
                    oFile = File.Create(ls_LocalFile)
                    ' Marks the new file as incomplete until the copy finishes. If reading or
                    ' writing throws, the Finally block deletes it, so a truncated file never
                    ' becomes the cached copy that the exists check above would later open.
                    ls_PartialFile = ls_LocalFile
                    ' VB array bounds are upper bounds, so this buffer holds 1025 bytes.
                    Dim oBuffer As Byte() = New Byte(1024) {}
                    While True
                        Dim ioReadBytes As Integer = oResponseStream.Read(oBuffer, 0, oBuffer.Length)

                        ' Read returns 0 only at the end of the response stream. Any positive
                        ' count is written as received, so a short read near the end is handled.
                        If ioReadBytes = 0 Then
                            Exit While
                        End If
                        oFile.Write(oBuffer, 0, ioReadBytes)
                    End While
                    oFile.Flush()
                    oFile.Close()
                    ' Clearing the marker after a successful close keeps the finished file in the
                    ' cache.
                    ls_PartialFile = Nothing

                    System.Diagnostics.Process.Start(ls_LocalFile)
                End If
            Else
                MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
            End If
        Catch ex As System.UriFormatException
            Throw ex
        Catch ex As System.Net.WebException
            Throw ex
        Catch ex As System.IO.IOException
            Throw ex
        Finally
            ' Closes the response stream whichever way the Try block ended.
            If Not (oSr Is Nothing) Then
                oSr.Close()
            ElseIf Not (oResponseStream Is Nothing) Then
                oResponseStream.Close()
            End If

            ' The file stream may already be closed on success. Closing a FileStream again has no
            ' effect, so this call only matters after a failure.
            If Not (oFile Is Nothing) Then
                oFile.Close()
            End If
            If Not (ls_PartialFile Is Nothing) Then
                File.Delete(ls_PartialFile)
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Resolves a relative name against the cache folder and returns the full path. Example:
    ''' "12\report.pdf" becomes C:\Temp\TimeTracker_DMS\12\report.pdf, while "12\..\..\x.txt"
    ''' resolves to C:\Temp\x.txt and is rejected with an IOException. The base keeps its trailing
    ''' backslash, so a sibling such as C:\Temp\TimeTracker_DMS2 does not pass the prefix test. A
    ''' rooted name replaces the base in Path.Combine and is also rejected here.
    ''' </summary>
    Private Function wf_LocalDmsPath(ByVal ls_FileName As String) As String
        Dim ls_Base As String = Path.GetFullPath("C:\Temp\TimeTracker_DMS\")
        Dim ls_Full As String = Path.GetFullPath(Path.Combine(ls_Base, ls_FileName))
        If Not ls_Full.StartsWith(ls_Base, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Invalid file name: " & ls_FileName)
        End If
        Return ls_Full
    End Function

    ''' <summary>
    ''' Stores the clicked row's ftmID in the shared wl_FtmID for use by other parts of the form.
    ''' </summary>
    Private Sub grdFTP_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFTP.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                wl_FtmID = grdFTP("ftmID", grdFTP.CurrentRow.Index).Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


#End Region

#Region " Retrieve Header"
    ''' <summary>
    ''' Reloads the header state for the calendar's active day. It first resets the leave, hours,
    ''' timesheet id and status fields and labels, so a day with no timesheet row leaves them
    ''' cleared and wl_TmID at 0. It then queries the employee's timesheet for that date and applies
    ''' the returned row.
    ''' </summary>
    Private Sub wp_retriveheder()
        Try
            Dim ldt_SelectedDate As Date = umvmMonth.CalendarInfo.ActiveDay.Date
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

            ' Timesheet is left-joined to Leave and RequestLeave, so a row is returned even
            ' without a leave or leave request. lvID, tmStatus_syscID and stmID are passed through
            ' ClsFieldParser.FieldIsNull with '0', and the loop below reads them without DBNull
            ' checks.
            Dim ls_Query As String = "SELECT Timesheet.tmID,Timesheet.TmDate,Timesheet.tmNoOfHours,Timesheet.rlID,RequestLeave.rlStatus_syscID, Timesheet.lvType_SyscID, " & ClsFieldParser.FieldIsNull("Timesheet.lvID", "'0'") & " as lvID, leave.lvname , " & ClsFieldParser.FieldIsNull("Timesheet.tmStatus_syscID", "'0'") & " As tmStatus_syscID ," & ClsFieldParser.FieldIsNull(" Timesheet.stmID ", "'0'") & "As stmID FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  " & _
                              "WHERE Timesheet.empID=" & wl_EmpID

            Dim _clsConditionBuilder As New ClsConditionBuilder()

            _clsConditionBuilder.BaseQuery = ls_Query
            ' The builder appends the tmDate filter to the base query, which already ends in an
            ' empty-id-free WHERE on wl_EmpID.
            _clsConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)
            ls_Query = _clsConditionBuilder.GetQuery()
            clsDataStore.Access.FillStatement(ls_Query, odt_retriveheader)

            ' The holiday text comes from the Tag of the calendar's day look for the active day.
            ' The label is only made visible when that text is non-empty.
            lblHoliday.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag
            If Not lblHoliday.Text = "" Then
                lblHoliday.Visible = True
            End If

            ' Each returned row overwrites the shared fields, so if several rows match, the last
            ' one's values remain.
            For Each odr As DataRow In odt_retriveheader.Rows

                wl_TmID = odr("tmID")
                If Not IsDBNull(odr("tmNoOfHours")) Then
                    wd_TotNoOfhrs = odr("tmNoOfHours")
                Else
                    wd_TotNoOfhrs = 0
                End If
                If Not IsDBNull(odr("rlID")) Then
                    wl_ReqLeave = odr("rlID")
                End If
                ' lvID is read only when a leave type is present. Otherwise wl_LvID is forced to 0
                ' and wl_LvType keeps its earlier value.
                If Not IsDBNull(odr("lvType_SyscID")) Then

                    wl_LvType = odr("lvType_SyscID")
                    wl_LvID = odr("lvID")
                Else
                    wl_LvID = 0
                End If

                ' Leave text is shown when a leave is recorded, or when a leave request exists and
                ' that date's calendar fore color is not orange.
                If wl_LvID <> 0 Or (wl_ReqLeave <> 0 And UltraCalendarLook1.GetDayLook(CDate(odr("TmDate")), True).Appearance.ForeColor <> Color.Orange) Then
                    lblLeave.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag
                End If

                wl_stmID = odr("stmID")
                wl_StatusID = odr("tmStatus_syscID")
                If Not wl_StatusID = 0 Then

                End If
                ' Status 4 shows lblStatus, 6 shows lblStatusApproved and 5 shows
                ' lblStatusRejected. Any other value hides all three. picLock is hidden in every
                ' branch.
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
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Handles the BeforeTimeSlotSelectionChanged event of the udvDay control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="Infragistics.Win.UltraWinSchedule.BeforeTimeSlotSelectionChangedEventArgs" /> instance containing the event data.</param>
    Private Sub udvDay_BeforeTimeSlotSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeTimeSlotSelectionChangedEventArgs) Handles udvDay.BeforeTimeSlotSelectionChanged

    End Sub

    ''' <summary>
    ''' Handles the ItemClicked event of the tsPMTimesheet control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.Windows.Forms.ToolStripItemClickedEventArgs" /> instance containing the event data.</param>
    Private Sub tsPMTimesheet_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsPMTimesheet.ItemClicked

    End Sub

    ''' <summary>
    ''' Handles the BeforeSelect event of the tvPMTimesheet control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.Windows.Forms.TreeViewCancelEventArgs" /> instance containing the event data.</param>
    Private Sub tvPMTimesheet_BeforeSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvPMTimesheet.BeforeSelect

    End Sub

    ''' <summary>
    ''' Handles the Click event of the tvPMTimesheet control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub tvPMTimesheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvPMTimesheet.Click

    End Sub


    Private Sub btnMVclose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Viewing needs a selected attachment (wl_AttID &gt; 0). Otherwise the error provider flags
    ''' the grid. Clearing the error first removes a message left by an earlier attempt.
    ''' </summary>
    Private Sub tsmiAttachmentView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAttachmentView.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdAttachment.RowCount > 0 Then
                If wl_AttID > 0 Then
                    eptimesheet.SetError(grdAttachment, "")
                    wp_ViewAttFile()
                Else
                    eptimesheet.SetError(grdAttachment, "Please select the attachment to view")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Shows the attachment menu at offset 10, 15 from the button's top-left corner. The FTP, link
    ''' and OT reason buttons use the same pattern.
    ''' </summary>
    Private Sub btnMnuAttachment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuAttachment.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsAttachment.Show(btnMnuAttachment, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Only a right click opens the menu. e.X and e.Y are relative to the grid, so the menu appears
    ''' at the pointer.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim ilocate As New Point
        Me.Cursor = Cursors.WaitCursor
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ilocate.X = e.X
                ilocate.Y = e.Y

                cmsAttachment.Show(grdAttachment, ilocate)
                ilocate = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same right-click menu behaviour as the attachment grid, using the link menu.
    ''' </summary>
    Private Sub grdLink_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdLink.MouseDown

        Dim ilocate As New Point
        Me.Cursor = Cursors.WaitCursor
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ilocate.X = e.X
                ilocate.Y = e.Y

                cmsLink.Show(grdLink, ilocate)
                ilocate = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub


    Private Sub btnMnuLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuLink.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsLink.Show(btnMnuLink, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' With this Rows.Count guard, wp_ViewLinkFile's empty-grid message is not reached from this
    ''' menu item.
    ''' </summary>
    Private Sub tsmiLinkView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiLinkView.Click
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

    ''' <summary>
    ''' Uses the same view path as btnViewFTP, so the local-versus-FTP choice in wp_ViewFTP applies
    ''' here too.
    ''' </summary>
    Private Sub tsmiFTPView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFTPView.Click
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

    Private Sub btnMnuFTP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuFTP.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsFTP.Show(btnMnuFTP, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Right click on the FTP grid opens the FTP menu at the pointer position.
    ''' </summary>
    Private Sub grdFTP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim ilocate As New Point
        Me.Cursor = Cursors.WaitCursor
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ilocate.X = e.X
                ilocate.Y = e.Y

                cmsFTP.Show(grdFTP, ilocate)
                ilocate = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub


    Private Sub btnMnuOTreason_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuOTreason.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsOTReason.Show(btnMnuOTreason, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Right click on the OT reason grid opens its menu at the pointer position.
    ''' </summary>
    Private Sub grdOTReason_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdOTReason.MouseDown
        Dim ilocate As New Point
        Me.Cursor = Cursors.WaitCursor
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ilocate.X = e.X
                ilocate.Y = e.Y

                cmsOTReason.Show(grdOTReason, ilocate)
                ilocate = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Sets the toolstrip title to two lines, joined by vbCrLf.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "Project Manager" & vbCrLf & "Timesheet"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' The tooltip is assigned on each hover. SetToolTip replaces the previous text for the same
    ''' control, so repeated hovers do not stack entries.
    ''' </summary>
    Private Sub pbAttachment_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAttachment.MouseHover
        Try
            ttPMTimesheet.SetToolTip(pbAttachment, "Attachment")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub pbExpense_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbExpense.MouseHover
        Try
            ttPMTimesheet.SetToolTip(pbExpense, "Expense")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub pbLeave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbLeave.MouseHover
        Try
            ttPMTimesheet.SetToolTip(pbLeave, "Leave")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub uebccGeneral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles uebccGeneral.Paint

    End Sub
End Class
