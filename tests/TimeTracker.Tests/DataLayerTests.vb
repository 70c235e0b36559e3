''' <summary>
''' The data layer the forms rest on: transactions, new ids, delete checks, the condition builder,
''' the two SQL dialects of ClsFieldParser and the settings file, against a database made from the
''' shipped schema.
''' </summary>
Public Class DataLayerTests

    ''' <summary>
    ''' Reads through clsDataStore.Access, not through a transaction. The counts after the rollback
    ''' and after the commit therefore show which inserts remained.
    ''' </summary>
    Private Shared Function LeaveCount(ByVal Name As String) As Long
        Return CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM Leave WHERE lvName = '" & Name & "'"))
    End Function

    <Fact>
    Public Sub Transaction_ReturnsNewIds_CommitsAndRollsBack()
        ' Each test builds a new database, so the Leave rows and counts here start from the
        ' schema's contents alone.
        TestDatabase.Create()
        Dim lo_Tran As New clsDataStore.Access.Transaction

        lo_Tran.BeginTransaction()
        ' InsertStatement returns the id of the row it added. Two inserts in a row in one
        ' transaction are expected to get consecutive ids, so the second equals the first plus
        ' one.
        Dim ll_First As Long = lo_Tran.InsertStatement("INSERT INTO Leave(lvName,lvNotes,lvNeedsApproval,lvNoOfDays,lvIncludeHoliday,lvIsActive) VALUES('Casual','','0',12,'0','1')")
        Dim ll_Second As Long = lo_Tran.InsertStatement("INSERT INTO Leave(lvName,lvNotes,lvNeedsApproval,lvNoOfDays,lvIncludeHoliday,lvIsActive) VALUES('Sick','','0',6,'0','1')")
        Assert.Equal(ll_First + 1, ll_Second)
        ' A read through the same transaction sees its own uncommitted insert.
        Assert.Equal("Sick", lo_Tran.GetSingleValue("SELECT lvName FROM Leave WHERE lvID = " & ll_Second))
        ' A failing statement throws, and the form's Catch rolls the whole transaction back.
        Assert.ThrowsAny(Of Exception)(Sub() lo_Tran.UpdateStatement("UPDATE NoSuchTable SET x = 1"))
        ' The rollback after the failed UPDATE discards both inserts, so Casual plus Sick counts
        ' 0.
        lo_Tran.RollbackTransaction()
        Assert.Equal(0L, LeaveCount("Casual") + LeaveCount("Sick"))

        lo_Tran.BeginTransaction()
        lo_Tran.InsertStatement("INSERT INTO Leave(lvName,lvNotes,lvNeedsApproval,lvNoOfDays,lvIncludeHoliday,lvIsActive) VALUES('Casual','','0',12,'0','1')")
        ' This time the insert is committed, so one Casual row is expected to remain.
        lo_Tran.CommitTransaction()
        ' A rollback after the commit, as in the forms' Catch blocks, changes nothing.
        lo_Tran.RollbackTransaction()
        Assert.Equal(1L, LeaveCount("Casual"))
    End Sub

    <Fact>
    Public Sub CanDeleteStatements_RefusesAReferencedRow()
        TestDatabase.Create()
        Dim lo_Tran As New clsDataStore.Access.Transaction
        lo_Tran.BeginTransaction()
        Dim ll_Used As Long = lo_Tran.InsertStatement("INSERT INTO Leave(lvName,lvNotes,lvNeedsApproval,lvNoOfDays,lvIncludeHoliday,lvIsActive) VALUES('Used','','0',1,'0','1')")
        Dim ll_Unused As Long = lo_Tran.InsertStatement("INSERT INTO Leave(lvName,lvNotes,lvNeedsApproval,lvNoOfDays,lvIncludeHoliday,lvIsActive) VALUES('Unused','','0',1,'0','1')")
        ' Only Used gets a Timesheet row pointing at it. Unused has no references in either table
        ' the loop checks.
        lo_Tran.InsertStatement("INSERT INTO Timesheet(tmDate,empID,lvID) VALUES('2024-03-01',1," & ll_Used & ")")
        lo_Tran.CommitTransaction()

        ' Each pass gives CanDeleteStatements two COUNT queries. Unused has counts 0 and 0 and is
        ' expected to give True. Used has a Timesheet count of 1 and is expected to give False.
        For Each ll_ID As Long In New Long() {ll_Used, ll_Unused}
            Dim lcol_Statements As New Collection
            lcol_Statements.Add("SELECT COUNT(1) FROM Timesheet WHERE lvID = " & ll_ID)
            lcol_Statements.Add("SELECT COUNT(1) FROM RequestLeave WHERE lvID = " & ll_ID)
            Assert.Equal(ll_ID = ll_Unused, clsDataStore.Access.CanDeleteStatements(lcol_Statements))
        Next
        ' New SQL takes its values as parameters.
        Assert.Equal(ll_Used, clsDataStore.Access.FillStatement("SELECT lvID FROM Leave WHERE lvName = @p0 AND lvIsActive = @p1", "used", True).Rows(0)("lvID"))
        ' GetSingleValue gives DBNull for a NULL result, which the forms test with IsDBNull.
        Assert.IsType(Of DBNull)(clsDataStore.Access.GetSingleValue("SELECT MAX(tmDate) FROM Timesheet WHERE empID = 99"))
    End Sub

    <Fact>
    Public Sub ConditionBuilder_FiltersByOperatorsAndDates()
        TestDatabase.Create()
        ' Employee 1 has four days, 3/1 to 3/4, with 8, 7.5, 6 and 8 hours. Employee 2 has 4 hours
        ' on 3/3.
        For Each ls_Row As String In New String() {"'2024-03-01',1,8", "'2024-03-02',1,7.5", "'2024-03-03',1,6", "'2024-03-04',1,8", "'2024-03-03',2,4"}
            clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate,empID,tmNoOfHours) VALUES(" & ls_Row & ")")
        Next
        Dim lo_CB As ClsConditionBuilder

        ' Dates from date pickers carry a time, which the condition leaves out; each spelling of
        ' >= and <= works the same.
        For Each lo_Ops As ClsConditionBuilder.ComparisionOperator() In {
                New ClsConditionBuilder.ComparisionOperator() {ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.ComparisionOperator.LesserThanEquals},
                New ClsConditionBuilder.ComparisionOperator() {ClsConditionBuilder.ComparisionOperator.GreaterThanorEqual, ClsConditionBuilder.ComparisionOperator.LessThanorEqual},
                New ClsConditionBuilder.ComparisionOperator() {ClsConditionBuilder.ComparisionOperator.GreaterThanOrEqualTo, ClsConditionBuilder.ComparisionOperator.LessThanOrEqualTo}}
            lo_CB = New ClsConditionBuilder
            lo_CB.BaseQuery = "SELECT tmID FROM Timesheet "
            ' The From date carries 3:30 PM, yet 3/2 is still included. The To date 3/3 is
            ' inclusive.
            lo_CB.Add("tmDate", lo_Ops(0), ClsConditionBuilder.DataType.DateType, #3/2/2024 3:30:00 PM#, Nothing, True)
            lo_CB.Add("tmDate", lo_Ops(1), ClsConditionBuilder.DataType.DateTimeType, #3/3/2024#, Nothing, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1L)
            ' Employee 1 has two rows from 3/2 to 3/3, so the count is 2. Employee 2's 3/3 row is
            ' excluded by the empID condition.
            Assert.Equal(2, clsDataStore.Access.FillStatement(lo_CB.GetQuery).Rows.Count)
        Next

        ' A base query with a WHERE gets AND; a WHERE inside a bracketed sub-query does not count.
        lo_CB = New ClsConditionBuilder
        lo_CB.BaseQuery = "SELECT SUM(tmNoOfHours) FROM Timesheet WHERE empID = 1"
        ' The upper bound is given as a string while the lower is a Date. Employee 1's hours on
        ' 3/2 and 3/3 sum to 7.5 + 6 = 13.5.
        lo_CB.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, #3/2/2024#, "2024-03-03")
        Assert.Equal(13.5, CDbl(clsDataStore.Access.GetSingleValue(lo_CB.GetQuery)))
        ' The sub-query keeps the four rows above 5 hours, all of them employee 1's. Of those, the
        ' three after 3/1 (3/2, 3/3 and 3/4) give the expected 3.
        lo_CB.BaseQuery = "SELECT COUNT(1) FROM (SELECT tmDate, empID FROM Timesheet WHERE tmNoOfHours > 5) A"
        lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, 2, Nothing, True)
        lo_CB.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.DateType, #3/1/2024#, Nothing, True)
        Assert.Equal(3L, CLng(clsDataStore.Access.GetSingleValue(lo_CB.GetQuery)))
        ' An enum value, as frmSubmitTimesheet passes eSysChild.Approve, is written as its number.
        lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.NumericType, eSysChild.Submitted, Nothing, True)
        Assert.Equal(3L, CLng(clsDataStore.Access.GetSingleValue(lo_CB.GetQuery)))

        ' Without a base query the conditions come alone, for the reports that join them to HAVING.
        lo_CB = New ClsConditionBuilder
        lo_CB.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, #3/3/2024#, Nothing, True)
        ' The text after "AND" has no space before it, so the query runs only if GetQuery's output
        ' does not start directly with the field name. Three groups have a date on or after 3/3:
        ' (3/3,1), (3/4,1) and (3/3,2).
        Assert.Equal(3, clsDataStore.Access.FillStatement("SELECT tmDate, empID, SUM(tmNoOfHours) FROM Timesheet GROUP BY tmDate, empID HAVING empID > 0 AND" & lo_CB.GetQuery).Rows.Count)

        lo_CB = New ClsConditionBuilder
        lo_CB.BaseQuery = "SELECT empID FROM Employee"
        ' The row is inserted after BaseQuery is set; it is still found because the query runs
        ' only at FillStatement. Contains matches "smith" inside "Smithson" despite the case
        ' difference.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName) VALUES('Anna Smithson')")
        lo_CB.Add("empName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, "smith", Nothing, True)
        Assert.Equal(1, clsDataStore.Access.FillStatement(lo_CB.GetQuery).Rows.Count)
    End Sub

    <Theory>
    <InlineData(CLng(eEdition.Lite), "IIf(")>
    <InlineData(CLng(eEdition.Enterprise), "ISNULL(")>
    Public Sub FieldParser_GivesTheSameValuesInBothDialects(ByVal Edition As Long, ByVal IsNullForm As String)
        TestDatabase.Create()
        ' tmdtNotes is left NULL, so FieldIsNull must turn it into the empty string.
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID,TmdFromTime,TmdNoOfHours) VALUES(1,'09:05',2)")
        ' lg_Edition is global state that picks the dialect. The Finally block resets it so later
        ' tests do not inherit Lite or Enterprise.
        modLogin.lg_Edition = Edition
        Try
            Assert.StartsWith(IsNullForm, ClsFieldParser.FieldIsNull("tmdtNotes", ""))
            Dim lo_Row As DataRow = clsDataStore.Access.FillStatement("SELECT " &
                ClsFieldParser.FieldIsNull("tmdtNotes", "") & " AS Notes, " &
                ClsFieldParser.FormatTimeField("TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime, " &
                ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "'2024-03-01'", "'2024-03-05'") & " AS Days, " &
                ClsFieldParser.DbDatePart(ClsFieldParser.DateInterval.month, ClsFieldParser.DbDateAdd(ClsFieldParser.DateInterval.month, -1, "'2024-03-05'")) & " AS PrevMonth, " &
                ClsFieldParser.FormatDateField("'2024-03-05'", ClsFieldParser.dateformat.MMM, "") & " AS Mon " &
                "FROM TimesheetDetail").Rows(0)
            Assert.Equal("", lo_Row("Notes"))
            Assert.Equal("09:05", lo_Row("FromTime"))
            ' There are 4 days from 3/1 to 3/5. Subtracting one month from 3/5 gives 2/5, whose
            ' month part is 2.
            Assert.Equal(4L, CLng(lo_Row("Days")))
            Assert.Equal(2L, CLng(lo_Row("PrevMonth")))
            ' The expected value is the first three letters of March's name in the current
            ' culture, as MonthName returns it.
            Assert.Equal(MonthName(3, False).Substring(0, 3), lo_Row("Mon"))
        Finally
            modLogin.lg_Edition = 0
        End Try
    End Sub

    <Fact>
    Public Sub Settings_RoundTripThroughTheSettingsFile()
        TestDatabase.Create()
        ' As frmSqlSettings saves them: the password encrypted.
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "SqlServer", "UserID", "sa")
        ' The password contains '@' and ';' and is stored encrypted. The raw INI value differs
        ' from it, while wf_ReadINI_SQLPassword returns the original.
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "SqlServer", "Password", ClsEncryptDecrypt.Encrypt("p@ss;word"))
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "Mail", "Port", "25")

        Assert.NotEqual("p@ss;word", INIReadWrite.INIRead(modConnection.sl_INIPath, "SqlServer", "Password"))
        Assert.Equal("p@ss;word", modConnection.wf_ReadINI_SQLPassword())
        Assert.Equal("sa", modConnection.wf_ReadINI_SQLUserID())
        ' DatabaseName was never written in this test, so the reader returns its "<<Not Defined>>"
        ' marker.
        Assert.Equal("<<Not Defined>>", modConnection.wf_ReadINI_SQLDBName())
        ' The section and key are written as "Mail"/"Port" and read as "mail"/"PORT", so INI
        ' lookups ignore case.
        Assert.Equal("25", INIReadWrite.INIRead(modConnection.sl_INIPath, "mail", "PORT"))
        ' Edition is not written here, so its "1" comes from the settings file that
        ' TestDatabase.Create prepares. A key that is absent reads as "".
        Assert.Equal("1", INIReadWrite.INIRead(modConnection.sl_INIPath, "App", "Edition"))
        Assert.Equal("", INIReadWrite.INIRead(modConnection.sl_INIPath, "App", "Missing"))

        ' The shipped relative path is taken from the program's folder.
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "App", "Path", ".\TimeTracker.mdb")
        ' A path starting with ".\" is resolved against sl_ApplicationPath.
        Assert.Equal(modConnection.sl_ApplicationPath & "\TimeTracker.mdb", modConnection.wf_ReadINI_DBPath())
    End Sub

    <Fact>
    Public Sub SqlServerSettings_SelectTheSqlServerDatabase()
        Dim ls_Folder As String = TestDatabase.Create()
        ' An empty file named after the database is placed in the folder that the Server setting
        ' points to.
        IO.File.WriteAllBytes(IO.Path.Combine(ls_Folder, "TTSql.sqldb"), New Byte() {})
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "SqlServer", "Server", ls_Folder)
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "SqlServer", "DatabaseName", "TTSql")
        ' With Server and DatabaseName set, clsDataStore.Access sends this statement to the TTSql
        ' database.
        clsDataStore.Access.UpdateStatement("CREATE TABLE SqlProbe(x INTEGER)")

        ' Clearing DatabaseName makes later calls use the other database, where SqlProbe does not
        ' exist, so the query throws. The data layer therefore rereads the INI on each call.
        INIReadWrite.INIWrite(modConnection.sl_INIPath, "SqlServer", "DatabaseName", "")
        Assert.ThrowsAny(Of Exception)(Sub() clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM SqlProbe"))

        ' The migration points a transaction at a database of its own.
        Dim lo_SQL As New ClsDataStore2.Transaction
        ' ClsDataStore2.Transaction takes its type, server and database from its own properties,
        ' not from the INI. It finds the empty SqlProbe table.
        lo_SQL.DatabaseType = ClsDataStore2.Transaction.dbType.SQLServer
        lo_SQL.ServerName = ls_Folder
        lo_SQL.DatabaseName = "TTSql"
        lo_SQL.BeginTransaction()
        Assert.Equal(0L, CLng(lo_SQL.GetSingleValue("SELECT COUNT(1) FROM SqlProbe")))
        lo_SQL.CommitTransaction()
    End Sub

End Class
