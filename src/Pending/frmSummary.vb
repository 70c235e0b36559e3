' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmSummary
    Inherits System.Windows.Forms.Form
    Public MeText As String
    Public stmFromDate As String
    Public stmToDate As String
    Public EmpName As String
    Public EmpID As Long
    Public StmID As Long
    Friend LoadSummary As eSummary
End Class
