#Region "Start of Program Comments"
'Program name : frmOrganizationTimesheet
'Purpose      : Create New Time sheets & make change in Available Time Sheet

#End Region
Option Explicit On
Option Strict On
Imports System.Math
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only explicit disposal (disposing True) releases the component container, and only
            ' if one was created; a finalizer call skips it because managed objects may already be
            ' finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block ensures the base Form disposal, which releases the window handle
            ' and child controls, still runs even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, Handles clauses elsewhere in the class
    ''' attach to whatever instance the field holds, so assigning a new control to a field moves its
    ''' event handlers to that control.
    ''' </summary>
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblStatusRejected As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusApproved As System.Windows.Forms.Label
    Friend WithEvents picLock As System.Windows.Forms.PictureBox
    Friend WithEvents btnPreMonth As System.Windows.Forms.Button
    Friend WithEvents btnNxtMnth As System.Windows.Forms.Button
    Friend WithEvents ttOrgTimesheet As System.Windows.Forms.ToolTip
    Friend WithEvents cmsViewDetails As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiViewDetails As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' An ErrorProvider shows an icon beside a control with a message set per control, so
    ''' validation feedback can appear without a message box.
    ''' </summary>
    Friend WithEvents eptimesheet As System.Windows.Forms.ErrorProvider
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Each context menu below groups its own View, Add and Delete items. The Friend access lets
    ''' other code in the same assembly reach them as well as this form.
    ''' </summary>
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLinkView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsFTP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFTPView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
    Friend WithEvents btnMnuLink As System.Windows.Forms.Button
    Friend WithEvents btnMnuFTP As System.Windows.Forms.Button
    Friend WithEvents pbLeave As System.Windows.Forms.PictureBox
    Friend WithEvents pbExpense As System.Windows.Forms.PictureBox
    Friend WithEvents pbAttachment As System.Windows.Forms.PictureBox
    Friend WithEvents btnMnuOTreason As System.Windows.Forms.Button
    Friend WithEvents cmsOTReason As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiOTEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOTDelete As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These DataTables are only declared here and hold Nothing until something assigns them, so
    ''' any code that reads them must run after they are filled.
    ''' </summary>
    Private odt_DayTable As DataTable
    Private odt_ProSummary As DataTable
    Private odt_TaskSummary As DataTable
    ''' <summary>
    ''' Every Long identifier and counter below starts at 0, so 0 is what they hold until they are
    ''' set.
    ''' </summary>
    Private wl_EmpID As Long
    Private wl_AttID As Long
    Private wl_FtmID As Long
    Private wl_ProID As Long
    Private wl_ReqLeave As Long
    Private wl_TmID As Long
    Private wl_StatusID As Long
    Private wl_stmID As Long
    Private wl_SEID As Long
    Private wl_ExpStsID As Long
    Private wl_HllID As Long
    Private wl_LvType As Long
    Private wl_LvID As Long
    Private wl_StaticID As Long
    Private wl_TmdID As Long
    Private wl_NoOfDays As Long
    ''' <summary>
    ''' These hour totals are Doubles so they can hold fractional hours, for example 7.5, and they
    ''' start at 0.0.
    ''' </summary>
    Private wd_TotNoOfhrs As Double
    Private wb_FTP_Enable As Boolean
    Private wd_OThrs As Double
    Private wd_BaseHrs As Double
    ''' <summary>
    ''' This holds a scheduler appointment from the Infragistics library and is Nothing until
    ''' assigned.
    ''' </summary>
    Private OAppointment As Infragistics.Win.UltraWinSchedule.Appointment
    ''' <summary>
    ''' These three flags start False.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' The year and count are Long while the month is Integer, so mixing them in arithmetic widens
    ''' the result to Long.
    ''' </summary>
    Private wl_Year As Long
    Private wl_Count As Long
    Private wi_Month As Integer

End Class
