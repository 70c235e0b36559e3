''' <summary>
''' Builds the SQL expressions whose syntax differs between the two databases: the Access form, or
''' the SQL Server form under the same test that ClsValueParser makes (licence type 3 or edition 3
''' or 5). Each result is text to be placed into a statement.
''' </summary>
Public Class ClsFieldParser

    Public Enum TimeFormat
        hhmm
    End Enum

    Public Enum DateInterval
        day
        month
    End Enum

    Public Enum dateformat
        MMM
    End Enum

    Private Shared Function wf_IsSQLServer() As Boolean
        Return lg_LicenseType = eLicenseType.Online Or lg_Edition = eEdition.Enterprise Or lg_Edition = eEdition.Premium
    End Function

    ''' <summary>
    ''' The field, or DefaultValue (SQL text such as "'0'" or another column) where the field is
    ''' NULL. An empty DefaultValue stands for the empty string.
    ''' </summary>
    Public Shared Function FieldIsNull(ByVal Field As String, ByVal DefaultValue As String) As String
        If DefaultValue = "" Then DefaultValue = "''"
        If wf_IsSQLServer() Then Return "ISNULL(" & Field & ", " & DefaultValue & ")"
        Return "IIf(" & Field & " IS NULL, " & DefaultValue & ", " & Field & ")"
    End Function

    ''' <summary>
    ''' The time as 24-hour hours and minutes with the separator between them, e.g. 09:30.
    ''' </summary>
    Public Shared Function FormatTimeField(ByVal Field As String, ByVal Format As TimeFormat, ByVal Separator As String) As String
        If wf_IsSQLServer() Then Return "REPLACE(CONVERT(VARCHAR(5), " & Field & ", 108), ':', '" & Separator & "')"
        Return "Format(" & Field & ", 'hh" & Separator & "nn')"
    End Function

    ''' <summary>
    ''' The month of the date as its three-letter name, e.g. Mar.
    ''' </summary>
    Public Shared Function FormatDateField(ByVal Field As String, ByVal Format As dateformat, ByVal Separator As String) As String
        If wf_IsSQLServer() Then Return "LEFT(DATENAME(month, " & Field & "), 3)"
        Return "Format(" & Field & ", 'mmm')"
    End Function

    ''' <summary>
    ''' The number of days or months from FromField to ToField.
    ''' </summary>
    Public Shared Function datediffformat(ByVal Interval As DateInterval, ByVal FromField As String, ByVal ToField As String) As String
        If wf_IsSQLServer() Then Return "DATEDIFF(" & Interval.ToString() & ", " & FromField & ", " & ToField & ")"
        Return "DateDiff(" & wf_AccessInterval(Interval) & ", " & FromField & ", " & ToField & ")"
    End Function

    Public Shared Function DbDateAdd(ByVal Interval As DateInterval, ByVal Number As Integer, ByVal Field As String) As String
        If wf_IsSQLServer() Then Return "DATEADD(" & Interval.ToString() & ", " & Number & ", " & Field & ")"
        Return "DateAdd(" & wf_AccessInterval(Interval) & ", " & Number & ", " & Field & ")"
    End Function

    Public Shared Function DbDatePart(ByVal Interval As DateInterval, ByVal Field As String) As String
        If wf_IsSQLServer() Then Return "DATEPART(" & Interval.ToString() & ", " & Field & ")"
        Return "DatePart(" & wf_AccessInterval(Interval) & ", " & Field & ")"
    End Function

    Private Shared Function wf_AccessInterval(ByVal Interval As DateInterval) As String
        If Interval = DateInterval.month Then Return "'m'"
        Return "'d'"
    End Function

End Class
