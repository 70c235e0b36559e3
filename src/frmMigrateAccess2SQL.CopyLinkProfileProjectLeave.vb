' Copies seven tables (LinkTimesheet, LinkTimesheetDetail, OTReasonTimesheet, Profile,
' ProfileRights, Project, RequestLeave) from the Access source read through ow_Access into
' same-named SQL Server tables written through ow_SQL, keeping each row's original key value. Each
' method follows the same path: it reads the whole source table into a DataTable, truncates the
' target, switches identity_insert on, builds and sends one literal INSERT per row, then switches
' identity_insert off. SQL Server lets only one table per session have identity_insert on, so each
' method must turn it off before the next one can run; for that reason every Catch also calls
' wp_IdentityInsertOff before rethrowing. Text is quoted with doubled apostrophes, decimals use
' the invariant culture, and dates are either quoted year/month/day strings or NULL. The form's
' title bar shows progress row by row.
Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

#Region "LinkTimesheet"
    ''' <summary>
    ''' Copies LinkTimesheet rows, keeping ltmID as the identity value and tmID as a plain number,
    ''' with the three text columns written as quoted literals.
    ''' </summary>
    Private Sub wp_LinkTimesheet()
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ml_tmID As Long
        Dim ms_str As String
        Dim ms_ltmFilePath As String
        Dim ms_ltmFilename As String
        Dim ms_ltmNotes As String
        Dim ms_SQL As String

        Try
            Dim dt_DT As New DataTable
            i = 0
            ms_SQL = "SELECT * FROM LinkTimesheet"

            ' Loads every source row at once, and ml_cnt fixes the loop bound, so an empty table
            ' skips the identity and insert steps entirely.
            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE LinkTimesheet")

            ' The truncate runs before this check, so an empty source still empties the target.
            ' Identity_insert is switched on only when there are rows to insert.
            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert LinkTimesheet on")

                ' ml_cnt is a Long but the index is an Integer, so CInt narrows the bound. With
                ' zero rows the range would be 0 To -1 and the body would not run, although the If
                ' above already skips that case.
                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("ltmID"))
                    ' Progress shows the zero-based index over the last index. With 3 rows the
                    ' title reads 0/2, then 1/2, then 2/2.
                    Me.Text = "Processing LinkTimesheet [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)

                    ' CLng on a null tmID raises an error that leaves through the Catch. The text
                    ' columns below avoid this by appending an empty string first.
                    ml_tmID = CLng(dt_DT.Rows(i)("tmID"))
                    ' Appending "" turns a DBNull value into an empty string, so a null path is
                    ' written as '' rather than as NULL.
                    ms_ltmFilePath = CStr(dt_DT.Rows(i)("ltmFilePath") & "")
                    ' Each apostrophe is doubled so it stays inside the quoted T-SQL literal. For
                    ' example, it's becomes it''s.
                    ms_ltmFilePath = ms_ltmFilePath.Replace("'", "''")
                    ms_ltmFilename = CStr(dt_DT.Rows(i)("ltmFilename") & "")
                    ms_ltmFilename = ms_ltmFilename.Replace("'", "''")
                    ms_ltmNotes = CStr(dt_DT.Rows(i)("ltmNotes") & "")
                    ms_ltmNotes = ms_ltmNotes.Replace("'", "''")

                    ' ml_ID goes straight into the identity column. SQL Server accepts that only
                    ' while identity_insert is on for this table.
                    ms_str = "INSERT INTO LinkTimesheet(ltmID,tmID,ltmFilePath,ltmFilename, ltmNotes) VALUES(" & ml_ID & "," & ml_tmID & ",'" & ms_ltmFilePath & "','" & ms_ltmFilename & "', '" & ms_ltmNotes & "')"
                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert LinkTimesheet off")
            End If
        Catch ex As Exception
            ' Any error ends the loop, so rows after the failing one are not copied. The off
            ' statement is still sent here. The error goes on to wp_Migrate, which rolls back.
            wp_IdentityInsertOff("LinkTimesheet")
            ' Throw without an argument rethrows the same exception and keeps its original stack
            ' trace.
            Throw
        End Try
    End Sub
#End Region

