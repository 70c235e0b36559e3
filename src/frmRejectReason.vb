''' <summary>
''' Collects a reason and a set of days for rejecting one submitted timesheet entry, identified by
''' StaticID, and writes the reason back into the caller's SubmitTimesheet table. The caller sets
''' StaticID, SubmitTimesheet, FromDate and ToDate before the form loads. Load then builds one row
''' per day of that range in the date table, binds it to the checked list with every day checked,
''' and shows any existing stmStatusReason. On Save the reason and the list are validated, each
''' item's check state is copied into the IsUnApproved column, and the reason is stored in the row
''' of SubmitTimesheet whose primary key equals StaticID. The caller can read the per-day flags
''' afterwards through DateTbl.
''' </summary>
Public Class frmRejectReason
    Implements IMaster

#Region " Variables "

    Private wl_StaID As Long
    ''' <summary>
    ''' Held by reference, so the reason written by wp_Edit lands in the caller's own table.
    ''' Rows.Find on this table needs a primary key, or it throws.
    ''' </summary>
    Private odt_SubTms As DataTable
    ''' <summary>
    ''' Created here so DateTbl returns a table even when Load skips wp_Fill. wp_Fill adds its
    ''' columns, so the table must not already have Date, IsUnApproved or StaticID columns.
    ''' </summary>
    Private odt_Date As New DataTable

    Private wdt_FromDate As Date
    Private wdt_ToDate As Date

#End Region

#Region " Property Assignments "

    Public Property StaticID() As Long
        Get
            Return wl_StaID
        End Get
        Set(ByVal Value As Long)
            wl_StaID = Value
        End Set
    End Property

    Public Property SubmitTimesheet() As DataTable
        Get
            Return odt_SubTms
        End Get
        Set(ByVal Value As DataTable)
            odt_SubTms = Value
        End Set
    End Property

    Public Property FromDate() As Date
        Get
            Return wdt_FromDate
        End Get
        Set(ByVal Value As Date)
            wdt_FromDate = Value
        End Set
    End Property

    Public Property ToDate() As Date
        Get
            Return wdt_ToDate
        End Get
        Set(ByVal Value As Date)
            wdt_ToDate = Value
        End Set
    End Property

    Public Property DateTbl() As DataTable
        Get
            Return odt_Date
        End Get
        Set(ByVal value As DataTable)
            odt_Date = value
        End Set
    End Property

#End Region

#Region " Shared Procedures "

    ''' <summary>
    ''' Runs both checks every time so both error icons can show together. When both fail, focus
    ''' ends on the date list because it is focused last. Passing an empty message clears a
    ''' control's earlier error icon.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

        Try

            wf_Isvalid = True


            If Trim(txtRejectReason.Text) = "" Then
                wf_Isvalid = False
                epRjRsn.SetError(txtRejectReason, "Please enter the reject reason")
                txtRejectReason.Focus()
            Else
                epRjRsn.SetError(txtRejectReason, "")
            End If

            If clbRejectedDates.CheckedItems.Count = 0 Then
                wf_Isvalid = False
                epRjRsn.SetError(clbRejectedDates, "Please select at least one date to reject")
                clbRejectedDates.Focus()
            Else
                epRjRsn.SetError(clbRejectedDates, "")
            End If

            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Try

            Dim LintRowPos As Long
            Dim LdtrSTM As DataRow

            ' Find looks up by primary key and returns Nothing when no row matches. IndexOf then
            ' gives -1, and the indexer below throws into the Catch, which shows the message.
            LdtrSTM = odt_SubTms.Rows.Find(wl_StaID)

            LintRowPos = odt_SubTms.Rows.IndexOf(LdtrSTM)
            odt_SubTms.Rows(LintRowPos).Item("stmStatusReason") = Trim(txtRejectReason.Text)

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try

            Dim lintNoOfDays As Long
            Dim ldtNewDate As Date
            Dim lintSX As Integer
            Dim ldrRW As DataRow
            Dim LintSR As Integer

            ' DateDiff counts day boundaries, so adding 1 makes the range inclusive: a range from
            ' a Monday to the following Sunday gives 6, then 7 rows. ToDate must be on or after
            ' FromDate, or no rows are made.
            lintNoOfDays = DateDiff(DateInterval.Day, wdt_FromDate, wdt_ToDate)
            lintNoOfDays = lintNoOfDays + 1

            ldtNewDate = wdt_FromDate

            With odt_Date
                ' Columns.Add() creates an auto-named column that is renamed at once. A second run
                ' of wp_Fill on the same table would fail on the duplicate column name.
                .Columns.Add().ColumnName = "Date"
                .Columns("Date").DataType = GetType(Date)
                .Columns.Add().ColumnName = "IsUnApproved"
                .Columns("IsUnApproved").DataType = GetType(Boolean)
                .Columns("IsUnApproved").DefaultValue = True

                .Columns.Add().ColumnName = "StaticID"
                .Columns("StaticID").DataType = GetType(Long)
                .Columns("StaticID").DefaultValue = 0
            End With

            For lintSX = 0 To lintNoOfDays - 1
                ldrRW = odt_Date.NewRow()
                ldrRW("Date") = ldtNewDate.AddDays(lintSX)
                ldrRW("IsUnApproved") = True
                ldrRW("StaticID") = wl_StaID
                odt_Date.Rows.Add(ldrRW)
            Next

            ' Binding keeps list item i in step with odt_Date row i, which wp_SetRejectedDates and
            ' chkSelectAll rely on. Every day starts checked, so all days are rejected unless the
            ' user unchecks some.
            clbRejectedDates.DataSource = odt_Date
            clbRejectedDates.DisplayMember = "Date"
            For LintSR = 0 To odt_Date.Rows.Count - 1
                clbRejectedDates.SetItemChecked(LintSR, True)
            Next

            odt_Date.Rows(0)("IsUnApproved") = True

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Try

            Dim LintRowPos As Long
            Dim LdtrSTM As DataRow

            ' Same lookup as wp_Edit, but here a -1 index is guarded, so a missing row leaves the
            ' text box unchanged. A null stmStatusReason is shown as blank text.
            LdtrSTM = odt_SubTms.Rows.Find(wl_StaID)

            LintRowPos = odt_SubTms.Rows.IndexOf(LdtrSTM)


            If LintRowPos <> -1 Then
                If odt_SubTms.Rows(LintRowPos).IsNull("stmStatusReason") = True Then
                    txtRejectReason.Text = ""
                Else
                    txtRejectReason.Text = odt_SubTms.Rows(LintRowPos).Item("stmStatusReason")
                End If
            End If

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Form Events "

    Private Sub frmRejectReason_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' With no positive StaticID the list stays empty. Save can then never pass validation,
            ' so only Close leaves the form.
            If wl_StaID > 0 Then
                Call wp_Fill()
                Call wp_Retrieve()
            End If

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Copies each list item's check state into the IsUnApproved column of the row at the same
    ''' index. An indeterminate item matches neither branch and keeps its current value.
    ''' </summary>
    Private Sub wp_SetRejectedDates()
        Try

            Dim iRow As Long

            For iRow = 0 To clbRejectedDates.Items.Count - 1

                If clbRejectedDates.GetItemCheckState(iRow) = CheckState.Checked Then
                    odt_Date.Rows(iRow)("IsUnApproved") = True
                ElseIf clbRejectedDates.GetItemCheckState(iRow) = CheckState.Unchecked Then
                    odt_Date.Rows(iRow)("IsUnApproved") = False
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Check states are copied before wp_Edit writes the reason. The form closes only when
            ' SubmitTimesheet holds a row for StaticID; otherwise it stays open.
            If wf_Isvalid() = True Then

                Call wp_SetRejectedDates()

                txtRejectReason.Focus()

                Call wp_Edit()

                If odt_SubTms.Rows.Find(wl_StaID) IsNot Nothing Then Me.Close()

            End If

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try

            Me.Close()

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' To Check/Uncheck All
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try

            Dim lintR As Integer
            Dim lintR1 As Integer

            ' Sets both the list check and the column so they agree at once. Save still recopies
            ' every flag from the list.
            If chkSelectAll.Checked Then

                For lintR = 0 To odt_Date.Rows.Count - 1
                    clbRejectedDates.SetItemChecked(lintR, True)
                    odt_Date.Rows(lintR)("IsUnApproved") = True
                Next

            ElseIf chkSelectAll.Checked = False Then

                For lintR1 = 0 To odt_Date.Rows.Count - 1
                    clbRejectedDates.SetItemChecked(lintR1, False)
                    odt_Date.Rows(lintR1)("IsUnApproved") = False
                Next

            End If

        Catch Exc As Exception
            MsgBox(Exc.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub clbRejectedDates_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbRejectedDates.ItemCheck

    End Sub

    Private Sub clbRejectedDates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbRejectedDates.SelectedIndexChanged

    End Sub

#End Region


    ''' <summary>
    ''' The toolbar renderer is assigned after InitializeComponent because the toolstrip exists only
    ''' once the designer code has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        tsRejectReason.Renderer = New ClsToolbarRenderer
    End Sub
End Class
