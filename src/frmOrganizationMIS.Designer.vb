''' <summary>
''' Manage the MIS on organization performance 
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Member variables and functions"

#Region "member variables"
    Dim ws_Query As String   'for SQL query
    Dim wb_Export As Boolean  'bool value to determine export button/function status
#End Region

#Region "properties"
#End Region

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tvOrgMIS As System.Windows.Forms.TreeView
    Friend WithEvents tsOrgMIS As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEmployee As System.Windows.Forms.Label
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As System.Windows.Forms.ComboBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents grdOrgMIS As System.Windows.Forms.DataGridView
    Friend WithEvents udmOrgMIS As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmOrganizationMISAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents _frmOrganizationMISUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmOrganizationMISUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmOrganizationMISUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmOrganizationMISUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents lblGrdName As System.Windows.Forms.Label
    Friend WithEvents btnDates As System.Windows.Forms.Button
    Friend WithEvents cmsQuickDates As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiThisWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLastWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiThisMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLastMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiThisYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLastYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttORGMIS As System.Windows.Forms.ToolTip
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsQuickDateQ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiQPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDateFilter As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDateFilteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uegbCustomSearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents lblCustomTitle As System.Windows.Forms.Label
    Friend WithEvents pnlMisTitle As System.Windows.Forms.Panel
    Friend WithEvents pbMIS As System.Windows.Forms.PictureBox
    Friend WithEvents lblFilteredBy As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCount As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbZoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExportToPng As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfd_MIS As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
End Class
