' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmParameter
    Inherits System.Windows.Forms.Form
    Public cboType As New ComboBox
    Public txtParaName As New TextBox
End Class
