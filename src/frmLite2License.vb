''' <summary>
''' The system administrator's conversion of the Lite edition to a licensed one: the registration
''' of a licence key, as frmRegister does it.
''' </summary>
Public Class frmLite2License
    Inherits frmRegister

    Public Sub New()
        MyBase.New()
        Me.Text = "Lite to License"
    End Sub

    Private Sub frmLite2License_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ObjectForm.objfrmLite2License = Nothing
    End Sub

End Class
