' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmSubTmsSummary
    Inherits System.Windows.Forms.Form
    Public FromDate As String
    Public ToDate As String
End Class
