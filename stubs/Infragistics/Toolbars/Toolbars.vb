' Stand-in for the Infragistics toolbars manager: shows the main-menu toolbar as a MenuStrip built from the tools.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum MenuAnimationStyle
        Slide
    End Enum

    ''' <summary>
    ''' Only Office2000 is defined here, while the library's ToolbarStyle has further styles such as
    ''' Office2003, so a designer file that sets any other style will not compile against this stub.
    ''' </summary>
    Public Enum ToolbarStyle
        Office2000
    End Enum

    Public Enum ToolDisplayStyle
        ImageAndText
    End Enum

    ''' <summary>Caption, Enabled and Visible of one tool key; the menu items of that key follow them.</summary>
    Public Class SharedProps
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True

        Friend Event Changed As EventHandler

        Public Property AppearancesSmall As New AppearancesHolder()
        Public Property DisplayStyle As ToolDisplayStyle

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public MustInherit Class ToolBase
        Private ReadOnly _ownProps As New SharedProps()

        ' The manager's tool of the same key, once this tool is placed in a menu; its SharedProps serve this tool too.
        Friend Root As ToolBase

        Protected Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String

        Public ReadOnly Property SharedProps As SharedProps
            Get
                If Root IsNot Nothing AndAlso Root IsNot Me Then Return Root.SharedProps
                Return _ownProps
            End Get
        End Property
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public ReadOnly Property Tools As New ToolsCollection()
    End Class

    ''' <summary>The tools placed in a menu or toolbar, in order.</summary>
    Public Class ToolsCollection
        Friend ReadOnly List As New List(Of ToolBase)

        Public Sub AddRange(tools As ToolBase())
            List.AddRange(tools)
        End Sub
    End Class

    ''' <summary>The manager's tools, one per key (keys compare without case).</summary>
    Public Class RootToolsCollection
        Private ReadOnly _byKey As New Dictionary(Of String, ToolBase)(StringComparer.OrdinalIgnoreCase)

        Public Sub AddRange(tools As ToolBase())
            For Each t As ToolBase In tools
                _byKey.Add(t.Key, t)
            Next
        End Sub

        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t As ToolBase = Nothing
                If Not _byKey.TryGetValue(key, t) Then Throw New KeyNotFoundException("No tool with the key '" & key & "'.")
                Return t
            End Get
        End Property

        Friend Function Find(key As String) As ToolBase
            Dim t As ToolBase = Nothing
            _byKey.TryGetValue(key, t)
            Return t
        End Function
    End Class

    Public Class UltraToolbar
        ''' <summary>
        ''' The key is ignored and the toolbar keeps no Key, unlike the library's UltraToolbar,
        ''' which stores the key it is given.
        ''' </summary>
        Public Sub New(key As String)
        End Sub

        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property IsMainMenuBar As Boolean
        Public ReadOnly Property NonInheritedTools As New ToolsCollection()
        Public Property Text As String
    End Class

    Public Class UltraToolbarsCollection
        Friend ReadOnly List As New List(Of UltraToolbar)

        Public Sub AddRange(toolbars As UltraToolbar())
            List.AddRange(toolbars)
        End Sub
    End Class

    Public Class MenuSettings
        Public Property Appearance As New Appearance()
        Public Property HotTrackAppearance As New Appearance()
    End Class

    Public Class ToolbarSettings
        Public Property FillEntireRow As DefaultableBoolean
        Public Property HotTrackAppearance As New Appearance()
        Public Property PaddingBottom As Integer
        Public Property PaddingTop As Integer
        Public Property ToolSpacing As Integer
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As ToolBase
    End Class

    ''' <summary>A band along one edge of the form; the top one holds the main menu.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Control

        Private _position As DockedPosition
        Private _manager As UltraToolbarsManager

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Dock = CType([Enum].Parse(GetType(DockStyle), value.ToString()), DockStyle)
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                _manager = value
                If value IsNot Nothing Then value.DockAreas.Add(Me)
            End Set
        End Property
    End Class

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)

        Public Event ToolClick(sender As Object, e As ToolClickEventArgs)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Appearance As New Appearance()
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property LockToolbars As Boolean
        Public Property MenuAnimationStyle As MenuAnimationStyle
        Public ReadOnly Property MenuSettings As New MenuSettings()
        Public Property ShowFullMenusDelay As Integer
        Public Property Style As ToolbarStyle
        Public ReadOnly Property Toolbars As New UltraToolbarsCollection()
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings()
        Public ReadOnly Property Tools As New RootToolsCollection()
        Public Property UseFlatMode As DefaultableBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' The designer has set every tool and toolbar by now: put the main-menu toolbar on the form.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The library's manager draws every toolbar itself. This stub shows only the main-menu
            ' toolbar, as a standard MenuStrip of ToolStripMenuItems, and no other toolbar,
            ' appearance or setting has any effect.
            Dim bar As UltraToolbar = Toolbars.List.Find(Function(t) t.IsMainMenuBar)
            If bar Is Nothing OrElse DockWithinContainer Is Nothing Then Return
            Dim strip As New MenuStrip()
            For Each t As ToolBase In bar.NonInheritedTools.List
                strip.Items.Add(MenuItemFor(t))
            Next
            Dim top As UltraToolbarsDockArea = DockAreas.Find(Function(a) a.DockedPosition = DockedPosition.Top)
            If top Is Nothing Then
                DockWithinContainer.Controls.Add(strip)
            Else
                strip.Dock = DockStyle.Fill
                top.Height = strip.PreferredSize.Height
                top.Controls.Add(strip)
            End If
        End Sub

        Private Function MenuItemFor(tool As ToolBase) As ToolStripMenuItem
            ' A menu item's tool shares the SharedProps of the manager's tool of its key only from
            ' this point, once EndInit has put it in the main menu. Tools in other toolbars are
            ' never linked.
            tool.Root = Tools.Find(tool.Key)
            Dim props As SharedProps = tool.SharedProps
            Dim item As New ToolStripMenuItem()
            Dim show As EventHandler = Sub()
                                           item.Text = props.Caption
                                           item.Enabled = props.Enabled
                                           item.Available = props.Visible
                                       End Sub
            show(Nothing, EventArgs.Empty)
            AddHandler props.Changed, show
            Dim popup As PopupMenuTool = TryCast(If(tool.Root, tool), PopupMenuTool)
            If popup Is Nothing Then
                AddHandler item.Click, Sub() RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool))
            Else
                For Each t As ToolBase In popup.Tools.List
                    item.DropDownItems.Add(MenuItemFor(t))
                Next
            End If
            Return item
        End Function
    End Class

End Namespace
