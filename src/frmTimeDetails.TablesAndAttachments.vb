' Builds three in-memory tables for a timesheet detail's links, attachments and FTP entries, binds
' each to its grid, and loads the rows stored under wl_TmdID. wp_Datatable has to run before the
' fill, style and button routines, because it creates the tables and binds the grids, and
' wp_AddTblStyles addresses grid columns by the positions that these table layouts fix. Attachment
' rows are never removed from their table; deleting only sets IsDeleted, and each table's default
' view filter then hides the row. Viewing opens a file either from the path stored in its grid row
' or, for saved attachments, from a local copy taken out of the folder tree under DMSPath.
' wf_CheckDuplicateTime separately scans odt_Temp for time slots that clash with one another.
Partial Public Class frmTimeDetails
    Inherits System.Windows.Forms.Form

    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    '************************************************************* VARIABLES *******************************************************************
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    '*******************************************************************************************************************************************
    ''' <summary>
    ''' Static ID of the selected attachment row. Zero means none is selected.
    ''' </summary>
    Private wl_AttStcID As Long
    ''' <summary>
    ''' Database id of the attachment being viewed. Zero, or a zero wl_TmdID, sends
    ''' wp_ViewAttachment down the branch that opens the path stored in the grid. btnDelAtt_Click
    ''' clears it to zero after a delete.
    ''' </summary>
    Private wl_AtmdID As Long
    ''' <summary>
    ''' Time slot table read by wf_CheckDuplicateTime; it must have FromTime, ToTime, TshStaticID
    ''' and IsDeleted columns for the filter expression to evaluate.
    ''' </summary>
    Private odt_Temp As System.Data.DataTable

    Friend WithEvents epTimeDetails As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Each grid is bound to one table by its wp_Fill routine, so the grid's column indexes follow
    ''' the column order defined in wp_Datatable.
    ''' </summary>
    Friend WithEvents grdTaskLink As System.Windows.Forms.DataGridView
    Friend WithEvents grdTskAtt As System.Windows.Forms.DataGridView
    Friend WithEvents grdFTP As System.Windows.Forms.DataGridView

    '******************************************************************************************************************************************
    ' Procedure Name    :   wf_CheckDuplicateTime    
    ' Description       :   It checks whether the time had been entered and assigned to the timesheet detail either partailly
    '                       or fully.  
    ' Output Values     :   Boolean Value (True or False)   
    ' Created Date      :   08/FEB/2007     
    '******************************************************************************************************************************************
    Private Function wf_CheckDuplicateTime() As Boolean

        Dim lrow As DataRow
        ' Only live rows are checked as candidates, but each one is tested against the whole table
        ' through dv.
        Dim dr() As DataRow = odt_Temp.Select("IsDeleted=False")
        ' The same view is reused for each candidate; its filter is replaced on every pass.
        Dim dv As New DataView(odt_Temp)

        Try
            For Each lrow In dr

                ' The candidate clashes with another live row (a different TshStaticID) when its
                ' start falls inside that row's range (from inclusive, to exclusive), or when both
                ' start and end are equal. Example: a candidate from 09:00 to 10:00 and another
                ' row from 08:30 to 09:30 give '09:00' >= 08:30 and '09:00' < 09:30, so the row
                ' matches. A slot that starts exactly when the other ends, such as 09:30 against
                ' 08:30-09:30, does not match.
                dv.RowFilter = " (('" & FormatDateTime(CDate(lrow("FromTime")), DateFormat.ShortTime) & "' >= FromTime AND '" & FormatDateTime(CDate(lrow("FromTIme")), DateFormat.ShortTime) & "' < ToTime) " & _
                                " OR ('" & FormatDateTime(CDate(lrow("FromTime")), DateFormat.ShortTime) & "' = FromTime AND '" & FormatDateTime(CDate(lrow("ToTime")), DateFormat.ShortTime) & "' = ToTime)) AND " & lrow("TshStaticID") & _
                                " <> TshStaticID and IsDeleted=False"

                ' Only the first clash found is reported, and only against the first matching row,
                ' dv.Item(0).
                If dv.Count > 0 Then
                    MsgBox("Time " & Format(lrow("FromTime"), "HH:mm") & "-" & Format(lrow("ToTime"), "HH:mm") & " Overlaps With " & Format(dv.Item(0)("FromTime"), "HH:mm") & "-" & Format(dv.Item(0)("ToTime"), "HH:mm") & vbNewLine & "Please delete anyone time slot and " & vbNewLine & "Try again!", MsgBoxStyle.Critical, "TimeTracker")
                    ' Returns at the first clash. When no row clashes, or when an exception is
                    ' caught below, the function ends without assigning a result and returns
                    ' False.
                    Return True

                End If ' If dv.Count > 0 Then
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Releases the local references; the rows themselves stay in odt_Temp.
            dr = Nothing
            lrow = Nothing
            dv = Nothing
        End Try
    End Function

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_Datatable
    ' Description       :   Creating Datatable
    '******************************************************************************************************************************************
    Private Sub wp_Datatable()
        ' Columns are added in a fixed order because wp_AddTblStyles later hides and labels grid
        ' columns by index. Each table's first column is an Int64 auto-increment key seeded at 1.
        ' That key serves as the primary key, so Rows.Find can locate any row, including rows
        ' added in memory that have no database id yet.
        Try
            ''---- TASK MASTER CREATION ------''''
            odt_TskLink = New System.Data.DataTable
            ' Columns.Add with no arguments returns a new unnamed column; the name is set on that
            ' returned column.
            odt_TskLink.Columns.Add.ColumnName = "TskLnkStaticID"
            odt_TskLink.Columns("TskLnkStaticID").DataType = GetType(System.Int64)
            ' This primary key is what makes odt_TskAttachment.Rows.Find in btnDelAtt_Click
            ' possible for the matching attachment column.
            odt_TskLink.PrimaryKey = New DataColumn() {odt_TskLink.Columns("TskLnkStaticID")}
            odt_TskLink.Columns("TskLnkStaticID").AutoIncrement = True
            odt_TskLink.Columns("TskLnkStaticID").AutoIncrementSeed = 1

            ' Database id of the link; rows created in memory keep the default 0.
            odt_TskLink.Columns.Add.ColumnName = "ltmdID"
            odt_TskLink.Columns("ltmdID").DataType = GetType(System.Int64)
            odt_TskLink.Columns("ltmdID").DefaultValue = 0


            odt_TskLink.Columns.Add.ColumnName = "tmdID"
            odt_TskLink.Columns("tmdID").DataType = GetType(System.Int64)
            odt_TskLink.Columns("tmdID").DefaultValue = 0

            odt_TskLink.Columns.Add.ColumnName = "ltmdFilePath"
            odt_TskLink.Columns("ltmdFilePath").DataType = GetType(System.String)
            odt_TskLink.Columns("ltmdFilePath").DefaultValue = ""

            odt_TskLink.Columns.Add.ColumnName = "ltmdFileName"
            odt_TskLink.Columns("ltmdFileName").DataType = GetType(System.String)
            odt_TskLink.Columns("ltmdFileName").DefaultValue = ""

            odt_TskLink.Columns.Add.ColumnName = "ltmdNotes"
            odt_TskLink.Columns("ltmdNotes").DataType = GetType(System.String)
            odt_TskLink.Columns("ltmdNotes").DefaultValue = ""


            ' Soft delete flag. Its False default keeps new rows visible under the "IsDeleted =
            ' FALSE" view filter.
            odt_TskLink.Columns.Add.ColumnName = "IsDeleted"
            odt_TskLink.Columns("IsDeleted").DataType = GetType(System.Boolean)
            odt_TskLink.Columns("IsDeleted").DefaultValue = False
            ' Binds the grid only after every column exists, so the grid picks up the full column
            ' set.
            wp_FillTskLnk()

            ''---- TASK MASTER CREATION ------''''
            odt_TskAttachment = New System.Data.DataTable
            ' Same layout as the link table: static id, database id, tmdID, path, name, notes,
            ' IsDeleted.
            odt_TskAttachment.Columns.Add.ColumnName = "TskAttStaticID"
            odt_TskAttachment.Columns("TskAttStaticID").DataType = GetType(System.Int64)
            odt_TskAttachment.PrimaryKey = New DataColumn() {odt_TskAttachment.Columns("TskAttStaticID")}
            odt_TskAttachment.Columns("TskAttStaticID").AutoIncrement = True
            odt_TskAttachment.Columns("TskAttStaticID").AutoIncrementSeed = 1

            odt_TskAttachment.Columns.Add.ColumnName = "atmdID"
            odt_TskAttachment.Columns("atmdID").DataType = GetType(System.Int64)
            odt_TskAttachment.Columns("atmdID").DefaultValue = 0


            odt_TskAttachment.Columns.Add.ColumnName = "tmdID"
            odt_TskAttachment.Columns("tmdID").DataType = GetType(System.Int64)
            odt_TskAttachment.Columns("tmdID").DefaultValue = 0

            ' wp_FillAttTaskWise does not select this column, so rows it loads rely on the ""
            ' default. Only the stored-path branch of wp_ViewAttachment reads it.
            odt_TskAttachment.Columns.Add.ColumnName = "atmdFilePath"
            odt_TskAttachment.Columns("atmdFilePath").DataType = GetType(System.String)
            odt_TskAttachment.Columns("atmdFilePath").DefaultValue = ""

            odt_TskAttachment.Columns.Add.ColumnName = "atmdFileName"
            odt_TskAttachment.Columns("atmdFileName").DataType = GetType(System.String)
            odt_TskAttachment.Columns("atmdFileName").DefaultValue = ""

            odt_TskAttachment.Columns.Add.ColumnName = "atmdNotes"
            odt_TskAttachment.Columns("atmdNotes").DataType = GetType(System.String)
            odt_TskAttachment.Columns("atmdNotes").DefaultValue = ""

            odt_TskAttachment.Columns.Add.ColumnName = "IsDeleted"
            odt_TskAttachment.Columns("IsDeleted").DataType = GetType(System.Boolean)
            odt_TskAttachment.Columns("IsDeleted").DefaultValue = False
            wp_FillTskAtt()


            ''-----------------FTP ------''''
            odt_FTP = New System.Data.DataTable
            ' FTP rows follow the same pattern but insert ftmdFilesize before IsDeleted, which
            ' moves IsDeleted to index 7.
            odt_FTP.Columns.Add.ColumnName = "TskFtpStaticID"
            odt_FTP.Columns("TskFtpStaticID").DataType = GetType(System.Int64)
            odt_FTP.PrimaryKey = New DataColumn() {odt_FTP.Columns("TskFtpStaticID")}
            odt_FTP.Columns("TskFtpStaticID").AutoIncrement = True
            odt_FTP.Columns("TskFtpStaticID").AutoIncrementSeed = 1

            odt_FTP.Columns.Add.ColumnName = "ftmdID"
            odt_FTP.Columns("ftmdID").DataType = GetType(System.Int64)
            odt_FTP.Columns("ftmdID").DefaultValue = 0


            odt_FTP.Columns.Add.ColumnName = "tmdID"
            odt_FTP.Columns("tmdID").DataType = GetType(System.Int64)
            odt_FTP.Columns("tmdID").DefaultValue = 0

            odt_FTP.Columns.Add.ColumnName = "ftmdFilePath"
            odt_FTP.Columns("ftmdFilePath").DataType = GetType(System.String)
            odt_FTP.Columns("ftmdFilePath").DefaultValue = ""

            odt_FTP.Columns.Add.ColumnName = "ftmdFileName"
            odt_FTP.Columns("ftmdFileName").DataType = GetType(System.String)
            odt_FTP.Columns("ftmdFileName").DefaultValue = ""

            odt_FTP.Columns.Add.ColumnName = "ftmdNotes"
            odt_FTP.Columns("ftmdNotes").DataType = GetType(System.String)
            odt_FTP.Columns("ftmdNotes").DefaultValue = ""

            odt_FTP.Columns.Add.ColumnName = "ftmdFilesize"
            ' Stored as Double; the default 0 applies to rows that have no size yet.
            odt_FTP.Columns("ftmdFilesize").DataType = GetType(System.Double)
            odt_FTP.Columns("ftmdFilesize").DefaultValue = 0

            odt_FTP.Columns.Add.ColumnName = "IsDeleted"
            odt_FTP.Columns("IsDeleted").DataType = GetType(System.Boolean)
            odt_FTP.Columns("IsDeleted").DefaultValue = False
            wp_FillTskFTP()

        Catch ex As Exception
            ' A failure here leaves any tables that come later in this routine unbuilt and their
            ' grids unbound.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_FillTskLnk
    '******************************************************************************************************************************************
    Private Sub wp_FillTskLnk()
        Try
            ' A grid bound to a DataTable displays its DefaultView, so this filter hides flagged
            ' rows without removing them from the table.
            odt_TskLink.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdTaskLink.DataSource = odt_TskLink
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_FillTskAtt
    '******************************************************************************************************************************************
    Private Sub wp_FillTskAtt()
        Try
            ' Same hide-by-flag binding as the link grid.
            odt_TskAttachment.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdTskAtt.DataSource = odt_TskAttachment
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try


    End Sub
    Private Sub wp_FillTskFTP()
        Try
            ' Same hide-by-flag binding for the FTP grid.
            odt_FTP.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdFTP.DataSource = odt_FTP
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try


    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_AddTblStyles
    ' Description       :  Add the attributes to a datagrid.
    '******************************************************************************************************************************************
    Private Sub wp_AddTblStyles()
        ' Must run after the grids are bound. Indexes map to table columns 0 static id, 1 database
        ' id, 2 tmdID, 3 path, 4 name, 5 notes, 6 IsDeleted, and for FTP 6 file size and 7
        ' IsDeleted.
        Try
            grdTaskLink.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdTskAtt.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            grdFTP.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdTaskLink
                ' The link grid shows path, name and notes; the id columns stay hidden.
                .Columns.Item(0).Visible = False
                .Columns.Item(1).Visible = False
                .Columns.Item(2).Visible = False
                .Columns.Item(3).HeaderText = "File Path"
                .Columns.Item(3).Width = 100
                .Columns.Item(3).Resizable = DataGridViewTriState.False
                .Columns.Item(3).ReadOnly = True
                .Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Item(4).HeaderText = "File Name"
                .Columns.Item(4).Width = 100
                .Columns.Item(4).Resizable = DataGridViewTriState.False
                .Columns.Item(4).ReadOnly = True
                .Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Item(5).HeaderText = "Notes "
                .Columns.Item(5).Width = 100
                .Columns.Item(5).Resizable = DataGridViewTriState.False
                .Columns.Item(5).ReadOnly = True
                .Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns.Item(6).Visible = False
            End With

            With grdTskAtt

                .Columns.Item(0).Visible = False
                .Columns.Item(1).Visible = False
                .Columns.Item(2).Visible = False
                ' The attachment grid hides the path column and shows only name and notes.
                .Columns.Item(3).Visible = False

                .Columns.Item(4).HeaderText = "File Name"
                .Columns.Item(4).Width = 150
                .Columns.Item(4).Resizable = DataGridViewTriState.False
                .Columns.Item(4).ReadOnly = True
                .Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Item(5).HeaderText = "Notes "
                .Columns.Item(5).Width = 150
                .Columns.Item(5).Resizable = DataGridViewTriState.False
                .Columns.Item(5).ReadOnly = True
                .Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Item(6).Visible = False
            End With
            With grdFTP
                .Columns.Item(0).Visible = False
                .Columns.Item(1).Visible = False
                .Columns.Item(2).Visible = False
                .Columns.Item(3).Visible = False

                .Columns.Item(4).HeaderText = "File Name"
                .Columns.Item(4).Width = 150
                .Columns.Item(4).Resizable = DataGridViewTriState.False
                .Columns.Item(4).ReadOnly = True
                .Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Item(5).HeaderText = "Notes "
                .Columns.Item(5).Width = 150
                .Columns.Item(5).Resizable = DataGridViewTriState.False
                .Columns.Item(5).ReadOnly = True
                .Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' In the FTP grid, index 6 is the file size and index 7 the IsDeleted flag; both
                ' are hidden.
                .Columns.Item(6).Visible = False

                .Columns.Item(7).Visible = False

            End With
        Catch ex As Exception
            ' An index outside a grid's column count lands here and stops the remaining styling.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_ViewFile
    '******************************************************************************************************************************************
    Private Sub wp_ViewFile()
        ' Opens the current link row's file with whatever program the shell associates with it.
        Dim ls_LinkFilePath As String
        Try
            ' RowCount counts only rows left visible by the IsDeleted filter.
            If grdTaskLink.RowCount = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            'If a file details is existed in grid, then it fill the data to respective controls
            'when users clicks on view button
            If grdTaskLink.RowCount > 0 Then
                ' Reads the path from the row under the grid cursor, by column name rather than
                ' index.
                ls_LinkFilePath = grdTaskLink.CurrentRow.Cells("ltmdFilePath").Value
                ' if the file exists then it willl be opened otherwise it will not open

                If IO.File.Exists(ls_LinkFilePath) = True Then
                    ' Process.Start given a file path opens the file with its associated
                    ' application.
                    System.Diagnostics.Process.Start(ls_LinkFilePath)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_FillLinkTaskWise
    ' Description       :   It loads the Link files related to that timesheet detail selected.  
    '******************************************************************************************************************************************
    Private Sub wp_FillLinkTaskWise()
        Dim ls_sql As String
        Try
            ' The query is keyed on wl_TmdID, and its column names match the link table's columns.
            ' The static id and IsDeleted are not selected, so they rely on the defaults set in
            ' wp_Datatable.
            ls_sql = "SELECT ltmdID,tmdID,ltmdFilePath,ltmdFileName,ltmdNotes FROM LinkTimesheetDetail WHERE tmdID =  " & wl_TmdID
            clsDataStore.Access.FillStatement(ls_sql, odt_TskLink)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_FillAttTaskWise
    ' Description       :   It loads the Attachment files related to that timesheet detail selected.  
    '******************************************************************************************************************************************
    Private Sub wp_FillAttTaskWise()
        Dim ls_sql As String
        Try
            ' The path column is not selected; loaded attachments are opened from the folder tree
            ' under DMSPath instead.
            ls_sql = "SELECT atmdID,tmdID,atmdFileName,atmdNotes FROM AttachmentTimesheetDetail WHERE tmdID = " & wl_TmdID
            clsDataStore.Access.FillStatement(ls_sql, odt_TskAttachment)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    Private Sub wp_FillFTPTskWise()
        Dim ls_sql As String
        Try
            ' Unlike the other two loads, this one also brings back ftmdFilesize.
            ls_sql = "SELECT ftmdID,tmdID,ftmdFileName,ftmdNotes,ftmdFilesize  FROM FtpTimesheetDetail WHERE tmdID = " & wl_TmdID
            clsDataStore.Access.FillStatement(ls_sql, odt_FTP)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   btnViewAtt_Click   
    ' Description       :   On clicking a file is opened from the path mentioned from grid
    '******************************************************************************************************************************************
    Private Sub btnViewAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewAtt.Click, tsmiAttachmentView.Click
        ' Handles both the button and the menu item; the wait cursor covers the whole action.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' With no visible rows the click does nothing.
            If grdTskAtt.RowCount > 0 Then
                ' Auto-increment starts at 1, so any selected row has a positive static id, and
                ' zero can mean no selection.
                If wl_AttStcID > 0 Then
                    wp_ViewAttachment()
                Else
                    ' Flags the grid with the error provider's icon instead of opening a message
                    ' box.
                    epTimeDetails.SetError(grdTskAtt, "Please select the attachment to view")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        ' Sits after the Try block, so the cursor is reset whether or not an exception was caught.
        Me.Cursor = Cursors.Arrow
    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   btnAddAtt_Click
    ' Description       :   On Clicking Add Button
    '******************************************************************************************************************************************
    Private Sub btnAddAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAtt.Click, tsmiAttachmentAdd.Click
        Dim lfrm_AttachmentTimesheetDetail As frmAttachmentTimesheetDetail
        ' The configured path is used only when DMSEnable is True; otherwise the directory check
        ' below runs on this initial value.
        Dim ls_DMSPath As String = ""
        ' Calls the file save path setting window
        Me.Cursor = Cursors.WaitCursor
        Try
            If DMSEnable = True Then  ' If the Setting is enabled,file path should be invisible
                ls_DMSPath = DMSPath ' It gets path from the Common Values
            End If
            ' Exit Try skips the dialog but still reaches the cursor reset after End Try.
            If IO.Directory.Exists(ls_DMSPath) = False Then ' If DMS Path does not exists then msgbox will be displayed
                MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            ' Each click creates a new dialog. It gets StaticID 0 and is handed odt_TskAttachment.
            lfrm_AttachmentTimesheetDetail = New frmAttachmentTimesheetDetail
            lfrm_AttachmentTimesheetDetail.StaticID = 0
            lfrm_AttachmentTimesheetDetail.AttachmentDetail = odt_TskAttachment
            lfrm_AttachmentTimesheetDetail.ShowDialog()
            ' ShowDialog blocks until the dialog closes, so it is disposed only after the user is
            ' done with it.
            lfrm_AttachmentTimesheetDetail.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   btnDelAtt_Click
    ' Description       :   Deleteing A row from Grid
    '******************************************************************************************************************************************
    Private Sub btnDelAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAtt.Click, tsmiAttachmentDelete.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Checks whether the record is selected or not
            If wl_AttStcID = 0 Or grdTskAtt.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            ' Gets the static id of the selected attachment and flags its row as deleted
            wl_AttStcID = grdTskAtt.CurrentRow.Cells("TskAttStaticID").Value
            ' Finds the row by primary key and flags it; the view filter then hides it while the
            ' row stays in the table. If Find returns Nothing, the resulting exception is shown by
            ' the Catch.
            odt_TskAttachment.Rows.Find(wl_AttStcID).Item("IsDeleted") = True
            ' Clearing the database id makes the next view take the stored-path branch.
            wl_AtmdID = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_ViewAttachment
    '******************************************************************************************************************************************
    Private Sub wp_ViewAttachment()
        Dim ls_DMSPath As String
        Dim ls_AttPath As String

        Try
            ' The message needs both conditions. An empty grid with a nonzero wl_AtmdID falls
            ' through, and nothing happens because the next test fails.
            If grdTskAtt.RowCount = 0 And wl_AtmdID = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            ' If a file details is existed in grid, then it fill the data to respective controls
            ' when users clicks on view button
            If grdTskAtt.RowCount > 0 Then
                ' If both flag and stcid is zero then value will be displayed from grid
                If wl_TmdID = 0 Or wl_AtmdID = 0 Then
                    ' Used when the detail or the attachment has no database id yet: the file is
                    ' opened from the path kept in the grid row.
                    ls_AttPath = grdTskAtt.CurrentRow.Cells("atmdFilePath").Value
                    ' It checks whether file exists in the path mentioned in  grid and then it opens the file
                    If IO.File.Exists(ls_AttPath) = True Then
                        System.Diagnostics.Process.Start(ls_AttPath)
                    Else
                        MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                    End If
                Else
                    If wl_TmdID > 0 Then
                        ls_DMSPath = DMSPath
                        ' It checks whether DMS path exists or not and if not exists return back
                        If IO.Directory.Exists(ls_DMSPath) = False Then
                            MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Information, "TimeTracker")
                            Exit Sub
                        End If
                        ' wl_TmID must also be positive, or the branch ends without opening
                        ' anything or showing a message.
                        If wl_TmID > 0 Then
                            ' It gets the path of the selected file in the DMS
                            ls_AttPath = DMSPath & "\TimeTracker_DMS\Task\" & wl_TmdID & "\" & grdTskAtt.CurrentRow.Cells("atmdFileName").Value
                            ' It checks whether a sub file is created under temp so that the file can be opened
                            ' from its path
                            If IO.Directory.Exists("C:\Temp\TimeTracker_DMS\Task") = False Then
                                ' CreateDirectory also creates any missing parent folders in the
                                ' path.
                                System.IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS\Task")
                            End If
                            ' if the same file exists in the C:\Temp\TimeTracker_DMS\Task path then it is refreshed from the DMS and opened from there
                            If System.IO.File.Exists("C:\Temp\TimeTracker_DMS\Task\" & grdTskAtt.CurrentRow.Cells("atmdFileName").Value) Then
                                ' File.Copy raises an error when the target exists unless
                                ' overwrite is True. That is why an existing local copy is
                                ' replaced here, while the branch below copies without overwrite.
                                ' The file is always opened from the local copy, not from the DMS
                                ' folder.
                                System.IO.File.Copy(ls_AttPath, "C:\Temp\TimeTracker_DMS\Task\" & grdTskAtt.CurrentRow.Cells("atmdFileName").Value, True)
                                System.Diagnostics.Process.Start("C:\Temp\TimeTracker_DMS\Task\" & grdTskAtt.CurrentRow.Cells("atmdFileName").Value)
                            Else
                                ' It copies the file to the C:\Temp\TimeTracker_DMS\Task path and opens it
                                System.IO.File.Copy(ls_AttPath, "C:\Temp\TimeTracker_DMS\Task\" & grdTskAtt.CurrentRow.Cells("atmdFileName").Value)
                                System.Diagnostics.Process.Start("C:\Temp\TimeTracker_DMS\Task\" & grdTskAtt.CurrentRow.Cells("atmdFileName").Value)
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Errors from a missing source file or a failed copy surface here.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_DMS
    ' Description       :   It assigns path for DMS and also moves the attachment to the DMs path.  
    '******************************************************************************************************************************************
    Private Sub wp_DMS()
        ' Builds the per-detail folder DMSPath\TimeTracker_DMS\Task\<wl_TmdID>, creates it when
        ' absent, and passes it to wp_CopyFlieClientToServer.
        Dim ls_DMSPath As String
        Try
            ls_DMSPath = DMSPath

            ls_DMSPath = ls_DMSPath & "\TimeTracker_DMS\Task\" & wl_TmdID
            If wp_CheckDirectory(ls_DMSPath) = False Then
                wp_CreateDirectory(ls_DMSPath)
            End If
            If ls_DMSPath <> "" Then
                wp_CopyFlieClientToServer(ls_DMSPath)
            End If

        Catch ex As Exception
            ' Rethrows instead of showing a message, leaving the error to this routine's caller;
            ' Throw on its own keeps the original stack trace.
            Throw
        End Try
    End Sub

    '******************************************************************************************************************************************
    ' Procedure Name    :   wp_CheckDirectory
    ' Description       :   It checks whether a path is exists or not and return TRUE or FALSE respectively.  
    ' Output Values     :  Boolean Value (True or False)   
    '******************************************************************************************************************************************
    Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
        ' Returns True only when the directory exists. If an exception is caught, the message
        ' shows and the function returns the default False, so wp_DMS then tries to create the
        ' folder.
        Try
            If IO.Directory.Exists(FilePath) = False Then
                wp_CheckDirectory = False
            Else
                wp_CheckDirectory = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

End Class
