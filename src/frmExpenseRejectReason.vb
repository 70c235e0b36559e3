''' <summary>
''' Lets the user enter or change the reject reason stored in one row of a DataTable that the caller
''' supplies. The caller sets SubmitExpense and StaticID before the form is shown, because Load
''' reads both. Load copies the row's seStatusReason into txtRejectReason. Save writes the trimmed
''' text back into that same in-memory row and closes the form. Nothing here writes to a database.
''' </summary>
Public Class frmExpenseRejectReason
    Implements IMaster
    'FormName  : frmExpenseRejectReason
    'Purpose   : Reject Reason Details For Submit Expense
    'Date      : 24-06-2012

    Private wl_StaID As Long
    ''' <summary>
    ''' Primary-key value of the row to edit; Load, Retrieve, Edit and Save all use it to find the
    ''' row.
    ''' </summary>
    Property StaticID() As Long
        Get
            StaticID = wl_StaID
        End Get
        Set(ByVal l_value As Long)
            wl_StaID = l_value
        End Set
    End Property

    Dim odt_SubExp As DataTable
    ''' <summary>
    ''' Save changes the row in the table the caller passed in, so the caller sees the new reason.
    ''' Rows.Find only works if this table has a primary key.
    ''' </summary>
    Property SubmitExpense() As DataTable
        Get
            SubmitExpense = odt_SubExp
        End Get
        Set(ByVal odt_value As DataTable)
            odt_SubExp = odt_value
        End Set
    End Property

    Private Function IMaster_wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub IMaster_wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub IMaster_wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub IMaster_wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub IMaster_wp_Edit() Implements IMaster.wp_Edit
        'Purpose    :   Update SubStatus 
        Dim llRowPos As Long

        Try
            Dim dr As DataRow
            ' Find returns Nothing when no row has this key, and IndexOf then gives -1. Indexing
            ' with -1 throws, and the Catch below shows the error.
            dr = odt_SubExp.Rows.Find(wl_StaID)
            llRowPos = odt_SubExp.Rows.IndexOf(dr)
            ' The text is trimmed, so "  late  " is stored as "late", which matches the blank
            ' check in Save.
            odt_SubExp.Rows(llRowPos).Item("seStatusReason") = Trim(txtRejectReason.Text)

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub IMaster_wp_Fill() Implements IMaster.wp_Fill

    End Sub

    Private Sub IMaster_wp_Retrieve() Implements IMaster.wp_Retrieve
        'Purpose    :   Filling SubStatus Data From DataTable to Controls

        Dim llRowPos As Long

        Try
            Dim dr As DataRow
            dr = odt_SubExp.Rows.Find(wl_StaID)
            llRowPos = odt_SubExp.Rows.IndexOf(dr)

            ' -1 means there is no row for this key, and the text box keeps whatever it already
            ' shows.
            If (llRowPos <> -1) Then
                'Fill Module Details To Controls
                If odt_SubExp.Rows(llRowPos).IsNull("seStatusReason") Then
                    txtRejectReason.Text = ""
                Else
                    txtRejectReason.Text = odt_SubExp.Rows(llRowPos).Item("seStatusReason")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmExpenseRejectReason_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Purpose    : Load ALL Details and Enable/Disable dhcontrols,functions all on Load   
        Try
            ' An ID of zero or less skips the lookup, so the form opens with no reason loaded.
            If wl_StaID > 0 Then
                IMaster_wp_Retrieve()               'Fill Controls From DataTable
            End If

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' A reason of only spaces trims to "", so the box is flagged and the form stays open.
            If Trim(txtRejectReason.Text) <> "" Then
                'Validations Are Done
                IMaster_wp_Edit()
                ' The form closes only if the row still exists; otherwise it stays open after the
                ' error message.
                If odt_SubExp.Rows.Find(wl_StaID) IsNot Nothing Then Me.Close()
            Else
                epRjRsn.SetError(txtRejectReason, "Please enter reject reason")
            End If

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        tsExpRejectReason.Renderer = New ClsToolbarRenderer
    End Sub
End Class
