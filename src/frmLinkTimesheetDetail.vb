Imports System.IO

''' <summary>
''' Dialog that adds one link of an entry to the table the caller passes in LinkDetail; that table
''' is changed in place and saved with the entry.
''' </summary>
Public Class frmLinkTimesheetDetail
    Implements IMaster

#Region " Variables "
    ''' <summary>
    ''' Only a StaticID of 0 lets OK add a row. Any other value just closes the form after
    ''' validation.
    ''' </summary>
    Private wl_StaticID As Long
    ''' <summary>
    ''' The caller's table is changed in place. Nothing is written to the database by this form.
    ''' </summary>
    Private odt_LinkDetail As DataTable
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

    Public Property LinkDetail() As DataTable
        Get
            Return odt_LinkDetail
        End Get
        Set(ByVal value As DataTable)
            odt_LinkDetail = value
        End Set
    End Property

#End Region

#Region "Master Functions"

    ''' <summary>
    ''' Only a file path is required; notes may be empty. On failure, focus moves to the browse
    ''' button, since the file name comes from the dialog.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                epLTD.SetError(txtFileName, "Please browse the file to link")
                btnOpenDialogBox.Focus()
            Else
                epLTD.SetError(txtFileName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim wr_NewRow As DataRow
        Try
            ' The same file linked twice to the entry is refused; removed links don't count.
            If odt_LinkDetail.Select("ltmdFilePath = '" & Trim(txtFileName.Text).Replace("'", "''") & "' AND IsDeleted = FALSE").Length > 0 Then
                MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ' The new row takes its columns from the caller's table. The duplicate check above
            ' needs that table to have ltmdFilePath and IsDeleted columns.
            wr_NewRow = odt_LinkDetail.NewRow
            wr_NewRow("ltmdFilePath") = Trim(txtFileName.Text)
            ' Only the bare file name is kept here, so C:\Docs\plan.xls is stored as plan.xls
            ' while ltmdFilePath keeps the full path.
            wr_NewRow("ltmdFileName") = Path.GetFileName(Trim(txtFileName.Text))
            wr_NewRow("ltmdNotes") = Trim(txtNotes.Text)
            ' Rows.Add puts the link into the caller's table, where the entry's own save picks it
            ' up.
            odt_LinkDetail.Rows.Add(wr_NewRow)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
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
            If wf_Isvalid() Then
                ' wp_Add shows its own message and returns on a duplicate. Once the path is valid,
                ' the form closes either way.
                If wl_StaticID = 0 Then wp_Add()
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

    Private Sub btnOpenDialogBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click
        ' The wait cursor is reset after the Try, so it is restored even when the dialog throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim loFileDialog As OpenFileDialog = New OpenFileDialog()
            loFileDialog.Filter = "All files(*.*)|*.*"
            loFileDialog.ShowDialog()
            ' A cancelled dialog returns an empty FileName, so the text box keeps any path chosen
            ' earlier.
            If loFileDialog.FileName <> "" Then
                txtFileName.Text = loFileDialog.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        tsTimesheetLinkDetail.Renderer = New ClsToolbarRenderer
    End Sub

End Class
