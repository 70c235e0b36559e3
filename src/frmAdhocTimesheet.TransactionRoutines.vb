' Supplies the form's transaction-interface members, and only the clear routine does work: it
' resets the day table, notes, hour totals, summaries and calendar appointments to an empty state.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Microsoft.Office.Interop

Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Data Table "

#End Region

    Private Shared ReadOnly defaultLogicalDayOffset As TimeSpan = TimeSpan.FromHours(0)

    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try

            odt_DayTable.Clear()

            uteNotes.Text = ""

            ' The label holds its caption and padding as well as the number, so a reset must write
            ' the whole string.
            lblTotal.Text = "Total hrs   0"

            odt_ProSummary.Clear()
            odt_TaskSummary.Clear()

            llOtHrs.Text = "OT hrs      0"

            udvDay.CalendarInfo.Appointments.Clear()

            tsmiViewDetails.Enabled = False

        Catch ex As Exception
            ' A failure part-way is shown to the user and not rethrown, so the caller carries on
            ' after a partial clear.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill
    End Sub
End Class
