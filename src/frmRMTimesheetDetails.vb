' Declares the designer-owned half of a Windows Forms form that implements IMaster. It has a
' Dispose override that frees the designer's component container before the base form's own
' cleanup. It also declares WithEvents fields for buttons, labels, picture boxes, a tooltip, an
' error provider and context menus with their items. Private fields hold DataTables, Long
' identifiers, Double hour values, Boolean flags, and year, month and count values. The fields
' carry no logic here; other parts of the partial class assign and read them.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports Ixdetra.Utility
Imports Ixdetra.Controls
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the base form still releases its own resources.
        Try
            ' Components are released only on an explicit Dispose, when disposing is True, not
            ' during finalization; the Nothing check covers a form whose designer created no
            ' container.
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
    ''' Declaring controls WithEvents lets handler methods elsewhere in the partial class attach
    ''' through Handles clauses, and assigning a new instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblStatusRejected As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusApproved As System.Windows.Forms.Label
    Friend WithEvents picLock As System.Windows.Forms.PictureBox
    Friend WithEvents lblOvertimeReason As System.Windows.Forms.Label
    Friend WithEvents btnPreMonth As System.Windows.Forms.Button
    Friend WithEvents btnNxtMnth As System.Windows.Forms.Button
    Friend WithEvents ttRMTimesheet As System.Windows.Forms.ToolTip

    Friend WithEvents cmsRMViewDetails As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiViewDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eptimesheet As System.Windows.Forms.ErrorProvider
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuLink As System.Windows.Forms.Button
    Friend WithEvents cmsLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLinkView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsFTP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFTPView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuFTP As System.Windows.Forms.Button
    Friend WithEvents pbLeave As System.Windows.Forms.PictureBox
    Friend WithEvents pbExpense As System.Windows.Forms.PictureBox
    Friend WithEvents pbAttachment As System.Windows.Forms.PictureBox
    Friend WithEvents btnMnuOTreason As System.Windows.Forms.Button
    Friend WithEvents cmsOTReason As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiOTEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOTDelete As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These DataTables are Nothing until assigned, so any code that reads them before they are
    ''' loaded must check for Nothing first.
    ''' </summary>
    Private odt_DayTable As DataTable
    Private odt_ProSummary As DataTable
    Private odt_TaskSummary As DataTable
    ''' <summary>
    ''' Long fields start at 0 until assigned, so a zero value cannot be told apart from one that
    ''' was never set.
    ''' </summary>
    Private wl_EmpID, wl_AttID, wl_FtmID, wl_ProID, wl_ReqLeave As Long
    Private wl_TmID, wl_StatusID As Long
    Private wl_stmID, wl_SEID, wl_ExpStsID, wl_HllID As Long
    Private wl_LvType, wl_LvID As Long

    Private wl_StaticID As Long
    Private wl_TmdID, wl_NoOfDays As Long
    Private wd_TotNoOfhrs As Double
    Private wb_FTP_Enable As Boolean
    Private wd_OThrs, wd_BaseHrs As Double
    ''' <summary>
    ''' Holds one Infragistics UltraWinSchedule Appointment reference, which stays Nothing until
    ''' some method assigns it.
    ''' </summary>
    Private OAppointment As Infragistics.Win.UltraWinSchedule.Appointment
    Private wb_Export As Boolean
    Private wl_Year As Long
    Private wl_Count As Long
    Private wi_Month As Integer

End Class
