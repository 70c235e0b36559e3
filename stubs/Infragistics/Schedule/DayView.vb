' Stand-in for the Infragistics day view: one day of thirty-minute time slots with the calendar's appointments.
Imports System.Linq
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinSchedule

    ''' <summary>
    ''' One day in thirty-minute slots. The user selects a range of slots (press and drag) or an appointment
    ''' (click); both read back before Click is raised. Every appointment of the calendar is laid out by its
    ''' time of day: the program loads one day at a time, often as bare times.
    ''' </summary>
    Public Class UltraDayView
        Inherits UltraScheduleControlBase

        ''' <summary>
        ''' Slots are always thirty minutes and TimeSlotInterval is stored only, whereas
        ''' UltraDayView takes its slot length from TimeSlotInterval.
        ''' </summary>
        Private Const SlotMinutes As Integer = 30
        Private Const SlotCount As Integer = 24 * 60 \ SlotMinutes
        Private ReadOnly scroll As New VScrollBar()
        Private anchorSlot As Integer = -1, endSlot As Integer = -1
        Private dragging As Boolean

        Public Sub New()
            scroll.Dock = DockStyle.Right
            scroll.Maximum = SlotCount - 1
            AddHandler scroll.ValueChanged, Sub(s, e) Invalidate()
            Controls.Add(scroll)
            TimeSlots = New TimeSlotsCollection(SlotCount)
        End Sub

        Public Event BeforeTimeSlotSelectionChanged(sender As Object, e As BeforeTimeSlotSelectionChangedEventArgs)

        Public ReadOnly Property TimeSlots As TimeSlotsCollection

        ''' <summary>The slot at the top of the view: TimeSlots(18) shows 09:00 first.</summary>
        Public Property FirstVisibleTimeSlot As TimeSlot
            Get
                Return TimeSlots(scroll.Value)
            End Get
            Set(value As TimeSlot)
                scroll.Value = Math.Max(0, Math.Min(value.Index, SlotCount - VisibleSlots))
            End Set
        End Property

        ''' <summary>The selected slots on the calendar's active day, ending at their last minute (09:00 to 09:29
        ''' for one slot); while none is selected, the top visible slot.</summary>
        Public ReadOnly Property SelectedTimeSlotRange As TimeSlotRange
            Get
                Dim first As Integer = If(anchorSlot < 0, scroll.Value, Math.Min(anchorSlot, endSlot))
                Dim last As Integer = If(anchorSlot < 0, scroll.Value, Math.Max(anchorSlot, endSlot))
                Dim day As Date = CalendarInfo.ActiveDay.Date
                Return New TimeSlotRange(day.AddMinutes(first * SlotMinutes), day.AddMinutes((last + 1) * SlotMinutes - 1))
            End Get
        End Property

        Private ReadOnly Property SlotHeight As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        Private ReadOnly Property VisibleSlots As Integer
            Get
                Return Math.Max(1, ClientSize.Height \ SlotHeight)
            End Get
        End Property

        Private ReadOnly Property LabelWidth As Integer
            Get
                Return TextRenderer.MeasureText("00:00 AM", Font).Width + 6
            End Get
        End Property

        Private Function SlotAt(y As Integer) As Integer
            Return Math.Max(0, Math.Min(SlotCount - 1, scroll.Value + CInt(Math.Floor(y / SlotHeight))))
        End Function

        Private Function SlotSelected(slot As Integer) As Boolean
            Return anchorSlot >= 0 AndAlso slot >= Math.Min(anchorSlot, endSlot) AndAlso slot <= Math.Max(anchorSlot, endSlot)
        End Function

        Private Sub SelectSlots(first As Integer, last As Integer)
            If first = anchorSlot AndAlso last = endSlot Then Return
            RaiseEvent BeforeTimeSlotSelectionChanged(Me, New BeforeTimeSlotSelectionChangedEventArgs())
            anchorSlot = first
            endSlot = last
            Invalidate()
        End Sub

        Private Shared Function StartMinute(a As Appointment) As Double
            Return a.StartDateTime.TimeOfDay.TotalMinutes
        End Function

        ' An appointment that ends at or before its start (or at midnight) keeps at least one slot.
        Private Shared Function EndMinute(a As Appointment) As Double
            Dim result As Double = a.EndDateTime.TimeOfDay.TotalMinutes
            If a.EndDateTime.Date > a.StartDateTime.Date Then result = 24 * 60
            If result <= StartMinute(a) Then result = Math.Min(24 * 60, StartMinute(a) + SlotMinutes)
            Return result
        End Function

        ' Each appointment's rectangle; overlapping ones share the width side by side.
        Private Function AppointmentBounds() As List(Of KeyValuePair(Of Appointment, Rectangle))
            Dim items As List(Of Appointment) = CalendarInfo.Appointments.Items.OrderBy(Function(a) StartMinute(a)).ToList()
            Dim laneEnds As New List(Of Double), lanes As New List(Of Integer)
            For Each a As Appointment In items
                Dim start As Double = StartMinute(a)
                Dim lane As Integer = laneEnds.FindIndex(Function(x) x <= start)
                If lane < 0 Then
                    lane = laneEnds.Count
                    laneEnds.Add(0)
                End If
                laneEnds(lane) = EndMinute(a)
                lanes.Add(lane)
            Next
            Dim left As Integer = LabelWidth, laneWidth As Double = (ClientSize.Width - scroll.Width - left) / Math.Max(1, laneEnds.Count)
            Dim result As New List(Of KeyValuePair(Of Appointment, Rectangle))
            For i As Integer = 0 To items.Count - 1
                Dim top As Integer = CInt((StartMinute(items(i)) / SlotMinutes - scroll.Value) * SlotHeight)
                Dim bottom As Integer = CInt((EndMinute(items(i)) / SlotMinutes - scroll.Value) * SlotHeight)
                Dim r As Rectangle = Rectangle.FromLTRB(left + CInt(lanes(i) * laneWidth) + 2, top + 1, left + CInt((lanes(i) + 1) * laneWidth) - 2, bottom - 1)
                result.Add(New KeyValuePair(Of Appointment, Rectangle)(items(i), r))
            Next
            Return result
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If scroll Is Nothing Then Return
            scroll.LargeChange = VisibleSlots
            If scroll.Value > SlotCount - VisibleSlots Then scroll.Value = Math.Max(0, SlotCount - VisibleSlots)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim hit As Appointment = AppointmentBounds().FirstOrDefault(Function(p) p.Value.Contains(e.Location)).Key
            Dim selected As List(Of Appointment) = CalendarInfo.SelectedAppointments.Items
            selected.Clear()
            If hit IsNot Nothing Then
                selected.Add(hit)
            Else
                Dim slot As Integer = SlotAt(e.Y)
                dragging = (e.Button = MouseButtons.Left)
                ' A right click inside the selected range keeps it for the context menu.
                If Not (e.Button = MouseButtons.Right AndAlso SlotSelected(slot)) Then SelectSlots(slot, slot)
            End If
            Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If dragging Then SelectSlots(anchorSlot, SlotAt(e.Y))
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            dragging = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            scroll.Value = Math.Max(0, Math.Min(SlotCount - VisibleSlots, scroll.Value - Math.Sign(e.Delta) * 3))
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics, h As Integer = SlotHeight, left As Integer = LabelWidth
            Dim right As Integer = ClientSize.Width - scroll.Width
            Using selectedBrush As New SolidBrush(Color.FromArgb(190, 215, 245))
                For row As Integer = 0 To VisibleSlots
                    Dim slot As Integer = scroll.Value + row
                    If slot >= SlotCount Then Exit For
                    Dim r As New Rectangle(left, row * h, right - left, h)
                    If SlotSelected(slot) Then g.FillRectangle(selectedBrush, r)
                    g.DrawLine(If(slot Mod 2 = 0, Pens.Gainsboro, Pens.Silver), left, r.Bottom - 1, right, r.Bottom - 1)
                    If slot Mod 2 = 0 Then
                        TextRenderer.DrawText(g, Date.Today.AddMinutes(slot * SlotMinutes).ToShortTimeString(), Font,
                                              New Rectangle(0, r.Y, left - 4, h), ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
                    End If
                Next
            End Using
            g.DrawLine(Pens.Silver, left - 1, 0, left - 1, ClientSize.Height)
            Using bold As New Font(Font, FontStyle.Bold)
                For Each pair As KeyValuePair(Of Appointment, Rectangle) In AppointmentBounds()
                    PaintAppointment(g, pair.Key, pair.Value, bold)
                Next
            End Using
        End Sub

        ' A box with the bar colour down its left side, the appearance's image and the subject.
        Private Sub PaintAppointment(g As Graphics, a As Appointment, r As Rectangle, bold As Font)
            Dim isSelected As Boolean = CalendarInfo.SelectedAppointments.Items.Contains(a)
            g.FillRectangle(If(isSelected, Brushes.LightYellow, Brushes.White), r)
            Using bar As New SolidBrush(If(a.BarColor.IsEmpty, Color.SteelBlue, a.BarColor))
                g.FillRectangle(bar, r.X, r.Y, 5, r.Height)
            End Using
            Using border As New Pen(If(isSelected, Color.Black, Color.Gray), If(isSelected, 2, 1))
                g.DrawRectangle(border, r.X, r.Y, r.Width - 1, r.Height - 1)
            End Using
            Dim textLeft As Integer = r.X + 8
            Dim picture As Image = TryCast(a.Appearance.Image, Image)
            If picture IsNot Nothing Then
                g.DrawImage(picture, textLeft, r.Y + 2, 16, 16)
                textLeft += 18
            End If
            Dim f As Font = If(a.Appearance.FontData.Bold = DefaultableBoolean.True, bold, Font)
            TextRenderer.DrawText(g, a.Subject, f, Rectangle.FromLTRB(textLeft, r.Y + 2, r.Right - 2, r.Bottom - 2), Color.Black,
                                  TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
        End Sub

        ' Designer settings, stored only.
        Public Property AllDayEventAreaAppearance As New Appearance()
        Public Property AppointmentShadowVisible As DefaultableBoolean
        Public Property AutoAppointmentDialog As Boolean
        Public Property CurrentTimeIndicatorVisible As DefaultableBoolean
        Public Property DayTextFormat As String
        Public Property NonWorkingHourTimeSlotAppearance As New Appearance()
        Public Property SelectedTimeSlotAppearance As New Appearance()
        Public Property SelectedVisibleDayAppearance As New Appearance()
        Public Property TimeSlotDescriptorAppearance As New Appearance()
        Public Property TimeSlotDescriptorLabelStyle As TimeSlotDescriptorLabelStyle
        Public Property TimeSlotInterval As TimeSlotInterval
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WorkingHourTimeSlotAppearance As New Appearance()
    End Class

End Namespace
