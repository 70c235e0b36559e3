' Implements the IMaster contract for the timesheet details form, where only wp_Clear has a body;
' it empties the day and summary tables and the calendar appointments, and resets the totals
' labels.
Imports Microsoft.VisualBasic
Imports System

Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    Private Shared ReadOnly defaultLogicalDayOffset As TimeSpan = TimeSpan.FromHours(0)

#Region " IMaster Interface implementation "

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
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

            ' Any exception is shown as a critical message and then swallowed, so the steps after
            ' the failing one stay uncleared.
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
