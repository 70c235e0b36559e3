' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmLeaveDetails
    Inherits System.Windows.Forms.Form
    Public RequestLeave As Long
    Public RequestType As Long
    Public EmpID As Long
    Public EmpName As String
    Public LeaveName As String
End Class
