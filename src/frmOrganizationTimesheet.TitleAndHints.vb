' Sets the form's title text and gives three picture boxes their tooltip captions when the pointer
' hovers over them. Each handler catches any exception and shows it in a critical message box
' captioned TimeTracker instead of letting it propagate.
Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Puts the title on two lines by placing a carriage return and line feed between the words.
    ''' Only label text changes here.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "Organization" + Chr(13) + Chr(10) + "Timesheet"
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Every hover calls SetToolTip again with the same caption. The three hover handlers differ
    ''' only in their target control and text.
    ''' </summary>
    Private Sub pbAttachment_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAttachment.MouseHover
        Try
            Me.ttOrgTimesheet.SetToolTip(Me.pbAttachment, "Attachment")

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub pbExpense_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbExpense.MouseHover
        Try
            Me.ttOrgTimesheet.SetToolTip(Me.pbExpense, "Expense")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub pbLeave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbLeave.MouseHover
        Try
            Me.ttOrgTimesheet.SetToolTip(Me.pbLeave, "Leave")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub uebccGeneral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles uebccGeneral.Paint

    End Sub


End Class
