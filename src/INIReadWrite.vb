''' <summary>
''' Reads and writes the settings file, a plain INI text file of [Section] lines followed by
''' Key=Value lines. Section and key names are matched without regard to case.
''' </summary>
Public Class INIReadWrite

    ''' <summary>
    ''' Returns the value of the key, or "" when the file, the section or the key is missing.
    ''' </summary>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String) As String
        Dim ls_Section As String = Nothing

        If Not IO.File.Exists(INIPath) Then Return ""
        For Each ls_Line As String In IO.File.ReadAllLines(INIPath)
            ls_Line = ls_Line.Trim()
            If ls_Line.StartsWith("[") And ls_Line.EndsWith("]") Then
                ls_Section = ls_Line.Substring(1, ls_Line.Length - 2).Trim()
            ElseIf String.Equals(ls_Section, SectionName, StringComparison.OrdinalIgnoreCase) And wf_IsKey(ls_Line, KeyName) Then
                Return ls_Line.Substring(ls_Line.IndexOf("=") + 1).Trim()
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Sets the key to the value. A missing key is added at the end of its section, and a missing
    ''' section (or file) is added at the end of the file.
    ''' </summary>
    Public Shared Sub INIWrite(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String)
        Dim lo_Lines As New List(Of String)
        Dim ls_Section As String = Nothing
        Dim li_Insert As Integer = -1

        If IO.File.Exists(INIPath) Then lo_Lines.AddRange(IO.File.ReadAllLines(INIPath))
        For li_Index As Integer = 0 To lo_Lines.Count - 1
            Dim ls_Line As String = lo_Lines(li_Index).Trim()
            If ls_Line.StartsWith("[") And ls_Line.EndsWith("]") Then
                ls_Section = ls_Line.Substring(1, ls_Line.Length - 2).Trim()
                If String.Equals(ls_Section, SectionName, StringComparison.OrdinalIgnoreCase) Then li_Insert = li_Index + 1
            ElseIf String.Equals(ls_Section, SectionName, StringComparison.OrdinalIgnoreCase) Then
                If wf_IsKey(ls_Line, KeyName) Then
                    lo_Lines(li_Index) = KeyName & "=" & Value
                    li_Insert = -2
                    Exit For
                End If
                ' Blank lines after the section's last key stay after the added key.
                If ls_Line <> "" Then li_Insert = li_Index + 1
            End If
        Next

        If li_Insert = -1 Then
            lo_Lines.Add("[" & SectionName & "]")
            li_Insert = lo_Lines.Count
        End If
        If li_Insert >= 0 Then lo_Lines.Insert(li_Insert, KeyName & "=" & Value)
        IO.File.WriteAllLines(INIPath, lo_Lines.ToArray())
    End Sub

    Private Shared Function wf_IsKey(ByVal Line As String, ByVal KeyName As String) As Boolean
        Return Line.Contains("=") AndAlso String.Equals(Line.Substring(0, Line.IndexOf("=")).Trim(), KeyName, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
