' Stand-in for the Infragistics schedule model: calendar info, days, months, appointments, time slots, event args.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule

    ''' <summary>The dates and appointments the schedule views show.</summary>
    Public Class UltraCalendarInfo
        Inherits Component

        Private ReadOnly days As New Dictionary(Of Date, Day)
        Private activeDayValue As Day

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
            Appointments = New AppointmentsCollection(Me)
        End Sub

        ' Changed: redraw; ActiveDayChanged: the views also bring the active day into view.
        Friend Event Changed As EventHandler
        Friend Event ActiveDayChanged As EventHandler

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Appointments As AppointmentsCollection
        Public ReadOnly Property SelectedAppointments As New SelectedAppointmentsCollection()
        Public ReadOnly Property DataBindingsForAppointments As New CalendarDataBinding()
        Public ReadOnly Property DataBindingsForOwners As New CalendarDataBinding()
        Public Property AllowAllDayEvents As Boolean = True
        ''' <summary>
        ''' The stub stores this offset and never reads it, so days always begin at midnight here.
        ''' In Infragistics, the offset shifts where a logical day starts.
        ''' </summary>
        Public Property LogicalDayOffset As TimeSpan
        ' The views move the active day no later than this.
        Public Property MaxDate As Date = Date.MaxValue.Date

        ''' <summary>The one Day object of a date; made on first use when create is True.</summary>
        Public Function GetDay(d As Date, create As Boolean) As Day
            Dim result As Day = Nothing
            If Not days.TryGetValue(d.Date, result) AndAlso create Then
                result = New Day(d)
                days.Add(d.Date, result)
            End If
            Return result
        End Function

        Public Property ActiveDay As Day
            Get
                If activeDayValue Is Nothing Then activeDayValue = GetDay(Date.Today, True)
                Return activeDayValue
            End Get
            Set(value As Day)
                activeDayValue = value
                RaiseEvent ActiveDayChanged(Me, EventArgs.Empty)
            End Set
        End Property

    End Class

    Public Class CalendarDataBinding
        ''' <summary>
        ''' Only the binding context control is kept, and nothing fills Appointments from a data
        ''' source in this stub. Infragistics binds appointments and owners to a data source through
        ''' these objects.
        ''' </summary>
        Public Property BindingContextControl As Control
    End Class

    Public Class Day
        Friend Sub New(d As Date)
            [Date] = d.Date
        End Sub

        Public ReadOnly Property [Date] As Date
        Public Property Selected As Boolean

        Public ReadOnly Property Month As Month
            Get
                Return New Month([Date].Year, [Date].Month)
            End Get
        End Property
    End Class

    Public Class Month
        Friend Sub New(yearNumber As Integer, monthNumber As Integer)
            Me.MonthNumber = monthNumber
            Year = New Global.Infragistics.Win.UltraWinSchedule.Year(yearNumber)
            DaysInMonth = Date.DaysInMonth(yearNumber, monthNumber)
        End Sub

        Public ReadOnly Property MonthNumber As Integer
        Public ReadOnly Property DaysInMonth As Integer
        Public ReadOnly Property Year As Year
    End Class

    Public Class Year
        Friend Sub New(yearNumber As Integer)
            Me.YearNumber = yearNumber
        End Sub

        Public ReadOnly Property YearNumber As Integer
    End Class

    Public Class Appointment
        Friend Owner As UltraCalendarInfo
        Private startValue, endValue As Date
        Private subjectValue As String = ""

        Public Sub New(startDateTime As Date, endDateTime As Date)
            startValue = startDateTime
            endValue = endDateTime
        End Sub

        Public Property DataKey As Object
        Public Property Locked As Boolean
        ''' <summary>
        ''' The views never paint this colour, and they do not paint Locked either. Infragistics
        ''' draws the appointment's bar in its BarColor.
        ''' </summary>
        Public Property BarColor As Color = Color.Empty
        Public ReadOnly Property Appearance As New Infragistics.Win.Appearance()

        ' Subject and times may change after the appointment is shown (the edit dialog does so).
        Public Property Subject As String
            Get
                Return subjectValue
            End Get
            Set(value As String)
                subjectValue = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property

        Public Property StartDateTime As Date
            Get
                Return startValue
            End Get
            Set(value As Date)
                startValue = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property

        Public Property EndDateTime As Date
            Get
                Return endValue
            End Get
            Set(value As Date)
                endValue = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property

        Public ReadOnly Property Day As Day
            Get
                If Owner Is Nothing Then Return New Day(startValue)
                Return Owner.GetDay(startValue, True)
            End Get
        End Property
    End Class

    Public Class AppointmentsCollection
        Private ReadOnly owner As UltraCalendarInfo
        Friend ReadOnly Items As New List(Of Appointment)

        Friend Sub New(owner As UltraCalendarInfo)
            Me.owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return Items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function Add(appointment As Appointment) As Appointment
            appointment.Owner = owner
            Items.Add(appointment)
            owner.OnChanged()
            Return appointment
        End Function

        ''' <summary>Adds an appointment on the given date with the given subject.</summary>
        Public Function Add(start As Date, subject As String) As Appointment
            Dim result As New Appointment(start, start)
            result.Subject = subject
            Return Add(result)
        End Function

        Public Sub Clear()
            For Each a As Appointment In Items
                a.Owner = Nothing
            Next
            Items.Clear()
            owner.SelectedAppointments.Items.Clear()
            owner.OnChanged()
        End Sub
    End Class

    Public Class SelectedAppointmentsCollection
        Friend ReadOnly Items As New List(Of Appointment)

        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return Items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property All As Object()
            Get
                Return Items.ToArray()
            End Get
        End Property
    End Class

    Public Class TimeSlot
        Friend ReadOnly Index As Integer

        Friend Sub New(index As Integer)
            Me.Index = index
        End Sub
    End Class

    Public Class TimeSlotsCollection
        Private ReadOnly slotCount As Integer

        Friend Sub New(slotCount As Integer)
            Me.slotCount = slotCount
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As TimeSlot
            Get
                If index < 0 OrElse index >= slotCount Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return New TimeSlot(index)
            End Get
        End Property
    End Class

    Public Class TimeSlotRange
        Friend Sub New(startDateTime As Date, endDateTime As Date)
            Me.StartDateTime = startDateTime
            Me.EndDateTime = endDateTime
        End Sub

        Public ReadOnly Property StartDateTime As Date
        ' The last minute of the range: 09:00 to 09:29 for the one slot that starts at 09:00.
        Public ReadOnly Property EndDateTime As Date
    End Class

    Public Class BeforeMonthScrollEventArgs
        Inherits EventArgs

        Friend Sub New(newFirstMonth As Month)
            Me.NewFirstMonth = newFirstMonth
        End Sub

        Public ReadOnly Property NewFirstMonth As Month
    End Class

    Public Class BeforeAppointmentEditEventArgs
        Inherits EventArgs

        Friend Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub

        Public ReadOnly Property Appointment As Appointment
    End Class

    Public Class BeforeTimeSlotSelectionChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace
