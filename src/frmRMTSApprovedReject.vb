' Rejects a submitted timesheet, either wholly or for chosen days. The caller sets FromDate,
' ToDate and SubmitID before the form loads. Load then fills the checklist with every day in that
' range, all of them checked. Save first checks that a reason is entered and at least one day is
' checked. It then, in one transaction, sets status 5 with the reason and date on the submission,
' and status 5 on each checked day's timesheet rows. It commits and closes, or rolls back on any
' exception.
Imports clsDataStore.Access
Imports System.Windows.Forms.DialogResult

Public Class frmRMTSApprovedReject
    Implements IMaster

    ''' <summary>
    ''' These range bounds must be set before Load, because wp_Fill builds the day list from them.
    ''' </summary>
    Private ldt_FromDate As DateTime
    Private ldt_ToDate As DateTime
    ''' <summary>
    ''' Selects both the SubmitTimesheet row and its Timesheet rows in the Save updates.
    ''' </summary>
    Private ll_stmID As Long
    Private odt_Date As New DataTable

    Public Property FromDate() As DateTime
        Get
            Return ldt_FromDate
        End Get
        Set(ByVal value As DateTime)
            ldt_FromDate = value
        End Set
    End Property

    Public Property ToDate() As DateTime
        Get
            Return ldt_ToDate
        End Get
        Set(ByVal value As DateTime)
            ldt_ToDate = value
        End Set
    End Property

    Public Property SubmitID() As Long
        Get
            Return ll_stmID
        End Get
        Set(ByVal value As Long)
            ll_stmID = value
        End Set
    End Property

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim li_RowCount As Integer
        Dim lstr_Sql As String
        Dim lobj_Transaction As New Transaction()
        lstr_Sql = ""
        Try
            ' Validation runs before the transaction begins, so a failed check leaves nothing
            ' open.
            If wf_Isvalid() Then
                lobj_Transaction.BeginTransaction()
                ' Single quotes in the reason are doubled so the SQL literal stays intact; for
                ' example, O'Neil becomes O''Neil. The status date comes from
                ' ObjectForm.gdt_SQLDate, formatted as yyyy-MM-dd.
                lstr_Sql = "UPDATE SubmitTimesheet SET stmStatus_syscID =" & 5 & " ," & _
                            " stmStatusReason ='" & Replace(txtRejectReason.Text, "'", "''") & "'," & _
                            " stmStatusDate ='" & Strings.Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd") & "'" & _
                            " WHERE stmID =" & ll_stmID
                lobj_Transaction.UpdateStatement(lstr_Sql)

                ' Each checked day gets its own UPDATE, and unchecked days keep their current
                ' status. The list item is formatted as yyyy-MM-dd to match tmDate.
                For li_RowCount = 0 To clbRejectedDates.Items.Count - 1
                    If clbRejectedDates.GetItemCheckState(li_RowCount) = CheckState.Checked Then
                        lstr_Sql = "UPDATE Timesheet SET tmStatus_syscID =" & 5 & _
                                    " WHERE stmID =" & ll_stmID & _
                                    " AND tmDate ='" & Strings.Format(clbRejectedDates.Items.Item(li_RowCount), "yyyy-MM-dd") & "'"
                        lobj_Transaction.UpdateStatement(lstr_Sql)
                    End If
                Next

                ' The commit and the close happen only after every statement has succeeded.
                lobj_Transaction.CommitTransaction()
                MsgBox("Timesheet Rejected", MsgBoxStyle.Information, "TimeTracker")
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            ' Rolling back undoes the header update as well, so the submission and its days never
            ' disagree.
            lobj_Transaction.RollbackTransaction()
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim li_RowCount As Integer
        Dim lint_Days As Long
        Dim ldt_Date As DateTime
        Try
            ' DateDiff counts day boundaries, so adding one makes the range inclusive: from the
            ' 1st to the 3rd gives 2, plus 1, which is 3 items. If ToDate is before FromDate, the
            ' count is zero or less and no items are added.
            lint_Days = DateDiff(DateInterval.Day, ldt_FromDate, ldt_ToDate)
            lint_Days += 1
            ldt_Date = ldt_FromDate
            For li_RowCount = 0 To lint_Days - 1
                clbRejectedDates.Items.Add(ldt_Date)
                ' The index matches the item just added only while the list started out empty, as
                ' it does on the single call from Load.
                clbRejectedDates.SetItemChecked(li_RowCount, True)
                ldt_Date = ldt_Date.AddDays(1)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Both checks always run, so both error marks can show at once. When both fail, focus ends on
    ''' the date list because it is set last.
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

            ' CheckedItems counts only fully checked items, which are the same ones Save turns
            ' into updates.
            If clbRejectedDates.CheckedItems.Count = 0 Then
                wf_Isvalid = False
                epRjRsn.SetError(clbRejectedDates, "Please select at least one date to reject")
                clbRejectedDates.Focus()
            Else
                epRjRsn.SetError(clbRejectedDates, "")
            End If

            If wf_Isvalid Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
                Return wf_Isvalid
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Public Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Public Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Public Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

    Private Sub frmRMTSApprovedReject_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared reference in ObjectForm so it no longer points at this closed
            ' form.
            ObjectForm.objfrmRMTSApprovedReject = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmTSApprovedReject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' The icon is set first, so it is already in place if filling the list fails.
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim li_RowCount As Integer
        Try
            ' An indeterminate state matches neither branch and leaves the items as they are.
            If chkSelectAll.CheckState = CheckState.Unchecked Then
                For li_RowCount = 0 To clbRejectedDates.Items.Count - 1
                    clbRejectedDates.SetItemChecked(li_RowCount, False)
                Next
            ElseIf chkSelectAll.CheckState = CheckState.Checked Then
                For li_RowCount = 0 To clbRejectedDates.Items.Count - 1
                    clbRejectedDates.SetItemChecked(li_RowCount, True)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, which creates tsRejectReason.
        Me.tsRejectReason.Renderer = New ClsToolbarRenderer()
    End Sub

End Class
