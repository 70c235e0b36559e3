' Stand-in for the Infragistics explorer bar: a scrolling stack of group headers, each over its container.
Imports System.ComponentModel
Imports System.Linq
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 25
        Private Const GroupGap As Integer = 6

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            AutoScroll = True
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        Public ReadOnly Property GroupSettings As New UltraExplorerBarGroupSettings()
        Public Property Appearance As New Appearance()
        Public Property NavigationOverflowButtonAreaAppearance As New Appearance()
        Public Property NavigationSplitterAppearance As New Appearance()
        Public Property ShowDefaultContextMenu As Boolean
        ''' <summary>
        ''' Style and GroupSettings are stored only, and every group is stacked the same way in
        ''' fixed system colours, whereas UltraExplorerBar lays out and draws its groups by these
        ''' settings and its appearances.
        ''' </summary>
        Public Property Style As UltraExplorerBarStyle

        ' Visible groups are stacked top to bottom: the header, then the container while expanded.
        Friend Sub ArrangeGroups()
            Dim total As Integer = GroupGap
            For Each g As UltraExplorerBarGroup In Groups.Where(Function(gr) gr.Visible)
                total += HeaderHeight + GroupGap + If(g.Expanded AndAlso g.Container IsNot Nothing, g.Container.Height, 0)
            Next
            Dim w As Integer = Math.Max(0, Width - 2 * GroupGap - If(total > Height, SystemInformation.VerticalScrollBarWidth, 0))
            Dim y As Integer = GroupGap + AutoScrollPosition.Y
            For Each g As UltraExplorerBarGroup In Groups
                g.HeaderBounds = If(g.Visible, New Rectangle(GroupGap, y, w, HeaderHeight), Rectangle.Empty)
                If g.Visible Then y += HeaderHeight
                If g.Container IsNot Nothing Then
                    g.Container.Visible = g.Visible AndAlso g.Expanded
                    If g.Container.Visible Then
                        g.Container.SetBounds(GroupGap, y, w, g.Container.Height)
                        y += g.Container.Height
                    End If
                End If
                If g.Visible Then y += GroupGap
            Next
            AutoScrollMinSize = New Size(0, total)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each g As UltraExplorerBarGroup In Groups
                If Not g.Visible Then Continue For
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, g.HeaderBounds)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, g.HeaderBounds)
                TextRenderer.DrawText(e.Graphics, g.Text, Font, Rectangle.Inflate(g.HeaderBounds, -6, 0), ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                TextRenderer.DrawText(e.Graphics, If(g.Expanded, "▲", "▼"), Font, g.HeaderBounds, ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each g As UltraExplorerBarGroup In Groups
                If g.Visible AndAlso g.HeaderBounds.Contains(e.Location) Then g.Expanded = Not g.Expanded
            Next
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ArrangeGroups()
        End Sub

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            ArrangeGroups()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ArrangeGroups()
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Private mb_Visible As Boolean = True
        Private mb_Expanded As Boolean = True
        Friend Owner As UltraExplorerBar
        Friend HeaderBounds As Rectangle

        Public Property Text As String
        Public Property Container As UltraExplorerBarContainerControl

        Public Property Visible As Boolean
            Get
                Return mb_Visible
            End Get
            Set(value As Boolean)
                mb_Visible = value
                If Owner IsNot Nothing Then Owner.ArrangeGroups()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mb_Expanded
            End Get
            Set(value As Boolean)
                mb_Expanded = value
                If Owner IsNot Nothing Then Owner.ArrangeGroups()
            End Set
        End Property
    End Class

    Public Class UltraExplorerBarGroupsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraExplorerBarGroup)

        Private ReadOnly mo_Owner As UltraExplorerBar

        Friend Sub New(owner As UltraExplorerBar)
            mo_Owner = owner
        End Sub

        Public Sub AddRange(groups As UltraExplorerBarGroup())
            For Each g As UltraExplorerBarGroup In groups
                g.Owner = mo_Owner
                Add(g)
            Next
            mo_Owner.ArrangeGroups()
        End Sub
    End Class

    Public Class UltraExplorerBarContainerControl
        Inherits Panel
    End Class

    Public Class UltraExplorerBarGroupSettings
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder()
        Public Property HeaderButtonStyle As UIElementButtonStyle
        Public Property Style As GroupStyle
    End Class

    Public Enum GroupStyle
        ControlContainer
        ExplorerBarWindowsXP
        ListView
        Office2007
    End Enum

    Public Enum UltraExplorerBarStyle
        ExplorerBar
    End Enum

End Namespace
