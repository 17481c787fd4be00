''' <summary>
''' Loads one company's settings from the tblEmpCompanies table when constructed, and works out the
''' first and last day of the work week that contains a given date. New calls FillSystemOptions.
''' That method runs a query through EmpData.csData, using the connection taken from
''' EmpGlobal.csGlobal, and copies the first returned row into the private fields behind the
''' properties. If the table is empty, every property keeps its initializer value. ReturnBeginPeriod
''' and ReturnEndPeriod depend only on WKBeginDay, so their results rest on that load or on a later
''' assignment to the property. UpdateCompany passes caller-built SQL through the same data class
''' and does not reload the properties afterward.
''' </summary>
Public Class csSystemSettings

#Region "Fields and Properties"

    ''' <summary>
    ''' Set from the CompanyID column of the first row; it stays 0 when the query returns no rows.
    ''' </summary>
    Private iCompID As Integer = 0
    Public Property CompID() As Integer
        Get
            Return iCompID
        End Get
        Set(ByVal value As Integer)
            iCompID = value
        End Set
    End Property
    Private sCompanyName As String = ""
    Public Property CompanyName() As String
        Get
            Return sCompanyName
        End Get
        Set(ByVal value As String)
            sCompanyName = value
        End Set
    End Property
    Private sEmailContact As String = ""
    Public Property EmailContact() As String
        Get
            Return sEmailContact
        End Get
        Set(ByVal value As String)
            sEmailContact = value
        End Set
    End Property
    Private sStreet As String = ""
    Public Property Street() As String
        Get
            Return sStreet
        End Get
        Set(ByVal value As String)
            sStreet = value
        End Set
    End Property
    Private sCity As String = ""
    Public Property City() As String
        Get
            Return sCity
        End Get
        Set(ByVal value As String)
            sCity = value
        End Set
    End Property
    Private sState As String = ""
    Public Property State() As String
        Get
            Return sState
        End Get
        Set(ByVal value As String)
            sState = value
        End Set
    End Property
    Private sPostalCode As String = ""
    Public Property PostalCode() As String
        Get
            Return sPostalCode
        End Get
        Set(ByVal value As String)
            sPostalCode = value
        End Set
    End Property
    Private sOfficePhone As String = ""
    Public Property OfficePhone() As String
        Get
            Return sOfficePhone
        End Get
        Set(ByVal value As String)
            sOfficePhone = value
        End Set
    End Property
    Private sFaxPhone As String = ""
    Public Property FaxPhone() As String
        Get
            Return sFaxPhone
        End Get
        Set(ByVal value As String)
            sFaxPhone = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the AdminPassword column text exactly as read, with no transformation applied here.
    ''' </summary>
    Private sAdminPassword As String = ""
    Public Property AdminPassword() As String
        Get
            Return sAdminPassword
        End Get
        Set(ByVal value As String)
            sAdminPassword = value
        End Set
    End Property
    ''' <summary>
    ''' Parsed with CInt from the column's text, so a stored "15" becomes 15; an empty or
    ''' non-numeric value makes the load throw.
    ''' </summary>
    Private iPRounding As Integer = 0
    Public Property PRounding() As Integer
        Get
            Return iPRounding
        End Get
        Set(ByVal value As Integer)
            iPRounding = value
        End Set
    End Property
    ''' <summary>
    ''' The initializer runs when the object is built, so before a row is loaded the value is that
    ''' day's date at midnight.
    ''' </summary>
    Private dWKBeginTime As Date = Today
    Public Property WKBeginTime() As Date
        Get
            Return dWKBeginTime
        End Get
        Set(ByVal value As Date)
            dWKBeginTime = value
        End Set
    End Property
    ''' <summary>
    ''' Although the prefix suggests a Date, this is a String. The period methods compare it
    ''' case-sensitively to the English day names "Sunday" through "Saturday". The empty default, or
    ''' any other spelling, matches no case, so both methods return Nothing.
    ''' </summary>
    Private dWKBeginDay As String = ""
    Public Property WKBeginDay() As String
        Get
            Return dWKBeginDay
        End Get
        Set(ByVal value As String)
            dWKBeginDay = value
        End Set
    End Property
    ''' <summary>
    ''' Converted with CBool from the column text, so the stored Boolean's "True" or "False" text
    ''' maps straight onto this flag.
    ''' </summary>
    Private bClockOutEmail As Boolean = False
    Public Property ClockOutEmail() As Boolean
        Get
            Return bClockOutEmail
        End Get
        Set(ByVal value As Boolean)
            bClockOutEmail = value
        End Set
    End Property
    Private iOTOption As Integer = 0
    Public Property OTOption() As Integer
        Get
            Return iOTOption
        End Get
        Set(ByVal value As Integer)
            iOTOption = value
        End Set
    End Property
    Private bUserManual As Boolean = False
    Public Property UserManual() As Boolean
        Get
            Return bUserManual
        End Get
        Set(ByVal value As Boolean)
            bUserManual = value
        End Set
    End Property
    Private bUserModify As Boolean = False
    Public Property UserModify() As Boolean
        Get
            Return bUserModify
        End Get
        Set(ByVal value As Boolean)
            bUserModify = value
        End Set
    End Property
    Private bSupAccountCodes As Boolean = False
    Public Property SupAccountCodes() As Boolean
        Get
            Return bSupAccountCodes
        End Get
        Set(ByVal value As Boolean)
            bSupAccountCodes = value
        End Set
    End Property
    Private iScreenOpt As Integer = 0
    Public Property ScreenOpt() As Integer
        Get
            Return iScreenOpt
        End Get
        Set(ByVal value As Integer)
            iScreenOpt = value
        End Set
    End Property
    Private iPinCode As Integer = 0
    Public Property PinCode() As Integer
        Get
            Return iPinCode
        End Get
        Set(ByVal value As Integer)
            iPinCode = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the AutoLunch column through CInt on its text.
    ''' </summary>
    Private iAutoLunch As Integer = 0
    Public Property AutoLunch() As Integer
        Get
            Return iAutoLunch
        End Get
        Set(ByVal value As Integer)
            iAutoLunch = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the AutoAfterHours column, not a column named AutoHours, through CDbl on its
    ''' text.
    ''' </summary>
    Private dAutoHours As Double = 0.0
    Public Property AutoHours() As Double
        Get
            Return dAutoHours
        End Get
        Set(ByVal value As Double)
            dAutoHours = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the AutoDeductMin column through CDbl on its text.
    ''' </summary>
    Private dAutoMinutes As Double = 0.0
    Public Property AutoMinutes() As Double
        Get
            Return dAutoMinutes
        End Get
        Set(ByVal value As Double)
            dAutoMinutes = value
        End Set
    End Property
#End Region

#Region "Company Methods"
    ''' <summary>
    ''' Reads the company row and copies selected columns into the properties. It is called only
    ''' from New, so each instance holds a snapshot taken at construction time. A missing
    ''' connection, a bad column value or a failed query raises an exception here, and that
    ''' exception leaves the constructor.
    ''' </summary>
    Private Sub FillSystemOptions()
        Dim cD As New EmpData.csData
        Dim cG As New Global.EmpGlobal.csGlobal
        Dim dRow As DataRow = Nothing
        Dim sSQL As String = ""
        ' This empty table is replaced by the one cD.DataOut returns after the fill. Only that
        ' returned table is read.
        Dim dt As New DataTable("CompanyInfo")

        ' The query selects more columns than the properties use and has no WHERE clause. With
        ' several companies stored, the row order decides which one is loaded.
        sSQL = "SELECT [CompanyID] "
        sSQL &= "      ,[PrimaryEmpID]"
        sSQL &= "      ,[CompanyName]"
        sSQL &= "      ,[ContactFirst]"
        sSQL &= "      ,[ContactLast]"
        sSQL &= "      ,[ContactTitle]"
        sSQL &= "      ,[ContactEmail]"
        sSQL &= "      ,[Slogan]"
        sSQL &= "      ,[Street]"
        sSQL &= "      ,[Street2]"
        sSQL &= "      ,[Suite]"
        sSQL &= "      ,[City]"
        sSQL &= "      ,[State]"
        sSQL &= "      ,[PostalCode]"
        sSQL &= "      ,[Country]"
        sSQL &= "      ,[TimeZone]"
        sSQL &= "      ,[OfficePhone]"
        sSQL &= "      ,[FaxPhone]"
        sSQL &= "      ,[FedTaxID]"
        sSQL &= "      ,[AdminPassword]"
        sSQL &= "      ,[OTOption]"
        sSQL &= "      ,[AutoLunch]"
        sSQL &= "      ,[PRounding]"
        sSQL &= "      ,[DisFormat]"
        sSQL &= "      ,[MatchIP]"
        sSQL &= "      ,[IsCust]"
        sSQL &= "      ,[UserManual]"
        sSQL &= "      ,[UserModify]"
        sSQL &= "      ,[SupAccountCodes]"
        sSQL &= "      ,[WkBeginDay]"
        sSQL &= "      ,[WkBeginTime]"
        sSQL &= "      ,[ClockOutEmail]"
        sSQL &= "      ,[DemStart]"
        sSQL &= "      ,[DemEnd]"
        sSQL &= "      ,[ScreenOpt]"
        sSQL &= "      ,[PinCode]"
        sSQL &= "      ,[AutoAfterHours]"
        sSQL &= "      ,[AutoDeductMin]"
        sSQL &= "  FROM [tblEmpCompanies]"

        ' The connection and SQL text must both be assigned on cD before FillDataTableVistaDB
        ' runs, because the fill uses them.
        cD.ConnVistaDB = cG.Conn
        cD.SQL = sSQL
        cD.FillDataTableVistaDB()
        dt = cD.DataOut

        ' With zero rows the whole block is skipped and no error is raised, so callers cannot tell
        ' an empty table from a row that holds default values.
        If dt.Rows.Count >= 1 Then
            dRow = dt.Rows(0)
            ' CInt is applied to the raw item rather than its text. A DBNull CompanyID throws
            ' instead of becoming 0.
            Me.CompID = CInt(dRow.Item("CompanyID"))

            ' ToString turns a DBNull into an empty string, so the text properties receive "" for
            ' null columns rather than failing.
            Me.CompanyName = dRow.Item("CompanyName").ToString
            Me.EmailContact = dRow.Item("ContactEmail").ToString
            Me.Street = dRow.Item("Street").ToString
            Me.City = dRow.Item("City").ToString
            Me.State = dRow.Item("State").ToString
            Me.PostalCode = dRow.Item("PostalCode").ToString
            Me.OfficePhone = dRow.Item("OfficePhone").ToString
            Me.FaxPhone = dRow.Item("FaxPhone").ToString
            Me.AdminPassword = dRow.Item("AdminPassword").ToString
            ' Numeric and Boolean columns go through ToString before conversion. A null column
            ' becomes "", and CInt, CBool or CDbl of "" throws InvalidCastException. One null in
            ' any of these columns therefore stops the rest of the assignments from running.
            Me.PRounding = CInt(dRow.Item("PRounding").ToString)
            ' CDate parses the column's text form using the current culture. The full date and
            ' time is kept, not just the time of day.
            Me.WKBeginTime = CDate(dRow.Item("WkBeginTime").ToString)
            Me.WKBeginDay = dRow.Item("WkBeginDay").ToString
            Me.ClockOutEmail = CBool(dRow.Item("ClockOutEmail").ToString)
            Me.OTOption = CInt(dRow.Item("OTOption").ToString)
            Me.UserManual = CBool(dRow.Item("UserManual").ToString)
            Me.UserModify = CBool(dRow.Item("UserModify").ToString)
            Me.SupAccountCodes = CBool(dRow.Item("SupAccountCodes").ToString)
            Me.ScreenOpt = CInt(dRow.Item("ScreenOpt").ToString)
            Me.PinCode = CInt(dRow.Item("PinCode").ToString)
            Me.AutoLunch = CInt(dRow.Item("AutoLunch").ToString)
            ' CDbl keeps fractions, so a stored 7.5 is held as 7.5 instead of being rounded.
            Me.AutoHours = CDbl(dRow.Item("AutoAfterHours").ToString)
            Me.AutoMinutes = CDbl(dRow.Item("AutoDeductMin").ToString)
        End If
        ' Only the local reference is cleared; nothing is closed or disposed here.
        cD = Nothing
    End Sub
    ''' <summary>
    ''' Runs whatever statement text the caller passes, through UpdateDataVistaDB on a fresh data
    ''' object and connection. The True result is fixed, so it carries no success information; a
    ''' failure surfaces only as an exception. The properties on this instance are not refreshed, so
    ''' a new instance is needed to see updated values.
    ''' </summary>
    Public Function UpdateCompany(ByVal sData As String) As Boolean
        Dim cD As New EmpData.csData
        Dim cG As New Global.EmpGlobal.csGlobal

        cD.ConnVistaDB = cG.Conn
        cD.SQL = sData.ToString
        cD.UpdateDataVistaDB()
        Return True
    End Function
    Private Function CalcDifference(ByVal sDay As String, ByVal iType As Integer) As Integer
        Select Case sDay
            Case "Sunday"
            Case "Monday"
            Case "Tuesday"
            Case "Wednesday"
            Case "Thursday"
            Case "Friday"
            Case "Saturday"
        End Select

    End Function
    ''' <summary>
    ''' Returns dtFrom moved back to the most recent day named by WKBeginDay, counting dtFrom
    ''' itself. The offset is (weekday of dtFrom − begin weekday + 7) mod 7 days. For example, with
    ''' WKBeginDay "Wednesday" and dtFrom on a Saturday, (6 − 3 + 7) mod 7 = 3, so the result is
    ''' three days earlier. Only whole days are subtracted, so the time of day carries through
    ''' unchanged.
    ''' </summary>
    Public Function ReturnBeginPeriod(Optional ByVal dtFrom As Date = #12:00:00 AM#) As Date
        ' A Date literal with only a time means midnight on 1/1/0001, which serves as the "no
        ' argument" marker. Passing that exact value is treated the same as omitting it, and the
        ' result then carries the current clock time from Date.Now.
        If dtFrom = #12:00:00 AM# Then dtFrom = Date.Now()

        ' Matching is on exact text, so "sunday" or a padded value falls through every case to the
        ' Nothing return below.
        Select Case WKBeginDay
            Case "Sunday"
                ' DayOfWeek.ToString yields the enum member name, which is the English day name in
                ' every culture. This is why it can be compared against the same literals as
                ' WKBeginDay.
                Select Case dtFrom.DayOfWeek.ToString
                    Case "Sunday"
                        Return dtFrom
                    Case "Monday"
                        Return DateAdd(DateInterval.Day, -1, dtFrom)
                    Case "Tuesday"
                        Return DateAdd(DateInterval.Day, -2, dtFrom)
                    Case "Wednesday"
                        Return DateAdd(DateInterval.Day, -3, dtFrom)
                    Case "Thursday"
                        Return DateAdd(DateInterval.Day, -4, dtFrom)
                    Case "Friday"
                        Return DateAdd(DateInterval.Day, -5, dtFrom)
                    Case "Saturday"
                        Return DateAdd(DateInterval.Day, -6, dtFrom)
                End Select
            Case "Monday"
                Select Case dtFrom.DayOfWeek.ToString
                    Case "Sunday"
                        Return DateAdd(DateInterval.Day, -6, dtFrom)
                    Case "Monday"
                        Return dtFrom
                    Case "Tuesday"
                        Return DateAdd(DateInterval.Day, -1, dtFrom)
                    Case "Wednesday"
                        Return DateAdd(DateInterval.Day, -2, dtFrom)
                    Case "Thursday"
                        Return DateAdd(DateInterval.Day, -3, dtFrom)
                    Case "Friday"
                        Return DateAdd(DateInterval.Day, -4, dtFrom)
                    Case "Saturday"
                        Return DateAdd(DateInterval.Day, -5, dtFrom)
                End Select
            Case "Tuesday"
                Select Case dtFrom.DayOfWeek.ToString
                    Case "Sunday"
                        Return DateAdd(DateInterval.Day, -5, dtFrom)
                    Case "Monday"
                        Return DateAdd(DateInterval.Day, -6, dtFrom)
                    Case "Tuesday"
                        Return dtFrom
                    Case "Wednesday"
                        Return DateAdd(DateInterval.Day, -1, dtFrom)
                    Case "Thursday"
                        Return DateAdd(DateInterval.Day, -2, dtFrom)
                    Case "Friday"
                        Return DateAdd(DateInterval.Day, -3, dtFrom)
                    Case "Saturday"
                        Return DateAdd(DateInterval.Day, -4, dtFrom)
                End Select
                ' Despite the deeper indentation, this case and those after it belong to the outer
                ' Select on WKBeginDay, not to the Tuesday branch.
                Case "Wednesday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, -4, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, -5, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, -6, dtFrom)
                        Case "Wednesday"
                            Return dtFrom
                        Case "Thursday"
                            Return DateAdd(DateInterval.Day, -1, dtFrom)
                        Case "Friday"
                            Return DateAdd(DateInterval.Day, -2, dtFrom)
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, -3, dtFrom)
                    End Select
                Case "Thursday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, -3, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, -4, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, -5, dtFrom)
                        Case "Wednesday"
                            Return DateAdd(DateInterval.Day, -6, dtFrom)
                        Case "Thursday"
                            Return dtFrom
                        Case "Friday"
                            Return DateAdd(DateInterval.Day, -1, dtFrom)
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, -2, dtFrom)
                    End Select
                Case "Friday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, -2, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, -3, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, -4, dtFrom)
                        Case "Wednesday"
                            Return DateAdd(DateInterval.Day, -5, dtFrom)
                        Case "Thursday"
                            Return DateAdd(DateInterval.Day, -6, dtFrom)
                        Case "Friday"
                            Return dtFrom
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, -1, dtFrom)
                    End Select
                Case "Saturday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, -1, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, -2, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, -3, dtFrom)
                        Case "Wednesday"
                            Return DateAdd(DateInterval.Day, -4, dtFrom)
                        Case "Thursday"
                            Return DateAdd(DateInterval.Day, -5, dtFrom)
                        Case "Friday"
                            Return DateAdd(DateInterval.Day, -6, dtFrom)
                        Case "Saturday"
                            Return dtFrom
                    End Select
        End Select

        ' Reached only when WKBeginDay matches none of the seven names. Nothing for a Date is
        ' 1/1/0001 at midnight, so callers get the same value as the optional-parameter marker,
        ' not an error.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the last day of the week containing dtFrom, which is the day before the next
    ''' WKBeginDay. It moves forward (begin weekday − 1 − weekday of dtFrom + 7) mod 7 days. For
    ''' example, with WKBeginDay "Monday" and dtFrom a Wednesday, (1 − 1 − 3 + 7) mod 7 = 4, which
    ''' lands on Sunday. For the same dtFrom, the result is always six days after what
    ''' ReturnBeginPeriod gives, and both keep dtFrom's time of day.
    ''' </summary>
    Public Function ReturnEndPeriod(Optional ByVal dtFrom As Date = #12:00:00 AM#) As Date

        ' Same midnight-on-1/1/0001 marker as ReturnBeginPeriod. Omitting the argument uses the
        ' current date and time, so the end day returned also carries the current clock time, not
        ' the end of that day.
        If dtFrom = #12:00:00 AM# Then dtFrom = Date.Now()

        Select Case WKBeginDay
            Case "Sunday"
                Select Case dtFrom.DayOfWeek.ToString
                    Case "Sunday"
                        Return DateAdd(DateInterval.Day, 6, dtFrom)
                    Case "Monday"
                        Return DateAdd(DateInterval.Day, 5, dtFrom)
                    Case "Tuesday"
                        Return DateAdd(DateInterval.Day, 4, dtFrom)
                    Case "Wednesday"
                        Return DateAdd(DateInterval.Day, 3, dtFrom)
                    Case "Thursday"
                        Return DateAdd(DateInterval.Day, 2, dtFrom)
                    Case "Friday"
                        Return DateAdd(DateInterval.Day, 1, dtFrom)
                    Case "Saturday"
                        Return dtFrom
                End Select
            Case "Monday"
                Select Case dtFrom.DayOfWeek.ToString
                    Case "Sunday"
                        Return dtFrom
                    Case "Monday"
                        Return DateAdd(DateInterval.Day, 6, dtFrom)
                    Case "Tuesday"
                        Return DateAdd(DateInterval.Day, 5, dtFrom)
                    Case "Wednesday"
                        Return DateAdd(DateInterval.Day, 4, dtFrom)
                    Case "Thursday"
                        Return DateAdd(DateInterval.Day, 3, dtFrom)
                    Case "Friday"
                        Return DateAdd(DateInterval.Day, 2, dtFrom)
                    Case "Saturday"
                        Return DateAdd(DateInterval.Day, 1, dtFrom)
                End Select
            Case "Tuesday"
                Select Case dtFrom.DayOfWeek.ToString
                    Case "Sunday"
                        Return DateAdd(DateInterval.Day, 1, dtFrom)
                    Case "Monday"
                        Return dtFrom
                    Case "Tuesday"
                        Return DateAdd(DateInterval.Day, 6, dtFrom)
                    Case "Wednesday"
                        Return DateAdd(DateInterval.Day, 5, dtFrom)
                    Case "Thursday"
                        Return DateAdd(DateInterval.Day, 4, dtFrom)
                    Case "Friday"
                        Return DateAdd(DateInterval.Day, 3, dtFrom)
                    Case "Saturday"
                        Return DateAdd(DateInterval.Day, 2, dtFrom)
                End Select
                ' As in ReturnBeginPeriod, these more deeply indented cases still belong to the
                ' outer Select on WKBeginDay.
                Case "Wednesday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, 2, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, 1, dtFrom)
                        Case "Tuesday"
                            Return dtFrom
                        Case "Wednesday"
                            Return DateAdd(DateInterval.Day, 6, dtFrom)
                        Case "Thursday"
                            Return DateAdd(DateInterval.Day, 5, dtFrom)
                        Case "Friday"
                            Return DateAdd(DateInterval.Day, 4, dtFrom)
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, 3, dtFrom)
                    End Select
                Case "Thursday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, 3, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, 2, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, 1, dtFrom)
                        Case "Wednesday"
                            Return dtFrom
                        Case "Thursday"
                            Return DateAdd(DateInterval.Day, 6, dtFrom)
                        Case "Friday"
                            Return DateAdd(DateInterval.Day, 5, dtFrom)
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, 4, dtFrom)
                    End Select
                Case "Friday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, 4, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, 3, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, 2, dtFrom)
                        Case "Wednesday"
                            Return DateAdd(DateInterval.Day, 1, dtFrom)
                        Case "Thursday"
                            Return dtFrom
                        Case "Friday"
                            Return DateAdd(DateInterval.Day, 6, dtFrom)
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, 5, dtFrom)
                    End Select
                Case "Saturday"
                    Select Case dtFrom.DayOfWeek.ToString
                        Case "Sunday"
                            Return DateAdd(DateInterval.Day, 5, dtFrom)
                        Case "Monday"
                            Return DateAdd(DateInterval.Day, 4, dtFrom)
                        Case "Tuesday"
                            Return DateAdd(DateInterval.Day, 3, dtFrom)
                        Case "Wednesday"
                            Return DateAdd(DateInterval.Day, 2, dtFrom)
                        Case "Thursday"
                            Return DateAdd(DateInterval.Day, 1, dtFrom)
                        Case "Friday"
                            Return dtFrom
                        Case "Saturday"
                            Return DateAdd(DateInterval.Day, 6, dtFrom)
                    End Select
        End Select
        ' Returns 1/1/0001 at midnight when WKBeginDay holds no recognised day name.
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Every new instance queries the database immediately. Constructing one without a working
    ''' connection from csGlobal throws instead of producing an object with default settings.
    ''' </summary>
    Public Sub New()
        FillSystemOptions()
    End Sub

End Class
