' Builds the main window and opens two tool windows from its menu, each as a child of the MDI
' parent ow_Main. Each handler reuses the window held in go_frmRunScript or go_frmEncrypt: a click
' creates and shows the form while that variable is Nothing, and otherwise focuses and maximizes
' the existing one. Both show a wait cursor while working and report any exception in a message
' box.
Imports System.IO.Compression
Imports System.Math
Imports System.Management

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

    Private odt_Popup As New DataTable

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates the form's controls, so it has to run before anything else
    ''' touches them.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    Private Sub tsmiRunScript_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRunScript.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            ' A new form is created only while the variable is Nothing; otherwise the existing
            ' instance is brought forward instead of opening a second one.
            If IsNothing(go_frmRunScript) Then
                go_frmRunScript = New frmRunScript
                go_frmRunScript.MdiParent = ow_Main
                go_frmRunScript.Show()

            Else
                go_frmRunScript.Focus()
                go_frmRunScript.WindowState = FormWindowState.Maximized
            End If
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        ' This sits after the Try block, so the arrow cursor comes back even when the Catch has
        ' shown an error.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiEncrypt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiEncrypt.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If IsNothing(go_frmEncrypt) Then
                go_frmEncrypt = New frmEncrypt
                go_frmEncrypt.MdiParent = ow_Main
                go_frmEncrypt.Show()
            Else
                go_frmEncrypt.Focus()
                go_frmEncrypt.WindowState = FormWindowState.Maximized
            End If
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
