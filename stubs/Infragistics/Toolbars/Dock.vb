' Stand-in for the Infragistics dock manager: the program docks no panes, so the manager does nothing and its areas stay hidden.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTabs

Namespace Infragistics.Win.UltraWinDock

    Public Enum AnimationSpeed
        Normal
        Fast
        Faster
        UltraFast
    End Enum

    Public Enum CaptionStyle
        Windows
        Office2003
        Office2007
        VS2005
        Vertical
        Large
        ToolTip
        AutoHideTab
    End Enum

    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property AnimationSpeed As AnimationSpeed
        Public Property AutoHideDelay As Integer
        Public Property BorderStyleSplitterBars As UIElementBorderStyle
        Public Property CaptionButtonStyle As UIElementButtonStyle
        Public Property CaptionStyle As CaptionStyle
        Public Property HostControl As Control
        Public Property ShowCloseButton As Boolean
        Public Property ShowDisabledButtons As Boolean
        Public Property ShowMenuButton As DefaultableBoolean
        Public Property ShowPinButton As Boolean
        Public Property SplitterBarAppearance As New Appearance()
        Public Property SplitterBarWidth As Integer
        Public Property UnpinnedTabAreaAppearance As New Appearance()
        Public Property UnpinnedTabStyle As TabStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Holds unpinned panes; there are none, so it stays hidden and takes no room.</summary>
    Public Class UnpinnedTabArea
        Inherits Control

        Public Sub New()
            Visible = False
        End Sub

        Public Property Owner As UltraDockManager
    End Class

    ''' <summary>Shows auto-hidden panes; there are none, so it stays hidden and takes no room.</summary>
    Public Class AutoHideControl
        Inherits Control

        Public Sub New()
            Visible = False
        End Sub

        Public Property Owner As UltraDockManager
    End Class

End Namespace
