' Stand-in for the Infragistics appearance objects: property bags whose values read back.
Namespace Infragistics.Win

    Public Class Appearance
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property BackHatchStyle As BackHatchStyle
        Public Property BorderAlpha As Alpha
        Public Property BorderColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Image As Object
        Public Property TextHAlignAsString As String
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData()
    End Class

    Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property Name As String
        Public Property SizeInPoints As Single
        Public Property ItalicAsString As String
        Public Property StrikeoutAsString As String
        Public Property UnderlineAsString As String

        ' The designer writes Bold as text ("True", "False", "Default").
        Public Property BoldAsString As String
            Get
                Return Bold.ToString()
            End Get
            Set(value As String)
                If Not [Enum].TryParse(value, True, Bold) Then Bold = DefaultableBoolean.Default
            End Set
        End Property
    End Class

    Public Class AppearancesHolder
        Public Property ActiveAppearance As New Appearance()
        Public Property Appearance As New Appearance()
        Public Property HeaderAppearance As New Appearance()
        Public Property HeaderHotTrackAppearance As New Appearance()
        Public Property HotTrackAppearance As New Appearance()
        Public Property SelectedHeaderAppearance As New Appearance()
    End Class

    Public Class DefaultableInteger
        ''' <summary>
        ''' The value is ignored and the object holds nothing, unlike the library's
        ''' DefaultableInteger, which keeps the value it is given.
        ''' </summary>
        Public Sub New(value As Integer)
        End Sub
    End Class

End Namespace
