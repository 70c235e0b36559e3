' Declares, as one part of a partial class, a Windows Forms window for editing records. It holds a
' list grid, a toolbar with new, save, delete and close buttons, text boxes for name, description,
' notes, hours and costs, and start and end date pickers. It also holds manager combo boxes, a
' collapsible search group, a tab control and a second grid with add and delete buttons. Option
' Explicit On makes every variable need a declaration before use. The class implements
' ITransaction, frees its designer component container in Dispose, and keeps private fields for
' IDs, three Boolean flags and a DataTable.
Option Explicit On

#Region "Imports"
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.Office.Interop
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProject
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any method of this class can attach to its events
    ''' with a Handles clause; the field stays Nothing until something assigns a control to it.
    ''' </summary>
    Friend WithEvents grdProject As System.Windows.Forms.DataGridView
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label


    Friend WithEvents txtProjectName As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    ''' <summary>
    ''' An ErrorProvider shows an error icon and message beside whichever control it is told about,
    ''' without stopping input.
    ''' </summary>
    Friend WithEvents epProject As System.Windows.Forms.ErrorProvider
    Friend WithEvents grdProEmployee As System.Windows.Forms.DataGridView

    Friend WithEvents lblempDetails As System.Windows.Forms.Label
    Friend WithEvents lblProjManager As System.Windows.Forms.Label
    Friend WithEvents cboproManager As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The expandable group box can be collapsed to hide the search fields, and the panel on the
    ''' next line is the container that holds them.
    ''' </summary>
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents CboProManager_Search As System.Windows.Forms.ComboBox
    Friend WithEvents txtTName_Search As System.Windows.Forms.TextBox
    Friend WithEvents lblProManager As System.Windows.Forms.Label
    Friend WithEvents lblTName As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnEmployee As System.Windows.Forms.Button
    Friend WithEvents ttProject As System.Windows.Forms.ToolTip
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    ''' <summary>
    ''' The shared-controls page of an UltraTabControl holds controls shown on every tab, while each
    ''' UltraTabPageControl holds the controls of one tab.
    ''' </summary>
    Friend WithEvents utcProject As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As UltraTabPageControl
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEmpDelete As System.Windows.Forms.Button
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblProj As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblPro As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblProDet As System.Windows.Forms.Label
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents lblEstimatedHours As System.Windows.Forms.Label
    Friend WithEvents txtActualCost As System.Windows.Forms.TextBox
    Friend WithEvents lblActualCost As System.Windows.Forms.Label
    Friend WithEvents txtActualHours As System.Windows.Forms.TextBox
    Friend WithEvents lblActualHours As System.Windows.Forms.Label
    Friend WithEvents txtEstimatedCost As System.Windows.Forms.TextBox
    Friend WithEvents lblEstimatedCost As System.Windows.Forms.Label
    Friend WithEvents txtEstimatedHours As System.Windows.Forms.TextBox
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents lblProjectList As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents btnMnuEmployeeDetails As System.Windows.Forms.Button
    ''' <summary>
    ''' A ContextMenuStrip only appears when it is opened, either from code or by right-clicking a
    ''' control it is attached to; it lists the two menu items declared next.
    ''' </summary>
    Friend WithEvents cmsEmployeeDetails As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiEDadd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEDdelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects must not
        ' be touched. The components container can also be Nothing if no designer component was
        ' ever added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, because it releases the form's window handle and its
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Class Variables"

    ''' <summary>
    ''' The DataTable field starts as Nothing, so it must be assigned before any code reads its
    ''' rows.
    ''' </summary>
    Private odt_TeamMembers As DataTable
    ''' <summary>
    ''' The two Long ID fields start at 0 and the three Boolean flags start at False, so code that
    ''' reads them before any assignment sees those defaults.
    ''' </summary>
    Private wl_ProjectID As Long
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    Private wl_ModID As Long


#End Region

End Class
