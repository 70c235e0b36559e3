''' <summary>
''' One detail line of an expense: its type, description and amount. The line goes into the
''' expense form's table (ExpenseDetail), or changes the line given in DetailRow; the expense's
''' save writes it to the database.
''' </summary>
Public Class frmExpenseDetail
    Implements IMaster

    ''' <summary>
    ''' The caller's table is held by reference, so a line added here shows up in the caller's table
    ''' without being returned.
    ''' </summary>
    Private odt_ExpDet As DataTable
    ''' <summary>
    ''' When editing, this is the caller's own row. wp_Add points it at the newly added row, so it
    ''' is no longer Nothing after any save.
    ''' </summary>
    Private odr_ExpDet As DataRow

    ''' <summary>
    ''' The table a new line is added to: exdType_usrcID, usrcName, exdDescription, exdAmount.
    ''' </summary>
    Public Property ExpenseDetail() As DataTable
        Get
            Return odt_ExpDet
        End Get
        Set(ByVal Value As DataTable)
            odt_ExpDet = Value
        End Set
    End Property

    ''' <summary>
    ''' The line to change; Nothing for a new line.
    ''' </summary>
    Public Property DetailRow() As DataRow
        Get
            Return odr_ExpDet
        End Get
        Set(ByVal Value As DataRow)
            odr_ExpDet = Value
        End Set
    End Property

    ''' <summary>
    ''' The result is carried in the function name. Both checks always run, so every control's error
    ''' icon is set or cleared in one pass. For example, no type selected and "abc" as the amount
    ''' marks both controls.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        wf_Isvalid = True
        If cboType.SelectedValue Is Nothing Then
            wf_Isvalid = False
            epExpDetail.SetError(cboType, "Please select the expense type")
        Else
            epExpDetail.SetError(cboType, "")
        End If
        ' This check is what lets wp_Edit call CDbl on the amount without it throwing.
        If Not IsNumeric(txtAmount.Text) Then
            wf_Isvalid = False
            epExpDetail.SetError(txtAmount, "Please enter the amount")
        Else
            epExpDetail.SetError(txtAmount, "")
        End If
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        ' NewRow returns a row with the table's columns that is not yet in the table. wp_Edit
        ' fills it before Rows.Add, so the table never holds a half-filled line.
        odr_ExpDet = odt_ExpDet.NewRow
        wp_Edit()
        odt_ExpDet.Rows.Add(odr_ExpDet)
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        ' Both the type's ID and its display text are stored, so the caller's table can show the
        ' name without a lookup.
        odr_ExpDet("exdType_usrcID") = cboType.SelectedValue
        odr_ExpDet("usrcName") = cboType.Text
        odr_ExpDet("exdDescription") = Trim(txtDescription.Text)
        odr_ExpDet("exdAmount") = CDbl(txtAmount.Text)
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        ' Setting SelectedValue picks the list entry whose usrcID matches. This depends on wp_Fill
        ' having loaded the list first.
        cboType.SelectedValue = odr_ExpDet("exdType_usrcID")
        ' Appending "" turns a DBNull description into an empty string.
        txtDescription.Text = odr_ExpDet("exdDescription") & ""
        txtAmount.Text = odr_ExpDet("exdAmount")
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        cboType.DisplayMember = "usrcName"
        cboType.ValueMember = "usrcID"
        ' Only active types under the expense-type parent are listed, sorted by name. @p0 and @p1
        ' take the two trailing arguments in order.
        cboType.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID, usrcName FROM usrChild WHERE usrpID = @p0 AND usrcIsActive = @p1 ORDER BY usrcName", eUserParent.ExpenseType, True)
        ' Index -1 leaves no type chosen, so a new line starts blank and wf_Isvalid catches a
        ' missing choice.
        cboType.SelectedIndex = -1
    End Sub

    Private Sub frmExpenseDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill()
            ' The list must be filled before wp_Retrieve sets SelectedValue.
            If odr_ExpDet IsNot Nothing Then wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' A DetailRow of Nothing means a new line. Otherwise the caller's row is changed
                ' in place.
                If odr_ExpDet Is Nothing Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' The form closes only after a valid save. On invalid input it stays open with the
                ' error icons shown.
                Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        tsExpenseDetail.Renderer = New ClsToolbarRenderer
    End Sub
End Class
