''' <summary>
''' Dialog that lets the user pick a file and enter notes, then appends a row describing that
''' attachment to a DataTable the caller supplies through ExpenseAttachment. Save validates the
''' path, then adds a row when StaticID is zero and calls the edit routine otherwise. The caller
''' must set ExpenseAttachment before Save, because the add routine builds its row from that table.
''' A file name already present among rows not marked deleted is refused.
''' </summary>
Public Class frmAttachmentExpense
    Implements IMaster

    ''' <summary>
    ''' Zero selects the add path on Save; any other value selects edit.
    ''' </summary>
    Private wl_StaticID As Long
    ''' <summary>
    ''' Holds the caller's table reference, so rows added here remain in the caller's table after
    ''' the form closes.
    ''' </summary>
    Private odt_ExpAtt As DataTable

    Public Property StaticID() As Long
        Get
            Return Me.wl_StaticID
        End Get
        Set(ByVal Value As Long)
            Me.wl_StaticID = Value
        End Set
    End Property

    Public Property ExpenseAttachment() As DataTable
        Get
            Return Me.odt_ExpAtt
        End Get
        Set(ByVal Value As DataTable)
            Me.odt_ExpAtt = Value
        End Set
    End Property


    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

        Try
            ' Only the path is checked: blank or whitespace-only text sets an error on the text
            ' box and moves focus to the browse button, otherwise any earlier error is cleared.
            wf_Isvalid = True
            'checking filename
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                epExpAtt.SetError(txtFileName, "Please browse the file to attach")
                btnOpenDialogBox.Focus()
            Else
                epExpAtt.SetError(txtFileName, "")
            End If

            If wf_Isvalid = True Then
                Return True
            Else
                Exit Function
            End If


        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        ' NewRow runs outside the Try, so a table that was never set throws to btnSave_Click's
        ' handler instead of the local one.
        Dim odr_Row As DataRow = Me.odt_ExpAtt.NewRow


        Try

            'checking the already added file
            Dim oFileName As String
            Dim oDr() As DataRow

            ' An empty table cannot hold a duplicate, so the search is skipped.
            If Me.odt_ExpAtt.Rows.Count > 0 Then
                oFileName = System.IO.Path.GetFileName(txtFileName.Text)
                ' Quotes are doubled for the filter literal, e.g. O'Neil.pdf becomes
                ' 'O''Neil.pdf'. Only the bare name is compared, so the same name from another
                ' folder also counts as a duplicate.
                oDr = odt_ExpAtt.Select("aexFileName = '" & oFileName.Replace("'", "''") & "' AND IsDeleted = FALSE")
                If oDr.Length > 0 Then
                    MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            End If

            oFileName = System.IO.Path.GetFileName(txtFileName.Text)

            odr_Row("aexFilePath") = Trim(txtFileName.Text)
            odr_Row("aexFileName") = oFileName
            odr_Row("aexNotes") = Trim(txtNotes.Text)
            Me.odt_ExpAtt.Rows.Add(odr_Row)
            ' The row is already in the caller's table when the form closes.
            Close()

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            odr_Row = Nothing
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


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If wf_Isvalid() Then
                If wl_StaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Close()
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnOpenDialogBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ofdBrowse As New OpenFileDialog
            ofdBrowse.Filter = "All files(*.*)|*.*"
            ofdBrowse.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so the existing path is kept.
            If ofdBrowse.FileName <> "" Then
                txtFileName.Text = ofdBrowse.FileName.ToString
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Runs even after an error because the Try catches every exception.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmAttachmentExpense_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' to set toolstrip background
        Me.tsExpenseAttachment.Renderer = New ClsToolbarRenderer

    End Sub
End Class
