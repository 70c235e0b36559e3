' Stand-in for the Infragistics group boxes: a plain group box and a box that collapses to its header.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property Appearance As New Appearance()
        Public Property ContentAreaAppearance As New Appearance()
        Public Property HeaderAppearance As New Appearance()
        ''' <summary>
        ''' BorderStyle, HeaderPosition and ViewStyle are stored only, so the box draws as a plain
        ''' WinForms GroupBox, whereas UltraGroupBox draws its border and header as these settings
        ''' choose.
        ''' </summary>
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property ViewStyle As GroupBoxViewStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>The box takes the colours its appearances set (the content area's last).</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Colours are copied once here and HeaderAppearance is ignored, so an appearance
            ' changed after EndInit leaves the box as it was; UltraGroupBox follows its
            ' appearances as they change.
            For Each lo_Look As Appearance In New Appearance() {Appearance, ContentAreaAppearance}
                If Not lo_Look.BackColor.IsEmpty Then BackColor = lo_Look.BackColor
                If Not lo_Look.ForeColor.IsEmpty Then ForeColor = lo_Look.ForeColor
            Next
        End Sub
    End Class

    ''' <summary>A panel with a header strip; clicking the header (or setting Expanded) shows the
    ''' whole box at ExpandedSize or only the header.</summary>
    Public Class UltraExpandableGroupBox
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private mb_Expanded As Boolean = True
        Private mb_Resizing As Boolean
        Private msz_ExpandedSize As Size
        Private mpt_Down As Point

        Public Event ExpandedStateChanging(sender As Object, e As CancelEventArgs)

        Public Sub New()
            Padding = New Padding(3, HeaderHeight, 3, 3)
            DoubleBuffered = True
        End Sub

        Public Property Appearance As New Appearance()
        Public Property ContentAreaAppearance As New Appearance()
        Public Property HeaderAppearance As New Appearance()
        Public Property HeaderCollapsedAppearance As New Appearance()
        Public Property HeaderExpandedAppearance As New Appearance()
        Public Property HeaderHotTrackingAppearance As New Appearance()
        Public Property ExpansionIndicator As GroupBoxExpansionIndicator
        Public Property ExpansionIndicatorCollapsed As Bitmap
        Public Property ExpansionIndicatorExpanded As Bitmap
        Public Property HeaderBorderStyle As UIElementBorderStyle
        ''' <summary>
        ''' HeaderClickAction and the expansion indicator properties are not consulted: any left
        ''' click on the header toggles the box and a fixed arrow is drawn, while
        ''' UltraExpandableGroupBox acts and draws as these properties choose.
        ''' </summary>
        Public Property HeaderClickAction As GroupBoxHeaderClickAction
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ViewStyle As GroupBoxViewStyle

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mb_Expanded
            End Get
            Set(value As Boolean)
                If value = mb_Expanded Then Return
                Dim e As New CancelEventArgs()
                RaiseEvent ExpandedStateChanging(Me, e)
                If e.Cancel Then Return
                mb_Expanded = value
                mb_Resizing = True
                Height = If(value, msz_ExpandedSize.Height, HeaderHeight)
                mb_Resizing = False
                Invalidate()
            End Set
        End Property

        ' The size of the open box; a size given while the box is open becomes the new ExpandedSize.
        Public Property ExpandedSize As Size
            Get
                Return msz_ExpandedSize
            End Get
            Set(value As Size)
                msz_ExpandedSize = value
                If mb_Expanded Then Size = value
            End Set
        End Property

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            If mb_Expanded AndAlso Not mb_Resizing Then msz_ExpandedSize = Size
            MyBase.OnSizeChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            mpt_Down = Cursor.Position
            MyBase.OnMouseDown(e)
        End Sub

        ' A header click that did not drag the box toggles it.
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight AndAlso Cursor.Position = mpt_Down Then
                Expanded = Not Expanded
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim header As New Rectangle(0, 0, Width - 1, HeaderHeight - 1)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, header)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(6, 0, Width - 30, HeaderHeight), ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            TextRenderer.DrawText(e.Graphics, If(mb_Expanded, "▲", "▼"), Font, New Rectangle(Width - 24, 0, 20, HeaderHeight),
                                  ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraExpandableGroupBoxPanel
        Inherits Panel
    End Class

    Public Enum GroupBoxBorderStyle
        None
        Etched
        Flat
        HeaderLinked
        Office2003Ribbon
        Rectangle
        Rectangular3D
        RectangularDoubleSolid
        RectangularRounded
        RectangularSolid
        Rounded2
        Rounded4
        Rounded4UltraThick
        Rounded5
        RoundedSharp
        RoundedSoftAll
        SeparatorOpaque
        ServiceResponseStyle
    End Enum

    Public Enum GroupBoxExpansionIndicator
        Button
        CheckBox
        Far
        Left
    End Enum

    Public Enum GroupBoxHeaderClickAction
        Toggle
        ToggleExpansion
    End Enum

    Public Enum GroupBoxHeaderPosition
        BottomLeft
        BottomRight
        CenterBottom
        CenterTop
        External
        LeftOutsideBorder
        LeftTop
        RightBottom
        RightTop
        TopCenter
        TopLeftOnBorder
        UpperRight
    End Enum

    Public Enum GroupBoxViewStyle
        Analog
        Enhanced
        Office2003
        Office2007
        OutlookGroup
        VisualStudio2005
    End Enum

End Namespace
