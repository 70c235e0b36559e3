' Groups the application's helper classes: calendar and financial-year date ranges,
' edition-dependent exit query strings, e-mail, SMS and WhatsApp sending, database backup,
' attachment storage on a local folder or an FTP server, and numeric one-time codes. The
' settings-driven classes each read one SystemSettingsChild row in their constructor through
' clsDataStore.Access, keep the values in private fields and use them in later calls, so an
' instance must be constructed before its send, view or range methods are used. Most methods catch
' exceptions and show them in a message box instead of returning an error, leaving ByRef outputs
' and return values at whatever was set before the failure. The Verify methods test a candidate
' folder or server by creating, checking and removing a small marker file.
Partial Public Class clsApp

    ''' <summary>
    ''' Static helpers that fill a FromDate/ToDate pair for a calendar week, month or year relative
    ''' to today, plus an instance class for a configurable financial year. All ranges are whole
    ''' days with no time part, and both ends are inclusive.
    ''' </summary>
    Public Class DatePeriod
        ''' <summary>
        ''' Ranges that contain today. Weeks run Sunday to Saturday because every week calculation
        ''' asks Weekday with FirstDayOfWeek.Sunday.
        ''' </summary>
        Public Class Current
            ''' <summary>
            ''' Returns the Sunday-to-Saturday week holding today through the two ByRef arguments;
            ''' on an exception a message box is shown and the arguments keep whatever they held.
            ''' </summary>
            Public Shared Sub Week(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_MM As Long

                    ' Weekday with a Sunday start yields 1 for Sunday up to 7 for Saturday, so
                    ' subtracting one gives the number of days since Sunday. Example: on a
                    ' Wednesday it returns 4, the offset becomes 3, stepping back 3 days lands on
                    ' Sunday, and adding 6 then gives Saturday.
                    l_MM = Weekday(Date.Today, FirstDayOfWeek.Sunday)
                    l_MM = l_MM - 1
                    FromDate = Date.Today.AddDays(l_MM * -1)
                    ToDate = FromDate.AddDays(6)

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Whole calendar year of today: the first and last day are built as year-first strings
            ''' ending in /01/01 and /12/31, and VB converts each string to Date on assignment.
            ''' </summary>
            Public Shared Sub Year(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long

                    l_YY = Date.Today.Year
                    FromDate = l_YY & "/01/01"
                    ToDate = l_YY & "/12/31"

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Current calendar month: the first day is always day 01 and the last comes from
            ''' DaysInMonth, so February yields 28 or 29 depending on the year and April yields 30.
            ''' </summary>
            Public Shared Sub Month(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_MM As Long
                    Dim l_DD As Long
                    Dim l_YY As Long
                    Dim lo_Value As Object

                    l_MM = Date.Today.Month
                    l_YY = Date.Today.Year
                    ' The year/month/day string is held in an Object so the conversion to Date
                    ' happens on the assignment below; the month is concatenated without zero
                    ' padding.
                    lo_Value = l_YY & "/" & l_MM & "/" & "01"
                    FromDate = lo_Value
                    ' DaysInMonth receives the same year and month used for the start, which keeps
                    ' both ends inside one month in leap years too.
                    l_DD = DateTime.DaysInMonth(l_YY, l_MM)
                    lo_Value = l_YY & "/" & l_MM & "/" & l_DD
                    ToDate = lo_Value
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Single-day range: both ends equal Date.Today, which has a zero time part.
            ''' </summary>
            Public Shared Sub Today(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    FromDate = Date.Today
                    ToDate = Date.Today
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
        End Class
        ''' <summary>
        ''' Ranges for the period just before the one holding today.
        ''' </summary>
        Public Class Previous
            ''' <summary>
            ''' Returns the Sunday-to-Saturday week before the current one.
            ''' </summary>
            Public Shared Sub Week(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_MM As Long
                    Dim ll_FromDate As Date

                    l_MM = Weekday(DateAndTime.Today, FirstDayOfWeek.Sunday)
                    l_MM = l_MM - 1

                    l_MM = Weekday(DateAndTime.Today, FirstDayOfWeek.Sunday)
                    l_MM = l_MM - 1
                    ' This week's Sunday is found the same way as in Current.Week, then moved back
                    ' seven days. Example: on a Tuesday Weekday gives 3, the offset is 2, this
                    ' week's Sunday is two days back, and the result runs from the Sunday before
                    ' that through the following Saturday.
                    ll_FromDate = DateAndTime.Today.AddDays(l_MM * -1)
                    FromDate = ll_FromDate.AddDays(-7)
                    ToDate = FromDate.AddDays(6)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Previous calendar month. AddMonths(-1) does the month arithmetic, so in January the
            ''' month becomes 12 and the year drops by one before the first and last day are built.
            ''' </summary>
            Public Shared Sub Month(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_MM As Long
                    Dim l_DD As Long
                    Dim l_YY As Long
                    Dim l_PreviousDate As Date

                    ' Only the month and year of this shifted date are used; its day part is
                    ' discarded, so the full previous month is returned whatever today's day is.
                    l_PreviousDate = DateAndTime.Today.AddMonths(-1)
                    l_MM = l_PreviousDate.Month
                    l_YY = l_PreviousDate.Year
                    FromDate = l_YY & "/" & l_MM & "/" & "01"
                    l_DD = DateTime.DaysInMonth(l_YY, l_MM)
                    l_PreviousDate = l_YY & "/" & l_MM & "/" & l_DD
                    ToDate = l_PreviousDate

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            Public Shared Sub Year(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long

                    ' Previous calendar year: only the year number of today minus one year is
                    ' kept, and the range runs from its first to its last day.
                    l_YY = DateAndTime.Today.AddYears(-1).Year
                    FromDate = l_YY & "/01/01"
                    ToDate = l_YY & "/12/31"

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
        End Class
        ''' <summary>
        ''' Ranges for the period right after the one holding today; the class name is bracketed
        ''' because Next is a VB keyword.
        ''' </summary>
        Public Class [Next]
            Public Shared Sub Week(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_MM As Long
                    Dim ldt_NextWeekDate As Date
                    Dim ll_FromDate As Date

                    ldt_NextWeekDate = DateAndTime.DateAdd(DateInterval.Day, 7, DateAndTime.Today)
                    l_MM = Weekday(ldt_NextWeekDate, FirstDayOfWeek.Sunday)
                    l_MM = l_MM - 1

                    l_MM = Weekday(DateAndTime.Today, FirstDayOfWeek.Sunday)
                    l_MM = l_MM - 1
                    ' The range is anchored on this week's Sunday, found as in Current.Week, and
                    ' moved forward seven days, so it runs from next Sunday through the Saturday
                    ' after it. Example: on a Saturday the offset is 6, this week's Sunday is six
                    ' days back, and the returned week starts the following day.
                    ll_FromDate = DateAndTime.Today.AddDays(l_MM * -1)
                    FromDate = ll_FromDate.AddDays(7)
                    ToDate = FromDate.AddDays(6)

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            Public Shared Sub Month(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_MM As Long
                    Dim l_DD As Long
                    Dim l_YY As Long
                    Dim l_NextMonthDate As Date

                    ' Next calendar month: AddMonths(1) rolls December over to January of the
                    ' following year, and only the month and year are then used to build day 01
                    ' and the last day from DaysInMonth.
                    l_NextMonthDate = DateAndTime.Today.AddMonths(1)
                    l_MM = l_NextMonthDate.Month
                    l_YY = l_NextMonthDate.Year
                    FromDate = l_YY & "/" & l_MM & "/" & "01"
                    l_DD = DateTime.DaysInMonth(l_YY, l_MM)
                    l_NextMonthDate = l_YY & "/" & l_MM & "/" & l_DD
                    ToDate = l_NextMonthDate

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            Public Shared Sub Year(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long

                    ' Next calendar year, from its first to its last day; the year number comes
                    ' from adding one year to today.
                    l_YY = DateAndTime.Today.AddYears(1).Year
                    FromDate = l_YY & "/01/01"
                    ToDate = l_YY & "/12/31"

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
        End Class
        ''' <summary>
        ''' Financial year whose start day and month come from settings. The constructor loads them
        ''' once; Current, Previous and [Next] rebuild the twelve-month window from those fields on
        ''' every call, so a new instance is needed to see changed settings.
        ''' </summary>
        Public Class FinancialYear
            ''' <summary>
            ''' Start day (wl_DD) and start month (wl_MM) of the financial year, loaded from
            ''' sscNumber1 and sscNumber2; both stay 0 when the enable flag is null or the settings
            ''' row cannot be read.
            ''' </summary>
            Private wl_DD As Long
            Private wl_MM As Long
            Private wb_IsEnable As Boolean
            ''' <summary>
            ''' Stored enable flag from sscYesNo1; False when the value is null or the read fails.
            ''' The range methods do not consult it, so callers decide whether to use the financial
            ''' year.
            ''' </summary>
            Public ReadOnly Property IsEnable() As Boolean
                Get
                    Return wb_IsEnable
                End Get
            End Property
            ''' <summary>
            ''' Loads the settings row selected by eSystemSettingsParent.FinancialYear. Rows(0)
            ''' requires that row to exist; when it is missing the exception is caught and shown,
            ''' and all fields keep their defaults.
            ''' </summary>
            Public Sub New()
                Dim ldt_Record As New DataTable
                Dim ls_sqlStatement As String

                Try
                    ls_sqlStatement = "SELECT sscNumber1,sscNumber2,sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsParent.FinancialYear
                    ldt_Record = clsDataStore.Access.FillStatement(ls_sqlStatement)

                    ' A null enable flag skips reading the day and month as well, so both remain
                    ' 0.
                    If IsDBNull(ldt_Record.Rows(0)("sscYesNo1")) = True Then
                        wb_IsEnable = False
                    Else
                        wb_IsEnable = ldt_Record.Rows(0)("sscYesNo1")
                        wl_DD = ldt_Record.Rows(0)("sscNumber1")
                        wl_MM = ldt_Record.Rows(0)("sscNumber2")
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Financial year that contains today, returned through the ByRef pair; the end is
            ''' always one year after the start minus one day.
            ''' </summary>
            Public Sub Current(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long
                    Dim ldt_Date As Date
                    Dim ldt_EndDate As Date

                    l_YY = Date.Today.Year
                    ' Candidate start is this calendar year at the configured month and day,
                    ' converted from a year-first string; a day and month of 0 make the conversion
                    ' fail, and the catch block shows the message with the ByRef pair untouched.
                    ldt_Date = l_YY & "/" & wl_MM & "/" & wl_DD
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    ' The empty Then branch means only the Else matters: when today lies outside
                    ' the candidate window, the start moves back a year. Since the candidate end
                    ' already falls in the next calendar year, today can only be outside by being
                    ' before the start. Example: start day 1, month 4, today in February: this
                    ' year's window begins after today, so the start becomes April 1 of last year
                    ' and the end March 31 of this year.
                    If ldt_Date <= DateAndTime.Today.Date And ldt_EndDate >= DateAndTime.Today.Date Then
                    Else
                        ldt_Date = ldt_Date.AddYears(-1)
                    End If

                    ' The end is recomputed because the start may have moved; one year minus one
                    ' day keeps the window at exactly twelve months, so a start on March 1 ends on
                    ' the last day of February, 28 or 29.
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    FromDate = ldt_Date
                    ToDate = ldt_EndDate

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Financial year before the current one: the current window is found exactly as in
            ''' Current, then its start moves back one more year before the end is derived.
            ''' </summary>
            Public Sub Previous(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long
                    Dim ldt_Date As Date
                    Dim ldt_EndDate As Date

                    l_YY = Date.Today.Year
                    ldt_Date = l_YY & "/" & wl_MM & "/" & wl_DD
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    If ldt_Date <= DateAndTime.Today.Date And ldt_EndDate >= DateAndTime.Today.Date Then
                    Else
                        ldt_Date = ldt_Date.AddYears(-1)
                    End If

                    ldt_Date = ldt_Date.AddYears(-1)
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    FromDate = ldt_Date
                    ToDate = ldt_EndDate

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Financial year after the current one: same current-window search as Current, then
            ''' the start moves forward one year. Example: with start day 1, month 4 and today in
            ''' February, the current start is last year's April 1, so the result runs from this
            ''' year's April 1 to next year's March 31.
            ''' </summary>
            Public Sub [Next](ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long
                    Dim ldt_Date As Date
                    Dim ldt_EndDate As Date

                    l_YY = Date.Today.Year
                    ldt_Date = l_YY & "/" & wl_MM & "/" & wl_DD
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    If ldt_Date <= DateAndTime.Today.Date And ldt_EndDate >= DateAndTime.Today.Date Then
                    Else
                        ldt_Date = ldt_Date.AddYears(-1)
                    End If

                    ldt_Date = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    FromDate = ldt_Date
                    ToDate = ldt_EndDate

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Shared variant of Current that takes the start day and month as arguments instead of
            ''' stored fields, so a day/month pair can be turned into the window containing today
            ''' without constructing the class or reading settings. An impossible pair such as day
            ''' 31 in month 2 fails the string conversion and shows a message box, leaving the ByRef
            ''' pair unchanged.
            ''' </summary>
            Public Shared Sub Verify(ByVal DD As Long, ByVal MM As Long, ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    Dim l_YY As Long
                    Dim ldt_Date As Date
                    Dim ldt_EndDate As Date

                    l_YY = Date.Today.Year
                    ldt_Date = l_YY & "/" & MM & "/" & DD
                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    If ldt_Date <= DateAndTime.Today.Date And ldt_EndDate >= DateAndTime.Today.Date Then
                    Else
                        ldt_Date = ldt_Date.AddYears(-1)
                    End If

                    ldt_EndDate = ldt_Date.AddYears(1)
                    ldt_EndDate = ldt_EndDate.AddDays(-1)

                    FromDate = ldt_Date
                    ToDate = ldt_EndDate

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Builds link and query strings that depend on the licensed edition held in lg_Edition.
    ''' </summary>
    Public Class Application
        ''' <summary>
        ''' Picks one of four fixed pages at random and appends a Source query naming the product
        ''' code and edition. Random.Next(1, 5) excludes the upper bound, so it yields 1 to 4 and
        ''' Case Else handles 4.
        ''' </summary>
        Public Shared Function ExitURLFull() As String
            Dim lo_Random As New Random
            Dim ll_Random As Long
            Dim ls_prdCode As String = "TT24"
            Dim ls_Src As String = "?Source="
            Dim ls_ReturnURL As String = ""

            Try
                ll_Random = lo_Random.Next(1, 5)
                Select Case ll_Random
                    Case 1
                        ls_ReturnURL = "http://www.galbetia.com/index.html"
                    Case 2
                        ls_ReturnURL = "http://www.galbetia.in/index.html"
                    Case 3
                        ls_ReturnURL = "http://www.galbetia.com/software-products/index.html"
                    Case Else
                        ls_ReturnURL = "http://www.galbetia.com/TimeTracker/index.html"
                End Select

                ' Edition codes map to suffixes as 1 Lite, 8 Bas, 2 Std, 4 Pro, 5 Pre and 3 Ent;
                ' any other value leaves a bare Source= with nothing after it. Example: edition 2
                ' gives Source=TT24_Std_EXE.
                Select Case lg_Edition
                    Case 1
                        ls_Src = ls_Src & ls_prdCode & "_Lite"
                    Case 8
                        ls_Src = ls_Src & ls_prdCode & "_Bas_EXE"
                    Case 2
                        ls_Src = ls_Src & ls_prdCode & "_Std_EXE"
                    Case 4
                        ls_Src = ls_Src & ls_prdCode & "_Pro_EXE"
                    Case 5
                        ls_Src = ls_Src & ls_prdCode & "_Pre_EXE"
                    Case 3
                        ls_Src = ls_Src & ls_prdCode & "_Ent_EXE"
                End Select
                ' On an exception the function returns Nothing, because the return value is only
                ' assigned at the end of the Try block.
                ls_ReturnURL = ls_ReturnURL & ls_Src
                ExitURLFull = ls_ReturnURL

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Same random page choice as ExitURLFull, but the Source suffix is always _EXP, so the
        ''' result does not depend on lg_Edition.
        ''' </summary>
        Public Shared Function ExitURL_Exp() As String
            Dim lo_Random As New Random
            Dim ll_Random As Long
            Dim ls_prdCode As String = "TT24"
            Dim ls_Src As String = "?Source="
            Dim ls_ReturnURL As String = ""

            Try
                ll_Random = lo_Random.Next(1, 5)
                Select Case ll_Random
                    Case 1
                        ls_ReturnURL = "http://www.galbetia.com/index.html"
                    Case 2
                        ls_ReturnURL = "http://www.galbetia.in/index.html"
                    Case 3
                        ls_ReturnURL = "http://www.galbetia.com/software-products/index.html"
                    Case Else
                        ls_ReturnURL = "http://www.galbetia.com/TimeTracker/index.html"
                End Select
                ls_Src = ls_Src & ls_prdCode & "_EXP"
                ls_ReturnURL = ls_ReturnURL & ls_Src
                ExitURL_Exp = ls_ReturnURL

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Returns only the query part starting with ?Source=, not a full link, and uses a
        ''' different product code from the other two functions.
        ''' </summary>
        Public Shared Function ExitUrl_Ext() As String
            Dim ls_prdCode As String = "ST24"
            Dim ls_Src As String = "?Source="

            Try
                ' This mapping differs from ExitURLFull: edition 1 gives _Bas_EXE, edition 6 gives
                ' _Lite after showing a message box, and edition 8 has no case, so it yields a
                ' bare ?Source=.
                Select Case lg_Edition
                    Case 6
                        MsgBox("Alex - Change MyEdition to Lite ", MsgBoxStyle.Critical, "TimeTracker")
                        ls_Src = ls_Src & ls_prdCode & "_Lite"
                    Case 1
                        ls_Src = ls_Src & ls_prdCode & "_Bas_EXE"
                    Case 2
                        ls_Src = ls_Src & ls_prdCode & "_Std_EXE"
                    Case 4
                        ls_Src = ls_Src & ls_prdCode & "_Pro_EXE"
                    Case 5
                        ls_Src = ls_Src & ls_prdCode & "_Pre_EXE"
                    Case 3
                        ls_Src = ls_Src & ls_prdCode & "_Ent_EXE"
                End Select
                ExitUrl_Ext = ls_Src
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Always True; no setting or condition stands behind it.
        ''' </summary>
        Public Shared ReadOnly Property IsLive() As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class Utility
        ''' <summary>
        ''' E-mail sending through SMTP. The outer SendMail methods take all account details as
        ''' arguments, while the nested Employee and Customer classes load them once from settings.
        ''' </summary>
        Public Class Mail
            ''' <summary>
            ''' Sends a plain-text message from the account EmailID to a single recipient; the same
            ''' address serves as login, From and Sender. Any failure, including a malformed address
            ''' or unreachable host, is caught and shown with a prefix pointing at the mail
            ''' settings.
            ''' </summary>
            Sub SendMail(ByVal HostName As String, ByVal PortNumber As Long, ByVal EmailID As String, ByVal Password As String, ByVal ToEmailId As String, ByVal ToEmailSubject As String, ByVal ToEmailMessage As String)
                Try
                    Dim logMsg As New System.Net.Mail.MailMessage
                    Dim SmtpMail As New System.Net.Mail.SmtpClient
                    SmtpMail.Host = HostName
                    ' PortNumber is a Long assigned to the Integer Port property; a value outside
                    ' the valid port range raises here and ends in the catch block.
                    SmtpMail.Port = PortNumber
                    SmtpMail.Credentials = New System.Net.NetworkCredential(EmailID, Password)
                    ' SSL is switched on unconditionally, so the host and port must accept a
                    ' secure connection.
                    SmtpMail.EnableSsl = True
                    Dim LogMailAddress As New System.Net.Mail.MailAddress(EmailID)
                    Dim LogMailAddress_Sender As New System.Net.Mail.MailAddress(EmailID)
                    logMsg.[To].Add(ToEmailId)
                    logMsg.From = LogMailAddress
                    logMsg.Sender = LogMailAddress_Sender
                    logMsg.Subject = ToEmailSubject
                    logMsg.Body = ToEmailMessage
                    SmtpMail.Send(logMsg)
                Catch ex As Exception
                    MsgBox("Invalid Email Setting Details." & vbNewLine & ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            ''' <summary>
            ''' Builds and sends the same message as SendMail from the same arguments; it differs
            ''' only in showing the bare exception text on failure.
            ''' </summary>
            Sub SendMail_Attachment(ByVal HostName As String, ByVal PortNumber As Long, ByVal EmailID As String, ByVal Password As String, ByVal ToEmailId As String, ByVal ToEmailSubject As String, ByVal ToEmailMessage As String)
                Try
                    Dim logMsg As New System.Net.Mail.MailMessage
                    Dim SmtpMail As New System.Net.Mail.SmtpClient
                    SmtpMail.Host = HostName
                    SmtpMail.Port = PortNumber
                    SmtpMail.Credentials = New System.Net.NetworkCredential(EmailID, Password)
                    SmtpMail.EnableSsl = True
                    Dim LogMailAddress As New System.Net.Mail.MailAddress(EmailID)
                    Dim LogMailAddress_Sender As New System.Net.Mail.MailAddress(EmailID)
                    logMsg.[To].Add(ToEmailId)
                    logMsg.From = LogMailAddress
                    logMsg.Sender = LogMailAddress_Sender
                    logMsg.Subject = ToEmailSubject
                    logMsg.Body = ToEmailMessage
                    SmtpMail.Send(logMsg)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Mail sender whose account comes from the settings row selected by
            ''' eSystemSettingsParent.Mail. Construct it once and call SendMail per message; sending
            ''' is skipped while the stored enable flag is off.
            ''' </summary>
            Public Class Employee
                Private ws_password As String
                Private ws_cpName As String
                Private ws_cpEmail As String
                Private ws_cpHostName As String
                Private wl_Port As Long
                Private ws_cpPassword As String
                Private wb_SSL As Boolean
                Private wb_CP_MailEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_MailEnabled
                    End Get
                End Property
                ''' <summary>
                ''' Reads host, address, port, password and flags from one settings row. There is no
                ''' Try block, so a database error or an empty result at Rows(0) propagates to the
                ''' code creating the instance. Null text becomes an empty string, a null port 0 and
                ''' null flags False.
                ''' </summary>
                Public Sub New()
                    Dim ls_sqlStatement As String
                    Dim ldt_ConfigData As New DataTable
                    ls_sqlStatement = "SELECT sscText1,sscText2,sscText3,sscNumber1,sscText4,sscYesNo1,sscYesNo2 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsParent.Mail
                    ldt_ConfigData = clsDataStore.Access.FillStatement(ls_sqlStatement)
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText1")) = True Then
                        ws_cpName = ""
                    Else
                        ws_cpName = ldt_ConfigData.Rows(0)("sscText1")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText2")) = True Then
                        ws_cpEmail = ""
                    Else
                        ws_cpEmail = ldt_ConfigData.Rows(0)("sscText2")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText3")) = True Then
                        ws_cpHostName = ""
                    Else
                        ws_cpHostName = ldt_ConfigData.Rows(0)("sscText3")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscNumber1")) = True Then
                        wl_Port = 0
                    Else
                        wl_Port = ldt_ConfigData.Rows(0)("sscNumber1")
                    End If
                    ' The stored password is decrypted only when it is neither null nor empty, so
                    ' an empty stored value stays empty and is never passed to
                    ' ClsEncryptDecrypt.Decrypt.
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText4")) = True Then
                        ws_cpPassword = ""
                    Else
                        If ldt_ConfigData.Rows(0)("sscText4") = "" Then
                            ws_cpPassword = ""
                        Else
                            ws_password = ClsEncryptDecrypt.Decrypt(ldt_ConfigData.Rows(0)("sscText4"))
                            ws_cpPassword = ws_password
                        End If
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo2")) = True Then
                        wb_SSL = False
                    Else
                        wb_SSL = ldt_ConfigData.Rows(0)("sscYesNo2")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo1")) = True Then
                        wb_CP_MailEnabled = False
                    Else
                        wb_CP_MailEnabled = ldt_ConfigData.Rows(0)("sscYesNo1")
                    End If
                End Sub
                ''' <summary>
                ''' Sends one plain-text message to EmailId with the loaded account. When mail is
                ''' disabled it returns without sending or showing anything; callers can check
                ''' IsEnable beforehand.
                ''' </summary>
                Sub SendMail(ByVal EmailId As String, ByVal EmailSubject As String, ByVal EmailMessage As String)
                    Try
                        If wb_CP_MailEnabled = False Then Exit Sub
                        Dim logMsg As New System.Net.Mail.MailMessage
                        Dim SmtpMail As New System.Net.Mail.SmtpClient
                        SmtpMail.Host = ws_cpHostName
                        SmtpMail.Port = wl_Port
                        SmtpMail.Credentials = New System.Net.NetworkCredential(ws_cpEmail, ws_cpPassword)
                        SmtpMail.EnableSsl = True
                        Dim LogMailAddress As New System.Net.Mail.MailAddress(ws_cpEmail)
                        Dim LogMailAddress_Sender As New System.Net.Mail.MailAddress(ws_cpEmail)
                        logMsg.[To].Add(EmailId)
                        logMsg.From = LogMailAddress
                        logMsg.Sender = LogMailAddress_Sender
                        logMsg.Subject = EmailSubject
                        logMsg.Body = EmailMessage
                        SmtpMail.Send(logMsg)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                End Sub
            End Class
            ''' <summary>
            ''' Mail sender with the same fields and loading rules as Employee, whose SendMail also
            ''' supports HTML bodies and one file attachment.
            ''' </summary>
            Public Class Customer
                Private ws_password As String
                Private ws_cpName As String
                Private ws_cpEmail As String
                Private ws_cpHostName As String
                Private wl_Port As Long
                Private ws_cpPassword As String
                Private wb_SSL As Boolean
                Private wb_CP_MailEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_MailEnabled
                    End Get
                End Property
                Public Sub New()
                    Dim ls_sqlStatement As String
                    Dim ldt_ConfigData As New DataTable
                    MsgBox("-Add SystemSettingChild in Next Line of Code", MsgBoxStyle.Critical, "TimeTracker")
                    ls_sqlStatement = "SELECT sscText1,sscText2,sscText3,sscNumber1,sscText4,sscYesNo1,sscYesNo2 FROM SystemSettingsChild WHERE sscID = "
                    ldt_ConfigData = clsDataStore.Access.FillStatement(ls_sqlStatement)
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText1")) = True Then
                        ws_cpName = ""
                    Else
                        ws_cpName = ldt_ConfigData.Rows(0)("sscText1")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText2")) = True Then
                        ws_cpEmail = ""
                    Else
                        ws_cpEmail = ldt_ConfigData.Rows(0)("sscText2")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText3")) = True Then
                        ws_cpHostName = ""
                    Else
                        ws_cpHostName = ldt_ConfigData.Rows(0)("sscText3")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscNumber1")) = True Then
                        wl_Port = 0
                    Else
                        wl_Port = ldt_ConfigData.Rows(0)("sscNumber1")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText4")) = True Then
                        ws_cpPassword = ""
                    Else
                        If ldt_ConfigData.Rows(0)("sscText4") = "" Then
                            ws_cpPassword = ""
                        Else
                            ws_password = ClsEncryptDecrypt.Decrypt(ldt_ConfigData.Rows(0)("sscText4"))
                            ws_cpPassword = ws_password
                        End If
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo2")) = True Then
                        wb_SSL = False
                    Else
                        wb_SSL = ldt_ConfigData.Rows(0)("sscYesNo2")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo1")) = True Then
                        wb_CP_MailEnabled = False
                    Else
                        wb_CP_MailEnabled = ldt_ConfigData.Rows(0)("sscYesNo1")
                    End If
                End Sub
                ''' <summary>
                ''' Same send path as Employee.SendMail, with IsHTML choosing the body type and
                ''' AttachmetFile adding one attachment when it is not an empty string. A bad
                ''' attachment path raises before or during the send and ends in the catch block.
                ''' </summary>
                Sub SendMail(ByVal EmailId As String, ByVal EmailSubject As String, ByVal EmailMessage As String, Optional ByVal IsHTML As Boolean = False, Optional ByVal AttachmetFile As String = "")
                    Dim SmtpMail As System.Net.Mail.SmtpClient
                    Dim LogMailAddress As System.Net.Mail.MailAddress
                    Dim logMsg As System.Net.Mail.MailMessage
                    Dim LogMailAddress_Sender As System.Net.Mail.MailAddress
                    Dim lo_Attachment As System.Net.Mail.Attachment
                    Try
                        If wb_CP_MailEnabled = False Then Exit Sub
                        logMsg = New System.Net.Mail.MailMessage
                        SmtpMail = New System.Net.Mail.SmtpClient
                        SmtpMail.Host = ws_cpHostName
                        SmtpMail.Port = wl_Port
                        SmtpMail.Credentials = New System.Net.NetworkCredential(ws_cpEmail, ws_cpPassword)
                        SmtpMail.EnableSsl = True
                        LogMailAddress = New System.Net.Mail.MailAddress(ws_cpEmail)
                        LogMailAddress_Sender = New System.Net.Mail.MailAddress(ws_cpEmail)
                        logMsg.[To].Add(EmailId)
                        logMsg.From = LogMailAddress
                        logMsg.Sender = LogMailAddress_Sender
                        logMsg.Subject = EmailSubject
                        logMsg.Body = EmailMessage
                        logMsg.IsBodyHtml = IsHTML
                        If AttachmetFile <> "" Then
                            lo_Attachment = New System.Net.Mail.Attachment(AttachmetFile)
                            logMsg.Attachments.Add(lo_Attachment)
                        End If
                        SmtpMail.Send(logMsg)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                End Sub
            End Class
        End Class

        Public Class SMS
            ''' <summary>
            ''' Builds the request URL from the template and the arguments, then sends it with
            ''' WebClient.UploadString, which issues a POST to that URL; failures are only shown in
            ''' a message box.
            ''' </summary>
            Sub SendSMS(ByVal URL As String, ByVal UserName As String, ByVal Password As String, ByVal SenderName As String, ByVal ToMobileNo As String, ByVal ToSMSMessage As String)
                Dim ReqURL As String = String.Empty
                Dim UN_key As String = "@un@"
                Dim PW_key As String = "@pwd@"
                Dim SI_key As String = "@sID@"
                Dim MN_key As String = "@mno@"
                Dim MS_key As String = "@msg@"
                Try
                    Dim ClientProxy As New Net.WebClient
                    Dim Strurl As String
                    Dim ResposeMeg As String
                    ' Example: a template u=@un@&p=@pwd@&s=@sID@&to=@mno@&m=@msg@ with user abc
                    ' and number 12345 becomes u=abc&p=...&to=12345&m=..., each token swapped in
                    ' turn.
                    ReqURL = URL
                    ReqURL = ReqURL.Replace(UN_key, UserName)
                    ReqURL = ReqURL.Replace(PW_key, Password)
                    ReqURL = ReqURL.Replace(SI_key, SenderName)
                    ReqURL = ReqURL.Replace(MN_key, ToMobileNo)
                    ReqURL = ReqURL.Replace(MS_key, ToSMSMessage)
                    Strurl = ReqURL
                    ResposeMeg = ClientProxy.UploadString(Strurl, "POST")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub

            ''' <summary>
            ''' SMS sender configured from the settings row selected by eSystemSettingsParent.SMS.
            ''' The constructor resolves the account tokens once, so each SendSMS only fills in the
            ''' number and the message.
            ''' </summary>
            Public Class Employee
                Sub SendSMS(ByVal MobileNo As String, ByVal SMSMessage As String)
                    Dim ReqURL As String = String.Empty
                    Dim MN_key As String = "@mno@"
                    Dim MS_key As String = "@msg@"
                    Dim ClientProxy As Net.WebClient
                    Dim Strurl As String
                    Dim ResposeMeg As String
                    Try
                        If wb_CP_SmsEnabled = False Then Exit Sub
                        ClientProxy = New Net.WebClient
                        ReqURL = ws_CP_url
                        ReqURL = ReqURL.Replace(MN_key, MobileNo)
                        ReqURL = ReqURL.Replace(MS_key, SMSMessage)
                        Strurl = ReqURL
                        ResposeMeg = ClientProxy.UploadString(Strurl, "POST")
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                End Sub
                ''' <summary>
                ''' Holds the prepared URL after construction, with user, password and sender
                ''' already substituted; it starts as an empty string.
                ''' </summary>
                Private ws_CP_url As String = String.Empty
                Private wb_CP_SmsEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_SmsEnabled
                    End Get
                End Property
                Public Sub New()
                    Dim ls_Url As String = String.Empty
                    Dim ls_UserName As String = String.Empty
                    Dim ls_Password_Enc As String = String.Empty
                    Dim ls_Password As String = String.Empty
                    Dim ldt_ConfigData As New DataTable
                    Dim ls_sqlStatement As String
                    Dim UN_key As String = "@un@"
                    Dim PW_key As String = "@pwd@"
                    Dim SI_key As String = "@sID@"

                    ls_sqlStatement = "SELECT sscText1, sscText2, sscText3 , sscText4 , sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsParent.SMS
                    ldt_ConfigData = clsDataStore.Access.FillStatement(ls_sqlStatement)
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText1")) = True Then
                        ls_Url = ""
                    Else
                        ls_Url = ldt_ConfigData.Rows(0)("sscText1")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText2")) = True Then
                        ls_UserName = ""
                    Else
                        ls_UserName = ldt_ConfigData.Rows(0)("sscText2")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText3")) = True Then
                        ls_Password = ""
                    Else
                        If ldt_ConfigData.Rows(0)("sscText3") = "" Then
                            ls_Password = ""
                        Else
                            ls_Password_Enc = ldt_ConfigData.Rows(0)("sscText3")
                            ls_Password = ClsEncryptDecrypt.Decrypt(ls_Password_Enc)
                        End If
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText4")) = True Then
                        ws_CP_url = ""
                    Else
                        ws_CP_url = ldt_ConfigData.Rows(0)("sscText4")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo1")) = True Then
                        wb_CP_SmsEnabled = False
                    Else
                        wb_CP_SmsEnabled = ldt_ConfigData.Rows(0)("sscYesNo1")
                    End If
                    ls_Url = ls_Url.Replace(UN_key, ls_UserName)
                    ls_Url = ls_Url.Replace(PW_key, ls_Password)
                    ' ws_CP_url briefly holds the sscText4 value; it is substituted for @sID@ here
                    ' and then overwritten with the finished URL. Example: template
                    ' u=@un@&s=@sID@&to=@mno@, user abc and sscText4 XYZ give
                    ' u=abc&s=XYZ&to=@mno@, leaving @mno@ and @msg@ for SendSMS.
                    ls_Url = ls_Url.Replace(SI_key, ws_CP_url)
                    Me.ws_CP_url = ls_Url
                End Sub

            End Class
            ''' <summary>
            ''' Same loading and sending logic as the Employee SMS class.
            ''' </summary>
            Public Class Customer
                Sub SendSMS(ByVal MobileNo As String, ByVal SMSMessage As String)
                    Dim ReqURL As String = String.Empty
                    Dim MN_key As String = "@mno@"
                    Dim MS_key As String = "@msg@"
                    Dim ClientProxy As Net.WebClient
                    Dim Strurl As String
                    Dim ResposeMeg As String
                    Try
                        If wb_CP_SmsEnabled = False Then Exit Sub
                        ClientProxy = New Net.WebClient
                        ReqURL = ws_CP_url
                        ReqURL = ReqURL.Replace(MN_key, MobileNo)
                        ReqURL = ReqURL.Replace(MS_key, SMSMessage)
                        Strurl = ReqURL
                        ResposeMeg = ClientProxy.UploadString(Strurl, "POST")
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                End Sub
                Private ws_CP_url As String = String.Empty
                Private wb_CP_SmsEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_SmsEnabled
                    End Get
                End Property
                Public Sub New()
                    Dim ls_Url As String = String.Empty
                    Dim ls_UserName As String = String.Empty
                    Dim ls_Password_Enc As String = String.Empty
                    Dim ls_Password As String = String.Empty
                    Dim ldt_ConfigData As New DataTable
                    Dim ls_sqlStatement As String
                    Dim UN_key As String = "@un@"
                    Dim PW_key As String = "@pwd@"
                    Dim SI_key As String = "@sID@"

                    MsgBox("-Add SystemSettingChild in Next Line of Code", MsgBoxStyle.Critical, "TimeTracker")
                    ls_sqlStatement = "SELECT sscText1, sscText2, sscText3 , sscText4 , sscYesNo1 FROM SystemSettingsChild WHERE sscID = "
                    ldt_ConfigData = clsDataStore.Access.FillStatement(ls_sqlStatement)
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText1")) = True Then
                        ls_Url = ""
                    Else
                        ls_Url = ldt_ConfigData.Rows(0)("sscText1")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText2")) = True Then
                        ls_UserName = ""
                    Else
                        ls_UserName = ldt_ConfigData.Rows(0)("sscText2")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText3")) = True Then
                        ls_Password = ""
                    Else
                        If ldt_ConfigData.Rows(0)("sscText3") = "" Then
                            ls_Password = ""
                        Else
                            ls_Password_Enc = ldt_ConfigData.Rows(0)("sscText3")
                            ls_Password = ClsEncryptDecrypt.Decrypt(ls_Password_Enc)
                        End If
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText4")) = True Then
                        ws_CP_url = ""
                    Else
                        ws_CP_url = ldt_ConfigData.Rows(0)("sscText4")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo1")) = True Then
                        wb_CP_SmsEnabled = False
                    Else
                        wb_CP_SmsEnabled = ldt_ConfigData.Rows(0)("sscYesNo1")
                    End If
                    ls_Url = ls_Url.Replace(UN_key, ls_UserName)
                    ls_Url = ls_Url.Replace(PW_key, ls_Password)
                    ls_Url = ls_Url.Replace(SI_key, ws_CP_url)
                    Me.ws_CP_url = ls_Url
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Opens a WhatsApp click-to-chat link through the shell; no message is sent from this code
        ''' directly.
        ''' </summary>
        Public Class WhatsApp

            ''' <summary>
            ''' Starts ProcessName with a maximized window; errors are caught and shown in a message
            ''' box.
            ''' </summary>
            Private Sub wp_ProcessInfo(ByVal ProcessName As String)
                Try
                    Dim objProcess As New Process
                    Dim objProcessStartInfo As New ProcessStartInfo

                    objProcessStartInfo.FileName = ProcessName
                    ' Shell execution lets Process.Start open a URL with the system's default
                    ' handler instead of treating it as an executable path.
                    objProcessStartInfo.UseShellExecute = True
                    objProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
                    objProcess.StartInfo = objProcessStartInfo
                    Process.Start(objProcessStartInfo)
                    objProcess.Dispose()
                    objProcessStartInfo = Nothing
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ServiceDesk")
                End Try
            End Sub

            Public Sub SendWhatsApp(ByVal ToMobileNo As String, ByVal ToMessage As String)

                Dim ReqURL As String = String.Empty

                Try
                    Dim ClientProxy As New Net.WebClient
                    ' The number goes into the path and the message into the text query parameter,
                    ' both used exactly as passed.
                    ReqURL = "https://wa.me/"
                    ReqURL = ReqURL & ToMobileNo
                    ReqURL = ReqURL & "/?text=" & ToMessage
                    wp_ProcessInfo(ReqURL)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                End Try
            End Sub
        End Class
    End Class

    Partial Public Class Data

        ''' <summary>
        ''' Root folder for backups, read once in the constructor from the Backup settings row.
        ''' </summary>
        Private ws_BackupPath As String

        Public Sub New()
            Dim ls_sqlStatement As String

            Try
                ls_sqlStatement = "SELECT sscText1 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsParent.Backup
                ' An empty string is appended to the GetSingleValue result, so a Nothing result
                ' becomes an empty path, which Backup then rejects because Directory.Exists is
                ' False for it.
                Me.ws_BackupPath = clsDataStore.Access.GetSingleValue(ls_sqlStatement) & ""
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Chooses the backup method by edition after confirming the configured root exists:
        ''' editions 3 and 5 back up through a SQL statement, all others zip the database folder.
        ''' </summary>
        Public Sub Backup()
            Try
                If IO.Directory.Exists(ws_BackupPath) = True Then
                    If lg_Edition = 3 Or lg_Edition = 5 Then
                        wp_Backup_SQL()
                    Else
                        wp_Backup_Access()
                    End If
                Else
                    MsgBox("Backup path not set." & vbNewLine & "Kinldy Contact Administrator.", MsgBoxStyle.Critical, "TimeTracker")
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Runs wf_CreateDirectory_Backup, wf_MkNotePadFile_Backup and wf_DeleteDirectory_Backup in
        ''' that order on BackupPath and stops at the first that returns False. An exception shows a
        ''' message and leaves the result False.
        ''' </summary>
        Public Function Verify(ByVal BackupPath As String) As Boolean
            Dim lb_Retun As Boolean
            Try

                lb_Retun = wf_CreateDirectory_Backup(BackupPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_MkNotePadFile_Backup(BackupPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_DeleteDirectory_Backup(BackupPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                Verify = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

            End Try
        End Function

        ''' <summary>
        ''' Writes a one-line marker file BkTemp\SalesTracker.txt under FilePath, reads it back,
        ''' then deletes it. StreamWriter creates the file but not its folder, so BkTemp must
        ''' already exist. Append mode means a leftover file from an earlier run still starts with
        ''' the marker line.
        ''' </summary>
        Private Function wf_MkNotePadFile_Backup(ByVal FilePath As String) As Boolean
            Dim ld_cDirectory As String
            Dim lo_NotePadFile As IO.StreamWriter
            Dim ls_DirectoryPath As String

            Try
                ld_cDirectory = FilePath
                ls_DirectoryPath = ld_cDirectory & "\BkTemp\SalesTracker.txt"
                If ls_DirectoryPath = "" Then Exit Function
                lo_NotePadFile = New IO.StreamWriter(ls_DirectoryPath, True)
                lo_NotePadFile.WriteLine("SalesTracker Backup")
                lo_NotePadFile.Close()

                ' The writer is closed before this separate read, so the file handle is released
                ' before the read and the delete; the check reports only through message boxes and
                ' does not change this function's result.
                wp_VerifyNotepadContent_Bup(FilePath)
                IO.File.Delete(ls_DirectoryPath)
                wf_MkNotePadFile_Backup = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                wf_MkNotePadFile_Backup = False
            End Try
        End Function
        ''' <summary>
        ''' Opens the marker file and compares its first line with the text written by
        ''' wf_MkNotePadFile_Backup; on a mismatch it shows a message, and in both cases the reader
        ''' is disposed before returning.
        ''' </summary>
        Private Sub wp_VerifyNotepadContent_Bup(ByVal FilePath As String)
            Dim lTxtStrm As IO.StreamReader
            Dim ls_Name As String = ""
            Dim ld_Directory As String
            Dim ls_RetText As String
            Try

                ld_Directory = FilePath & "\BkTemp\SalesTracker.txt"
                lTxtStrm = IO.File.OpenText(ld_Directory)
                ls_RetText = lTxtStrm.ReadLine
                If ls_RetText = "SalesTracker Backup" Then
                    lTxtStrm.Dispose()
                    Exit Sub
                Else
                    lTxtStrm.Dispose()
                    MsgBox("File not found", MsgBoxStyle.Critical, "TimeTracker")
                    Exit Sub
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Finally
                lTxtStrm = Nothing
            End Try
        End Sub


        ''' <summary>
        ''' Zips the Access database folder into a timestamped .bup file inside a per-month
        ''' subfolder of the backup root, then reports success by checking that the archive exists.
        ''' </summary>
        Private Sub wp_Backup_Access()
            Try
                Dim tempDate, tempTime As String
                Dim lo_zip As KellermanSoftware.SharpZipWrapper.ZipHelper
                Dim ls_DBPath As String
                Dim ls_BupPath As String
                Dim ls_DBName As String

                ' Short date and long time strings depend on the current culture, so their
                ' separators are replaced below to make them usable in a file name.
                tempDate = Date.Now.ToShortDateString
                tempTime = Date.Now.ToLongTimeString
                ls_DBPath = wf_ReadINI_DBPath()
                lo_zip = New KellermanSoftware.SharpZipWrapper.ZipHelper()

                ' Removing the database file name from its path leaves the containing folder,
                ' which is what gets zipped; if that name does not occur, the path is left
                ' unchanged.
                ls_DBPath = ls_DBPath.Replace("\SalesTracker.mdb", "")
                ' Subfolder name is the full month name and two-digit year from the MMMM/yy format
                ' with any slash turned into a hyphen, so all backups of one month share a folder.
                ls_BupPath = ws_BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")
                If wp_CheckDirectory(ls_BupPath) = False Then
                    wp_CreateDirectory(ls_BupPath)
                End If
                ' Example: a short date with slashes becomes underscore-separated and a time such
                ' as 10:05:30 becomes 10_05_30, giving a name of the form ST_Data_date_time.bup.
                tempDate = tempDate.Replace("/", "_")
                tempTime = tempTime.Replace(":", "_")

                ls_DBName = ls_BupPath & "\ST_Data_" & tempDate & "_" & tempTime & ".bup"
                wp_CheckValidFileName(ls_DBName, ls_DBName)

                ' Adds the files matched by *.* in the database folder to the archive named by
                ' ls_DBName.
                lo_zip.AddFilesToZip(ls_DBName, ls_DBPath, "*.*", True, "")

                ' Success is judged only by the archive file existing afterwards.
                If IO.File.Exists(ls_DBName) Then
                    MsgBox("Backup completed " & vbNewLine & "File Name: " & ls_DBName, MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Backup Failed" & vbNewLine & "File Name: " & ls_DBName, MsgBoxStyle.Critical, "TimeTracker")
                End If

                tempDate = Nothing
                tempTime = Nothing
                ls_DBName = Nothing
                lo_zip = Nothing
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Backs up a SQL Server database with a BACKUP DATABASE statement run through
        ''' clsDataStore.Access, writing a timestamped .bak file into the per-month subfolder.
        ''' </summary>
        Private Sub wp_Backup_SQL()
            Try
                Dim ls_BupPath As String
                Dim ls_DBName As String
                Dim ls_SourceDir As String
                Dim ls_sqlStatement As String

                ls_BupPath = ws_BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")
                If wp_CheckDirectory(ls_BupPath) = False Then
                    wp_CreateDirectory(ls_BupPath)
                End If
                ls_DBName = wf_ReadINI_SQLDBName()
                ' The yyyyMMMdd_hhmmss format puts year, abbreviated month name and day before the
                ' time and uses no slashes or colons, so the result is a valid file name.
                ls_SourceDir = ls_BupPath & "\" & ls_DBName & "_" & Format(DateTime.Now, "yyyyMMMdd_hhmmss") & ".bak"
                ' The database name is bracket-quoted with any ] doubled, and the file path and
                ' backup name are single-quoted with any ' doubled, so names containing those
                ' characters stay inside their quotes. NOINIT appends to an existing file rather
                ' than overwriting it, and STATS = 10 reports progress every ten percent.
                ls_sqlStatement = "Backup Database[" & (ls_DBName & "").Replace("]", "]]") & "] TO DISK = N'" & ls_SourceDir.Replace("'", "''") & "' WITH NOFORMAT, NOINIT, NAME = N'" & (ls_DBName & "").Replace("'", "''") & "-Full Database Backup', SKIP, NOREWIND, NOUNLOAD, STATS = 10"
                clsDataStore.Access.UpdateStatement((ls_sqlStatement))

                ' The server writes the .bak file while File.Exists checks the path from this
                ' machine, so success is reported only when the backup folder is reachable from
                ' here too.
                If System.IO.File.Exists(ls_SourceDir) = True Then
                    MsgBox("Backup Completed. " & vbNewLine & "File Name: " & ls_SourceDir, MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Backup Failed. " & vbNewLine & "File Name: " & ls_SourceDir, MsgBoxStyle.Critical, "TimeTracker")
                End If
            Catch ex As Exception
                ' Err.Number is set from the caught exception; number 5 gets a message saying
                ' backups must be taken on the server, and any other number is shown without the
                ' exception text.
                If Err.Number = 5 Then
                    MsgBox("Data backup failed Backup can be taken only from server. ", vbCritical, "TimeTracker")
                Else
                    MsgBox("errornumber" & Err.Number, MsgBoxStyle.Critical, "TimeTracker")
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Refuses restore for edition 3 and sends every other edition value, including 5, to
        ''' wp_Restore_Access.
        ''' </summary>
        Public Sub Restore()
            Try
                If lg_Edition = 3 Then
                    MsgBox("Restore option is not available in current edition." & vbNewLine & "Kinldy Contact Administrator.", MsgBoxStyle.Critical, "TimeTracker")
                Else
                    wp_Restore_Access()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Returns whether the folder exists; an empty path gives False.
        ''' </summary>
        Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
            Try
                If IO.Directory.Exists(FilePath) = False Then
                    wp_CheckDirectory = False
                    Exit Function
                Else
                    wp_CheckDirectory = True
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        Private Function wp_CheckValidFileName(ByVal OldFileName As String, ByRef NewFileName As String) As String
            Dim ls_RtnText As String = ""

            Try
                OldFileName.Replace("&", " ")
                OldFileName.Replace("/", " ")
                OldFileName.Replace("*", " ")
                OldFileName.Replace(".", " ")
                OldFileName.Replace("(", " ")
                OldFileName.Replace(")", " ")
                OldFileName.Replace("@", " ")
                OldFileName.Replace("$", " ")
                NewFileName = OldFileName

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
            Return ls_RtnText
        End Function

    End Class


    Partial Public Class Attachment

        ''' <summary>
        ''' Root folder under which attachments are kept as ST_DMS\Enquiry\ID\file.
        ''' </summary>
        Private ws_AttachmentPath As String
        Private wb_IsEnable As Boolean
        Public ReadOnly Property IsEnable() As Boolean
            Get
                Return wb_IsEnable
            End Get
        End Property
        Public ReadOnly Property Path() As String
            Get
                Return ws_AttachmentPath
            End Get
        End Property
        ''' <summary>
        ''' Modules that can own attachments; Lead is the only member and maps to the Enquiry
        ''' subfolder.
        ''' </summary>
        Public Enum eAttachmentModule As Long
            Lead = 1

        End Enum
        ''' <summary>
        ''' Settings are read only when lg_LicenseType is not 3 and lg_Edition is 3; in every other
        ''' case the path is empty and attachments are disabled. A missing settings row raises at
        ''' Rows(0) and is caught, leaving unread fields at their defaults.
        ''' </summary>
        Public Sub New()

            Dim ldt_ConfigData As DataTable
            Dim ls_sqlStatment As String

            Try
                MsgBox("Galbetia dev" & vbNewLine & "Invalid Procedure", MsgBoxStyle.Critical, "TimeTracker")
                If lg_LicenseType <> 3 And lg_Edition = 3 Then
                    ldt_ConfigData = New DataTable
                    MsgBox("-Add SystemSettingChild in Next Line of Code", MsgBoxStyle.Critical, "TimeTracker")

                    ls_sqlStatment = "SELECT sscText1,sscYesNo1 FROM SystemSettingsChild WHERE sscID = "
                    ldt_ConfigData = clsDataStore.Access.FillStatement(ls_sqlStatment)
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscText1")) = True Then
                        ws_AttachmentPath = ""
                    Else
                        ws_AttachmentPath = ldt_ConfigData.Rows(0)("sscText1")
                    End If
                    If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo1")) = True Then
                        wb_IsEnable = False
                    Else
                        wb_IsEnable = ldt_ConfigData.Rows(0)("sscYesNo1")
                    End If
                Else
                    ws_AttachmentPath = ""
                    wb_IsEnable = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Opens an attachment by copying it into the local cache folder C:\Temp\ST_DMS and
        ''' starting it with its associated program. A module other than Lead leaves the path empty,
        ''' so the existence check fails and the moved-or-deleted message is shown.
        ''' </summary>
        Public Sub ViewFile(ByVal ModuleName As eAttachmentModule, ByVal ID As Long, ByVal FileName As String)
            Dim lsFullFilePath As String = ""
            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        lsFullFilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & FileName
                End Select
                If IO.File.Exists(lsFullFilePath) = False Then
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
                If IO.Directory.Exists("C:\Temp\ST_DMS") = False Then
                    IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                End If
                ' The cache is keyed by file name only: a cached file of that name is opened
                ' without copying, even when it came from another ID. The copy in the Else branch
                ' does not overwrite, which this check makes possible.
                If IO.File.Exists("C:\Temp\ST_DMS\" & FileName) = True Then
                    Process.Start("C:\Temp\ST_DMS\" & FileName)
                Else
                    IO.File.Copy(lsFullFilePath, "C:\Temp\ST_DMS\" & FileName)
                    Process.Start("C:\Temp\ST_DMS\" & FileName)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Copies a source file into ST_DMS\Enquiry\ID under the attachment root, creating that
        ''' folder first when needed.
        ''' </summary>
        Public Sub AddFile(ByVal SourceFile_FullName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ll_UpperBound As Integer
            Dim ls_DirectoryPath As String = ""
            Dim ls_SourceFile_FileName As String
            Dim lsSource As String
            Dim lsDirectory As String = ""
            ' The stored file name is the last backslash-separated part, taken before the Try
            ' block. Example: a path with a drive, a docs folder and quote.pdf splits into three
            ' strings with upper bound 2, so the name is quote.pdf.
            Dim ls_SplitString() As String = Split(SourceFile_FullName, "\")
            ll_UpperBound = ls_SplitString.GetUpperBound(0)
            ls_SourceFile_FileName = ls_SplitString(ll_UpperBound)
            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_DirectoryPath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & ls_SourceFile_FileName
                        lsDirectory = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID
                End Select
                If wp_CheckDirectory(lsDirectory) = False Then
                    wp_CreateDirectory(lsDirectory)
                End If
                lsSource = SourceFile_FullName
                ' File.Copy without an overwrite flag fails when a file of the same name is
                ' already attached to that ID; the error is shown and the existing file is kept.
                IO.File.Copy(lsSource, ls_DirectoryPath)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Deletes one attachment if it exists. There is no Try block, so an in-use or read-only
        ''' file raises to the caller.
        ''' </summary>
        Public Sub DeleteFile(ByVal ModuleName As eAttachmentModule, ByVal ID As Long, ByVal FileName As String)
            Dim lsFullFilePath As String = ""
            Select Case ModuleName
                Case eAttachmentModule.Lead
                    lsFullFilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & FileName
            End Select
            If IO.File.Exists(lsFullFilePath) = True Then
                IO.File.Delete(lsFullFilePath)
            End If
        End Sub
        ''' <summary>
        ''' Removes the ID's attachment folder. Directory.Delete without the recursive flag fails on
        ''' a non-empty folder, so every file must be removed with DeleteFile first; errors reach
        ''' the caller.
        ''' </summary>
        Public Sub DeleteFolder(ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim lsFullFilePath As String = ""
            Select Case ModuleName
                Case eAttachmentModule.Lead
                    lsFullFilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID
            End Select
            If wp_CheckDirectory(lsFullFilePath) = True Then
                IO.Directory.Delete(lsFullFilePath)
            End If
        End Sub

        ''' <summary>
        ''' Checks a candidate attachment root: ST_DMS must already exist, then five steps run in
        ''' order (wf_CreateDirectory_DMS, write the marker, read it back, delete it,
        ''' wf_DeleteDirectory_DMS) and the first False ends the check with False.
        ''' </summary>
        Public Function Verify(ByVal FolderPath As String) As Boolean
            Dim lb_Retun As Boolean
            Try
                If System.IO.Directory.Exists(FolderPath & "\ST_DMS") = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_CreateDirectory_DMS(FolderPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_MkNotePadFile_DMS(FolderPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_VerifyNotepadContent_DMS(FolderPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_DelNotePadFile_DMS(FolderPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Retun = wf_DeleteDirectory_DMS(FolderPath)
                If lb_Retun = False Then
                    Verify = False
                    Exit Function
                End If
                Verify = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Returns whether the folder exists; AddFile and DeleteFolder rely on it before creating
        ''' or removing a folder.
        ''' </summary>
        Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
            Try
                If IO.Directory.Exists(FilePath) = False Then
                    wp_CheckDirectory = False
                    Exit Function
                Else
                    wp_CheckDirectory = True
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Writes the line ST DMS into ST_DMS\DMSTemp\ST.txt in append mode; DMSTemp must already
        ''' exist, which is why Verify runs the create step before this one.
        ''' </summary>
        Private Function wf_MkNotePadFile_DMS(ByVal FolderPath As String) As Boolean
            Dim ld_cDirectory As String
            Dim lo_NotePadFile As IO.StreamWriter
            Dim ls_DirectoryPath As String

            Try
                ld_cDirectory = FolderPath
                ls_DirectoryPath = ld_cDirectory & "\ST_DMS\DMSTemp\ST.txt"
                If ls_DirectoryPath = "" Then Return False
                lo_NotePadFile = New IO.StreamWriter(ls_DirectoryPath, True)
                lo_NotePadFile.WriteLine("ST DMS")
                lo_NotePadFile.Close()
                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Returns True only when the first line of the marker file equals ST DMS. With no declared
        ''' return type the function returns an Object holding a Boolean, which Verify compares with
        ''' False.
        ''' </summary>
        Private Function wf_VerifyNotepadContent_DMS(ByVal FolderPath As String)
            Dim lTxtStrm As IO.StreamReader
            Dim ls_Name As String = ""
            Dim ld_Directory As String
            Dim ls_RetText As String

            Try
                ld_Directory = FolderPath & "\ST_DMS\DMSTemp\ST.txt"
                lTxtStrm = IO.File.OpenText(ld_Directory)
                ls_RetText = lTxtStrm.ReadLine
                If ls_RetText = "ST DMS" Then
                    lTxtStrm.Dispose()
                    Return True
                Else
                    lTxtStrm.Dispose()
                    MsgBox("File not found", MsgBoxStyle.Critical, "TimeTracker")
                    Return False
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                wf_VerifyNotepadContent_DMS = False
            Finally
                lTxtStrm = Nothing
            End Try
        End Function
        ''' <summary>
        ''' Deletes the marker file; File.Delete does not raise for a missing file in an existing
        ''' folder, so that case also returns True.
        ''' </summary>
        Private Function wf_DelNotePadFile_DMS(ByVal FolderPath As String)
            Dim ls_Path As String
            Dim ls_Directory As String

            Try
                ls_Path = FolderPath
                ls_Directory = ls_Path & "\ST_DMS\DMSTemp\ST.txt"
                IO.File.Delete(ls_Directory)
                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                Return False
            End Try
        End Function

    End Class


    Partial Public Class Attachment_S
        ''' <summary>
        ''' FTP base URL, user and decrypted password for the server-side attachment store; Verify
        ''' overwrites all three with the values it is given.
        ''' </summary>
        Private ws_Url As String
        Private ws_UserID As String
        Private ws_Password As String
        Private wb_IsEnable As Boolean
        Public ReadOnly Property IsEnable() As Boolean
            Get
                Return wb_IsEnable
            End Get
        End Property
        Public Enum eAttachmentModule As Long
            Lead = 1

        End Enum
        ''' <summary>
        ''' Reads base URL, user, encrypted password and enable flag from one settings row; the
        ''' password is decrypted only when non-empty. A read failure is caught and shown, leaving
        ''' unread fields Nothing.
        ''' </summary>
        Public Sub New()
            Dim ldt_ConfigData As DataTable
            Dim ls_sqlStatment As String

            Try
                ldt_ConfigData = New DataTable
                MsgBox("-Add SystemSettingChild in Next Line of Code", MsgBoxStyle.Critical, "TimeTracker")
                ls_sqlStatment = "SELECT sscText1,sscText2,sscText3,sscYesNo1 FROM SystemSettingsChild WHERE sscID = "
                ldt_ConfigData = clsDataStore.Access.FillStatement(ls_sqlStatment)
                If IsDBNull(ldt_ConfigData.Rows(0)("sscText1")) = True Then
                    Me.ws_Url = ""
                Else
                    Me.ws_Url = ldt_ConfigData.Rows(0)("sscText1")
                End If
                If IsDBNull(ldt_ConfigData.Rows(0)("sscText2")) = True Then
                    Me.ws_UserID = ""
                Else
                    Me.ws_UserID = ldt_ConfigData.Rows(0)("sscText2")
                End If
                If IsDBNull(ldt_ConfigData.Rows(0)("sscText3")) = True Then
                    Me.ws_Password = ""
                Else
                    If ldt_ConfigData.Rows(0)("sscText3") = "" Then
                        Me.ws_Password = ""
                    Else
                        Me.ws_Password = ClsEncryptDecrypt.Decrypt(ldt_ConfigData.Rows(0)("sscText3"))

                    End If
                End If
                If IsDBNull(ldt_ConfigData.Rows(0)("sscYesNo1")) = True Then
                    Me.wb_IsEnable = False
                Else
                    Me.wb_IsEnable = ldt_ConfigData.Rows(0)("sscYesNo1")
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Uploads a local file to url/ST_DMS/Enquiry/ID/file name, creating each missing directory
        ''' level in turn, parent before child.
        ''' </summary>
        Public Sub AddFile(ByVal FileFullName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ls_SourceFile_FullName As String
            Dim ls_Source_Stream As IO.Stream = Nothing
            Dim reader As IO.FileStream = Nothing
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing
            Dim ls_targetDirectory As String = String.Empty
            Dim loBuffer As Byte()
            Dim lnLength As Integer
            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_targetDirectory = Me.ws_Url & "/ST_DMS/Enquiry"

                End Select
                ' A directory counts as missing when a ListDirectory request on it fails for any
                ' reason, so a login or network failure also leads to a MakeDirectory attempt,
                ' whose own failure surfaces as a WebException.
                If wf_CheckDirectoryOnFTP(ls_targetDirectory) = False Then
                    FTP_Request = Net.WebRequest.Create(ls_targetDirectory)
                    FTP_Request.Method = Net.WebRequestMethods.Ftp.MakeDirectory
                    FTP_Request.Credentials = New Net.NetworkCredential(Me.ws_UserID, Me.ws_Password)
                    FTP_Response = FTP_Request.GetResponse

                End If
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_targetDirectory = Me.ws_Url & "/ST_DMS/Enquiry/" & ID

                End Select
                If wf_CheckDirectoryOnFTP(ls_targetDirectory) = False Then
                    FTP_Request = Net.WebRequest.Create(ls_targetDirectory)
                    FTP_Request.Method = Net.WebRequestMethods.Ftp.MakeDirectory
                    FTP_Request.Credentials = New Net.NetworkCredential(Me.ws_UserID, Me.ws_Password)
                    FTP_Response = FTP_Request.GetResponse

                End If
                FTP_Request = Net.WebRequest.Create(ls_targetDirectory & "/" & IO.Path.GetFileName(FileFullName))
                FTP_Request.Method = Net.WebRequestMethods.Ftp.UploadFile
                FTP_Request.Credentials = New Net.NetworkCredential(Me.ws_UserID, Me.ws_Password)
                FTP_Request.Proxy = Nothing
                ls_Source_Stream = FTP_Request.GetRequestStream
                ls_SourceFile_FullName = FileFullName
                reader = IO.File.Open(ls_SourceFile_FullName, IO.FileMode.Open)
                ' New Byte(1024) gives the upper bound in VB, so the buffer holds 1025 bytes; the
                ' loop copies until Read returns 0 at the end of the local file.
                loBuffer = New Byte(1024) {}
                Do
                    lnLength = reader.Read(loBuffer, 0, loBuffer.Length)
                    If lnLength = 0 Then Exit Do
                    ls_Source_Stream.Write(loBuffer, 0, lnLength)
                Loop
                ' Closing the request stream finishes the upload; GetResponse afterwards waits for
                ' the server's completion reply, and a rejected upload raises a WebException
                ' there.
                ls_Source_Stream.Close()
                FTP_Response = FTP_Request.GetResponse
            Catch ex As UriFormatException
                Throw ex
            Catch ex As IO.IOException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                Throw ex
            Catch ex As Net.WebException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                Throw ex
            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
                If reader IsNot Nothing Then
                    reader.Close()
                End If
                If ls_Source_Stream IsNot Nothing Then
                    ls_Source_Stream.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Deletes one remote attachment after a ListDirectory probe on the file's own path
        ''' succeeds; a failed probe skips the delete silently, and any error during the delete is
        ''' rethrown.
        ''' </summary>
        Public Sub DeleteFile(ByVal FileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ls_TargetFilePath As String = String.Empty
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing
            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_TargetFilePath = Me.ws_Url & "/ST_DMS/Enquiry/" & ID
                        If wf_CheckDirectoryOnFTPDel(ls_TargetFilePath & "/" & FileName) = True Then
                            FTP_Request = Net.WebRequest.Create(ls_TargetFilePath & "/" & FileName)
                            FTP_Request.Method = Net.WebRequestMethods.Ftp.DeleteFile
                            FTP_Request.Credentials = New Net.NetworkCredential(Me.ws_UserID, Me.ws_Password)
                            FTP_Response = FTP_Request.GetResponse
                            FTP_Request = Nothing
                        End If
                End Select
            Catch ex As Exception
                Throw ex
            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Removes the ID's remote folder when the probe finds it; there is no Try block, so a
        ''' server refusal raises to the caller.
        ''' </summary>
        Public Sub DeleteFolder(ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ls_TargetFilePath As String = String.Empty
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing
            Select Case ModuleName
                Case eAttachmentModule.Lead
                    ls_TargetFilePath = Me.ws_Url & "/ST_DMS/Enquiry/" & ID
                    If wf_CheckDirectoryOnFTP(ls_TargetFilePath) = True Then
                        FTP_Request = Net.WebRequest.Create(ls_TargetFilePath)
                        FTP_Request.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                        FTP_Request.Credentials = New Net.NetworkCredential(Me.ws_UserID, Me.ws_Password)
                        FTP_Response = FTP_Request.GetResponse

                    End If
            End Select

        End Sub
        ''' <summary>
        ''' Opens a cached copy from C:\Temp\ST_DMS when one with the same name exists, otherwise
        ''' downloads it first; exceptions rethrown by the download are shown here.
        ''' </summary>
        Public Sub ViewFile(ByVal FileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Try
                Dim ls_TargetFilePathLocal As String = "C:\Temp\ST_DMS\" & FileName
                If IO.File.Exists(ls_TargetFilePathLocal) = True Then
                    Process.Start(ls_TargetFilePathLocal)
                Else
                    Me.wp_Download_File_From_FTP(FileName, ModuleName, ID)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Downloads a remote attachment into C:\Temp\ST_DMS and opens it. Settings equal to the
        ''' text Not Defined stop the download with a message asking the user to check them. The
        ''' request keeps the default FTP method, which is a file download.
        ''' </summary>
        Private Sub wp_Download_File_From_FTP(ByVal ViewFileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ls_TargetFilePath As String
            Dim ls_Password As String
            Dim ls_UserID As String

            Dim loBuffer() As Byte
            Dim lnLen As Integer
            Dim reader As IO.FileStream
            Dim sourceStream As IO.Stream = Nothing
            Dim ls_sourceStream As System.IO.StreamReader = Nothing
            reader = Nothing
            Try
                ls_TargetFilePath = Me.ws_Url
                ls_UserID = Me.ws_UserID
                ls_Password = Me.ws_Password
                If ls_UserID <> "Not Defined" And ls_Password <> "Not Defined" And ls_TargetFilePath <> "Not Defined" Then
                    If System.IO.Directory.Exists("C:\Temp\ST_DMS") = False Then
                        System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                    End If
                    ' This cache check repeats the one in ViewFile, so the method behaves the same
                    ' when reached by another path.
                    If System.IO.File.Exists("C:\Temp\ST_DMS\" & ViewFileName) = True Then
                        System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & ViewFileName)
                    Else
                        Select Case ModuleName
                            Case eAttachmentModule.Lead
                                ls_TargetFilePath &= "/ST_DMS/Enquiry/" & ID & "/" & ViewFileName
                        End Select
                        Dim FTP_Request As Net.FtpWebRequest = Net.WebRequest.Create(ls_TargetFilePath)
                        FTP_Request.Credentials = New Net.NetworkCredential(ls_UserID, ls_Password)
                        Dim FTP_Response As Net.FtpWebResponse = FTP_Request.GetResponse
                        sourceStream = FTP_Response.GetResponseStream
                        reader = IO.File.Create("C:\Temp\ST_DMS\" & ViewFileName)
                        loBuffer = New Byte(1024) {}
                        Do
                            lnLen = sourceStream.Read(loBuffer, 0, loBuffer.Length)
                            If lnLen = 0 Then Exit Do
                            reader.Write(loBuffer, 0, lnLen)
                        Loop
                        ' The local file is flushed and closed before it is opened with its
                        ' associated program, so the viewer gets the complete content.
                        reader.Flush()
                        reader.Close()
                        System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & ViewFileName)

                    End If
                Else
                    MsgBox("Please verify the settings for" & vbNewLine & " - UserID" & vbNewLine & " - Password" & vbNewLine & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            Catch ex As UriFormatException
                Throw ex
            Catch ex As Net.WebException
                Throw ex
            Catch ex As IO.IOException
                Throw ex
            Finally
                If ls_sourceStream IsNot Nothing Then
                    ls_sourceStream.Close()
                ElseIf sourceStream IsNot Nothing Then
                    sourceStream.Close()
                End If
                If reader IsNot Nothing Then
                    reader.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Tests a candidate FTP configuration with a full round trip. The given URL, user and
        ''' password are stored in the instance fields first, so later calls on this object use them
        ''' whatever the result. The remote folder ST_DMS must already exist; otherwise the result
        ''' is False without further requests.
        ''' </summary>
        Public Function Verify(ByVal Url As String, ByVal UserID As String, ByVal Password As String) As Boolean
            Dim ls_SourceFileName As String = String.Empty
            Try
                ws_Url = Url
                ws_UserID = UserID
                ws_Password = Password
                If wf_CheckDirectoryOnFTP(Url & "/ST_DMS") = True Then
                    ' Sequence: create the local folder, write ST.txt there, upload it as
                    ' ST_DMS/DMSTemp/ST.txt, download it back, delete the remote file and the
                    ' DMSTemp folder, then delete the local file and folder. C:\temp and C:\Temp
                    ' name the same folder because Windows paths ignore case.
                    wp_CreateDirectory_FTP("C:\temp\ST_DMS")
                    wp_MkNotePadFile_FTP()
                    ls_SourceFileName = IO.Path.GetFileName("C:\temp\ST_DMS\SalesTracker.txt")
                    wp_Upload_File_On_FTP(ls_SourceFileName)
                    wp_DwnldFileFrmFTP("ST.txt")
                    wp_DeleteFileFrom_FTP("ST.txt")
                    wp_DeleteDirectoryFrom_FTP()
                    IO.File.Delete("C:\temp\ST_DMS\ST.txt")
                    wp_DeleteDirectory_FTP("C:\temp\ST_DMS")
                    ' True means every step finished without an exception; any exception is shown
                    ' and the result stays False.
                    Verify = True
                Else
                    Verify = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Writes the marker line ST DMS into C:\temp\ST_DMS\ST.txt in append mode; the folder must
        ''' already exist.
        ''' </summary>
        Private Sub wp_MkNotePadFile_FTP()
            Dim ls_cDirectory As String
            Dim lo_NotePadFile As IO.StreamWriter
            Dim ls_DirectoryPath As String

            Try
                ls_cDirectory = "C:\temp\ST_DMS"
                ls_DirectoryPath = ls_cDirectory & "\ST.txt"
                If ls_DirectoryPath = "" Then Exit Sub
                lo_NotePadFile = New IO.StreamWriter(ls_DirectoryPath, True)
                lo_NotePadFile.WriteLine("ST DMS")
                lo_NotePadFile.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Uploads the local marker C:\temp\ST_DMS\ST.txt to url/ST_DMS/DMSTemp/ST.txt, creating
        ''' DMSTemp when the probe fails. The chunked copy, stream closing and exception handling
        ''' follow AddFile.
        ''' </summary>
        Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
            Dim ls_SourceFile_FullName As String
            Dim ls_Password As String
            Dim ls_UserID As String
            Dim ls_ScrConfig As String
            Dim ls_Source_Stream As IO.Stream = Nothing
            Dim reader As IO.FileStream = Nothing
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing
            Dim ls_targetDirectory As String = String.Empty
            Dim loBuffer() As Byte
            Dim lnLength As Integer
            Try
                ls_UserID = Me.ws_UserID
                ls_Password = Me.ws_Password
                ls_ScrConfig = Me.ws_Url
                If ls_UserID <> "Not Defined" And ls_Password <> "Not Defined" And ls_ScrConfig <> "Not Defined" Then
                    ls_targetDirectory = ls_ScrConfig & "/ST_DMS/DMSTemp"
                    If wf_CheckDirectoryOnFTP(ls_targetDirectory) = False Then
                        FTP_Request = Net.WebRequest.Create(ls_targetDirectory)
                        FTP_Request.Method = Net.WebRequestMethods.Ftp.MakeDirectory
                        FTP_Request.Credentials = New Net.NetworkCredential(ls_UserID, ls_Password)
                        FTP_Response = FTP_Request.GetResponse
                    End If
                    FTP_Request = Net.WebRequest.Create(ls_targetDirectory & "/ST.txt")
                    FTP_Request.Method = Net.WebRequestMethods.Ftp.UploadFile
                    FTP_Request.Credentials = New Net.NetworkCredential(ls_UserID, ls_Password)
                    FTP_Request.Proxy = Nothing
                    ls_Source_Stream = FTP_Request.GetRequestStream
                    ls_SourceFile_FullName = "C:\temp\ST_DMS\ST.txt"
                    reader = IO.File.Open(ls_SourceFile_FullName, IO.FileMode.Open)
                    loBuffer = New Byte(1024) {}
                    Do
                        lnLength = reader.Read(loBuffer, 0, loBuffer.Length)
                        If lnLength = 0 Then Exit Do
                        ls_Source_Stream.Write(loBuffer, 0, lnLength)
                    Loop
                    ls_Source_Stream.Close()
                    FTP_Response = FTP_Request.GetResponse
                Else
                    MsgBox("Please verify the settings for" & vbNewLine & " - UserID" & vbNewLine & " - Password" & vbNewLine & " - Upload Path", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            Catch ex As UriFormatException
                Throw ex
            Catch ex As IO.IOException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                Throw ex
            Catch ex As Net.WebException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                Throw ex
            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
                If reader IsNot Nothing Then
                    reader.Close()
                End If
                If ls_Source_Stream IsNot Nothing Then
                    ls_Source_Stream.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Downloads url/ST_DMS/DMSTemp/name into C:\Temp\ST_DMS\name with the default FTP download
        ''' method, creating the local folder when absent; File.Create overwrites a local copy left
        ''' by an earlier run.
        ''' </summary>
        Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)
            Dim ls_TargetFilePath As String
            Dim ls_Password As String
            Dim ls_UserID As String
            Dim loBuffer() As Byte
            Dim lnLen As Integer
            Dim reader As IO.FileStream
            Dim sourceStream As IO.Stream = Nothing
            Dim strChoice As System.IO.StreamReader = Nothing
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse
            reader = Nothing
            Try

                ls_UserID = Me.ws_UserID
                ls_Password = Me.ws_Password
                ls_TargetFilePath = Me.ws_Url
                If ls_UserID <> "Not Defined" And ls_Password <> "Not Defined" And ls_TargetFilePath <> "Not Defined" Then
                    If System.IO.Directory.Exists("C:\Temp\ST_DMS") = False Then
                        System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                    End If

                    FTP_Request = Net.WebRequest.Create(ls_TargetFilePath & "/ST_DMS/DMSTemp/" & ls_ViewFileName)
                    FTP_Request.Credentials = New Net.NetworkCredential(ls_UserID, ls_Password)
                    FTP_Response = FTP_Request.GetResponse
                    sourceStream = FTP_Response.GetResponseStream
                    reader = IO.File.Create("C:\Temp\ST_DMS\" & ls_ViewFileName)
                    loBuffer = New Byte(1024) {}
                    Do
                        lnLen = sourceStream.Read(loBuffer, 0, loBuffer.Length)
                        If lnLen = 0 Then Exit Do
                        reader.Write(loBuffer, 0, lnLen)
                    Loop
                    reader.Flush()
                    reader.Close()
                Else
                    MsgBox("Please verify the settings for" & vbNewLine & " - UserID" & vbNewLine & " - Password" & vbNewLine & " - Download Path", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            Catch ex As UriFormatException
                Throw ex
            Catch ex As Net.WebException
                Throw ex
            Catch ex As IO.IOException
                Throw ex
            Finally
                If strChoice IsNot Nothing Then
                    strChoice.Close()
                ElseIf sourceStream IsNot Nothing Then
                    sourceStream.Close()
                End If
                If reader IsNot Nothing Then
                    reader.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Deletes a file in the remote DMSTemp folder after a ListDirectory probe on that file
        ''' path succeeds; errors during the delete are rethrown.
        ''' </summary>
        Private Sub wp_DeleteFileFrom_FTP(ByVal FileName As String)
            Dim ls_TargetFilePath As String = String.Empty
            Dim l_Password As String
            Dim l_UserID As String
            Dim ls_ScrConfig As String
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing
            Try
                l_UserID = Me.ws_UserID
                l_Password = Me.ws_Password
                ls_ScrConfig = Me.ws_Url
                ls_TargetFilePath = ls_ScrConfig & "/ST_DMS/DMSTemp"
                If wf_CheckDirectoryOnFTPDel(ls_TargetFilePath & "/" & FileName) = True Then
                    FTP_Request = Net.WebRequest.Create(ls_TargetFilePath & "/" & FileName)
                    FTP_Request.Method = Net.WebRequestMethods.Ftp.DeleteFile
                    FTP_Request.Credentials = New Net.NetworkCredential(l_UserID, l_Password)
                    FTP_Response = FTP_Request.GetResponse
                    FTP_Request = Nothing
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Removes the remote DMSTemp folder when the probe succeeds; Verify calls it only after
        ''' the marker file has been deleted.
        ''' </summary>
        Private Sub wp_DeleteDirectoryFrom_FTP()
            Dim ls_TargetFilePath As String = String.Empty
            Dim ls_Password As String
            Dim ls_UserID As String
            Dim ls_ScrConfig As String
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing
            Try
                ls_UserID = Me.ws_UserID
                ls_Password = Me.ws_Password
                ls_ScrConfig = Me.ws_Url
                ls_TargetFilePath = ls_ScrConfig & "/ST_DMS/DMSTemp"
                If wf_CheckDirectoryOnFTPDel(ls_TargetFilePath) = True Then
                    FTP_Request = Net.WebRequest.Create(ls_TargetFilePath)
                    FTP_Request.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
                    FTP_Request.Credentials = New Net.NetworkCredential(ls_UserID, ls_Password)
                    FTP_Response = FTP_Request.GetResponse
                    FTP_Request = Nothing
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Existence probe: a ListDirectory request on DirPath with the stored credentials. Any
        ''' exception, from a bad URI to a server refusal, yields False, and the response is closed
        ''' either way.
        ''' </summary>
        Private Function wf_CheckDirectoryOnFTPDel(ByVal DirPath As String) As Boolean
            Dim ls_Result As Boolean = True
            Dim ls_UserID As String
            Dim ls_Password As String
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing

            Try
                ls_UserID = Me.ws_UserID
                ls_Password = Me.ws_Password
                FTP_Request = Net.WebRequest.Create(DirPath)
                FTP_Request.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                FTP_Request.Method = Net.WebRequestMethods.Ftp.ListDirectory
                FTP_Response = FTP_Request.GetResponse
            Catch ex As Exception
                ls_Result = False

            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
            End Try
            Return ls_Result
        End Function
        ''' <summary>
        ''' Same probe as wf_CheckDirectoryOnFTPDel; callers use this one before creating or
        ''' removing folders.
        ''' </summary>
        Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean
            Dim ls_Result As Boolean = True
            Dim ls_UserID As String
            Dim ls_Password As String
            Dim FTP_Request As Net.FtpWebRequest
            Dim FTP_Response As Net.FtpWebResponse = Nothing

            Try
                ls_UserID = Me.ws_UserID
                ls_Password = Me.ws_Password
                FTP_Request = Net.WebRequest.Create(DirPath)
                FTP_Request.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                FTP_Request.Method = Net.WebRequestMethods.Ftp.ListDirectory
                FTP_Response = FTP_Request.GetResponse
            Catch ex As Exception
                ls_Result = False

            Finally
                If FTP_Response IsNot Nothing Then
                    FTP_Response.Close()
                End If
            End Try
            Return ls_Result
        End Function
    End Class

    ''' <summary>
    ''' Numeric one-time codes built digit by digit from a cryptographic random generator.
    ''' </summary>
    Public Class OTP
        ''' <summary>
        ''' Concatenates Length random digits, converting the text back to Long at each step. The
        ''' first digit comes from wf_SecureNext(1, 5), so it is 1 to 4 and never 0, which keeps the
        ''' digit count intact; later digits come from wf_SecureNext(0, 9), so they are 0 to 8. A
        ''' Length of 0 or less returns 0, and more than 19 digits overflow Long, which is caught
        ''' and also returns 0.
        ''' </summary>
        Public Function GetOTP_Number(ByVal Length As Long) As Long
            Dim ll_OTP As Long

            Try
                For ll_Cntr As Integer = 0 To Length - 1
                    If ll_Cntr = 0 Then
                        ll_OTP = wf_SecureNext(1, 5)
                    Else
                        ' The & operator joins both sides as text and the assignment converts the
                        ' result back to Long. Example: Length 4 with draws 3, 7, 0, 2 builds 3,
                        ' 37, 370 and finally 3702.
                        ll_OTP = ll_OTP & wf_SecureNext(0, 9)
                    End If
                Next
                GetOTP_Number = ll_OTP
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try
        End Function
        ''' <summary>
        ''' Draws four bytes from a new RandomNumberGenerator, reads them as an unsigned 32-bit
        ''' value and reduces it modulo MaxValue - MinValue before adding MinValue, so results run
        ''' from MinValue to MaxValue - 1. Example: (1, 5) reduces modulo 4 to 0..3 and yields 1..4.
        ''' Equal bounds would divide by zero.
        ''' </summary>
        Private Shared Function wf_SecureNext(ByVal MinValue As Integer, ByVal MaxValue As Integer) As Integer
            Dim lo_Bytes(3) As Byte
            Using lo_Rng As Security.Cryptography.RandomNumberGenerator = Security.Cryptography.RandomNumberGenerator.Create()
                lo_Rng.GetBytes(lo_Bytes)
            End Using
            Return MinValue + CInt(BitConverter.ToUInt32(lo_Bytes, 0) Mod CUInt(MaxValue - MinValue))
        End Function

    End Class

End Class
