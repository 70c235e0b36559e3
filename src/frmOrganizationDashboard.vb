' Declares the controls and private fields of an organization dashboard Windows Forms window, and
' its disposal logic. The controls are Infragistics charts, group boxes, labels, a tab control
' with its page controls, a refresh picture box and a tooltip. Dispose releases the component
' container before handing off to the base form.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' Components are released only on explicit disposal, not from the finalizer path. The
            ' Nothing check covers a form whose container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its window handle and child controls, whether or not
            ' components existed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents ucTdyPieChartProject As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UltraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UltraChart2 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents utcOrgDashboard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents pbRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ttRefresh As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' These four strings start as Nothing, since nothing here assigns them.
    ''' </summary>
    Private ws_PieChartTdy_Task As String
    Private ws_PieChartTdy_Project As String
    Private ws_PieChartMnth_Task As String
    Private ws_PieChartMnth_Project As String

End Class
