''' <summary>
''' A form that encrypts the text in txtEncrypt with ClsEncryptDecrypt.Encrypt, shows the result in
''' txtCopy and copies it to the clipboard on request. Its FormClosed handler clears
''' ObjectForm.go_frmEncrypt, and each handler shows any exception in a message box rather than
''' passing it on.
''' </summary>
Public Class frmEncrypt

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            'Close
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The renderer can only be assigned after InitializeComponent, because TlStrip is created
    ''' there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' set renderer for toolstrip
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub
    'encrypt
    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        Try
            ' Each click replaces txtCopy with a new result rather than appending to it.
            txtCopy.Text = ClsEncryptDecrypt.Encrypt(txtEncrypt.Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "TimeTracker")
        End Try
    End Sub
    'copy
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            Clipboard.Clear()
            ' If txtCopy is empty, SetText throws and a message box appears, but the clipboard has
            ' already been cleared.
            Clipboard.SetText(txtCopy.Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' This runs however the form closes, not only through btnClose.
    ''' </summary>
    Private Sub frmEncrypt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' release the form reference
            ObjectForm.go_frmEncrypt = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "TimeTracker")
        End Try
    End Sub
End Class
