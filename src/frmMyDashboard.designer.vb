<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyDashboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsOrgMIS As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents pbRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents pbMIS As System.Windows.Forms.PictureBox
    Friend WithEvents lblSelectedName As System.Windows.Forms.Label
    Friend WithEvents utcMyDashboard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utabpagethismonth As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblMnthPieChartTask As System.Windows.Forms.Label
    Friend WithEvents lblMnthPieChartProject As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMnthHours As System.Windows.Forms.Label
    Friend WithEvents lblMnthTotal As System.Windows.Forms.Label
    Friend WithEvents lblMnthSumHours As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox10 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMnthProjectHours As System.Windows.Forms.Label
    Friend WithEvents lblMnthProjectCount As System.Windows.Forms.Label
    Friend WithEvents lblMnthProject As System.Windows.Forms.Label
    Friend WithEvents utabpagsummary As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utabpagetoday As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblTdyPieChartTask As System.Windows.Forms.Label
    Friend WithEvents lblTdyPieChartProject As System.Windows.Forms.Label
    Friend WithEvents ugbSub2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTdyHours As System.Windows.Forms.Label
    Friend WithEvents lblTdyTotal As System.Windows.Forms.Label
    Friend WithEvents lblTdySumHours As System.Windows.Forms.Label
    Friend WithEvents ugbSub5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTdyProjectHours As System.Windows.Forms.Label
    Friend WithEvents lblTdyProjectCount As System.Windows.Forms.Label
    Friend WithEvents lblTdyProject As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
End Class
