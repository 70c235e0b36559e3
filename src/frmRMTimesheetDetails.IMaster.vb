' Implements the IMaster members for the timesheet details form. Of these, only the clear routine
' does work: it empties the day and summary tables, notes and appointments, resets the hour labels
' to zero and disables the view-details menu item.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Appearance


Partial Public Class frmRMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Variable declaration"

    Private Shared ReadOnly defaultLogicalDayOffset As TimeSpan = TimeSpan.FromHours(0)

#End Region

#Region "IMaster Members"

    ''' <summary>
    ''' Always reports the form as not valid, whatever its contents.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

        Return False
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        ' An exception is shown in a critical message box titled TimeTracker and not rethrown, so
        ' the steps before the failing one stay cleared and the later ones are skipped.
        Try
            odt_DayTable.Clear()
            uteNotes.Text = ""
            lblTotal.Text = "Total hrs   0"
            odt_ProSummary.Clear()

            odt_TaskSummary.Clear()
            llOtHrs.Text = "OT hrs      0"
            udvDay.CalendarInfo.Appointments.Clear()
            tsmiViewDetails.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub

#End Region

End Class
