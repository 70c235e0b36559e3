''' <summary>
''' Adds conditions to a query. GetQuery joins them to BaseQuery with WHERE, or with AND where the
''' part of BaseQuery they follow already has a WHERE or HAVING; without a BaseQuery it returns
''' just the conditions (" a = 1 AND b = 2") for the caller to join. Setting BaseQuery starts a new
''' query, dropping the conditions added before.
''' </summary>
Public Class ClsConditionBuilder

    Public Enum ComparisionOperator
        Equals
        NotEquals
        GreaterThan
        GreaterThanEquals
        GreaterThanorEqual
        GreaterThanOrEqualTo
        LesserThanEquals
        LessThanorEqual
        LessThanOrEqualTo
        Between
        Contains
    End Enum

    Public Enum DataType
        NumericType
        StringType
        DateType
        DateTimeType
    End Enum

    Private ws_BaseQuery As String = ""
    Private ws_Conditions As String = ""

    Public WriteOnly Property BaseQuery() As String
        Set(ByVal value As String)
            ws_BaseQuery = value
            ws_Conditions = ""
        End Set
    End Property

    ''' <summary>
    ''' Value2 is the upper bound of Between. A condition is joined to the ones before it with AND,
    ''' or with OR when AndCondition is False. String values are placed as given (the caller doubles
    ''' any quote); dates are written 'yyyy-MM-dd'.
    ''' </summary>
    Public Sub Add(ByVal Field As String, ByVal CompareOperator As ComparisionOperator, ByVal FieldType As DataType, ByVal Value1 As Object, Optional ByVal Value2 As Object = Nothing, Optional ByVal AndCondition As Boolean = True)
        Dim ls_Condition As String

        Select Case CompareOperator
            Case ComparisionOperator.Equals
                ls_Condition = " = " & wf_Value(Value1, FieldType)
            Case ComparisionOperator.NotEquals
                ls_Condition = " <> " & wf_Value(Value1, FieldType)
            Case ComparisionOperator.GreaterThan
                ls_Condition = " > " & wf_Value(Value1, FieldType)
            Case ComparisionOperator.GreaterThanEquals, ComparisionOperator.GreaterThanorEqual, ComparisionOperator.GreaterThanOrEqualTo
                ls_Condition = " >= " & wf_Value(Value1, FieldType)
            Case ComparisionOperator.LesserThanEquals, ComparisionOperator.LessThanorEqual, ComparisionOperator.LessThanOrEqualTo
                ls_Condition = " <= " & wf_Value(Value1, FieldType)
            Case ComparisionOperator.Between
                ls_Condition = " BETWEEN " & wf_Value(Value1, FieldType) & " AND " & wf_Value(Value2, FieldType)
            Case Else
                ls_Condition = " LIKE '%" & Value1 & "%'"
        End Select

        If ws_Conditions <> "" Then ws_Conditions &= IIf(AndCondition, " AND", " OR")
        ws_Conditions &= " " & Field & ls_Condition
    End Sub

    Public Function GetQuery() As String
        If ws_BaseQuery = "" Or ws_Conditions = "" Then Return ws_BaseQuery & ws_Conditions
        Return ws_BaseQuery & IIf(wf_HasWhere(), " AND", " WHERE") & ws_Conditions
    End Function

    Private Function wf_Value(ByVal Value As Object, ByVal FieldType As DataType) As String
        Select Case FieldType
            Case DataType.NumericType
                ' An enum member (eSysChild.Approve) is written as its number.
                If TypeOf Value Is [Enum] Then Value = Convert.ChangeType(Value, [Enum].GetUnderlyingType(Value.GetType()))
                Return Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture)
            Case DataType.DateType
                Return "'" & Format(CDate(Value), "yyyy-MM-dd") & "'"
            Case DataType.DateTimeType
                Return "'" & Format(CDate(Value), IIf(CDate(Value).TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss")) & "'"
            Case Else
                Return "'" & Value & "'"
        End Select
    End Function

    ''' <summary>
    ''' True when the query the conditions will follow (the last SELECT at the depth of brackets
    ''' where BaseQuery ends) has a WHERE or HAVING. Quoted text is skipped.
    ''' </summary>
    Private Function wf_HasWhere() As Boolean
        Dim lo_Levels As New List(Of Boolean)
        lo_Levels.Add(False)
        For Each lo_Match As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(ws_BaseQuery, "'[^']*'|[()]|\b(SELECT|WHERE|HAVING)\b", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Select Case lo_Match.Value.ToUpper()
                Case "("
                    lo_Levels.Add(False)
                Case ")"
                    If lo_Levels.Count > 1 Then lo_Levels.RemoveAt(lo_Levels.Count - 1)
                Case "SELECT"
                    lo_Levels(lo_Levels.Count - 1) = False
                Case "WHERE", "HAVING"
                    lo_Levels(lo_Levels.Count - 1) = True
            End Select
        Next
        Return lo_Levels(lo_Levels.Count - 1)
    End Function

End Class
