' Windows Forms form class, split across partial files, that also implements ITransaction. This
' part releases the designer's component container on disposal, declares the form's controls as
' event-bound fields, and declares the form's state fields. That state is made up of DataTables,
' Long identifiers, hour totals held as Double, and Boolean flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A disposing value of True means Dispose was called explicitly, so managed components are
        ' released; a finalizer call passes False and skips them. The Nothing check covers forms
        ' whose designer never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach through Handles clauses, and
    ''' Friend opens the controls to the whole assembly; each stays Nothing until assigned.
    ''' </summary>
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusApproved As System.Windows.Forms.Label
    Friend WithEvents picLock As System.Windows.Forms.PictureBox
    Friend WithEvents btnPreMonth As System.Windows.Forms.Button
    Friend WithEvents btnNxtMnth As System.Windows.Forms.Button
    Friend WithEvents ttAdTimesheet As System.Windows.Forms.ToolTip
    Friend WithEvents cmsViewDetails As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiViewDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eptimesheet As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuLink As System.Windows.Forms.Button
    Friend WithEvents cmsFTP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFTPView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLinkView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuFTP As System.Windows.Forms.Button
    Friend WithEvents pbLeave As System.Windows.Forms.PictureBox
    Friend WithEvents pbExpense As System.Windows.Forms.PictureBox
    Friend WithEvents pbAttachment As System.Windows.Forms.PictureBox
    Friend WithEvents btnMnuOTreason As System.Windows.Forms.Button
    Friend WithEvents cmsOTReason As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiOTEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOTDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel

#Region "Local Variable"
    ''' <summary>
    ''' These DataTables stay Nothing until assigned, so any read before that must check for Nothing
    ''' first.
    ''' </summary>
    Private odt_DayTable As DataTable
    Private odt_ProSummary As DataTable
    Private odt_TaskSummary As DataTable
    ''' <summary>
    ''' Long fields start at 0, so a zero identifier cannot be told apart from one that was never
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
    ''' Hour totals start at 0.0 until computed.
    ''' </summary>
    Private wd_TotNoOfhrs As Double
    ''' <summary>
    ''' Boolean flags start as False.
    ''' </summary>
    Private wb_FTP_Enable As Boolean
    Private wb_Load As Boolean
    Private wd_OThrs As Double
    Private wd_BaseHrs As Double
    ''' <summary>
    ''' Holds one Infragistics UltraWinSchedule Appointment reference, Nothing until set.
    ''' </summary>
    Private OAppointment As Infragistics.Win.UltraWinSchedule.Appointment
    Private wb_Export As Boolean
    ''' <summary>
    ''' The year is kept as Long and the month as Integer, so they need conversion when mixed in
    ''' date arithmetic.
    ''' </summary>
    Private wl_Year As Long
    Private wl_Count As Long
    Private wi_Month As Integer
#End Region
End Class
