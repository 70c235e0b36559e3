''' <summary>
''' Shows what the program is licensed as and registers a licence key through the licence library;
''' a key it refuses changes nothing.
''' </summary>
Public Class frmRegister

    Public Sub New()
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent because TlStrip is only created by
        ' that call.
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label is filled only when the form loads, so it does not change when a key is
        ' registered while the form is open.
        lblRegisteredTo.Text = Product_Name & " " & Product_Edition & " - " & Product_LicenseType
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try
            ' A blank or whitespace-only key is refused here, and the licence library is never
            ' called for it; Activate receives the trimmed text.
            If txtKey.Text.Trim() = "" Then
                MsgBox("Please enter the licence key.", MsgBoxStyle.Exclamation, "TimeTracker")
            ElseIf og_License.Activate(txtKey.Text.Trim()) Then
                ' gp_SetLicenseObject runs only when Activate returns True, so a refused key or an
                ' exception leaves it uncalled.
                gp_SetLicenseObject()
                MsgBox("Licence key registered." & vbCrLf & "You need to restart your application before the licence takes effect.", MsgBoxStyle.Information, "TimeTracker")
            Else
                MsgBox("The licence key is not valid.", MsgBoxStyle.Critical, "TimeTracker")
            End If
        Catch ex As Exception
            ' Any exception from Activate or gp_SetLicenseObject is shown here and not passed up,
            ' so the form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
