' Defines the designer-managed part of a report form that implements IMaster. It declares a
' date-filter context menu with previous, current and next week, month and year choices, plus all
' and custom entries, and an Excel export dropdown with open and save-as items and a save-file
' dialog. It also holds three private per-form state fields. Dispose releases the designer's
' component container before the base form is torn down.
#Region "Namespaces"
Imports System.Data.SqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these items, and reassigning a field moves those
    ''' handlers to the new instance.
    ''' </summary>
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
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnExportExcel As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExcelFile As System.Windows.Forms.SaveFileDialog

#Region "Form Variables"

    ''' <summary>
    ''' Each form instance starts with Nothing, Nothing and False in these fields until they are
    ''' set.
    ''' </summary>
    Private ws_Query As String
    Private ws_Selection As String
    Private wb_Export As Boolean

#End Region

End Class
