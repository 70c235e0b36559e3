' Designer-side half of a partial Windows Forms class that also implements IMaster. It declares
' the form's buttons, labels, picture boxes, tooltip, error provider and context menus with their
' menu items. It also declares private form-level state: three DataTables, many Long identifiers
' and counters, month and year values, hour totals, flags and one Infragistics schedule
' Appointment. The only behaviour here is Dispose, which releases the designer's component
' container before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form's Dispose run even if releasing the container throws, so
        ' the window handle and base resources are still freed.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' must not be touched. The Nothing check covers a form whose designer never created
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class bind to these controls through Handles
    ''' clauses. Assigning a new control to one of these fields moves those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblSubHeading As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblStatusRejected As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusApproved As System.Windows.Forms.Label
    Friend WithEvents picLock As System.Windows.Forms.PictureBox
    Friend WithEvents btnPreMonth As System.Windows.Forms.Button
    Friend WithEvents btnNxtMnth As System.Windows.Forms.Button
    Friend WithEvents ttPMTimesheet As System.Windows.Forms.ToolTip
    Friend WithEvents cmsViewDetail As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiViewDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eptimesheet As System.Windows.Forms.ErrorProvider
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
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

    ''' <summary>
    ''' These tables have no initializer, so they stay Nothing until code assigns them; reading them
    ''' first would raise a NullReferenceException.
    ''' </summary>
    Private odt_DayTable As DataTable
    Private odt_ProSummary As DataTable
    Private odt_TaskSummary As DataTable

    ''' <summary>
    ''' Numeric fields start at zero, so a value of 0 cannot be told apart from one that was never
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
    Private wl_Year As Long
    Private wl_LvType As Long
    Private wl_LvID As Long
    Private wl_StaticID As Long
    Private wl_TmdID As Long
    Private wi_Month As Integer
    Private wl_NoOfDays As Long
    Private wl_Count As Long
    ''' <summary>
    ''' Hour totals are Doubles and start at 0.0, so fractional hours are kept rather than rounded.
    ''' </summary>
    Private wd_TotNoOfhrs As Double
    Private wb_FTP_Enable As Boolean
    ''' <summary>
    ''' Boolean flags default to False until set.
    ''' </summary>
    Private wb_Load As Boolean
    Private wd_OThrs As Double
    Private wd_BaseHrs As Double
    ''' <summary>
    ''' Stays Nothing until an Appointment is assigned.
    ''' </summary>
    Private OAppointment As Infragistics.Win.UltraWinSchedule.Appointment
    Private wb_Export As Boolean

End Class
