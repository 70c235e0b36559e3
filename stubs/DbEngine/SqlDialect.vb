' Stand-in for the MS Access (Jet) and SQL Server engines: rewrites the few constructs of the program's
' Access and SQL Server SQL that SQLite cannot parse, just before a command runs.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace DbEngine

    Friend NotInheritable Class SqlDialect

        Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        ' String literals, quoted or bracketed names and comments are set aside first, so that nothing
        ' inside them is rewritten. A literal becomes \x01n\x03, anything else \x02n\x03.
        Private Shared ReadOnly Opaque As New Regex("'(?:[^']|'')*'|""[^""]*""|\[[^\]]*\]|--[^\n]*|/\*.*?\*/", Opts)
        Private Const Lit As String = "\x01\d+\x03"

        ' In order: N'unicode' literals; @@IDENTITY; BACKUP DATABASE ... TO DISK = 'file' as a copy of the
        ' database file; TRUNCATE TABLE; SET IDENTITY_INSERT (SQLite takes explicit keys anyway); ALTER TABLE ...
        ' ALTER COLUMN (a column's declared type doesn't bind the values SQLite stores in it); bare date
        ' parts (DATEDIFF(day, ...) -> DATEDIFF('day', ...)); CONVERT(VARCHAR(5), ...) type names; ISNULL( and
        ' LEFT( (keywords in SQLite: quoted, they call the functions of SqlFunctions); '+' next to a string
        ' literal, which joins strings.
        Private Shared ReadOnly Rules As (Pattern As Regex, Replacement As String)() = {
            (New Regex("(?<!\w)N(?=" & Lit & ")", Opts), ""),
            (New Regex("@@IDENTITY\b", Opts), "last_insert_rowid()"),
            (New Regex("^\s*BACKUP\s+DATABASE\b.*?\bTO\s+DISK\s*=\s*(" & Lit & ").*$", Opts), "VACUUM INTO $1"),
            (New Regex("^\s*TRUNCATE\s+TABLE\b", Opts), "DELETE FROM"),
            (New Regex("^\s*SET\s+IDENTITY_INSERT\b.*$", Opts), "SELECT 0"),
            (New Regex("^\s*ALTER\s+TABLE\s+\w+\s+ALTER\s+COLUMN\b.*$", Opts), "SELECT 0"),
            (New Regex("\b(DATEDIFF|DATEADD|DATEPART|DATENAME)\s*\(\s*(month|day)\s*,", Opts), "$1('$2',"),
            (New Regex("\bCONVERT\s*\(\s*(\w+\s*(?:\(\s*\d+\s*\))?)\s*,", Opts), "CONVERT('$1',"),
            (New Regex("\b(ISNULL|LEFT)\s*\(", Opts), """$1""("),
            (New Regex("(" & Lit & ")\s*\+|\+\s*(?=" & Lit & ")", Opts), "$1||")
        }

        Private Shared ReadOnly Top As New Regex("\bSELECT\s+TOP\s+(\d+)\s+", Opts)
        Private Shared ReadOnly ArmEnd As New Regex("[()]|\bUNION\b", Opts)
        Private Shared ReadOnly SlashDate As New Regex("^'(\d{4})/(\d{1,2})/(\d{1,2})'$")

        Public Shared Function Rewrite(ByVal sql As String) As String
            Dim parts As New List(Of String)
            Dim text As String = Opaque.Replace(sql,
                Function(m As Match)
                    parts.Add(m.Value)
                    Return If(m.Value.StartsWith("'"), ChrW(1), ChrW(2)) & (parts.Count - 1) & ChrW(3)
                End Function)
            For Each rule In Rules
                text = rule.Pattern.Replace(text, rule.Replacement)
            Next
            text = RewriteTop(text)
            Dim lb_Vacuum As Boolean = text.StartsWith("VACUUM INTO", StringComparison.Ordinal)
            Return Regex.Replace(text, "[\x01\x02](\d+)\x03",
                Function(m As Match)
                    Dim ls_Part As String = parts(CInt(m.Groups(1).Value))
                    ' Jet and SQL Server read a 'yyyy/MM/dd' literal as a date: keep it in the stored form.
                    Dim d As Match = SlashDate.Match(ls_Part)
                    If d.Success Then ls_Part = String.Format("'{0}-{1:00}-{2:00}'", d.Groups(1).Value, CInt(d.Groups(2).Value), CInt(d.Groups(3).Value))
                    ' The backup file path is written with "\" by the program.
                    If lb_Vacuum Then ls_Part = ls_Part.Replace("\"c, Path.DirectorySeparatorChar)
                    Return ls_Part
                End Function)
        End Function

        ''' <summary>
        ''' SELECT TOP n: a select that a UNION follows becomes SELECT * FROM (SELECT ... LIMIT n); any
        ''' other gets LIMIT n at its end.
        ''' </summary>
        Private Shared Function RewriteTop(ByVal text As String) As String
            Dim m As Match = Top.Match(text)
            While m.Success
                Dim li_Depth As Integer = 0
                Dim li_End As Integer = text.Length
                Dim lb_Union As Boolean = False
                Dim e As Match = ArmEnd.Match(text, m.Index + m.Length)
                While e.Success
                    If e.Value = "(" Then
                        li_Depth += 1
                    ElseIf e.Value = ")" Then
                        li_Depth -= 1
                    ElseIf li_Depth = 0 Then
                        lb_Union = True
                    End If
                    If li_Depth < 0 OrElse lb_Union Then
                        li_End = e.Index
                        Exit While
                    End If
                    e = e.NextMatch()
                End While
                Dim body As String = text.Substring(m.Index + m.Length, li_End - m.Index - m.Length).TrimEnd()
                Dim arm As String = If(lb_Union,
                    "SELECT * FROM (SELECT " & body & " LIMIT " & m.Groups(1).Value & ") ",
                    "SELECT " & body & " LIMIT " & m.Groups(1).Value & " ")
                text = text.Substring(0, m.Index) & arm & text.Substring(li_End)
                m = Top.Match(text, m.Index + 1)
            End While
            Return text
        End Function
    End Class

End Namespace
