Partial Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form


    Private WithEvents ucOrgMIS As Infragistics.Win.UltraWinChart.UltraChart

End Class