#Region "LinkTimesheetDetail"
    ''' <summary>
    ''' Follows the same steps as wp_LinkTimesheet for LinkTimesheetDetail, keyed by ltmdID and
    ''' referring to tmdID instead of tmID.
    ''' </summary>
    Private Sub wp_LinkTimesheetDetail()
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ml_tmdID As Long
        Dim ms_str As String
        Dim ms_ltmdFilePath As String
        Dim ms_ltmdFilename As String
        Dim ms_ltmdNotes As String
        Dim ms_SQL As String

        Try
            Dim dt_DT As New DataTable
            i = 0
            ms_SQL = "SELECT * FROM LinkTimesheetDetail"

            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE LinkTimesheetDetail")

            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert LinkTimesheetDetail on")

                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("ltmdID"))
                    Me.Text = "Processing LinkTimesheetDetail [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)

                    ' A null tmdID makes CLng fail, and the copy stops at this row.
                    ml_tmdID = CLng(dt_DT.Rows(i)("tmdID"))
                    ms_ltmdFilePath = CStr(dt_DT.Rows(i)("ltmdFilePath") & "")
                    ms_ltmdFilePath = ms_ltmdFilePath.Replace("'", "''")
                    ms_ltmdFilename = CStr(dt_DT.Rows(i)("ltmdFilename") & "")
                    ms_ltmdFilename = ms_ltmdFilename.Replace("'", "''")
                    ms_ltmdNotes = CStr(dt_DT.Rows(i)("ltmdNotes") & "")
                    ms_ltmdNotes = ms_ltmdNotes.Replace("'", "''")

                    ms_str = "INSERT INTO LinkTimesheetDetail(ltmdID,tmdID,ltmdFilePath,ltmdFilename, ltmdNotes) VALUES(" & ml_ID & "," & ml_tmdID & ",'" & ms_ltmdFilePath & "','" & ms_ltmdFilename & "', '" & ms_ltmdNotes & "')"
                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert LinkTimesheetDetail off")
            End If
        Catch ex As Exception
            ' Turns identity_insert off for this table before rethrowing, so a later table can
            ' switch it on in the same session.
            wp_IdentityInsertOff("LinkTimesheetDetail")
            Throw
        End Try
    End Sub
#End Region

#Region "OTReasonTimesheet"
    ''' <summary>
    ''' Copies OTReasonTimesheet, which holds two numeric ID columns besides the key, one text
    ''' column and a fractional hour count.
    ''' </summary>
    Private Sub wp_OTReasonTimesheet()
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ml_tmID As Long
        Dim ml_ortReason As Long
        ' Despite the ml_ prefix this holds a Double, so fractional hours survive the copy.
        Dim ml_ortHours As Double
        Dim ms_str As String
        Dim ms_ortDescription As String
        Dim ms_SQL As String

        Try
            Dim dt_DT As New DataTable
            i = 0
            ms_SQL = "SELECT * FROM OTReasonTimesheet"

            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE OTReasonTimesheet")

            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert OTReasonTimesheet on")

                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("ortID"))
                    Me.Text = "Processing OTReasonTimesheet [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)

                    ml_tmID = CLng(dt_DT.Rows(i)("tmID"))
                    ml_ortReason = CLng(dt_DT.Rows(i)("ortReason_usrcID"))
                    ms_ortDescription = CStr(dt_DT.Rows(i)("ortDescription") & "")
                    ms_ortDescription = ms_ortDescription.Replace("'", "''")
                    ' CDbl keeps fractions such as 1.5 hours. A null ortHours raises an error,
                    ' just as the CLng fields do.
                    ml_ortHours = CDbl(dt_DT.Rows(i)("ortHours"))

                    ' Invariant-culture formatting keeps the decimal point, so 7.5 is written as
                    ' 7.5. A culture with a comma separator would produce 7,5, and the VALUES list
                    ' would gain an extra value.
                    ms_str = "INSERT INTO OTReasonTimesheet(ortID,tmID,ortReason_usrcID,ortDescription, ortHours) VALUES(" & ml_ID & "," & ml_tmID & "," & ml_ortReason & ",'" & ms_ortDescription & "', " & ml_ortHours.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert OTReasonTimesheet off")
            End If
        Catch ex As Exception
            ' The off statement is sent before the rethrow, for the same reason as in the other
            ' methods.
            wp_IdentityInsertOff("OTReasonTimesheet")
            Throw
        End Try
    End Sub
#End Region

