' Stand-in for the Infragistics text editor and formatted text editor: a TextBox and a Label.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        ' The designer may give the editor a transparent BackColor.
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Appearance As New Appearance()
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.FormattedLinkLabel

    ''' <summary>Shows its Value as plain text.</summary>
    Public Class UltraFormattedTextEditor
        Inherits Label

        Private mo_Value As Object

        Public Property Appearance As New Appearance()
        Public Property [ReadOnly] As Boolean

        Public Property Value As Object
            Get
                Return mo_Value
            End Get
            Set(value As Object)
                mo_Value = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

End Namespace
