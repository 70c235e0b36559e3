' Lets the current employee (gl_EmpID) submit a date range of expenses: each submission is a
' SubmitExpense row, and the employee's Expense rows in that range are linked to it by seID with
' status code 4. Load checks rights, then fills the grid, the status list and the next free from
' date. Save runs wf_Isvalid, then wp_Add when wl_SEID is 0 or wp_Edit otherwise, and then clears
' and refills. A grid click loads one submission into wl_SEID, wl_Status and the date pickers
' through wp_Retrieve. wl_SEID is the state every save path shares, and wl_Status decides whether
' validation runs and whether toolbar item 2 stays enabled.
Option Explicit On

Public Class frmSubmitExpense
    Implements IMaster
    ''' <summary>
    ''' wb_Add, wb_Modify and wb_Delete are passed to gp_CheckModuleRights in wp_CheckRightsOnLoad
    ''' and then read to enable or disable toolbar items.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' Id of the submission being edited; 0 means a new one. It is set by SubExpID, by a grid click
    ''' and by wp_Add after its insert, and reset to 0 by wp_Clear and by Load after a single-row
    ''' fill.
    ''' </summary>
    Private wl_SEID As Long
    ''' <summary>
    ''' Status code of the retrieved submission; the value 5 skips every check in wf_Isvalid.
    ''' </summary>
    Private wl_Status As Long
    ''' <summary>
    ''' The retrieved status reason with single quotes doubled, because wp_Edit writes it inside
    ''' quotes into seLastRejectReason.
    ''' </summary>
    Private ws_LastRejectReason As String
    Private ws_StatusReason As String
    Private wl_ModID As Long
    ''' <summary>
    ''' Pointer position inside grpsearch at the left-button press, used by grpsearch_MouseMove to
    ''' drag the search panel.
    ''' </summary>
    Private wpt_DragOffset As Point
    Private Sub frmSubmitExpense_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Drops the reference held in objfrmSubmitExpense, so it no longer points to this
            ' closed form.
            objfrmSubmitExpense = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Public Property LoadSubExp() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property
    ''' <summary>
    ''' Setting a positive id before the form loads makes Load show only that submission in the
    ''' grid; Load then puts wl_SEID back to 0, so the next save still inserts.
    ''' </summary>
    Public Property SubExpID() As Long
        Get
            Return wl_SEID
        End Get
        Set(ByVal value As Long)
            wl_SEID = value
        End Set
    End Property
    ''' <summary>
    ''' Returns False when the chosen range overlaps one of the employee's existing submissions or
    ''' when From is after To; with wl_Status 5 neither check runs and True is returned. If a query
    ''' throws, the message is shown and lb_Status is returned as it stood.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim lb_Status As Boolean
        Dim lc_CB As ClsConditionBuilder
        Dim ls_FromDate As String
        Dim ls_ToDate As String
        Dim ls_FinalFDate As String
        Dim ls_Query As String
        Dim ls_FinalTDate As String
        Dim ldt_Data As New DataTable
        lc_CB = New ClsConditionBuilder
        Try
            lb_Status = True
            If Not wl_Status = 5 Then
                ls_FinalFDate = "'" & Format(dtpFromDate.Value.Date, "yyyy-MM-dd") & "'"
                ls_FinalTDate = "'" & Format(dtpToDate.Value.Date, "yyyy-MM-dd") & "'"
                ls_Query = "SELECT seID,seFromDate,seToDate FROM SubmitExpense "

                lc_CB.BaseQuery = ls_Query
                ' A stored row overlaps when its seToDate is on or after the new From and its
                ' seFromDate is on or before the new To. Example: stored days 1–7 and new days
                ' 5–10 give 7 ≥ 5 and 1 ≤ 10, so it overlaps; new days 8–10 fail 7 ≥ 8, so it
                ' passes.
                lc_CB.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanorEqual, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, Nothing, True)
                lc_CB.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LessThanorEqual, ClsConditionBuilder.DataType.DateType, dtpToDate.Value.Date, Nothing, True)
                lc_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
                ls_Query = lc_CB.GetQuery
                clsDataStore.Access.FillStatement(ls_Query, ldt_Data)
                If ldt_Data.Rows.Count > 0 Then
                    ' Only the first overlapping row is named in the message, even when several
                    ' match.
                    If ldt_Data.Rows(0).IsNull("seFromDate") Then
                        ls_FromDate = ""
                    Else : ls_FromDate = CStr(ldt_Data.Rows(0)("seFromDate"))
                    End If
                    If ldt_Data.Rows(0).IsNull("seToDate") Then
                        ls_ToDate = ""
                    Else
                        ls_ToDate = CStr(ldt_Data.Rows(0)("seToDate"))
                    End If
                    MsgBox("Expense already submitted from " & ls_FromDate & " To " & ls_ToDate, MsgBoxStyle.Critical, "TimeTracker")
                    lb_Status = False
                End If
                ' This runs even after an overlap failure, so both errors can show at once.
                If dtpFromDate.Value > dtpToDate.Value Then
                    lb_Status = False
                    epSubExpense.SetError(dtpFromDate, "From date cannot be greater than To date")
                    dtpToDate.Focus()
                Else
                    epSubExpense.SetError(dtpFromDate, "")
                End If
            End If
            If lb_Status = True Then
                lb_Status = True
            Else
                lb_Status = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Return lb_Status
    End Function

    ''' <summary>
    ''' Inserts the submission header and links the employee's expenses in the From–To range to it,
    ''' all in one transaction, so an exception rolls back both the header and the links.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim lc_Tran As New clsDataStore.Access.Transaction
        Dim ls_SubDate As String
        Dim ls_FromDate As String
        Dim ls_ToDate As String
        Dim ls_Query As String
        Dim ldt_Data As New DataTable
        Dim lc_CB As New ClsConditionBuilder
        Dim dr As DataRow
        Try
            ls_SubDate = "'" & Format(dtpSubDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_FromDate = "'" & Format(dtpFromDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_ToDate = "'" & Format(dtpToDate.Value.Date, "yyyy-MM-dd") & "'"
            ' The expenses are read before the transaction begins, so the rows to link are fixed
            ' by the range as it stands at that moment.
            ls_Query = "SELECT expID,expDate FROM Expense "

            lc_CB.BaseQuery = ls_Query
            lc_CB.Add("expDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
            lc_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            ls_Query = lc_CB.GetQuery
            clsDataStore.Access.FillStatement(ls_Query, ldt_Data)

            lc_Tran.BeginTransaction()
            ls_Query = "INSERT INTO SubmitExpense(seDate,empID,seFromDate, seToDate,seStatus_syscID,seStatusDate) VALUES(" & ls_SubDate & "," & gl_EmpID & "," & ls_FromDate & "," & ls_ToDate & "," & 4 & ",'" & Format(gdt_SQLDate, "yyyy-MM-dd") & "')"

            ' The value InsertStatement returns is kept as the submission id and written into each
            ' linked expense.
            wl_SEID = lc_Tran.InsertStatement(ls_Query)
            For Each dr In ldt_Data.Rows
                lc_CB = New ClsConditionBuilder
                ls_Query = "UPDATE Expense SET seID = " & wl_SEID & ", expStatus_SyscID = " & 4 & ""
                lc_CB.BaseQuery = ls_Query
                ' Each update matches on expDate and empID, not on expID. Example: two expenses on
                ' day 1 and one on day 3 give three rows, and the update for day 1 runs twice,
                ' each time touching both day-1 rows.
                lc_CB.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dr("expDate"), Nothing, True)
                lc_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
                ls_Query = lc_CB.GetQuery
                lc_Tran.UpdateStatement(ls_Query)
            Next
            lc_Tran.CommitTransaction()
            MsgBox("Record saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            lc_Tran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            wl_SEID = 0
            wl_Status = 0
            dtpSubDate.Value = Today
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
            ' wl_Status is reset above, so it no longer holds the status of the last retrieved
            ' submission.
            If Not wl_Status = 5 Then
                tsSubExpense.Items(2).Enabled = True
            End If
            dtpFromDate.Focus()
            epSubExpense.SetError(dtpFromDate, "")
            wp_CheckRightsOnLoad()
            wp_SetLastSumbittedTimesheet()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    ''' <summary>
    ''' Rewrites the header of the submission in wl_SEID with the edited dates, status code 4, an
    ''' empty status reason and the previous reason kept in seLastRejectReason. It then moves the
    ''' expense links to the new range inside one transaction.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim lc_Tran As New clsDataStore.Access.Transaction
        Dim ls_SubDate As String
        Dim ls_FromDate As String
        Dim ls_ToDate As String
        Dim ls_Query As String
        Dim ls_Reason As String
        Dim ldt_Data As New DataTable
        Dim lc_CB As New ClsConditionBuilder
        Dim dr As DataRow
        Try
            ls_SubDate = "'" & Format(dtpSubDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_FromDate = "'" & Format(dtpFromDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_ToDate = "'" & Format(dtpToDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_Reason = ""
            ' The new range's expenses are read before any change, in the same way as in wp_Add.
            ls_Query = "SELECT expID,expDate FROM Expense "

            lc_CB.BaseQuery = ls_Query
            lc_CB.Add("expDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
            lc_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            ls_Query = lc_CB.GetQuery
            clsDataStore.Access.FillStatement(ls_Query, ldt_Data)
            lc_Tran.BeginTransaction()
            ls_Query = "UPDATE SubmitExpense SET seDate = " & ls_SubDate & ", SeFromDate = " & ls_FromDate & ", " _
                                               & "SeToDate = " & ls_ToDate & ", seStatus_syscID = " & 4 & ", " _
                                               & "seStatusReason = '" & ls_Reason & "', " _
                                               & "seLastRejectReason = '" & ws_LastRejectReason & "', " _
                                               & "seStatusDate = '" & Format(gdt_SQLDate, "yyyy-MM-dd") & "' " _
                                               & "WHERE seID = " & wl_SEID
            lc_Tran.UpdateStatement(ls_Query)
            ' The submission's expenses are released first, so those outside the edited range are
            ' open again; the ones in the range are linked anew below.
            lc_Tran.UpdateStatement("UPDATE Expense SET seID = 0, expStatus_SyscID = 0 WHERE seID = @p0", wl_SEID)
            ' Example: a submission that covered days 1–7 and is edited to days 1–5 has all seven
            ' days released above, and only days 1–5 are linked again here.
            For Each dr In ldt_Data.Rows
                lc_CB = New ClsConditionBuilder
                ls_Query = "UPDATE Expense SET seID = " & wl_SEID & ", expStatus_SyscID = " & 4 & ""
                lc_CB.BaseQuery = ls_Query
                lc_CB.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dr("expDate"), Nothing, True)
                lc_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
                ls_Query = lc_CB.GetQuery
                lc_Tran.UpdateStatement(ls_Query)
            Next
            lc_Tran.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            lc_Tran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows every submission of the current employee. The LEFT JOIN keeps submissions whose status
    ''' code has no sysChild row, with an empty status name.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            Dim ls_str As String
            ' The column order seID, seDate, seFromDate, seToDate, syscName must match
            ' wp_AddTblStyle, which styles the columns by index; wp_FillGrdBySeID and wp_Search
            ' select the same list.
            ls_str = "SELECT seID,seDate,seFromDate,seToDate,sysChild.syscName " _
                        & " FROM submitExpense " _
                        & "LEFT JOIN syschild " _
                        & " ON submitExpense.sestatus_syscID = syschild.syscID " _
                        & " WHERE submitExpense.empID = " & gl_EmpID

            grdSubExpense.DataSource = clsDataStore.Access.FillStatement(ls_str)

            grdSubExpense.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the submission in wl_SEID into the date pickers and the status fields. A null date
    ''' becomes Today and a null status becomes 0; when no row is found, nothing is changed.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim ls_Query As String
        Dim ldt_Data As New DataTable
        Try
            ls_Query = "SELECT seID,seDate,seFromDate,seToDate,seStatus_syscID,seStatusReason FROM SubmitExpense WHERE seID = " & wl_SEID
            clsDataStore.Access.FillStatement(ls_Query, ldt_Data)
            If ldt_Data.Rows.Count > 0 Then
                If ldt_Data.Rows(0).IsNull("seDate") Then
                    dtpSubDate.Value = Today
                Else
                    dtpSubDate.Value = CDate(ldt_Data.Rows(0)("seDate"))
                End If
                If ldt_Data.Rows(0).IsNull("seFromDate") Then
                    dtpFromDate.Value = Today
                Else
                    dtpFromDate.Value = CDate(ldt_Data.Rows(0)("seFromDate"))
                End If
                If ldt_Data.Rows(0).IsNull("seToDate") Then
                    dtpToDate.Value = Today
                Else
                    dtpToDate.Value = CDate(ldt_Data.Rows(0)("seToDate"))
                End If
                If ldt_Data.Rows(0).IsNull("seStatus_syscID") Then
                    wl_Status = 0
                Else
                    wl_Status = CLng(ldt_Data.Rows(0)("seStatus_syscID"))
                End If
                If ldt_Data.Rows(0).IsNull("seStatusReason") Then
                    ws_StatusReason = ""
                    ws_LastRejectReason = ""
                Else : ws_StatusReason = CStr(ldt_Data.Rows(0)("seStatusReason"))
                    ' Example: a reason of it's is kept as it''s, so it can be concatenated safely
                    ' inside the quoted literal in wp_Edit.
                    ws_LastRejectReason = ws_StatusReason.Replace("'", "''")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub frmSubmitExpense_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            ' Capping both pickers at today keeps every range in the past or present;
            ' wp_SetLastSumbittedTimesheet and the week and month items depend on this limit.
            dtpFromDate.MaxDate = Today.ToShortDateString
            dtpToDate.MaxDate = Today.ToShortDateString
            ' With a preset SubExpID only that submission is listed; otherwise the employee's full
            ' list is listed.
            If wl_SEID > 0 Then
                wp_FillGrdBySeID()
                wl_SEID = 0
            Else
                wp_Fill()
            End If
            wp_FillCboStatus()
            wp_AddTblStyle()
            wp_SetIcon()
            wp_SetEdition()
            ' This runs last, so the from and to dates it sets win over any value set earlier.
            wp_SetLastSumbittedTimesheet()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Finds the latest seToDate among the employee's submissions and starts the next range on the
    ''' day after it. Example: a last To of day 10 sets From and To to day 11 and locks From. When
    ''' the last To is today, Save is disabled. With no submissions both pickers start at today and
    ''' From stays editable.
    ''' </summary>
    Private Sub wp_SetLastSumbittedTimesheet()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Query As String
            Dim ldtm_and_data As Object
            ls_Query = "SELECT MAX(seToDate) AS [Last Submitted] " _
                        & "FROM SubmitExpense  " _
                        & "LEFT JOIN Employee ON SubmitExpense.empID = Employee.empID " _
                        & "WHERE(Employee.empID = " & gl_EmpID & ")"
            ldtm_and_data = clsDataStore.Access.GetSingleValue(ls_Query)
            ' ldtm_and_data is an Object, so the comparison with Today and the AddDays call are
            ' resolved at run time on the returned value.
            If IsDBNull(ldtm_and_data) = False AndAlso ldtm_and_data = Today Then
                btnSave.Enabled = False
            ElseIf IsDBNull(ldtm_and_data) = False Then
                ldtm_and_data = ldtm_and_data.AddDays(1)
                dtpFromDate.Value = CDate(ldtm_and_data)
                dtpToDate.Value = dtpFromDate.Value
                dtpFromDate.Enabled = False
            Else
                dtpFromDate.Value = Today.ToShortDateString
                dtpToDate.Value = dtpFromDate.Value
                dtpFromDate.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetIcon()
        Try
            ' vbCrLf splits the title over two lines.
            tsptitle.Text = "My" & vbCrLf & "Submit Expense"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)

        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            grdSubExpense.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wl_SEID picks insert or update. wp_Clear runs after either, so wl_SEID, including the id
    ''' wp_Add just set, returns to 0 before the grid is refilled.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                If wl_SEID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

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

    ''' <summary>
    ''' wp_Clear runs first because it zeroes wl_SEID and resets the dates; the clicked row's id and
    ''' data are then loaded on top.
    ''' </summary>
    Private Sub grdSubExpense_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSubExpense.CellClick
        Try
            If grdSubExpense.RowCount > 0 Then
                wp_Clear()
                wp_CheckRightsOnGridClick()
                wl_SEID = CLng(grdSubExpense.Item("seID", grdSubExpense.CurrentRow.Index).Value)
                wp_Retrieve()
                ' This overrides wp_CheckRightsOnGridClick. Example: a user with modify rights
                ' clicks a submission with status 4, and item 2 ends up disabled; with status 5 it
                ' stays as the rights check left it.
                If Not wl_Status = 5 Then
                    tsSubExpense.Items(2).Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Styles the grid by column index: column 0 (seID) is hidden, and columns 1–4 get fixed widths
    ''' and are read-only. It relies on the column order of the fill and search queries.
    ''' </summary>
    Private Sub wp_AddTblStyle()
        Try
            grdSubExpense.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdSubExpense
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 120
                .Columns(1).Resizable = DataGridViewTriState.[False]
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "From Date"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.[False]
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "To Date"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.[False]
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Status"
                .Columns(4).Width = 550
                .Columns(4).Resizable = DataGridViewTriState.[False]
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Under Mono the grid makes its columns anew at each binding, so each refill of the list gets
    ''' its column styles again.
    ''' </summary>
    Private Sub grdSubExpense_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdSubExpense.DataBindingComplete
        wp_AddTblStyle()
    End Sub

    ''' <summary>
    ''' Toolbar items 0 and 2 end up enabled exactly when wb_Add is True. The second If changes
    ''' nothing further, because it only acts when both rights are False or both are True, and in
    ''' each case it agrees with the first block.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(5, wb_Add, wb_Modify, wb_Delete)
            If wb_Add = False Then
                tsSubExpense.Items(0).Enabled = False
                tsSubExpense.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                tsSubExpense.Items(0).Enabled = True
                tsSubExpense.Items(2).Enabled = True
            End If
            If wb_Modify = False And wb_Add = False Then
                tsSubExpense.Items(0).Enabled = False
                tsSubExpense.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                tsSubExpense.Items(0).Enabled = True
                tsSubExpense.Items(2).Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnGridClick()
        Try
            ' A gl_ProfileID of -1 leaves item 2 as it is; otherwise item 2 follows wb_Modify.
            If Not gl_ProfileID = -1 Then
                If wb_Modify = True Then
                    tsSubExpense.Items(2).Enabled = True
                ElseIf wb_Modify = False Then
                    tsSubExpense.Items(2).Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists only the submission in wl_SEID; Load calls it when SubExpID was set.
    ''' </summary>
    Private Sub wp_FillGrdBySeID()
        Try
            Dim ls_str As String
            ls_str = "SELECT seID,seDate,seFromDate,seToDate,sysChild.syscName " _
                        & " FROM submitExpense " _
                        & "LEFT JOIN syschild " _
                        & " ON submitExpense.sestatus_syscID = syschild.syscID " _
                        & " WHERE submitExpense.seID = " & wl_SEID


            grdSubExpense.DataSource = clsDataStore.Access.FillStatement(ls_str)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Filters the employee's submissions by the search dates that are checked and by the chosen
    ''' status, ordered by seDate.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_query As String
        Dim lc_cb As New ClsConditionBuilder

        Try
            ls_query = "SELECT seID,seDate,seFromDate,seToDate,sysChild.syscName " _
                        & " FROM submitExpense " _
                        & "LEFT JOIN syschild " _
                        & " ON submitExpense.sestatus_syscID = syschild.syscID " _
                        & " WHERE submitExpense.empID = " & gl_EmpID

            lc_cb.BaseQuery = ls_query


            ' With only From checked the comparison is strict, and with both checked it is
            ' inclusive. Example: a search from day 5 skips a submission starting on day 5 when To
            ' is unchecked, but keeps it when To is checked too.
            If dtpSFromDate.Checked = True And dtpSToDate.Checked = False Then

                lc_cb.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.DateType, dtpSFromDate.Value.Date, Nothing, True)
            End If


            If dtpSFromDate.Checked = False And dtpSToDate.Checked = True Then
                lc_cb.Add("seToDate", ClsConditionBuilder.ComparisionOperator.LessThanorEqual, ClsConditionBuilder.DataType.DateType, dtpSToDate.Value.Date, Nothing, True)

            End If

            If dtpSFromDate.Checked = True And dtpSToDate.Checked = True Then
                lc_cb.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.GreaterThanorEqual, ClsConditionBuilder.DataType.DateType, dtpSFromDate.Value.Date, Nothing, True)
                lc_cb.Add("seToDate", ClsConditionBuilder.ComparisionOperator.LessThanorEqual, ClsConditionBuilder.DataType.DateType, dtpSToDate.Value.Date, Nothing, True)
            End If

            ' SelectedValue is Nothing while no status is chosen, so by default no status filter
            ' is added.
            If Not IsNothing(cboStatus.SelectedValue) Then
                lc_cb.Add("sestatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboStatus.SelectedValue, Nothing, True)
            End If

            ls_query = lc_cb.GetQuery
            ' ORDER BY is appended after GetQuery so that it follows all the conditions.
            ls_query = ls_query & " ORDER BY seDate"
            grdSubExpense.DataSource = clsDataStore.Access.FillStatement(ls_query)
            grdSubExpense.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Loads the sysChild rows with syspID 2 as the status choices. Setting SelectedIndex to -1
    ''' leaves none chosen, which keeps wp_Search from filtering by status.
    ''' </summary>
    Private Sub wp_FillCboStatus()
        Try
            Dim ls_str As String

            ls_str = "SELECT syscID,syscName FROM sysChild " _
                   & " WHERE syspID = " & 2
            cboStatus.DataSource = clsDataStore.Access.FillStatement(ls_str)
            cboStatus.ValueMember = "syscID"
            cboStatus.DisplayMember = "syscName"
            If cboStatus.Items.Count > 0 Then
                cboStatus.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the search panel. On showing, it expands the panel, places it 750 pixels left of the
    ''' toolbar's right edge and focuses the search From date; on hiding, it returns focus to the
    ''' submit date.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If grpsearch.Visible = False Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                grpsearch.Location = New System.Drawing.Point(tsSubExpense.Right - 750, tsSubExpense.Top + 10)
                grpsearch.Focus()
                dtpSFromDate.Focus()
            Else
                dtpSubDate.Focus()
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tsSubExpense.Renderer = New ClsToolbarRenderer
        ' Both the toolbar and the context menu of the to-date button use the same custom
        ' renderer.
        cmsToDate.Renderer = New ClsToolbarRenderer

    End Sub
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.Location is relative to grpsearch, so this is where the box was grabbed.
                wpt_DragOffset = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Moving the box by the pointer's shift from the grab point keeps the grab point
                ' under the pointer. Example: a grab at (10,5) and a move to (14,8) shift the box
                ' by (4,3).
                grpsearch.Location += (e.Location - wpt_DragOffset)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' From plus 6 days gives a seven-day inclusive range, so From day 1 gives To day 7. A
            ' result past MaxDate makes the picker throw, and the catch shows the message.
            dtpToDate.Value = DateAdd(DateInterval.Day, 6, dtpFromDate.Value.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' One month ahead less one day ends the range the day before the same day-number of
            ' the next month. Example: From on day 15 gives To on day 14 of the next month.
            dtpToDate.Value = DateAdd(DateInterval.Month, 1, dtpFromDate.Value.Date)
            dtpToDate.Value = DateAdd(DateInterval.Day, -1, dtpToDate.Value.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' btnTSSubmitToDate is shown only when lg_Edition is 3.
            If Not lg_Edition = 3 Then
                btnTSSubmitToDate.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnTSSubmitToDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTSSubmitToDate.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Opens cmsToDate 20 pixels right of and below the button's top-left corner.
            cmsToDate.Show(btnTSSubmitToDate, 20, 20)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
