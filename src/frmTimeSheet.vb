' Sets up the timesheet form's disposal and declares several designer controls: picture boxes, an
' overtime-reason button with its context menu, and a total label. It also holds private state for
' the form, including add, modify and delete flags, DataTables, Long IDs, Double hour totals, a
' back date and year and month values. The eLoadType enum names where the form takes its day from,
' and pairs of its members share one value.
Imports TimeTracker.MdiMain
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinSchedule
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Regions_Windows Defined Code"
    'Form Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when Dispose(True) is called explicitly; on the finalizer
        ' path (disposing False) managed objects may already be gone, so they are skipped.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True and comes after the components, so
        ' the form's own resources are released last.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pbAttachment As PictureBox
    Friend WithEvents pbExpense As PictureBox
    Friend WithEvents pbLeave As PictureBox
    Friend WithEvents btnMnuOTreason As Button
    Friend WithEvents cmsOTReason As ContextMenuStrip
    Friend WithEvents tsmiOTEdit As ToolStripMenuItem
    Friend WithEvents tsmiOTDelete As ToolStripMenuItem
    Friend WithEvents lblTimeSheetTotal As Label
#End Region

    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    Private odt_DayTable As DataTable
    Private odt_ProSummary As DataTable
    Private odt_TaskSummary As DataTable
    Private odt_TskLink As DataTable
    Private odt_TskAttachment As DataTable
    Private odt_FTP As DataTable
    Private odt_LinkTms As DataTable
    Private wl_StaticID As Long
    Private OAppointment As Infragistics.Win.UltraWinSchedule.Appointment
    Private wl_TmID As Long
    Private wl_LinkID As Long
    Private wl_AttID As Long
    Private wl_TmdID As Long
    Private wl_StatusID As Long
    Private wl_ReqLeave As Long
    Private wl_HllID As Long
    Private wl_StmID As Long
    Private wl_SEID As Long
    Private wl_OTID As Long
    Private wl_ExpStsID As Long
    Private wl_FtmID As Long
    Private wl_LvID As Long
    Private wl_Index As Long
    Private wl_subTmsID As Long
    Private wd_BaseHrs As Double
    Private wd_TotNoOfhrs As Double
    Private wd_NoofHrs As Double
    Private wd_OThrs As Double
    Private wd_TotsptHrs As Double
    Private wl_NoOfDays As Long
    Private wdt_BackDate As Date
    Private ws_ForogotTmsDate As String
    Private wb_FTP_Enable As Boolean
    Private wb_CanEdit As Boolean
    Private wb_OpenForm As Boolean
    Private wl_Year As Long
    Private wi_Month As Integer
    Private wl_ModID As Long

    ''' <summary>
    ''' Where the form takes its day from. FromTimeSheet is also handed to frmExpense as its module
    ''' (My expense). Load and wp_RetrieveToday take the same day: InTimeSheet pairs with MonthView
    ''' (the form's own calendar), FromMonthView with MonthLoad (frmMonthView's selection).
    ''' </summary>
    Friend Enum eLoadType
        ''' <summary>
        ''' This value is taken from eModules.My_Expense_Detail, so it follows that member if it
        ''' changes; if that member equals 1 or 2, FromTimeSheet becomes an alias of another member
        ''' here.
        ''' </summary>
        FromTimeSheet = eModules.My_Expense_Detail
        InTimeSheet = 1
        ''' <summary>
        ''' MonthView is assigned InTimeSheet, so both equal 1 and a Select Case or equality check
        ''' cannot tell them apart.
        ''' </summary>
        MonthView = InTimeSheet
        FromMonthView = 2
        ''' <summary>
        ''' MonthLoad likewise equals FromMonthView (2), so the two names are interchangeable at run
        ''' time.
        ''' </summary>
        MonthLoad = FromMonthView
    End Enum

End Class
