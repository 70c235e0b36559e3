' Designer-managed part of a Windows form that implements IMaster. It declares the form's controls
' as WithEvents fields and disposes the designer's component container when the form is disposed.
' Because the class is partial, these fields and the two private fields at the end belong to one
' class together with any other part, which can read them or attach handlers through Handles
' clauses.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing is True), not
            ' during finalization, and only when the container exists.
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
    ''' WithEvents lets handlers bind to these controls through Handles clauses in any part of this
    ''' partial class.
    ''' </summary>
    Friend WithEvents tsmiQCurrentWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfd_MIS As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsbZoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExportToPng As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlMisTitle As System.Windows.Forms.Panel
    Friend WithEvents pbMIS As System.Windows.Forms.PictureBox
    Friend WithEvents lblFilteredBy As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCount As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel

    ''' <summary>
    ''' These fields have no initializer, so ws_Query starts as Nothing and wb_Export as False.
    ''' </summary>
    Private ws_Query As String
    Private wb_Export As Boolean

End Class
