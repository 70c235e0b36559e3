' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmOTReason
    Inherits System.Windows.Forms.Form
    Public TmID As Long
    Public OTID As Long
    Public OTReason As Long
    Public Description As String
    Public HrsSpent As Double
    Public OTHrs As Double
    Public TotalHrsSpent As Double
End Class
