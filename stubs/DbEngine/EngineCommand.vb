' Stand-in for the MS Access (Jet) and SQL Server engines: the command. It rewrites the program's SQL for
' SQLite just before it runs and hands back readers whose columns carry the .NET types the forms expect.
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace DbEngine

    Public NotInheritable Class EngineCommand
        Inherits DbCommand

        Private ReadOnly wo_Inner As New SqliteCommand()
        Private wo_Connection As EngineConnection
        Private wo_Transaction As EngineTransaction

        Public Overrides Property CommandText As String = ""
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        Public Overrides Property CommandTimeout As Integer
            Get
                Return wo_Inner.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                wo_Inner.CommandTimeout = value
            End Set
        End Property

        ''' <summary>
        ''' Only text commands run here: setting StoredProcedure or TableDirect throws
        ''' NotSupportedException in this stub, and the getter always reports Text, whereas
        ''' SqlCommand and OleDbCommand accept those types and keep the value set.
        ''' </summary>
        Public Overrides Property CommandType As CommandType
            Get
                Return CommandType.Text
            End Get
            Set(ByVal value As CommandType)
                If value <> CommandType.Text Then Throw New NotSupportedException("CommandType " & value.ToString())
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return wo_Connection
            End Get
            Set(ByVal value As DbConnection)
                wo_Connection = DirectCast(value, EngineConnection)
                wo_Inner.Connection = If(wo_Connection Is Nothing, Nothing, wo_Connection.Inner)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return wo_Transaction
            End Get
            Set(ByVal value As DbTransaction)
                wo_Transaction = DirectCast(value, EngineTransaction)
                wo_Inner.Transaction = If(wo_Transaction Is Nothing, Nothing, wo_Transaction.Inner)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return wo_Inner.Parameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return wo_Inner.CreateParameter()
        End Function

        ''' <summary>
        ''' Prepare does nothing in this stub; SqlCommand prepares the statement on the server
        ''' before it runs.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
            wo_Inner.Cancel()
        End Sub

        Private Shared ReadOnly CreateDatabase As New Text.RegularExpressions.Regex("^\s*CREATE\s+DATABASE\s+\[?([^\];]+?)\]?\s*;?\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)

        ''' <summary>
        ''' Dates are kept as 'yyyy-MM-dd' text (with the time only when it has one). CREATE DATABASE name
        ''' makes the empty database file name.sqldb in the server's folder.
        ''' </summary>
        Private Function Ready() As SqliteCommand
            Dim m As Text.RegularExpressions.Match = CreateDatabase.Match(CommandText)
            If m.Success Then
                If wo_Connection.ServerFolder Is Nothing Then Throw New NotSupportedException("CREATE DATABASE needs a SQL Server connection.")
                Dim ls_File As String = IO.Path.Combine(wo_Connection.ServerFolder, m.Groups(1).Value & ".sqldb")
                If IO.File.Exists(ls_File) Then Throw New InvalidOperationException("Database '" & m.Groups(1).Value & "' already exists.")
                IO.File.WriteAllBytes(ls_File, New Byte() {})
                wo_Inner.CommandText = "SELECT 0"
                Return wo_Inner
            End If
            wo_Inner.CommandText = SqlDialect.Rewrite(CommandText)
            ' The stub rewrites each DateTime parameter in place as a String holding 'yyyy-MM-dd'
            ' text, so after the call the caller's parameter object holds text; SqlClient and
            ' OleDb send the date without changing the parameter.
            For Each p As SqliteParameter In wo_Inner.Parameters
                If TypeOf p.Value Is DateTime Then
                    p.DbType = DbType.String
                    p.Value = SqlFunctions.DateText(CDate(p.Value))
                End If
            Next
            Return wo_Inner
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Ready().ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As DbDataReader = ExecuteDbDataReader(CommandBehavior.Default)
                Return If(r.FieldCount > 0 AndAlso r.Read(), r.GetValue(0), Nothing)
            End Using
        End Function

        ''' <summary>
        ''' Every result set is read in full before the reader is returned, unlike SqlDataReader and
        ''' OleDbDataReader, which stream rows. CloseConnection closes the connection at once rather
        ''' than when the reader closes, and the other behaviour flags are ignored. The
        ''' DataTableReader returned always reports RecordsAffected as 0, not the count of changed
        ''' rows.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Dim tables As New List(Of DataTable)
            Using r As SqliteDataReader = Ready().ExecuteReader()
                Do
                    If r.FieldCount > 0 Then tables.Add(ReadTable(r))
                Loop While r.NextResult()
            End Using
            If tables.Count = 0 Then tables.Add(New DataTable())
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then wo_Connection.Close()
            Return New DataTableReader(tables.ToArray())
        End Function

        ''' <summary>
        ''' A column read straight from a table keeps its declared type (REAL as Double). An expression
        ''' column has no declared type, and SQLite types each of its values on its own: it takes the
        ''' declared type of the table column of the same name (FieldIsNull(lvIncludeHoliday,'0') AS
        ''' lvIncludeHoliday is a Boolean), else the widest type among all its values; stored dates read as dates.
        ''' </summary>
        Private Function ReadTable(ByVal r As SqliteDataReader) As DataTable
            Dim n As Integer = r.FieldCount
            Dim dt As New DataTable()
            Dim decl(n - 1) As String
            Dim types(n - 1) As Type
            For i As Integer = 0 To n - 1
                Dim ls_Name As String = r.GetName(i), k As Integer = 0
                While dt.Columns.Contains(If(k = 0, ls_Name, ls_Name & k))
                    k += 1
                End While
                dt.Columns.Add(If(k = 0, ls_Name, ls_Name & k))
                decl(i) = r.GetDataTypeName(i)
                types(i) = If(decl(i) = "", Nothing, r.GetFieldType(i))
                If types(i) Is GetType(Single) Then types(i) = GetType(Double)
            Next
            Dim rows As New List(Of Object())
            While r.Read()
                Dim values(n - 1) As Object
                For i As Integer = 0 To n - 1
                    If r.IsDBNull(i) Then
                        values(i) = DBNull.Value
                    ElseIf types(i) Is GetType(Double) Then
                        values(i) = r.GetDouble(i)
                    Else
                        values(i) = r.GetValue(i)
                    End If
                Next
                rows.Add(values)
            End While
            For i As Integer = 0 To n - 1
                If types(i) Is Nothing Then types(i) = ExpressionType(dt.Columns(i).ColumnName, rows, i)
                dt.Columns(i).DataType = types(i)
            Next
            dt.BeginLoadData()
            For Each values As Object() In rows
                dt.LoadDataRow(values, True)
            Next
            dt.EndLoadData()
            Return dt
        End Function

        Private Function ExpressionType(ByVal name As String, ByVal rows As List(Of Object()), ByVal i As Integer) As Type
            Dim ls_Decl As String = Nothing
            Dim hints As Dictionary(Of String, String) = SchemaHints()
            If hints.TryGetValue(name, ls_Decl) AndAlso SqlFunctions.DeclaredType(ls_Decl) IsNot Nothing Then
                Dim t As Type = SqlFunctions.DeclaredType(ls_Decl)
                If ConvertAll(rows, i, t) Then Return t
            End If
            Dim lo_Type As Type = Nothing
            For Each values As Object() In rows
                Dim v As Object = values(i)
                If v Is DBNull.Value OrElse v.GetType() Is lo_Type Then Continue For
                If lo_Type Is Nothing Then
                    lo_Type = v.GetType()
                ElseIf (lo_Type Is GetType(Long) AndAlso v.GetType() Is GetType(Double)) OrElse (lo_Type Is GetType(Double) AndAlso v.GetType() Is GetType(Long)) Then
                    lo_Type = GetType(Double)
                Else
                    lo_Type = GetType(String)
                End If
            Next
            If lo_Type Is Nothing Then lo_Type = GetType(Double)
            ' Text that is all stored dates ('yyyy-MM-dd', e.g. MAX(seToDate) AS [Last Submitted]) reads as dates.
            If lo_Type Is GetType(String) AndAlso rows.All(Function(v) v(i) Is DBNull.Value OrElse Text.RegularExpressions.Regex.IsMatch(CStr(v(i)), "^\d{4}-\d{2}-\d{2}$")) AndAlso ConvertAll(rows, i, GetType(DateTime)) Then Return GetType(DateTime)
            ConvertAll(rows, i, lo_Type)
            Return lo_Type
        End Function

        ''' <summary>Converts column i of every row to t; False (and nothing changed) when a value does not fit.</summary>
        Private Shared Function ConvertAll(ByVal rows As List(Of Object()), ByVal i As Integer, ByVal t As Type) As Boolean
            Dim converted(rows.Count - 1) As Object
            For j As Integer = 0 To rows.Count - 1
                Dim v As Object = rows(j)(i)
                converted(j) = v
                If v Is DBNull.Value OrElse v.GetType() Is t Then Continue For
                Try
                    If t Is GetType(DateTime) Then
                        Dim d As DateTime? = SqlFunctions.ToDate(v)
                        If Not d.HasValue Then Return False
                        converted(j) = d.Value
                    ElseIf t Is GetType(Boolean) AndAlso TypeOf v Is String Then
                        Dim ld As Double
                        If Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, ld) Then
                            converted(j) = (ld <> 0)
                        Else
                            converted(j) = Boolean.Parse(CStr(v))
                        End If
                    ElseIf t Is GetType(Long) AndAlso TypeOf v Is Double AndAlso CDbl(v) <> Math.Floor(CDbl(v)) Then
                        Return False
                    Else
                        converted(j) = Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
                    End If
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                    Return False
                End Try
            Next
            For j As Integer = 0 To rows.Count - 1
                rows(j)(i) = converted(j)
            Next
            Return True
        End Function

        ''' <summary>Declared type of every table column name (names declared with two kinds of type are left out).</summary>
        Private Function SchemaHints() As Dictionary(Of String, String)
            Dim ll_Version As Long = CLng(Query("PRAGMA schema_version")(0)(0))
            If wo_Connection.Hints Is Nothing OrElse wo_Connection.HintVersion <> ll_Version Then
                Dim hints As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Dim clash As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For Each t As Object() In Query("SELECT name FROM sqlite_master WHERE type = 'table'")
                    For Each c As Object() In Query("PRAGMA table_info(""" & CStr(t(0)).Replace("""", """""") & """)")
                        Dim ls_Name As String = CStr(c(1)), ls_Type As String = CStr(c(2))
                        Dim ls_Had As String = Nothing
                        If hints.TryGetValue(ls_Name, ls_Had) AndAlso SqlFunctions.DeclaredType(ls_Had) IsNot SqlFunctions.DeclaredType(ls_Type) Then clash.Add(ls_Name)
                        hints(ls_Name) = ls_Type
                    Next
                Next
                For Each ls_Name As String In clash
                    hints.Remove(ls_Name)
                Next
                wo_Connection.Hints = hints
                wo_Connection.HintVersion = ll_Version
            End If
            Return wo_Connection.Hints
        End Function

        Private Function Query(ByVal sql As String) As List(Of Object())
            Dim rows As New List(Of Object())
            Using cmd As New SqliteCommand(sql, wo_Connection.Inner, wo_Inner.Transaction)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim values(r.FieldCount - 1) As Object
                        r.GetValues(values)
                        rows.Add(values)
                    End While
                End Using
            End Using
            Return rows
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then wo_Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
