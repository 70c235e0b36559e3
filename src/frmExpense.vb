' Declares the designer-side half of an expense form: the Windows Forms and Infragistics controls
' it binds with WithEvents, a Dispose override, and form-level state. Search controls pick an
' employee, a status and a from/to date range. A group box holds detail labels with previous and
' next buttons, and menu buttons offer view, add, edit or delete actions on expense details,
' attachments and links. The class-level variables hold flags, identifiers, a running total and
' DataTables shared across the form's methods.
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmExpense
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its own resources even if
        ' disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose call, when disposing is True,
            ' and never from finalization. They are skipped when the designer created no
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

    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dtpSExpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSFromDate As System.Windows.Forms.Label
    Friend WithEvents lblSEmployee As System.Windows.Forms.Label
    Friend WithEvents cboSEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents txtEmpName As System.Windows.Forms.TextBox
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblExse As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents dtpSToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblExpDet As System.Windows.Forms.Label
    Friend WithEvents lblExpenseDetails As System.Windows.Forms.Label
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnMnuExpenseDetails As System.Windows.Forms.Button
    ''' <summary>
    ''' The expense-details menu offers add, edit and delete, while the attachment and link menus
    ''' below offer view, add and delete.
    ''' </summary>
    Friend WithEvents cmsExpenseDetails As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiExpenseDetailsAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpenseDetailsEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpenseDetailsDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
    ''' <summary>
    ''' There are two separate attachment menus, cmsAttachmentS and cmsAttachment, and each has its
    ''' own view, add and delete items.
    ''' </summary>
    Friend WithEvents cmsAttachmentS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentSview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentSadd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentSdelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuAttachmentS As System.Windows.Forms.Button
    Friend WithEvents btnMnuLink As System.Windows.Forms.Button
    Friend WithEvents cmsLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLinkView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    ''' <summary>
    ''' Dim at class level makes these fields Private. The Boolean flags start False, and the Int64
    ''' and Double fields start at zero until code assigns them.
    ''' </summary>
    Dim wb_Add As Boolean
    Dim wb_Modify As Boolean
    Dim wb_Delete As Boolean
    Dim wl_ExpID As Int64
    Dim wl_ExdID As Int64
    Dim wl_EmpID As Int64
    Dim ws_FileName As String
    Dim ws_FileFrom As String
    Dim wd_TotAmt As Double
    ''' <summary>
    ''' The DataTable fields start as Nothing, so any code that reads them must check or assign them
    ''' first.
    ''' </summary>
    Dim odt_ExpDetail As DataTable
    Dim odt_ExpLink As DataTable
    Dim odt_ExpAttmnt As DataTable
    Dim odt_FTP As DataTable
    Dim wl_Status As Int64
    Dim wb_FTP_Enable As Boolean
    Dim wl_ModID As Int64

End Class
