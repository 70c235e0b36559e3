''' <summary>
''' The renderer that the forms give their tool strips and menus.
''' </summary>
Public Class ClsToolbarRenderer
    Inherits ToolStripProfessionalRenderer
End Class
