' Stand-in for the Infragistics tab control: a header strip of tabs that can be hidden, over a page host.
Imports System.ComponentModel
Imports System.Linq
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabs

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 24
        Private mo_Selected As UltraTab
        Private mo_Shown As List(Of UltraTab)

        Public Event SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs)

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            VisibleTabs = New VisibleTabsCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public ReadOnly Property VisibleTabs As VisibleTabsCollection
        ''' <summary>
        ''' UpdatePages always hides the shared controls page, unlike UltraTabControl, which shows
        ''' the controls on that page on every tab.
        ''' </summary>
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property ActiveTabAppearance As New Appearance()
        Public Property Appearance As New Appearance()
        Public Property ClientAreaAppearance As New Appearance()
        Public Property HotTrackAppearance As New Appearance()
        Public Property SelectedTabAppearance As New Appearance()
        Public Property TabHeaderAreaAppearance As New Appearance()
        Public Property SpaceAfterTabs As DefaultableInteger
        Public Property Style As UltraTabControlStyle
        ''' <summary>
        ''' TabOrientation, TextOrientation, Style and ViewStyle are stored only: tabs are always
        ''' drawn across the top in fixed system colours, while UltraTabControl places and styles
        ''' them by these settings.
        ''' </summary>
        Public Property TabOrientation As TabOrientation
        Public Property TabPadding As Size
        Public Property TextOrientation As TextOrientation
        Public Property UseHotTracking As DefaultableBoolean
        Public Property ViewStyle As ViewStyle

        Public Property SelectedTab As UltraTab
            Get
                Return mo_Selected
            End Get
            Set(value As UltraTab)
                If value Is mo_Selected Then Return
                mo_Selected = value
                UpdatePages()
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs())
            End Set
        End Property

        ' The tabs as the header strip last showed them: hiding tabs one after another by their
        ' VisibleTabs index counts from the same list until the strip is drawn again.
        Friend Function ShownTabs() As List(Of UltraTab)
            If mo_Shown Is Nothing Then mo_Shown = Tabs.Where(Function(t) t.Visible).ToList()
            Return mo_Shown
        End Function

        Friend Sub TabsAdded()
            mo_Shown = Nothing
            If mo_Selected Is Nothing Then mo_Selected = Tabs.FirstOrDefault(Function(t) t.Visible)
            UpdatePages()
        End Sub

        ' A hidden selected tab hands the selection to the first visible tab.
        Friend Sub TabVisibleChanged(tab As UltraTab)
            If tab Is mo_Selected AndAlso Not tab.Visible Then
                SelectedTab = Tabs.FirstOrDefault(Function(t) t.Visible)
            Else
                UpdatePages()
            End If
        End Sub

        Friend Sub UpdatePages()
            Dim page As New Rectangle(1, HeaderHeight, Math.Max(0, Width - 2), Math.Max(0, Height - HeaderHeight - 1))
            For Each t As UltraTab In Tabs
                If t.TabPage Is Nothing Then Continue For
                t.TabPage.Bounds = page
                t.TabPage.Visible = t Is mo_Selected AndAlso t.Visible
            Next
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            Invalidate()
        End Sub

        Private Function HeaderRects() As List(Of KeyValuePair(Of UltraTab, Rectangle))
            Dim result As New List(Of KeyValuePair(Of UltraTab, Rectangle))
            Dim x As Integer = 2
            For Each t As UltraTab In Tabs.Where(Function(tb) tb.Visible)
                Dim w As Integer = If(t.FixedWidth > 0, t.FixedWidth, TextRenderer.MeasureText(t.Text, Font).Width + 2 * Math.Max(TabPadding.Width, 6))
                result.Add(New KeyValuePair(Of UltraTab, Rectangle)(t, New Rectangle(x, 2, w, HeaderHeight - 2)))
                x += w + 1
            Next
            Return result
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            mo_Shown = Nothing
            e.Graphics.Clear(BackColor)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, HeaderHeight - 1, Width - 1, Height - HeaderHeight)
            For Each pair In HeaderRects()
                Dim r As Rectangle = pair.Value
                e.Graphics.FillRectangle(If(pair.Key Is mo_Selected, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(e.Graphics, pair.Key.Text, Font, r, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each pair In HeaderRects()
                If pair.Value.Contains(e.Location) Then SelectedTab = pair.Key
            Next
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            UpdatePages()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdatePages()
        End Sub
    End Class

    Public Class UltraTab
        Private mb_Visible As Boolean = True
        Friend Owner As UltraTabControl

        Public Property Key As String
        Public Property Text As String
        Public Property FixedWidth As Integer
        Public Property TabPage As UltraTabPageControl

        Public Property Visible As Boolean
            Get
                Return mb_Visible
            End Get
            Set(value As Boolean)
                If value = mb_Visible Then Return
                mb_Visible = value
                If Owner IsNot Nothing Then Owner.TabVisibleChanged(Me)
            End Set
        End Property

        ' Selecting a hidden tab does nothing.
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Visible AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)

        Private ReadOnly mo_Owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            mo_Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As UltraTab
            Get
                Dim tab As UltraTab = Me.FirstOrDefault(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
                If tab Is Nothing Then Throw New ArgumentException("No tab has the key '" & key & "'.", NameOf(key))
                Return tab
            End Get
        End Property

        Public Sub AddRange(tabs As UltraTab())
            For Each t As UltraTab In tabs
                t.Owner = mo_Owner
                Add(t)
            Next
            mo_Owner.TabsAdded()
        End Sub
    End Class

    Public Class VisibleTabsCollection
        Private ReadOnly mo_Owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            mo_Owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return mo_Owner.ShownTabs()(index)
            End Get
        End Property
    End Class

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    ''' <summary>
    ''' Carries no data, unlike the Infragistics arguments, which name the newly selected tab.
    ''' </summary>
    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Enum UltraTabControlStyle
        Excel2007Ribbon
        FlatThin
        VisualStudio2005
    End Enum

    Public Enum ViewStyle
        Office2007
        VisualStudio2005
    End Enum

End Namespace
