' Lets the user pick one file and add notes, then appends them as a row to a DataTable the caller
' supplies. The caller must set AttachmentDetail before OK is pressed, because the OK handler
' writes straight into that shared table. With StaticID at 0 the OK button validates and then runs
' wp_Add; any other value runs wp_Edit instead. The table must have atmdFilePath, atmdFileName and
' atmdNotes columns and a Boolean IsDeleted column.
#Region " Imports "

Imports System.IO

#End Region

Public Class frmAttachmentTimesheetDetail
    Implements IMaster

#Region " Variables "
    ''' <summary>
    ''' Chooses between add and edit in btnOK_Click, and 0 means add.
    ''' </summary>
    Private wl_StaticID As Long
    ''' <summary>
    ''' Shared with the caller, so rows added here show up in the caller's table.
    ''' </summary>
    Private odt_AttDetail As DataTable

#End Region

#Region "Properties"

    Public Property StaticID() As Long
        Get
            Return wl_StaticID
        End Get
        Set(ByVal Value As Long)
            wl_StaticID = Value
        End Set
    End Property

    Public Property AttachmentDetail() As DataTable
        Get
            Return odt_AttDetail
        End Get
        Set(ByVal value As DataTable)
            odt_AttDetail = value
        End Set
    End Property


#End Region

#Region "Master Functions"

    ''' <summary>
    ''' Only a blank or whitespace-only path fails. On failure the error icon goes on the text box,
    ''' but focus moves to the browse button because the path is meant to come from the dialog. If
    ''' an exception is caught, the function falls through and returns False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim bln_isValid As Boolean

        Try
            bln_isValid = True

            If Trim(txtFileName.Text) = "" Then
                bln_isValid = False
                epATD.SetError(txtFileName, "Please browse the file to attach")
                btnOpenDialogBox.Focus()
            Else
                epATD.SetError(txtFileName, "")
            End If

            If bln_isValid Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        ' This runs before the Try, so a table that was never set throws into btnOK_Click's
        ' handler, and the form stays open.
        Dim wr_NewRow As DataRow = odt_AttDetail.NewRow
        Dim wrArr_Row() As DataRow = Nothing
        Dim ws_FileName As String


        Try
            'Validate for duplicate filename
            If (odt_AttDetail.Rows.Count > 0) Then
                ws_FileName = Path.GetFileName(txtFileName.Text)
                ' Stored names have single quotes doubled, and the Select filter wraps the name in
                ' quotes and doubles them again, so O'Brien.txt becomes 'O''''Brien.txt'. Only rows
                ' not marked deleted count, and names are compared without their folder.
                wrArr_Row = odt_AttDetail.Select("atmdFileName = '" & ws_FileName.Replace("'", "''''") & "' AND IsDeleted = FALSE")
                If wrArr_Row.Length > 0 Then
                    MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
                    ' wp_Add still returns normally here, so the OK handler closes the form after
                    ' this message.
                    Exit Sub
                End If
            End If

            'Get file name
            ws_FileName = Path.GetFileName(txtFileName.Text)

            'Add filepath
            If Trim(txtFileName.Text) = "" Then
                wr_NewRow("atmdFilePath") = ""
            Else
                ' The path and the notes are trimmed before quotes are doubled, but the file name
                ' is not trimmed. For example, "C:\a\O'B.txt" is stored as the path
                ' "C:\a\O''B.txt" and the name "O''B.txt".
                wr_NewRow("atmdFilePath") = Trim(txtFileName.Text.Replace("'", "''"))
            End If

            'Add filename
            If Trim(ws_FileName) = "" Then
                wr_NewRow("atmdFileName") = ""
            Else
                wr_NewRow("atmdFileName") = ws_FileName.Replace("'", "''")
            End If

            'Add notes
            If Trim(txtNotes.Text) = "" Then
                wr_NewRow("atmdNotes") = ""
            Else
                wr_NewRow("atmdNotes") = Trim(txtNotes.Text.Replace("'", "''"))
            End If

            ' The row is only added here after every column is set, so a failure partway through
            ' leaves the table unchanged.
            odt_AttDetail.Rows.Add(wr_NewRow)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
            wr_NewRow = Nothing
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

#End Region

#Region "Control Events"

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The form closes only after validation passes, and only if no exception escapes
            ' wp_Add or wp_Edit.
            If wf_Isvalid() Then
                If wl_StaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If

                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Button Events"

    Private Sub btnOpenDialogBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using loFileDialog As OpenFileDialog = New OpenFileDialog()
                loFileDialog.Filter = "All files(*.*)|*.*"
                loFileDialog.ShowDialog()
                ' FileName stays empty when the dialog is cancelled, so a path chosen earlier is
                ' kept.
                If Not loFileDialog.FileName = "" Then
                    txtFileName.Text = loFileDialog.FileName.ToString()
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        ' This runs even after an error, because the Catch swallows it and the cursor is then
        ' reset.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' The renderer is assigned after InitializeComponent, because tsTimesheetAttDetail only
        ' exists once the designer code has run.
        tsTimesheetAttDetail.Renderer = New ClsToolbarRenderer
    End Sub

#End Region

End Class
