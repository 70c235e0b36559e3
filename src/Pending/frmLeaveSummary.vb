' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmLeaveSummary
    Inherits System.Windows.Forms.Form
    Public EmpID As Long
    Public EmpName As String
End Class
