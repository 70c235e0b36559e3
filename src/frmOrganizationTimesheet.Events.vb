' Connects the timesheet form's menu buttons and grid mouse clicks to context menus and to the
' viewers for attachments, links and FTP files. Each handler shows the wait cursor and does its
' work inside Try. Any exception is reported in a message box and swallowed, so the arrow cursor
' is restored afterwards even on error. Viewing an attachment needs wl_AttID, which is set earlier
' by a cell click in the attachment grid, and the FTP and link viewers read the grid's current
' row.
Imports System.Data.SqlClient


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Office.Interop


Partial Public Class frmOrganizationTimesheet


#Region "Form Level Declarations"

    ''Date Views
    Dim odt_LeaveDate As New DataTable 'Datatable to hold Leave information
    Dim odt_alltable As New DataTable 'Datatable to hold all table information
    Dim odt_retriveheader As New DataTable 'Datatable to hold header information
    Dim odt_Holiday As New DataTable

#End Region

#Region "Form Level Functions"


    ''' <summary>
    ''' Gives the toolbar and the attachment, FTP, link and view-details context menus the same
    ''' custom renderer. This has to follow InitializeComponent, because that call creates those
    ''' controls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        tsOrgTimesheet.Renderer = New ClsToolbarRenderer
        cmsAttachment.Renderer = New ClsToolbarRenderer
        cmsFTP.Renderer = New ClsToolbarRenderer
        cmsLink.Renderer = New ClsToolbarRenderer
        cmsViewDetails.Renderer = New ClsToolbarRenderer

    End Sub

    ''' <summary>
    ''' Closes the form and shows any exception raised while closing in a message box, instead of
    ''' letting it escape the event.
    ''' </summary>
    Private Sub btnRMClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)                 ' Close Button.
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub tsmiAttachmentView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentView.Click
        Cursor = Cursors.WaitCursor
        Try
            ' An empty grid does nothing. Otherwise wl_AttID, which grdAttachment_CellClick copies
            ' from the clicked row's atmID, must be positive before the file is opened. The error
            ' provider flags the grid while no row has been picked.
            If grdAttachment.RowCount > 0 Then
                If wl_AttID > 0 Then
                    ' Empty error text removes any warning icon left on the grid by an earlier
                    ' attempt.
                    eptimesheet.SetError(grdAttachment, "")
                    Call wp_ViewAttFile()
                Else
                    eptimesheet.SetError(grdAttachment, "Please select the attachment to view")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnMnuAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuAttachment.Click
        Cursor = Cursors.WaitCursor
        Try
            ' The menu opens 10 pixels right of and 15 below the button's top-left corner, the
            ' same offset the link, FTP and overtime-reason buttons use.
            cmsAttachment.Show(btnMnuAttachment, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grdAttachment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim lo_Point As New Point
        Cursor = Cursors.WaitCursor
        Try
            ' Only the right button opens the menu. e.X and e.Y are already relative to the grid,
            ' so passing them as the position puts the menu under the pointer.
            If e.Button = Windows.Forms.MouseButtons.Right Then

                lo_Point.X = e.X
                lo_Point.Y = e.Y
                cmsAttachment.Show(grdAttachment, lo_Point)
                lo_Point = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnMnuLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuLink.Click
        Cursor = Cursors.WaitCursor
        Try
            cmsLink.Show(btnMnuLink, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grdLink_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdLink.MouseDown
        Dim lo_Point As New Point
        Cursor = Cursors.WaitCursor
        Try
            ' Same right-click pattern as the attachment grid, opening the link menu at the
            ' pointer.
            If e.Button = Windows.Forms.MouseButtons.Right Then


                lo_Point.X = e.X
                lo_Point.Y = e.Y

                cmsLink.Show(grdLink, lo_Point)
                lo_Point = Nothing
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

    Private Sub grdFTP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim lo_Point As New System.Drawing.Point
        Cursor = Cursors.WaitCursor
        Try
            ' Right-click opens the FTP menu at the pointer; left clicks fall through to
            ' grdFTP_CellClick.
            If e.Button = Windows.Forms.MouseButtons.Right Then

                lo_Point.X = e.X
                lo_Point.Y = e.Y

                cmsFTP.Show(grdFTP, lo_Point)
                lo_Point = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFTPView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFTPView.Click
        Cursor = Cursors.WaitCursor
        Try
            ' wp_ViewFTP decides from wl_TmID and the current row's ftmID whether to open a local
            ' path or fetch the file from the FTP server.
            If grdFTP.RowCount > 0 Then

                Call wp_ViewFTP()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub


    Private Sub tsmiLinkView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLinkView.Click
        Cursor = Cursors.WaitCursor
        Try
            ' wp_ViewLinkFile opens the path stored in the current row, so this menu item and
            ' btnView_Click give the same result.
            If grdLink.Rows.Count > 0 Then
                wp_ViewLinkFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnMnuOTreason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuOTreason.Click
        Cursor = Cursors.WaitCursor
        Try
            cmsOTReason.Show(btnMnuOTreason, 10, 15)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grdOTReason_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdOTReason.MouseDown
        Dim lo_Point As New System.Drawing.Point
        Cursor = Cursors.WaitCursor
        Try
            ' Right-click on the overtime reason grid opens its menu at the pointer.
            If e.Button = Windows.Forms.MouseButtons.Right Then


                lo_Point.X = e.X
                lo_Point.Y = e.Y
                cmsOTReason.Show(grdOTReason, lo_Point)
                lo_Point = Nothing

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
