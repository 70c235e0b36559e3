' Checks an expense form before it is saved. The check first looks in SubmitExpense for a
' submitted period of the current employee that covers the chosen expense date, and then requires
' at least one detail row in the grid. The LoadExpDetail property reads and writes the wl_ModID
' field that the other parts of this partial form share.
#Region " Namespaces "
Imports TimeTracker.clsDataStore
#End Region

Partial Public Class frmExpense
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Variables "
    ''' <summary>
    ''' Gets and sets wl_ModID directly, with no checks of its own.
    ''' </summary>
    Public Property LoadExpDetail() As Long
        Get
            LoadExpDetail = wl_ModID
        End Get
        Set(ByVal Value As Long)
            wl_ModID = Value
        End Set
    End Property
#End Region

    Private Function IMaster_wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim wf_Status As Boolean
        Dim ls_Date As String
        Dim ld_ResultSet As New DataTable
        Dim lCls_Condition As ClsConditionBuilder
        Dim ls_FromDate, ls_SQL, ls_ToDate As String

        lCls_Condition = New ClsConditionBuilder
        Try
            wf_Status = True
            ls_Date = Format(dtpExpDate.Value.Date, "yyyy-MM-dd")

            ' Because 0 is not 5, the lookup runs whenever wl_Status is anything other than 5.
            If wl_Status = 0 Or wl_Status <> 5 Then
                ls_SQL = "SELECT seID,seFromDate,seToDate FROM SubmitExpense "
                lCls_Condition.BaseQuery = ls_SQL
                ' Together these three conditions match a period whose range includes the expense
                ' date, both ends included, for the employee in gl_EmpID.
                lCls_Condition.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpExpDate.Value.Date, , True)
                lCls_Condition.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpExpDate.Value.Date, , True)
                lCls_Condition.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, , True)
                ls_SQL = lCls_Condition.GetQuery()
                clsDataStore.Access.FillStatement(ls_SQL, ld_ResultSet)
                ' Only the first matching row is used for the message, and empty dates show as
                ' blank text.
                If ld_ResultSet.Rows.Count > 0 Then
                    If ld_ResultSet.Rows(0).IsNull("seFromDate") Then
                        ls_FromDate = ""
                    Else
                        ls_FromDate = ld_ResultSet.Rows(0)("seFromDate")
                    End If
                    If ld_ResultSet.Rows(0).IsNull("seToDate") Then
                        ls_ToDate = ""
                    Else
                        ls_ToDate = ld_ResultSet.Rows(0)("seToDate")
                    End If
                    MsgBox("Expense already submitted " & "from " & ls_FromDate & " To " & ls_ToDate, MsgBoxStyle.Critical, "TimeTracker")
                    wf_Status = False
                    ' Exit Function returns the function's default value, False.
                    Exit Function
                End If
            End If
            ' An empty grid marks the form invalid and moves the user to the Expense tab.
            If grdExpDetails.RowCount = 0 Then
                wf_Status = False
                epExpense.SetError(grdExpDetails, "Please add an Expense details")
                btnAddExpense.Focus()
                utcExpense.Tabs("Expense").Selected = True
            Else
                ' Clears any error left by an earlier failed check.
                epExpense.SetError(grdExpDetails, "")
            End If

            If wf_Status = True Then
                wf_Status = True
            Else
                wf_Status = False
            End If
        Catch ex As Exception
            ' The result is whatever wf_Status held when the error occurred.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Return wf_Status
    End Function

End Class
