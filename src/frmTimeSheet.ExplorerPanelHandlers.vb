' Handles the timesheet form's side panels for attachments, links, FTP files, expenses and
' overtime reasons, along with timesheet deletion and toolbar styling at construction. Each
' panel's menu button and a right-click on its grid open the same context menu, and the menu items
' share handlers with the panel's buttons. Edits pass a common gate: a Submitted or Approved
' status blocks them, and adds also need a nonzero wl_TmID, which is handed to a modal dialog as
' TimesheetID. After attachment, link and FTP adds and deletes, wp_CountAtt is called. Most
' handlers catch any error and show it in a message box, so the cursor reset after the Try still
' runs.
Imports System.IO

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction
    ''' <summary>
    ''' Form-level tables, each created empty when the form is built and kept for the form's
    ''' lifetime.
    ''' </summary>
    Dim odt_LeaveDate As New DataTable
    Dim odt_RecentTask As New DataTable
    Dim odt_alltable As New DataTable
    Dim odt_retriveheader As New DataTable
    Dim odt_Holiday As New DataTable
    Dim odt_RejectedDates As New DataTable
    Dim odt_Temp As New DataTable
    Dim odt_FrtTms As New DataTable
    ''' <summary>
    ''' Starts as FromTimeSheet, the same load type this form passes to the expense form.
    ''' </summary>
    Private _LoadForm As eLoadType = eLoadType.FromTimeSheet

    ''' <summary>
    ''' Deleting needs three things in order: a nonzero wl_TmID, a Yes from the user, and no leave
    ''' linked to the timesheet.
    ''' </summary>
    Private Sub tsmDeleteTimesheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmDeleteTimesheet.Click
        Try
            If wl_TmID = 0 Then
                MsgBox("Cannot delete Timesheet details not filled", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If

            Dim lServerResponse As Long

            ' The result is held in a Long and compared with MsgBoxResult.Yes, so any answer other
            ' than Yes ends the handler. No title is passed, so the box shows the default caption.
            lServerResponse = MsgBox("Are you sure you want to delete the timesheet?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo)

            If lServerResponse = MsgBoxResult.Yes Then
                ' Both leave values must be zero. For example, wl_LvID = 0 with wl_ReqLeave = 5
                ' still blocks the delete and asks the user to remove the leave first.
                If wl_LvID = 0 And wl_ReqLeave = 0 Then
                    wp_DeleteTimesheet()
                Else
                    MsgBox("Timesheet Cannot be deleted," & vbNewLine & "Please delete leave details and try again", _
                           MsgBoxStyle.Critical, "TimeTracker")
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the strip and menus that get
    ''' renderers here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Each strip and context menu gets its own ClsToolbarRenderer instance, so all menus on
        ' this form are drawn the same way.
        TlStrip.Renderer = New ClsToolbarRenderer
        cmsAdd.Renderer = New ClsToolbarRenderer
        cmsLeaveDelete.Renderer = New ClsToolbarRenderer
        cmsSeeMore.Renderer = New ClsToolbarRenderer
        cmsTimesheetDelete.Renderer = New ClsToolbarRenderer
        cmsAttachment.Renderer = New ClsToolbarRenderer
        cmsLink.Renderer = New ClsToolbarRenderer
        cmsFTP.Renderer = New ClsToolbarRenderer
        cmsOTReason.Renderer = New ClsToolbarRenderer
    End Sub

