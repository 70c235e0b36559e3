' Loads and shows the timesheet header for one employee on the day that is active in the month
' calendar, and wires up the toolbar, the context menus and the tooltips of the timesheet details
' form. wp_retriveheder first resets the form-level leave, hours and status values. It then
' queries Timesheet with left joins to Leave and RequestLeave, copies the matching row into those
' values, and shows the holiday, leave and status labels. The attachment, link, FTP and
' overtime-reason grids each get a button menu and a right-click menu. Their View items check the
' grid's row count before calling wp_ViewAttFile, wp_ViewFTP or wp_ViewLinkFile. Most handlers
' report exceptions in a critical "TimeTracker" message box.
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmRMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    Dim odt_LeaveDate As New DataTable
    Dim odt_Holiday As New DataTable
    Dim odt_alltable As New DataTable
    ''' <summary>
    ''' Holds the header rows for the active day and is reused on every call to wp_retriveheder,
    ''' which clears it before refilling it.
    ''' </summary>
    Dim odt_retriveheader As New DataTable

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent must run first, because the toolstrip and the context menus do not exist
    ''' until it has run. Each menu then gets its own ClsToolbarRenderer instance.
    ''' </summary>
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tsRMTimesheet.Renderer = New ClsToolbarRenderer
        Me.cmsAttachment.Renderer = New ClsToolbarRenderer
        Me.cmsFTP.Renderer = New ClsToolbarRenderer
        Me.cmsLink.Renderer = New ClsToolbarRenderer
        Me.cmsRMViewDetails.Renderer = New ClsToolbarRenderer
        Me.cmsOTReason.Renderer = New ClsToolbarRenderer
    End Sub
    ''' <summary>
    ''' Builds the header query from the base SELECT plus a date condition, fills odt_retriveheader,
    ''' and sets the form state from the rows. If several rows match the date, the state ends up
    ''' holding the values of the last row.
    ''' </summary>
    Private Sub wp_retriveheder()
        Dim clsBuilder As New ClsConditionBuilder
        Try
            Dim dtDateen As DateTime = umvmMonth.CalendarInfo.ActiveDay.Date

            ' Clearing first drops any rows left from a previous day, so the loop below sees only
            ' the rows of this query.
            odt_retriveheader.Clear()

            ' Reset the values to zero and hide the labels, so that a day with no timesheet row
            ' shows no values carried over from the day viewed before it.
            lblHoliday.Text = ""
            lblLeaveDisplay.Visible = False
            lblLeave.Text = ""
            wl_ReqLeave = 0
            wd_TotNoOfhrs = 0
            wl_TmID = 0
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False

            ' The left joins keep timesheet rows that have no leave or leave request. FieldIsNull
            ' turns a null lvID, status or stmID into '0', so the loop can read those columns
            ' without a DBNull check.
            Dim lsQuery As String = "SELECT Timesheet.tmID,Timesheet.TmDate,Timesheet.tmNoOfHours,Timesheet.rlID,RequestLeave.rlStatus_syscID, Timesheet.lvType_SyscID, " & _
                                    ClsFieldParser.FieldIsNull("Timesheet.lvID", "'0'") & " as lvID, leave.lvname , " & _
                                    ClsFieldParser.FieldIsNull("Timesheet.tmStatus_syscID", "'0'") & " As tmStatus_syscID ," & ClsFieldParser.FieldIsNull(" Timesheet.stmID ", "'0'") & "As stmID FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                                    " WHERE Timesheet.empID=" & wl_EmpID
            clsBuilder.BaseQuery = lsQuery

            ' Adds an equality test on tmDate against the calendar's active date to the base query
            ' held by the builder. GetQuery then returns the combined statement.
            clsBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType,
                           umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)

            lsQuery = clsBuilder.GetQuery()
            Call clsDataStore.Access.FillStatement(lsQuery, odt_retriveheader)

            ' The holiday text is read from the Tag of the active day's look, so an empty Tag
            ' leaves the holiday label blank.
            lblHoliday.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag

            If lblHoliday.Text <> "" Then
                lblHoliday.Visible = True
            End If

            For Each dr As DataRow In odt_retriveheader.Rows
                wl_TmID = CLng(dr("tmID"))
                ' A null hour count becomes 0 rather than raising an error on assignment.
                If Not IsDBNull(dr("tmNoOfHours")) Then
                    wd_TotNoOfhrs = dr("tmNoOfHours")
                Else
                    wd_TotNoOfhrs = 0
                End If
                ' rlID is copied only when it is present. Otherwise wl_ReqLeave keeps the 0 set
                ' during the reset.
                If Not IsDBNull(dr("rlID")) Then
                    wl_ReqLeave = dr("rlID")
                End If
                ' lvID is read only when a leave type exists. It comes through FieldIsNull, so a
                ' null lvID gives CLng("0") = 0.
                If Not IsDBNull(dr("lvType_SyscID")) Then
                    wl_LvType = dr("lvType_SyscID")
                    wl_LvID = CLng((dr("lvID")))
                Else
                    wl_LvID = 0
                End If
                ' The leave label is filled when a leave ID is set, or when a leave request exists
                ' and the day's fore color is not orange. For example, lvID 0, rlID 12 and an
                ' orange day leave the label empty, while the same values on a day of another
                ' color show the Tag. Or and And do not short-circuit, so GetDayLook is called for
                ' every row.
                If wl_LvID <> 0 Or (wl_ReqLeave <> 0 And UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor <> Color.Orange) Then

                    lblLeave.Text = UltraCalendarLook1.GetDayLook(umvmMonth.CalendarInfo.ActiveDay.Date, True).Tag
                End If
                ' Because of FieldIsNull in the query, a null stmID or status arrives here as '0'
                ' and not as DBNull.
                wl_stmID = dr("stmID")
                wl_StatusID = dr("tmStatus_syscID")

                ' Status 4 shows lblStatus, 6 shows lblStatusApproved, 5 shows lblStatusRejected,
                ' and any other value hides all three. picLock is hidden in every branch.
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
            ' Any failure in the query or the loop lands here, and the values already set by the
            ' reset and the loop stay as they are.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
#End Region
#Region "Functions"
#Region "Close Button"
    ''' <summary>
    ''' The method has no Handles clause, so it runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub btnRMClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' The menu opens 10 pixels right of and 15 pixels below the button's top-left corner. The
    ''' cursor goes back to Arrow after Show returns, whether or not it threw.
    ''' </summary>
    Private Sub btnMnuAttachment_Click(sender As Object, e As EventArgs) Handles btnMnuAttachment.Click
        Cursor = Cursors.WaitCursor
        Try
            Me.cmsAttachment.Show(btnMnuAttachment, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only a right click opens the menu. e.X and e.Y are client coordinates of the grid, which is
    ''' what Show(control, point) expects.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(sender As Object, e As MouseEventArgs) Handles grdAttachment.MouseDown
        Dim l_Point As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                l_Point.X = e.X
                l_Point.Y = e.Y
                cmsAttachment.Show(grdAttachment, l_Point)
                l_Point = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Viewing needs at least one row and a selected attachment (wl_AttID &gt; 0). Otherwise the
    ''' error provider marks the grid. A successful view clears that mark, and an empty grid does
    ''' nothing and shows no message.
    ''' </summary>
    Private Sub tsmiAttachmentView_Click(sender As Object, e As EventArgs) Handles tsmiAttachmentView.Click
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
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    Private Sub btnMnuLink_Click(sender As Object, e As EventArgs) Handles btnMnuLink.Click
        Cursor = Cursors.WaitCursor
        Try
            Me.cmsLink.Show(btnMnuLink, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same right-click pattern as the attachment grid, opening the link menu at the pointer.
    ''' </summary>
    Private Sub grdLink_MouseDown(sender As Object, e As MouseEventArgs) Handles grdLink.MouseDown
        Dim l_Point As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                l_Point.X = e.X
                l_Point.Y = e.Y
                cmsLink.Show(grdLink, l_Point)
                l_Point = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unlike the attachment view, this checks only that the FTP grid has rows and does not check
    ''' for a selection.
    ''' </summary>
    Private Sub tsmiFTPView_Click(sender As Object, e As EventArgs) Handles tsmiFTPView.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                wp_ViewFTP()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the FTP menu at the same 10, 15 offset used by the other menu buttons.
    ''' </summary>
    Private Sub btnMnuFTP_Click(sender As Object, e As EventArgs) Handles btnMnuFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            Me.cmsFTP.Show(btnMnuFTP, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Right click on the FTP grid opens cmsFTP at the pointer position.
    ''' </summary>
    Private Sub grdFTP_MouseDown(sender As Object, e As MouseEventArgs) Handles grdFTP.MouseDown
        Dim l_Point As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                l_Point.X = e.X
                l_Point.Y = e.Y
                cmsFTP.Show(grdFTP, l_Point)
                l_Point = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The link view calls wp_ViewLinkFile only when the link grid has rows.
    ''' </summary>
    Private Sub tsmiLinkView_Click(sender As Object, e As EventArgs) Handles tsmiLinkView.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdLink.Rows.Count > 0 Then
                wp_ViewLinkFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the overtime-reason menu below the button, in the same way as the other menu buttons.
    ''' </summary>
    Private Sub btnMnuOTreason_Click(sender As Object, e As EventArgs) Handles btnMnuOTreason.Click
        Cursor = Cursors.WaitCursor
        Try
            Me.cmsOTReason.Show(btnMnuOTreason, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Right click on the overtime-reason grid opens cmsOTReason at the pointer.
    ''' </summary>
    Private Sub grdOTReason_MouseDown(sender As Object, e As MouseEventArgs) Handles grdOTReason.MouseDown
        Dim l_Point As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                l_Point.X = e.X
                l_Point.Y = e.Y
                cmsOTReason.Show(grdOTReason, l_Point)
                l_Point = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' vbCrLf splits the title across two lines of the toolstrip label.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try

            tsptitle.Text = "Reporting Manager" & vbCrLf & "Timesheet"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' SetToolTip replaces any earlier text for the control, so setting it on each hover keeps a
    ''' single tooltip and does not add more.
    ''' </summary>
    Private Sub pbAttachment_MouseHover(sender As Object, e As EventArgs) Handles pbAttachment.MouseHover
        Try
            ttRMTimesheet.SetToolTip(pbAttachment, "Attachment")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub pbExpense_MouseHover(sender As Object, e As EventArgs) Handles pbExpense.MouseHover
        Try
            ttRMTimesheet.SetToolTip(pbExpense, "Expense")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub pbLeave_MouseHover(sender As Object, e As EventArgs) Handles pbLeave.MouseHover
        Try
            ttRMTimesheet.SetToolTip(pbLeave, "Leave")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub uebccGeneral_Paint(sender As Object, e As PaintEventArgs) Handles uebccGeneral.Paint

    End Sub
End Class
