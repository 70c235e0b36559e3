' A dialog that lets the user pick a file, add notes, and append a row describing that file to a
' DataTable the caller supplies through ExpenseFTP. Save validates first, then adds a row when
' StaticID is zero and otherwise goes to wp_Edit. wf_GetFileSize hands the file's kilobyte size to
' wp_Add through the shared wd_Size field. The table must be set before saving.
Imports System.IO
Public Class frmFTPExpense
    Implements IMaster

#Region "Declarations"
    ''' <summary>
    ''' Kilobytes rounded to two places; written by wf_GetFileSize and read straight after by
    ''' wp_Add.
    ''' </summary>
    Dim wd_Size As Double
    ''' <summary>
    ''' Zero makes Save take the add path; any other value takes wp_Edit.
    ''' </summary>
    Private wl_StaticID As Long
    Private odt_ExpFTP As DataTable
    Public Property StaticID() As Long
        Get
            Return wl_StaticID
        End Get
        Set(ByVal Value As Long)
            wl_StaticID = Value
        End Set
    End Property
    ''' <summary>
    ''' Rows are appended to this table, so it needs the columns fexFilePath, fexFileName, fexNotes
    ''' and fexFilesize.
    ''' </summary>
    Public Property ExpenseFTP() As DataTable
        Get
            Return odt_ExpFTP
        End Get
        Set(ByVal Value As DataTable)
            odt_ExpFTP = Value
        End Set
    End Property
#End Region

#Region "Master Functions"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            ' A blank or whitespace-only path fails, marks the text box and moves focus to the
            ' browse button.
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                epFTPExpense.SetError(txtFileName, "Please browse the file")
                btnOpenDialogBox.Focus()
            Else
                epFTPExpense.SetError(txtFileName, "")
            End If
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim loRow As DataRow
        Dim ls_TextFilePath As String
        Dim ls_TextFileName As String
        ' This runs outside the Try, so an unset table throws to btnSave_Click's handler.
        loRow = odt_ExpFTP.NewRow()
        Try
            ls_TextFilePath = txtFileName.Text
            ls_TextFileName = Path.GetFileName(ls_TextFilePath)
            ' Only the side effect on wd_Size is used; a missing file throws here, so no row is
            ' added and the form stays open.
            wf_GetFileSize(txtFileName.Text)

            loRow("fexFilePath") = Trim(txtFileName.Text)
            loRow("fexFileName") = ls_TextFileName
            loRow("fexNotes") = Trim(txtNotes.Text)
            loRow("fexFilesize") = wd_Size
            odt_ExpFTP.Rows.Add(loRow)
            ' The form closes only after the row is added.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            loRow = Nothing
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

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                If wl_StaticID = 0 Then
                    wp_Add()

                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnOpenDialogBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim loOpen As OpenFileDialog = New OpenFileDialog()
            loOpen.Filter = "All files(*.*)|*.*"
            loOpen.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so the previous path is kept.
            If loOpen.FileName <> "" Then
                txtFileName.Text = loOpen.FileName.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Function wf_GetFileSize(ByVal MyFilePath As String) As Long
        Dim vs_FileSize As Double
        Dim MyFile As FileInfo = New FileInfo(MyFilePath)
        vs_FileSize = MyFile.Length
        ' For example, 1536 bytes gives 1.5 and 1000 bytes gives 0.98.
        wd_Size = Math.Round(vs_FileSize / 1024, 2)
        Return CLng(vs_FileSize)
    End Function

    Sub New()
        InitializeComponent()
        ' The toolbar is drawn by the custom renderer.
        tsExpenseFTP.Renderer = New ClsToolbarRenderer
    End Sub

End Class
