' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmTimeDetails
    Private Sub wp_Add() Implements ITransaction.wp_Add
    End Sub
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
    End Sub
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function
    Public StaticID As Long
    Public odt_TimeDetails As DataTable
    Public o_Dayview As Infragistics.Win.UltraWinSchedule.UltraDayView
    Public wl_EmployeeID As Long
    Public OTHrs As Double
    Public TmDetailID As Long
    Public RreadOnly As Boolean
    Public HolidayID As Long
    Public ReqLeaveID As Long
    Public LeaveID As Long
    Public HalfDay As Long
    Public odt_ProSum As DataTable
    Public odt_TaskSum As DataTable
    Public odt_OTTmp As DataTable
    Public ForGotTmsDate As String
    Private wb_ReadOnly As Boolean
    Private wb_OpAtt As Boolean
    Private wb_FwdCapture As Object
    Private wl_LnkStcID As Long
    Private odt_OTTemp As DataTable
    Private Sub wp_SetControlEdition()
    End Sub
    Private Sub wp_RetOTDetails()
    End Sub
End Class
