''' <summary>
''' Held by frmDMSSettings, which keeps its settings in SystemSettingsChild itself.
''' </summary>
Public Class clsDMSSettings
End Class