#Region " Attachment "

    ''' <summary>
    ''' Opens the attachment menu 10 pixels right of and 15 pixels below the button's top-left
    ''' corner. The other panel menu buttons use the same offset.
    ''' </summary>
    Private Sub btnMnuAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuAttachment.Click
        Cursor = Cursors.WaitCursor
        Try
            cmsAttachment.Show(btnMnuAttachment, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Viewing has no status check, so attachments can be opened on submitted or approved
    ''' timesheets too. With an empty grid nothing happens.
    ''' </summary>
    Private Sub tsmiAttachmentView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentView.Click, btnViewAtt.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdAttachment.RowCount > 0 Then
                ' A row must be selected, shown by wl_AttID > 0. Otherwise the error provider
                ' marks the grid, and a later successful view clears that mark.
                If wl_AttID > 0 Then
                    epTimesheet.SetError(grdAttachment, "")
                    wp_ViewAttFile()
                Else
                    epTimesheet.SetError(grdAttachment, "Please select the attachment to view")
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shared by the context-menu item and the panel button, so both obey the same status and
    ''' selection rules.
    ''' </summary>
    Private Sub tsmiAttachmentAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentAdd.Click, btnAddAtt.Click
        Try
            If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            Else
                If wl_TmID = 0 Then
                    MsgBox("Please select the Task!", MsgBoxStyle.Exclamation, "TimeTracker")
                Else
                    Dim ls_dmsPath As String = DMSPath
                    ' The document store path must exist as a directory before the dialog opens.
                    ' If it doesn't, the user is sent to the administrator and nothing changes.
                    If Not Directory.Exists(ls_dmsPath) Then
                        MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Exclamation, "TimeTracker")
                        Exit Sub
                    End If

                    Dim objAttachmentTimesheet As New frmAttachmentTimesheet
                    objAttachmentTimesheet.TimesheetID = wl_TmID
                    ' The dialog is modal. It is disposed explicitly because a form shown with
                    ' ShowDialog is not disposed when it closes. The grid refill and count run
                    ' after it closes, whatever the user did in it.
                    objAttachmentTimesheet.ShowDialog()
                    objAttachmentTimesheet.Dispose()
                    wp_FillAttachment()
                    wp_CountAtt()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same status gate as adding. Deleting also needs a selected row (wl_AttID &gt; 0) on a
    ''' non-empty grid.
    ''' </summary>
    Private Sub tsmiAttachmentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentDelete.Click, btnDelAtt.Click
        Cursor = Cursors.WaitCursor
        Try
            If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Else
                If grdAttachment.RowCount > 0 Then
                    If wl_AttID > 0 Then
                        epTimesheet.SetError(grdAttachment, "")
                        ' The grid is not refilled here. Only wp_CountAtt runs after the delete.
                        wp_DeleteAttFile()
                        wp_CountAtt()
                    Else
                        epTimesheet.SetError(grdAttachment, "Please select the attachment to delete")
                    End If

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Right-click only. The menu opens at the click point, in coordinates relative to the grid, so
    ''' it appears under the mouse.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                p.X = e.X
                p.Y = e.Y
                cmsAttachment.Show(grdAttachment, p)
                ' Resets the Point structure to its default. It has no effect on the menu already
                ' shown.
                p = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Link "

    Private Sub btnMnuLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuLink.Click
        Cursor = Cursors.WaitCursor
        Try
            cmsLink.Show(btnMnuLink, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grdLink_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdLink.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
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

    ''' <summary>
    ''' Viewing a link has no status gate. It needs only at least one row in the link grid.
    ''' </summary>
    Private Sub cmsLinkView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLinkView.Click, btnView.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdLink.Rows.Count > 0 Then wp_ViewLinkFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same gate as adding an attachment, but with no document store path check. The dialog is
    ''' modal, and afterwards wp_FillLink and wp_CountAtt run.
    ''' </summary>
    Private Sub cmsLinkAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLinkAdd.Click, btnAddLink.Click
        Cursor = Cursors.WaitCursor
        Try
            If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Else
                If wl_TmID = 0 Then
                    MsgBox("Please select the Task!", MsgBoxStyle.Exclamation, "TimeTracker")
                Else
                    Dim objLinkTimesheet As New frmLinkTimesheet
                    objLinkTimesheet.TimesheetID = wl_TmID
                    objLinkTimesheet.ShowDialog()
                    wp_FillLink()
                    wp_CountAtt()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deleting a link checks only that the grid has rows. It doesn't check a selected-id field,
    ''' unlike the attachment and FTP deletes.
    ''' </summary>
    Private Sub cmsLinkDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLinkDelete.Click, btnDeleteLink.Click
        Cursor = Cursors.WaitCursor
        Try
            If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Else
                If grdLink.Rows.Count > 0 Then
                    wp_DeleteLinkFile()
                    wp_CountAtt()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " FTP "

    ''' <summary>
    ''' Viewing FTP entries needs only a non-empty grid and has no status gate.
    ''' </summary>
    Private Sub tsmiFTPView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFTPView.Click, btnViewFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then wp_ViewFTP()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shares its gate and flow with the FTP branch of pbAttachment_Click: the status check, then
    ''' wl_TmID, then the modal frmFTPTimesheet, then the refill and count.
    ''' </summary>
    Private Sub tsmiFTPAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFTPAdd.Click, btnAddFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Else
                If wl_TmID = 0 Then
                    MsgBox("Please select the Task!", MsgBoxStyle.Exclamation, "TimeTracker")
                Else
                    Dim objFTPTimesheet As New frmFTPTimesheet
                    objFTPTimesheet.TimesheetID = wl_TmID
                    objFTPTimesheet.ShowDialog()
                    wp_FillFTP()
                    wp_CountAtt()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFTPDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFTPDelete.Click, btnDeleteFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Else
                If grdFTP.RowCount > 0 Then
                    ' wl_FtmID > 0 marks a selected FTP row. The delete is followed by wp_FillFTP,
                    ' so the grid drops the removed row before wp_CountAtt runs.
                    If wl_FtmID > 0 Then
                        epTimesheet.SetError(grdFTP, "")
                        wp_DeleteFTPFile()
                        wp_FillFTP()
                        wp_CountAtt()
                    Else
                        ' The same error-provider message as the attachment panel, set on the FTP
                        ' grid.
                        epTimesheet.SetError(grdFTP, "Please select the attachment to delete")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnMnuFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            cmsFTP.Show(btnMnuFTP, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grdFTP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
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
    ''' Under Mono a grid makes its columns anew at each binding, so the attachment, FTP and link
    ''' lists get their column styles again once all the day's grids are bound.
    ''' </summary>
    Private Sub grdAttachment_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdAttachment.DataBindingComplete, grdFTP.DataBindingComplete, grdLink.DataBindingComplete
        ' The check on grdExpense keeps wp_AddTableStyles from running while that grid has no data
        ' source.
        If grdExpense.DataSource IsNot Nothing Then wp_AddTableStyles()
    End Sub

    ''' <summary>
    ''' The attachment icon and its label choose a store from wb_FTP_Enable. When it is set, the
    ''' click adds to FTP. Otherwise it adds to the document store. Both branches apply the same
    ''' status and wl_TmID checks.
    ''' </summary>
    Private Sub pbAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAttachment.Click, lblAtt.Click
        Cursor = Cursors.WaitCursor
        Dim ls_dmsPath As String = ""
        Try
            If wb_FTP_Enable Then
                If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                    MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
                Else
                    If wl_TmID = 0 Then
                        MsgBox("Please select the Task!", MsgBoxStyle.Exclamation, "TimeTracker")
                    Else
                        Dim objFTPTimesheet As New frmFTPTimesheet
                        objFTPTimesheet.TimesheetID = wl_TmID
                        objFTPTimesheet.ShowDialog()
                        wp_FillFTP()
                        wp_CountAtt()
                    End If
                End If
            Else
                If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                    MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
                Else
                    If wl_TmID = 0 Then
                        MsgBox("Please select the Task!", MsgBoxStyle.Exclamation, "TimeTracker")
                    Else
                        ' The path is read only when DMSEnable is set, so the dialog opens only if
                        ' DMS is enabled and its path exists as a directory.
                        If DMSEnable Then
                            ls_dmsPath = DMSPath
                        End If
                        If Not Directory.Exists(ls_dmsPath) Then
                            MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Exclamation, "TimeTracker")
                            ' Exit Try leaves the Try block, so the cursor reset after End Try
                            ' still runs. The attachment menu handler exits the sub at this point
                            ' instead.
                            Exit Try
                        End If
                        Dim objAttachmentTimesheet As New frmAttachmentTimesheet
                        objAttachmentTimesheet.TimesheetID = wl_TmID
                        objAttachmentTimesheet.ShowDialog()
                        objAttachmentTimesheet.Dispose()
                        wp_FillAttachment()
                        wp_CountAtt()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Expense "

    ''' <summary>
    ''' The icon, its label and two menu items all share this handler, and all are gated by whether
    ''' tsmiExpenseDetail is enabled.
    ''' </summary>
    Private Sub pbExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbExpense.Click, lblimgExpense.Click, tsmiExpenseDetail.Click, tsmiQlExpDet.Click

        Cursor = Cursors.WaitCursor
        Try
            If tsmiExpenseDetail.Enabled = True Then
                Cursor = Cursors.WaitCursor
                ' Only one expense form is kept in objfrmExpense. A later click focuses the
                ' existing one instead of opening a second.
                If IsNothing(objfrmExpense) Then
                    objfrmExpense = New frmExpense
                    ' Opened as an MDI child of ow_Main and told it was started from the
                    ' timesheet.
                    objfrmExpense.MdiParent = ow_Main
                    objfrmExpense.LoadExpDetail = eLoadType.FromTimeSheet
                    objfrmExpense.Show()
                Else
                    objfrmExpense.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " OT Reason "

    ''' <summary>
    ''' OT reasons need a non-empty grid, an editable status and wl_OTID &gt; 0. The values passed
    ''' to the dialog are read from the current row by column name, not from wl_OTID.
    ''' </summary>
    Private Sub tsmiOTEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOTEdit.Click, btnEditOTRsn.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdOTReason.RowCount > 0 Then
                If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                    MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
                Else
                    If wl_OTID > 0 Then
                        epTimesheet.SetError(grdOTReason, "")
                        Dim objfrmOTReason As New frmOTReason
                        objfrmOTReason.TmID = wl_TmID
                        ' CLng and CDbl throw on empty or non-numeric cells, and a missing current
                        ' row throws too. The Catch turns either into a message box.
                        objfrmOTReason.OTID = CLng(grdOTReason.Item("ortID", grdOTReason.CurrentRow.Index).Value)
                        objfrmOTReason.OTReason = CLng(grdOTReason.Item("ortReason_usrcID", grdOTReason.CurrentRow.Index).Value)
                        objfrmOTReason.Description = CStr(grdOTReason.Item("ortDescription", grdOTReason.CurrentRow.Index).Value)
                        objfrmOTReason.HrsSpent = CDbl(grdOTReason.Item("ortHours", grdOTReason.CurrentRow.Index).Value)
                        ' The overtime and total hours come from form-level values, so the dialog
                        ' can check HrsSpent against them.
                        objfrmOTReason.OTHrs = wd_OThrs
                        objfrmOTReason.TotalHrsSpent = wd_TotsptHrs
                        objfrmOTReason.ShowDialog()
                    Else
                        epTimesheet.SetError(grdOTReason, "Please select the record to edit")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The row id comes from the grid's current row. The delete runs directly against
    ''' OTReasonTimesheet through clsDataStore.Access.
    ''' </summary>
    Private Sub tsmiOTDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOTDelete.Click, btnDeleteOTRsn.Click
        Cursor = Cursors.WaitCursor
        Dim ll_ortID As Long
        Dim ls_sql As String
        Try
            If grdOTReason.RowCount > 0 Then
                If wl_StatusID = StatusID.Submitted Or wl_StatusID = StatusID.Approved Then
                    MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
                Else
                    If wl_OTID > 0 Then
                        epTimesheet.SetError(grdOTReason, "")
                        ll_ortID = CLng(grdOTReason.Item("ortID", grdOTReason.CurrentRow.Index).Value)
                        ' ll_ortID is a Long, so only a number is put into the SQL text. For
                        ' example, ortID 42 gives "DELETE FROM OTReasonTimesheet WHERE ortID =
                        ' 42".
                        ls_sql = "DELETE FROM OTReasonTimesheet WHERE ortID = " & ll_ortID
                        clsDataStore.Access.DeleteStatement(ls_sql)
                    Else
                        epTimesheet.SetError(grdOTReason, "Please select the record to delete")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the OT reason menu at the right-click point, like the other panel grids.
    ''' </summary>
    Private Sub grdOTReason_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdOTReason.MouseDown
        Dim p As New Point
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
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

    ''' <summary>
    ''' Opens the OT reason menu below the button at the same offset the other panels use.
    ''' </summary>
    Private Sub btnMnuOTreason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuOTreason.Click
        Cursor = Cursors.WaitCursor
        Try
            cmsOTReason.Show(btnMnuOTreason, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
