' Stand-in for the Infragistics calendar look: per-date day looks the schedule views paint with.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarLook
        Inherits Component

        Private ReadOnly dayLooks As New Dictionary(Of Date, DayLook)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
            DaysOfYearLook = New DaysOfYearLookCollection(Me)
        End Sub

        ' Raised whenever a caller reaches a look to change it; the views redraw once the caller is done.
        Friend Event Changed As EventHandler

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The look of one date; it keeps its appearance and tag.</summary>
        Public Function GetDayLook(d As Date, create As Boolean) As DayLook
            OnChanged()
            Return FindDayLook(d, create)
        End Function

        Friend Function FindDayLook(d As Date, create As Boolean) As DayLook
            Dim result As DayLook = Nothing
            If Not dayLooks.TryGetValue(d.Date, result) AndAlso create Then
                result = New DayLook()
                dayLooks.Add(d.Date, result)
            End If
            Return result
        End Function

        Public ReadOnly Property DaysOfYearLook As DaysOfYearLookCollection
        Public ReadOnly Property DaysOfWeekLook As New DaysOfWeekLookCollection()
        ''' <summary>
        ''' The views read only the back colour of this appearance for the active day. Infragistics
        ''' applies the whole appearance.
        ''' </summary>
        Public Property ActiveDayAppearance As New Appearance()

        ' Designer settings, stored only.
        Public Property AlternateMonthDayAppearance As New Appearance()
        Public Property AppointmentAppearance As New Appearance()
        Public Property DayAppearance As New Appearance()
        Public Property DayHeaderAppearance As New Appearance()
        Public Property DayOfWeekHeaderAppearance As New Appearance()
        Public Property MonthDayAppearance As New Appearance()
        Public Property MonthHeaderAppearance As New Appearance()
        Public Property SelectedDayAppearance As New Appearance()
        Public Property TodayAppearance As New Appearance()
        Public Property TodayHeaderAppearance As New Appearance()
        Public Property WeekAppearance As New Appearance()
        Public Property ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Public Property ViewStyle As ViewStyle
    End Class

    Public Class DayLook
        Inherits Infragistics.Shared.SubObjectBase

        Public ReadOnly Property Appearance As New Appearance()
    End Class

    Public Class DayOfYearLook
        Public Property Appearance As New Appearance()
    End Class

    Public Class DaysOfYearLookCollection
        Private ReadOnly owner As UltraCalendarLook
        ''' <summary>
        ''' Looks are keyed by the full date here, so a look set for one date colours only that
        ''' year's day. An Infragistics day-of-year look applies to that month and day in every
        ''' year.
        ''' </summary>
        Private ReadOnly looks As New Dictionary(Of Date, DayOfYearLook)

        Friend Sub New(owner As UltraCalendarLook)
            Me.owner = owner
        End Sub

        Default Public ReadOnly Property Item(d As Date) As DayOfYearLook
            Get
                owner.OnChanged()
                Dim result As DayOfYearLook = Find(d)
                If result Is Nothing Then
                    result = New DayOfYearLook()
                    looks.Add(d.Date, result)
                End If
                Return result
            End Get
        End Property

        Friend Function Find(d As Date) As DayOfYearLook
            Dim result As DayOfYearLook = Nothing
            looks.TryGetValue(d.Date, result)
            Return result
        End Function

        ''' <summary>Drops the day-of-year looks; the looks of single dates (GetDayLook) stay.</summary>
        Public Sub Reset()
            looks.Clear()
            owner.OnChanged()
        End Sub
    End Class

    Public Class DayOfWeekLook
        ''' <summary>
        ''' The day of the week passed in is dropped. The header appearance is never painted, so the
        ''' views always draw day-of-week captions in the gray text colour. In Infragistics, a
        ''' day-of-week look styles that day's header.
        ''' </summary>
        Public Sub New(dayOfWeek As DayOfWeek)
        End Sub

        Public Property HeaderAppearance As New Appearance()
    End Class

    Public Class DaysOfWeekLookCollection
        Private ReadOnly looks As New List(Of DayOfWeekLook)

        Public Sub Add(look As DayOfWeekLook)
            looks.Add(look)
        End Sub
    End Class

End Namespace
