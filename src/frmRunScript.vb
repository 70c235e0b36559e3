''' <summary>
''' Runs a SQL script file against the program's database in one transaction, batch by batch
''' (batches end at a line holding only GO), and reports the rows it changed or the error.
''' </summary>
Public Class frmRunScript

    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub wp_Open()
        Try
            Dim lo_Open As New OpenFileDialog
            lo_Open.Filter = "SQL Script (*.sql)|*.sql|All Files (*.*)|*.*"
            If lo_Open.ShowDialog() = DialogResult.OK Then
                ' The whole file is read into the text box, and Run executes that text, including
                ' any edits made to it after opening.
                txtScript.Text = IO.File.ReadAllText(lo_Open.FileName)
                lblFile.Text = lo_Open.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Run()
        ' The transaction is created before the Try, so the Catch can still roll it back.
        Dim lo_Transaction As New clsDataStore.Access.Transaction
        Dim ll_Rows As Long
        Try
            ' An empty script leaves before any transaction is begun; the Finally still restores
            ' the cursor.
            If txtScript.Text.Trim() = "" Then
                MsgBox("Please open a script file.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            lo_Transaction.BeginTransaction()
            ' Multiline makes ^ and $ match at each line, so GO splits only when it is alone on
            ' its line, in any letter case and with optional whitespace. For example, "A", GO, "B"
            ' becomes "A" and "B", and a GO inside a statement does not split.
            For Each ls_Batch As String In System.Text.RegularExpressions.Regex.Split(txtScript.Text, "^\s*GO\s*$", System.Text.RegularExpressions.RegexOptions.Multiline Or System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' Pieces that are empty or only whitespace, such as the one after a final GO, are
                ' skipped. The counts returned by wf_Execute are added together.
                If ls_Batch.Trim() <> "" Then ll_Rows += lo_Transaction.wf_Execute(ls_Batch)
            Next
            ' The commit happens only after every batch has run, so the count shown covers the
            ' whole script.
            lo_Transaction.CommitTransaction()
            MsgBox("Script executed successfully." & vbCrLf & ll_Rows & " row(s) affected.", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' A failure in any batch rolls back the batches that already ran in this transaction
            ' as well.
            lo_Transaction.RollbackTransaction()
            MsgBox("Script failed, nothing was changed." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        wp_Open()
    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        wp_Run()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRunScript_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This clears the form reference held in ObjectForm once this instance has closed.
        ObjectForm.go_frmRunScript = Nothing
    End Sub

End Class
