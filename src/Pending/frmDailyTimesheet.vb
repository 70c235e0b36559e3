' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmDailyTimesheet
    Inherits System.Windows.Forms.Form
    Public FromDate As String
    Public ToDate As String
    Public EmpName As String
    Public DisplayDate As String
    Public EmpID As Long
End Class
