' Declares the designer-side half of a Windows Forms report form: the control fields the designer
' wires up, and the disposal of its component container. Menu items offer quick date ranges
' (previous, current and next week, month and year, all, custom), combo boxes with labels pick a
' project and a task, and an export drop-down with open and save-as items pairs with a save-file
' dialog. Private fields in the IMaster region hold query text, a selection string and an export
' flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose runs even if disposing the
        ' component container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing is True), and
            ' only if the container was created.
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
    ''' WithEvents lets event handlers bind to these controls with Handles clauses, and rebinds them
    ''' whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDateFilteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents cboProject As System.Windows.Forms.ComboBox
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboTask As System.Windows.Forms.ComboBox
    Friend WithEvents lblTask As System.Windows.Forms.Label
    Friend WithEvents btnExportExcel As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExcelFile As System.Windows.Forms.SaveFileDialog

#Region " Implements IMaster Interface ************************************************************************ "


    ''' <summary>
    ''' Plain private state with no initializer, so the strings start as Nothing and the flag starts
    ''' as False.
    ''' </summary>
    Private ws_Query As String
    Private ws_query1 As String
    Private ws_Selection As String
    Private wb_Export As Boolean

#End Region
End Class
