' Holds the designer half of an employee form implementing ITransaction: disposal of its component
' container, menu, button, label and separator controls declared WithEvents, and private ID, flag,
' text and data-table fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization, and
        ' only if the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are freed even without
        ' components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events.
    ''' </summary>
    Friend WithEvents cmsAdhocEmployee As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdhocEmployeeAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdhocEmployeeDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuAdhocEmployee As System.Windows.Forms.Button
    Friend WithEvents cmsLeave As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLeaveAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeaveDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeaveEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuLeave As System.Windows.Forms.Button
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents lblEmployeeList As System.Windows.Forms.Label
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator

#Region "Variable Declaration"

    'Variable Declarations
    Private wl_EmpID As Long
    Private wl_HlID As Long
    ''' <summary>
    ''' One As clause types all three names, so each is Boolean and starts False.
    ''' </summary>
    Private wb_Add, wb_Modify, wb_Delete As Boolean
    ''' <summary>
    ''' All five are DataTable references and stay Nothing until assigned.
    ''' </summary>
    Private odt_Project, odt_Task, odt_AhcPro, odt_AhcEmp, odt_EmpLeave As DataTable
    Private wb_Flag As Boolean
    Private ws_Edition As String
    Private wl_ModID As Long
#End Region

End Class
