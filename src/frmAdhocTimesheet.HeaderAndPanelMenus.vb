' Loads the header details of one day's timesheet for the current employee and wires the context
' menus of the attachment, link, FTP and overtime-reason panels on the adhoc timesheet form.
' wp_retriveheder reads the timesheet row for wl_EmpID on the month view's active day, joined to
' its leave and leave request. It copies the IDs and status into the wl_ form fields and sets the
' holiday, leave and status labels. Each panel menu opens in one of two ways: from its button at a
' fixed offset, or at the right-click point inside its grid. The constructor gives the toolbar and
' the context menus a custom renderer.
Option Explicit On 
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Outlook

Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form

    Private odt_LeaveDate As New DataTable
    Private odt_alltable As New DataTable
    ''' <summary>
    ''' Holds the rows for the active day returned by wp_retriveheder. It is cleared before each
    ''' fill so rows from a previously selected day never remain.
    ''' </summary>
    Private odt_retriveheader As New DataTable
    Private odt_Holiday As New DataTable

#Region "Retrieve Header"


    ''' <summary>
    ''' Refreshes the header for the month view's active day. The labels, wl_ReqLeave and wl_TmID
    ''' are reset first, so a day with no timesheet row leaves the leave and status labels blank and
    ''' hidden. The IDs are not kept from the last day.
    ''' </summary>
    Private Sub wp_retriveheder()
        Try
            Dim strConditionQuery As String
            Dim query As String
            Dim strConditionBuilder As New ClsConditionBuilder
            Dim dtDayDate As Date
            dtDayDate = umvmMonth.CalendarInfo.ActiveDay.Date
            Dim rowTimesheet As DataRow
            odt_retriveheader.Clear()
            lblHoliday.Text = ""
            lblLeaveDisplay.Visible = False
            lblLeave.Text = ""
            wl_ReqLeave = Nothing
            wl_TmID = Nothing
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False
            ' lvID, tmStatus_syscID and stmID are wrapped with FieldIsNull so NULLs come back as
            ' '0' and can be assigned directly in the loop. rlID and lvType_SyscID are not
            ' wrapped, which is why the loop tests them with IsDBNull.
            query = "SELECT Timesheet.tmID,Timesheet.TmDate,Timesheet.tmNoOfHours,Timesheet.rlID,RequestLeave.rlStatus_syscID, Timesheet.lvType_SyscID, " & ClsFieldParser.FieldIsNull("Timesheet.lvID", "'0'") & " as lvID, leave.lvname , " & ClsFieldParser.FieldIsNull("Timesheet.tmStatus_syscID", "'0'") & " As tmStatus_syscID ," & ClsFieldParser.FieldIsNull(" Timesheet.stmID ", "'0'") & "As stmID FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  WHERE Timesheet.empID=" & wl_EmpID
            strConditionBuilder.BaseQuery = query
            ' Appends an equality filter on tmDate for the active day to the base query. GetQuery
            ' then returns the combined statement, which fills odt_retriveheader.
            strConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, umvmMonth.CalendarInfo.ActiveDay.Date, , True)
            strConditionQuery = strConditionBuilder.GetQuery
            clsDataStore.Access.FillStatement(strConditionQuery, odt_retriveheader)

            ' Uses the Tag of the active day's calendar look as the holiday text. The holiday
            ' label is made visible only when that Tag is non-empty.
            lblHoliday.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag
            If lblHoliday.Text <> "" Then
                lblHoliday.Visible = True
            End If

            ' When several rows match the day, each field ends up holding the last row's value.
            ' Exception: lblLeave keeps text set by any earlier row whose leave test passed.
            For Each rowTimesheet In odt_retriveheader.Rows
                wl_TmID = rowTimesheet("tmID")
                If Not IsDBNull(rowTimesheet("rlID")) Then
                    wl_ReqLeave = rowTimesheet("rlID")
                End If

                ' When the leave type is NULL, only wl_LvID is forced to 0, and wl_LvType keeps
                ' whatever value it held before.
                If Not IsDBNull(rowTimesheet("lvType_SyscID")) Then
                    wl_LvType = rowTimesheet("lvType_SyscID")
                    wl_LvID = rowTimesheet("lvID")
                Else
                    wl_LvID = 0
                End If

                ' And binds tighter than Or, so this reads as wl_LvID <> 0 Or (wl_ReqLeave <> 0
                ' And colour not orange). Neither operator short-circuits, so GetDayLook is always
                ' called. Example: lvID 3 shows the leave text even on an orange day, while lvID 0
                ' with rlID 12 on an orange day leaves it blank.
                If (wl_LvID <> 0) Or (wl_ReqLeave <> 0) And UltraCalendarLook1.GetDayLook(rowTimesheet("TmDate"), True).Appearance.ForeColor <> Color.Orange Then
                    lblLeave.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag
                Else

                End If
                wl_stmID = rowTimesheet("stmID")


                wl_StatusID = rowTimesheet("tmStatus_syscID")
                If wl_StatusID <> 0 Then
                End If

                ' Status 4 shows lblStatus, 6 shows lblStatusApproved and 5 shows
                ' lblStatusRejected. Any other value, including the 0 substituted for NULL, hides
                ' all three. picLock is hidden in every branch.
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
            ' An error stops the loop part-way. Labels already reset or set stay as they are, and
            ' the user sees only the message.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region '
#Region "Menu attachment link FTP Button Click"
    ''' <summary>
    ''' Opens the attachment menu 10 pixels right of and 15 below the button's top-left corner. The
    ''' cursor is restored after the Try block because the Catch does not rethrow.
    ''' </summary>
    Private Sub btnMnuAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuAttachment.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsAttachment.Show(btnMnuAttachment, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only a right button press opens the attachment menu, at the mouse position given in the
    ''' grid's own client coordinates. Other buttons just flash the wait cursor.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsAttachment.Show(grdAttachment, p)
                p = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same right-click pattern as the attachment grid, but for the link menu.
    ''' </summary>
    Private Sub grdLink_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdLink.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsLink.Show(grdLink, p)
                p = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    Private Sub btnMnuLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuLink.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsLink.Show(btnMnuLink, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the FTP menu at the same 10,15 offset used by the other panel buttons.
    ''' </summary>
    Private Sub btnMnuFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuFTP.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsFTP.Show(btnMnuFTP, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grdFTP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsFTP.Show(grdFTP, p)
                p = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Viewing needs both a non-empty grid and a positive wl_AttID. Otherwise the error provider
    ''' flags the grid. A successful view clears any earlier flag first.
    ''' </summary>
    Private Sub tsmiAttachmentView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentView.Click
        Cursor = Cursors.WaitCursor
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
    ''' Unlike the attachment view, only an empty grid is checked here. Nothing is flagged when no
    ''' row is chosen.
    ''' </summary>
    Private Sub tsmiFTPView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFTPView.Click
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
    ''' Tests grdLink.Rows.Count, where the other views test RowCount. An empty grid is silently
    ''' ignored.
    ''' </summary>
    Private Sub tsmiLinkView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLinkView.Click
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
#End Region '
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached to an event with AddHandler.
    ''' </summary>
    Private Sub btnAdhocClose_Click(sender As System.Object, e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The renderers must be assigned after InitializeComponent, because the toolbar and menus do
    ''' not exist before that call.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
        cmsAttachment.Renderer = New ClsToolbarRenderer
        cmsFTP.Renderer = New ClsToolbarRenderer
        cmsLink.Renderer = New ClsToolbarRenderer
        cmsViewDetails.Renderer = New ClsToolbarRenderer
        cmsOTReason.Renderer = New ClsToolbarRenderer

    End Sub
#Region "Menu Over Time Reason Button Click"
    ''' <summary>
    ''' Opens the overtime-reason menu from its button at the shared 10,15 offset.
    ''' </summary>
    Private Sub btnMnuOTreason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuOTreason.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsOTReason.Show(btnMnuOTreason, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Right-clicking the overtime-reason grid opens its menu at the clicked point, as with the
    ''' other grids.
    ''' </summary>
    Private Sub grdOTReason_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdOTReason.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsOTReason.Show(grdOTReason, p)
                p = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region
#Region "Form to title bar"
    Private Sub wp_SetIcon()


        Try
            ' vbCrLf splits the title over two lines in the toolbar label.
            tsptitle.Text = "Adhoc" & vbCrLf & "Timesheet"


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region '

#Region " to show pointer hand against the picture box "

    ''' <summary>
    ''' The tooltip text is set again on every hover. Repeating the call just replaces the same
    ''' text.
    ''' </summary>
    Private Sub pbAttachment_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAttachment.MouseHover
        Try
            ttAdTimesheet.SetToolTip(pbAttachment, "Attachment")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub pbExpense_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbExpense.MouseHover
        Try
            ttAdTimesheet.SetToolTip(pbExpense, "Expense")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub pbLeave_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLeave.MouseHover
        Try
            ttAdTimesheet.SetToolTip(pbLeave, "Leave")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region 'to show pointer hand against the picture box

#Region " Events "

    Private Sub uebccGeneral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles uebccGeneral.Paint

    End Sub
    


#End Region


End Class
