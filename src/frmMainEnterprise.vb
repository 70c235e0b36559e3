' Designer-side half of the main enterprise form, declaring its menu items and an Infragistics
' toolbars manager with four dock areas, one per form edge, and disposing the designer's component
' container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes base disposal run even if disposing the container throws.
        Try
            ' Container components are released only on explicit disposal, not during
            ' finalization, and skipped when no container exists.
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
    ''' WithEvents lets handlers attach to these items through Handles clauses.
    ''' </summary>
    Friend WithEvents tsmSysAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmLite2License As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMigrateAccess2SQL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRunScript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEncrypt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents utmMenu As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' Each dock area holds toolbars docked to one edge.
    ''' </summary>
    Friend WithEvents _frmMainEnterprise_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMainEnterprise_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMainEnterprise_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMainEnterprise_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
