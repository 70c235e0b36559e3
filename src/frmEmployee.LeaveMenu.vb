' Wires the leave context menu (cmsLeave) to two triggers, the leave menu button and a right-click
' on the leave grid, and lets a close button hide the search panel. Each handler sets a wait
' cursor, does its work inside a Try, shows any exception in a critical message box and then
' restores the arrow cursor.
#Region "Imports"
Imports System
Imports System.Data.SqlClient
Imports TimeTracker.clsSharedFunctions
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office.Interop
#End Region

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Leave"
    Private Sub btnMnuLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuLeave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The menu opens 10 pixels right of and 15 pixels below the button's top-left corner.
            cmsLeave.Show(btnMnuLeave, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The Catch swallows the exception, so this reset runs even after an error message.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grdLeave_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdLeave.MouseDown
        Dim oPosition As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the right button opens the menu; left clicks keep the grid's normal selection
            ' behaviour.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                oPosition.X = e.X
                oPosition.Y = e.Y
                ' e.X and e.Y are relative to the grid, so the menu opens at the pointer.
                cmsLeave.Show(grdLeave, oPosition)
                oPosition = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    Private Sub btnSearchClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
