' Declares the designer-managed half of a Windows form: its disposal override and the controls it
' holds. These include date-filter menu items, a quick-date context menu, a project combo box with
' its label, and an Excel export drop-down with open and save-as items plus a save-file dialog. It
' also declares three private fields shared with the rest of the class. The controls are declared
' WithEvents, so handlers elsewhere in the class can bind to them with Handles clauses.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Drawing.Printing
Imports Infragistics.Win.Printing
Imports Microsoft.Office.Interop
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose (disposing True), not when the
            ' finalizer runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still torn down even if disposing a component
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDateFilteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its items split into previous, current and next groups, each offering week, month and year
    ''' choices, with a today choice under current and an all choice.
    ''' </summary>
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
    ''' <summary>
    ''' A drop-down rather than a plain button, so it can show its open and save-as items.
    ''' </summary>
    Friend WithEvents btnExportExcel As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExcelFile As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Until the form's code assigns them, the two strings start as Nothing and the Boolean starts
    ''' as False.
    ''' </summary>
    Private ws_Query As String
    Private ws_Selection As String
    Private wb_Export As Boolean

End Class
