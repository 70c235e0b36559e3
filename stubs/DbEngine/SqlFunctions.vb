' Stand-in for the MS Access (Jet) and SQL Server engines: the SQL functions of both dialects that the
' program's SQL calls, registered with SQLite. Dates are text, 'yyyy-MM-dd' or 'yyyy-MM-dd HH:mm:ss'.
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace DbEngine

    Friend NotInheritable Class SqlFunctions

        Private Shared ReadOnly Formats As String() = {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
                                                      "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "HH:mm", "HH:mm:ss", "yyyy/MM/dd"}

        Public Shared Sub Register()
            For Each t As Type In {GetType(FnMonth), GetType(FnYear), GetType(FnFormat), GetType(FnDateDiff), GetType(FnDateAdd),
                                   GetType(FnDatePart), GetType(FnDateName), GetType(FnDate), GetType(FnGetDate),
                                   GetType(FnConvert), GetType(FnIsNull), GetType(FnLeft)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        Public Shared Function ToDate(ByVal value As Object) As DateTime?
            If TypeOf value Is DateTime Then Return CDate(value)
            Dim d As DateTime
            If TypeOf value Is String AndAlso DateTime.TryParseExact(CStr(value).Trim(), Formats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function

        Public Shared Function DateText(ByVal d As DateTime) As String
            Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The .NET type a declared column type reads as (Nothing when it names none).</summary>
        Public Shared Function DeclaredType(ByVal decl As String) As Type
            decl = decl.ToUpperInvariant()
            If decl.Contains("INT") Then Return GetType(Long)
            If decl.Contains("BIT") OrElse decl.Contains("BOOL") Then Return GetType(Boolean)
            If decl.Contains("REAL") OrElse decl.Contains("FLOA") OrElse decl.Contains("DOUB") Then Return GetType(Double)
            If decl.Contains("DATE") OrElse decl.Contains("TIME") Then Return GetType(DateTime)
            If decl.Contains("CHAR") OrElse decl.Contains("TEXT") OrElse decl.Contains("CLOB") Then Return GetType(String)
            Return Nothing
        End Function

        ''' <summary>Access intervals ('d', 'm', 'yyyy') and SQL Server date parts (day, month).</summary>
        Public Shared Function Interval(ByVal part As Object) As Char
            ' Only day, month and 'yyyy' are mapped here. Any other part throws, including SQL
            ' Server's year and Access's 'q', 'ww', 'h', 'n' and 's', although both engines accept
            ' them.
            Select Case CStr(part).Trim().ToLowerInvariant()
                Case "d", "day" : Return "d"c
                Case "m", "month" : Return "m"c
                Case "yyyy" : Return "y"c
            End Select
            Throw New ArgumentException("Unsupported date part: " & CStr(part))
        End Function

        Public Shared Function DatePart(ByVal part As Object, ByVal value As Object) As Object
            Dim d As DateTime? = ToDate(value)
            If Not d.HasValue Then Return DBNull.Value
            Select Case Interval(part)
                Case "d"c : Return CLng(d.Value.Day)
                Case "m"c : Return CLng(d.Value.Month)
                Case Else : Return CLng(d.Value.Year)
            End Select
        End Function

        ''' <summary>Access Format tokens (hh = 24-hour, nn = minutes, mmm = month abbreviation) to .NET ones.</summary>
        Public Shared Function Format(ByVal value As Object, ByVal fmt As String) As Object
            Dim d As DateTime? = ToDate(value)
            ' A value that does not read as a date comes back unchanged. Access's Format also
            ' formats numbers, so Format(3.5, '0.00') gives 3.5 here but '3.50' in Access.
            If Not d.HasValue Then Return value
            Dim ls_Net As String = Text.RegularExpressions.Regex.Replace(fmt, "yyyy|yy|mmmm|mmm|mm|m|dddd|ddd|dd|d|hh|h|nn|n|ss|s|[^ymdhns]+",
                Function(t As Text.RegularExpressions.Match)
                    Select Case t.Value.ToLowerInvariant()
                        Case "yyyy", "yy", "dddd", "ddd", "dd", "d", "ss", "s" : Return t.Value.ToLowerInvariant()
                        Case "mmmm", "mmm", "mm", "m" : Return t.Value.ToUpperInvariant()
                        Case "hh", "h" : Return t.Value.ToUpperInvariant()
                        Case "nn", "n" : Return t.Value.ToLowerInvariant().Replace("n", "m")
                        Case Else : Return "'" & t.Value.Replace("'", "") & "'"
                    End Select
                End Function, Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return d.Value.ToString(ls_Net, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>SQL Server CONVERT(type, value, style) for the character types: style 108 is HH:mm:ss.</summary>
        Public Shared Function Convert(ByVal type As Object, ByVal value As Object, ByVal style As Object) As Object
            If value Is DBNull.Value Then Return value
            Dim ls_Type As String = CStr(type).ToUpperInvariant()
            ' Only character target types are taken here, and for dates only style 108, whereas
            ' SQL Server converts to other types and accepts many more styles.
            If Not ls_Type.Contains("CHAR") Then Throw New ArgumentException("Unsupported CONVERT type: " & CStr(type))
            Dim ls_Text As String = System.Convert.ToString(value, CultureInfo.InvariantCulture)
            Dim d As DateTime? = ToDate(value)
            ' A string that reads as a date gets the style applied here, while SQL Server ignores
            ' the style when the input is character data.
            If d.HasValue Then
                If CInt(style) <> 108 Then Throw New ArgumentException("Unsupported CONVERT style: " & CStr(style))
                ls_Text = d.Value.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(ls_Type, "\((\d+)\)")
            ' With no length in the type the text is kept whole, whereas SQL Server cuts a char or
            ' varchar with no length to 30 characters.
            If m.Success AndAlso ls_Text.Length > CInt(m.Groups(1).Value) Then ls_Text = ls_Text.Substring(0, CInt(m.Groups(1).Value))
            Return ls_Text
        End Function
    End Class

    <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return SqlFunctions.DatePart("m", args(0))
        End Function
    End Class

    <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnYear
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return SqlFunctions.DatePart("yyyy", args(0))
        End Function
    End Class

    ''' <summary>Access Format(x, fmt); takes the place of SQLite's own format (printf).</summary>
    <SqliteFunction(Name:="FORMAT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            Return SqlFunctions.Format(args(0), CStr(args(1)))
        End Function
    End Class

    ''' <summary>Access DateDiff('d', a, b) and SQL Server DATEDIFF(day, a, b): boundaries crossed from a to b.</summary>
    <SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnDateDiff
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim a As DateTime? = SqlFunctions.ToDate(args(1)), b As DateTime? = SqlFunctions.ToDate(args(2))
            If Not a.HasValue OrElse Not b.HasValue Then Return DBNull.Value
            Select Case SqlFunctions.Interval(args(0))
                Case "d"c : Return CLng((b.Value.Date - a.Value.Date).TotalDays)
                Case "m"c : Return CLng((b.Value.Year - a.Value.Year) * 12 + b.Value.Month - a.Value.Month)
                Case Else : Return CLng(b.Value.Year - a.Value.Year)
            End Select
        End Function
    End Class

    <SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnDateAdd
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime? = SqlFunctions.ToDate(args(2))
            If Not d.HasValue OrElse args(1) Is DBNull.Value Then Return DBNull.Value
            Dim n As Integer = CInt(args(1))
            Select Case SqlFunctions.Interval(args(0))
                ' Text comes back here, without the time when it is midnight, where both engines
                ' return a date value.
                Case "d"c : Return SqlFunctions.DateText(d.Value.AddDays(n))
                Case "m"c : Return SqlFunctions.DateText(d.Value.AddMonths(n))
                Case Else : Return SqlFunctions.DateText(d.Value.AddYears(n))
            End Select
        End Function
    End Class

    <SqliteFunction(Name:="DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnDatePart
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return SqlFunctions.DatePart(args(0), args(1))
        End Function
    End Class

    ''' <summary>SQL Server DATENAME: the month's name in the current culture; other parts as numbers.</summary>
    <SqliteFunction(Name:="DATENAME", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnDateName
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As DateTime? = SqlFunctions.ToDate(args(1))
            If Not d.HasValue Then Return DBNull.Value
            If SqlFunctions.Interval(args(0)) = "m"c Then Return d.Value.ToString("MMMM", CultureInfo.CurrentCulture)
            Return CStr(SqlFunctions.DatePart(args(0), args(1)))
        End Function
    End Class

    ''' <summary>Access Date(): today's local date (SQLite's own date() with no argument gives the UTC one).</summary>
    <SqliteFunction(Name:="DATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return SqlFunctions.DateText(DateTime.Today)
        End Function
    End Class

    <SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnGetDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            ' The result is text to the second, whereas SQL Server's GETDATE returns a datetime
            ' that keeps milliseconds.
            Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

    <SqliteFunction(Name:="CONVERT", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnConvert
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return SqlFunctions.Convert(args(0), args(1), args(2))
        End Function
    End Class

    ''' <summary>SQL Server ISNULL(x, replacement).</summary>
    <SqliteFunction(Name:="ISNULL", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnIsNull
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(args(0) Is DBNull.Value, args(1), args(0))
        End Function
    End Class

    <SqliteFunction(Name:="LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FnLeft
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            Dim s As String = System.Convert.ToString(args(0), CultureInfo.InvariantCulture)
            Return s.Substring(0, Math.Min(s.Length, CInt(args(1))))
        End Function
    End Class

End Namespace
