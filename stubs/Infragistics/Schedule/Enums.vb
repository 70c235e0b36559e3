' Stand-in for the Infragistics schedule enumerations (designer settings, stored only, and the month view actions).
Namespace Infragistics.Win.UltraWinSchedule

    Public Enum ActivityDisplayStyleEnum
        [Date]
        Bar
        DurationBars
        TimeIntervals
    End Enum

    Public Enum DayDisplayStyle
        Always
        DecemberFill
        Office2007
        ReducedHeightFont
        ScrollableSingleWeekRows
    End Enum

    Public Enum DayDisplayStyleEnum
        Full
        FullDate
        Hidden
        LongFullText
        ShowFullWithNav
        ShowLeadingAndTrailingDays
        Vertical
    End Enum

    Public Enum DayOfWeekCaptionStyle
        AboveWeekNumber
        CompactText
        InCaptionCells
        MediumLetters
        ReducedWidthFont
    End Enum

    Public Enum TimeDisplayStyleEnum
        Always
        Normal
        Smart
        Time
    End Enum

    Public Enum TimeSlotDescriptorLabelStyle
        Counts
        HourOnly
        TextAndFormattedEndTime
        Times
        TimeSpan
    End Enum

    Public Enum TimeSlotInterval
        ''' <summary>
        ''' Only ThirtyMinutes is defined in this stub. The Infragistics enumeration offers other
        ''' slot lengths as well.
        ''' </summary>
        ThirtyMinutes
    End Enum

    Public Enum ViewStyle
        Office2003
        Office2007
        OutlookXP
    End Enum

    Public Enum WeekendDisplayStyleEnum
        Compressed
        Displayed
        Full
        Normal
    End Enum

    Public Enum YearDisplayStyleEnum
        Displayed
        Full
        LongFullText
        ShortText
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti

    ' The program passes 12, 13, 16 and 17 as numbers for the day and month moves.
    Public Enum MonthViewMultiAction
        PreviousDay = 12
        NextDay = 13
        PreviousWeek = 14
        NextWeek = 15
        PreviousMonth = 16
        NextMonth = 17
        PreviousYear = 18
        NextYear = 19
    End Enum

End Namespace
