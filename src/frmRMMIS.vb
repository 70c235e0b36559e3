' Holds the designer-declared controls of a Windows Forms form that implements IMaster, including
' date-filter menu items, a save dialog, a collapsible search group and toolbar buttons, and
' releases its designer components on disposal.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
Imports Common.Utility
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Container for designer-created components; it stays Nothing when none were added, which is
    ''' why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets event handlers elsewhere in the partial class bind to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents tsmiCurMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDateFilteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfd_MIS As System.Windows.Forms.SaveFileDialog
    Friend WithEvents uegbCustomSearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents lblCustomTitle As System.Windows.Forms.Label
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbZoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExportToPng As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlMisTitle As System.Windows.Forms.Panel
    Friend WithEvents pbMIS As System.Windows.Forms.PictureBox
    Friend WithEvents lblFilteredBy As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCount As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label

    Private ws_Query As String
    Private wb_Export As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' not during finalization. The Nothing check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