#Region "Profile"
    ''' <summary>
    ''' Copies Profile, the simplest table here: an identity key plus one quoted name.
    ''' </summary>
    Private Sub wp_Profile()
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ms_str As String
        Dim ms_profName As String
        Dim ms_SQL As String

        Try
            Dim dt_DT As New DataTable
            i = 0
            ms_SQL = "SELECT * FROM Profile"

            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE Profile")

            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert Profile on")

                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("profID"))
                    Me.Text = "Processing Profile [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)

                    ms_profName = CStr(dt_DT.Rows(i)("profName") & "")
                    ms_profName = ms_profName.Replace("'", "''")

                    ' A null profName in Access arrives here as '' because of the empty-string
                    ' append above, never as NULL.
                    ms_str = "INSERT INTO Profile(profID,profName) VALUES(" & ml_ID & ",'" & ms_profName & "')"
                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert Profile off")
            End If
        Catch ex As Exception
            ' Identity_insert is cleared for Profile before the error continues upward.
            wp_IdentityInsertOff("Profile")
            Throw
        End Try
    End Sub
#End Region

#Region "ProfileRights"
    ''' <summary>
    ''' Copies ProfileRights and turns each of the seven permission flags into 1 or 0 for the
    ''' insert.
    ''' </summary>
    Private Sub wp_ProfileRights()
        Dim dt_DT As New DataTable
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ml_modID As Long
        Dim ml_profID As Long
        ' These are Integers holding 1 or 0 rather than Booleans. Concatenating a Boolean directly
        ' would put the word True or False into the statement text.
        Dim ml_prCanAdd As Integer
        Dim ml_prCanEdit As Integer
        Dim ml_prCanDelete As Integer
        Dim ml_prCanView As Integer
        Dim ml_prCanPrint As Integer
        Dim ml_prCanCancel As Integer
        Dim ml_prCanExport As Integer
        Dim ms_str As String
        Dim ms_SQL As String

        i = 0
        Try
            ms_SQL = "SELECT * FROM ProfileRights  "

            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE ProfileRights ")

            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert ProfileRights on")

                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("prID"))
                    Me.Text = "Processing ProfileRights [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)

                    ml_modID = CLng(dt_DT.Rows(i)("modID"))
                    ml_profID = CLng(dt_DT.Rows(i)("profID"))
                    ' CBool reads the Access yes/no value, and a null flag raises an error. For a
                    ' row that allows only add and view, the flags become 1,0,0,1,0,0,0 in the
                    ' insert's order.
                    If CBool(dt_DT.Rows(i)("prCanAdd")) = True Then
                        ml_prCanAdd = 1
                    Else
                        ml_prCanAdd = 0
                    End If

                    If CBool(dt_DT.Rows(i)("prCanEdit")) = True Then
                        ml_prCanEdit = 1
                    Else
                        ml_prCanEdit = 0
                    End If

                    If CBool(dt_DT.Rows(i)("prCanDelete")) = True Then
                        ml_prCanDelete = 1
                    Else
                        ml_prCanDelete = 0
                    End If

                    If CBool(dt_DT.Rows(i)("prCanView")) = True Then
                        ml_prCanView = 1
                    Else
                        ml_prCanView = 0
                    End If

                    If CBool(dt_DT.Rows(i)("prCanPrint")) = True Then
                        ml_prCanPrint = 1
                    Else
                        ml_prCanPrint = 0
                    End If

                    If CBool(dt_DT.Rows(i)("prCanCancel")) = True Then
                        ml_prCanCancel = 1
                    Else
                        ml_prCanCancel = 0
                    End If

                    If CBool(dt_DT.Rows(i)("prCanExport")) = True Then
                        ml_prCanExport = 1
                    Else
                        ml_prCanExport = 0
                    End If

                    ' The column list and the VALUES list must stay in the same order: prID,
                    ' modID, profID, then Add, Edit, Delete, View, Print, Cancel, Export.
                    ms_str = "INSERT INTO ProfileRights(prID,modID,profID, prCanAdd,prCanEdit,prCanDelete, prCanView,prCanPrint,prCanCancel, prCanExport) " & _
                            "VALUES(" & ml_ID & "," & ml_modID & "," & _
                            ml_profID & ", " & ml_prCanAdd & "," & _
                            ml_prCanEdit & "," & ml_prCanDelete & ", " & _
                            ml_prCanView & "," & ml_prCanPrint & "," & _
                            ml_prCanCancel & ", " & ml_prCanExport & ")"

                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert ProfileRights off")
            End If
        Catch ex As Exception
            ' Identity_insert is cleared for ProfileRights before the error continues upward.
            wp_IdentityInsertOff("ProfileRights")
            Throw
        End Try
    End Sub
#End Region

#Region "Project"
    ''' <summary>
    ''' Copies Project, which mixes quoted text, nullable dates, two decimals and an active flag in
    ''' one insert.
    ''' </summary>
    Private Sub wp_Project()
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ml_empID As Long
        Dim md_PMEstimatedHours As Double
        Dim md_PMEstimatedCost As Double
        Dim ml_PMIsActive As Integer
        Dim ms_str As String
        Dim ms_PMName As String
        Dim ms_PMDescription As String
        Dim ms_PMStartDate As String
        Dim ms_PMEndDate As String
        Dim ms_PMNotes As String
        Dim ms_SQL As String

        Try
            Dim dt_DT As New DataTable
            i = 0
            ms_SQL = "SELECT * FROM Project"

            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE Project")

            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert Project on")

                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("PMID"))
                    Me.Text = "Processing Project [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)

                    ms_PMName = CStr(dt_DT.Rows(i)("PMName") & "")
                    ms_PMName = ms_PMName.Replace("'", "''")

                    ms_PMDescription = CStr(dt_DT.Rows(i)("PMDescription") & "")
                    ms_PMDescription = ms_PMDescription.Replace("'", "''")

                    ' A null date becomes the bare keyword NULL with no quotes, while a set date
                    ' is wrapped in quotes. The insert template therefore puts no quotes of its
                    ' own around the date slots.
                    If dt_DT.Rows(i).IsNull("PMStartDate") = True Then
                        ms_PMStartDate = "NULL"
                    Else
                        ' Format writes the value in year, month, day order with this pattern,
                        ' whatever display format the Access column uses.
                        ms_PMStartDate = "'" & Format(dt_DT.Rows(i)("PMStartDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_DT.Rows(i).IsNull("PMEndDate") = True Then
                        ms_PMEndDate = "NULL"
                    Else
                        ms_PMEndDate = "'" & Format(dt_DT.Rows(i)("PMEndDate"), "yyyy/MM/dd") & "'"
                    End If

                    ms_PMNotes = CStr(dt_DT.Rows(i)("PMNotes") & "")
                    ms_PMNotes = ms_PMNotes.Replace("'", "''")

                    ' empID, both estimates and PMIsActive are converted without a null check, so
                    ' a null in any of them stops the copy at this row.
                    ml_empID = CLng(dt_DT.Rows(i)("empID"))
                    md_PMEstimatedHours = CDbl(dt_DT.Rows(i)("PMEstimatedHours"))
                    md_PMEstimatedCost = CDbl(dt_DT.Rows(i)("PMEstimatedCost"))

                    ' True becomes 1 and False becomes 0, so the statement carries a numeric
                    ' literal.
                    If CBool(dt_DT.Rows(i)("PMIsActive")) = True Then
                        ml_PMIsActive = 1
                    Else
                        ml_PMIsActive = 0
                    End If

                    ' The three text values are enclosed in quotes here. The dates already bring
                    ' their own quotes or are NULL. The decimals use the invariant culture, so
                    ' 12.5 stays 12.5 under any regional setting.
                    ms_str = "INSERT INTO Project(PMID,PMName,PMDescription,PMStartDate, " & _
                                        "PMEndDate,PMNotes,empID,PMEstimatedHours , " & _
                                        "PMEstimatedCost,PMIsActive) VALUES(" & ml_ID & _
                                        ",'" & ms_PMName & _
                                        "','" & ms_PMDescription & "'," & ms_PMStartDate & _
                                        ", " & ms_PMEndDate & ",'" & ms_PMNotes & "'," & _
                                        ml_empID & "," & md_PMEstimatedHours.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                        ", " & md_PMEstimatedCost.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                        "," & ml_PMIsActive & ")"
                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert Project off")
            End If
        Catch ex As Exception
            ' Identity_insert is cleared for Project before the error continues upward.
            wp_IdentityInsertOff("Project")
            Throw
        End Try
    End Sub
#End Region

#Region "RequestLeave"
    ''' <summary>
    ''' Copies RequestLeave, which has four nullable dates, three text columns and several numeric
    ''' ID columns that must all be present.
    ''' </summary>
    Private Sub wp_RequestLeave()
        Dim i As Integer
        Dim ml_cnt As Long
        Dim ml_ID As Long
        Dim ml_empID As Long
        Dim ml_lvID As Long
        Dim ml_rlReportingMngr_empid As Long
        Dim ml_rlStatus_syscID As Long
        Dim ml_rlType_syscID As Long
        Dim ms_str As String
        Dim ms_rlAppliedDate As String
        Dim ms_rlFromDate As String
        Dim ms_rlToDate As String
        Dim ms_rlStatusReason As String
        Dim ms_rlNotes As String
        Dim ms_rlStatusdate As String
        Dim ms_rlLastRejectReason As String
        Dim ms_SQL As String

        Try
            Dim dt_DT As New DataTable
            i = 0
            ms_SQL = "SELECT * FROM RequestLeave"

            dt_DT = ow_Access.FillStatement(ms_SQL)
            ml_cnt = dt_DT.Rows.Count

            'empty Access2SQL then do insert
            ow_SQL.UpdateStatement("TRUNCATE TABLE RequestLeave")

            If dt_DT.Rows.Count > 0 Then

                'Indentiy ON
                ow_SQL.UpdateStatement("set identity_insert RequestLeave on")

                For i = 0 To CInt(ml_cnt - 1)
                    ml_ID = CLng(dt_DT.Rows(i)("rlID"))
                    Me.Text = "Processing RequestLeave [" & ml_ID & "]  " & i & "/" & (ml_cnt - 1)
                    ' Like the other numeric ID columns read with CLng, empID must not be null, or
                    ' the copy stops here.
                    ml_empID = CLng(dt_DT.Rows(i)("empID"))
                    ' All four dates follow the rule used in wp_Project: NULL without quotes,
                    ' otherwise a quoted year/month/day string.
                    If dt_DT.Rows(i).IsNull("rlAppliedDate") = True Then
                        ms_rlAppliedDate = "NULL"
                    Else
                        ms_rlAppliedDate = "'" & Format(dt_DT.Rows(i)("rlAppliedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ml_lvID = CLng(dt_DT.Rows(i)("lvID"))

                    If dt_DT.Rows(i).IsNull("rlFromDate") = True Then
                        ms_rlFromDate = "NULL"
                    Else
                        ms_rlFromDate = "'" & Format(dt_DT.Rows(i)("rlFromDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_DT.Rows(i).IsNull("rlToDate") = True Then
                        ms_rlToDate = "NULL"
                    Else
                        ms_rlToDate = "'" & Format(dt_DT.Rows(i)("rlToDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' Status is read before Type here, but the insert puts rlType_syscID before
                    ' rlStatus_syscID in both the column list and the value list, so the pairs
                    ' still line up.
                    ml_rlStatus_syscID = CLng(dt_DT.Rows(i)("rlStatus_syscID"))
                    ml_rlType_syscID = CLng(dt_DT.Rows(i)("rlType_syscID"))
                    ms_rlStatusReason = CStr(dt_DT.Rows(i)("rlStatusReason") & "")
                    ms_rlStatusReason = ms_rlStatusReason.Replace("'", "''")
                    ms_rlNotes = CStr(dt_DT.Rows(i)("rlNotes") & "")
                    ms_rlNotes = ms_rlNotes.Replace("'", "''")

                    ml_rlReportingMngr_empid = CLng(dt_DT.Rows(i)("rlReportingMngr_empid"))

                    If dt_DT.Rows(i).IsNull("rlStatusdate") = True Then
                        ms_rlStatusdate = "NULL"
                    Else
                        ms_rlStatusdate = "'" & Format(dt_DT.Rows(i)("rlStatusdate"), "yyyy/MM/dd") & "'"
                    End If

                    ms_rlLastRejectReason = CStr(dt_DT.Rows(i)("rlLastRejectReason") & "")
                    ms_rlLastRejectReason = ms_rlLastRejectReason.Replace("'", "''")


                    ' The insert has thirteen columns. The four date slots carry no quotes in the
                    ' template because the date strings bring their own, while the three text
                    ' slots are quoted here.
                    ms_str = "INSERT INTO RequestLeave(rlID,empID,rlAppliedDate,lvID, " & _
                                "rlFromDate,rlToDate,rlType_syscID,rlStatus_syscID,rlStatusReason , " & _
                                "rlNotes,rlReportingMngr_empid,rlStatusdate,rlLastRejectReason) " & _
                                "VALUES(" & ml_ID & "," & ml_empID & "," & ms_rlAppliedDate & "," & ml_lvID & _
                                ", " & ms_rlFromDate & "," & ms_rlToDate & "," & ml_rlType_syscID & "," & ml_rlStatus_syscID & ",'" & _
                                ms_rlStatusReason & "', '" & ms_rlNotes & "'," & ml_rlReportingMngr_empid & _
                                "," & ms_rlStatusdate & ",'" & ms_rlLastRejectReason & "')"

                    ow_SQL.UpdateStatement(ms_str)

                Next

                'Identity OFF
                ow_SQL.UpdateStatement("set identity_insert RequestLeave off")
            End If
        Catch ex As Exception
            ' As in the other methods, identity_insert is turned off before the error is passed
            ' on, so this table does not keep it on.
            wp_IdentityInsertOff("RequestLeave")
            Throw
        End Try
    End Sub
#End Region

End Class
