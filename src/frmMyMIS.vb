' Designer-declared half of a Windows Forms window that implements IMaster, holding its controls
' as WithEvents fields so handlers can bind to them. These include a menu of quick period choices
' (previous, current and next week, month and year, plus today and all), a PNG export button with
' a save dialog, a panel with a picture box, and a labelled count box. Its Dispose override frees
' the designer's component container before base cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit Dispose call, not during
            ' finalization, and it may be Nothing if no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure base Form cleanup still runs even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents tsbExportToPng As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfd_MIS As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCount As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label

    Private ws_Query As String
    Private ws_Selection As String
    Private wb_Export As Boolean
End Class
