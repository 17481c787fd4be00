Imports System.Data

Public Class csCompany

    Private dDateDue As Date
    Private sUserMessage As String = ""

    Public Property DateDue() As Date
        Get
            Return dDateDue
        End Get
        Set(ByVal value As Date)
            dDateDue = value
        End Set
    End Property

    Public Property UserMessage() As String
        Get
            Return sUserMessage
        End Get
        Set(ByVal value As String)
            sUserMessage = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a one-column lookup table with two rows, "AM" then "PM".
    ''' </summary>
    Public Function LoadAMPM() As DataTable
        Dim StsTbl As New DataTable("AMPM")
        Dim StsRw As DataRow

        StsTbl.Columns.Add("AM/PM")

        With StsTbl.Rows
            .Add("AM")
            .Add("PM")
        End With
        Return StsTbl
    End Function

    ''' <summary>
    ''' Returns the weekday names as seven rows starting with Sunday, so row 0 is Sunday and row 6
    ''' is Saturday.
    ''' </summary>
    Public Function LoadDays() As DataTable
        Dim StsTbl As New DataTable("Days")
        Dim StsRw As DataRow

        StsTbl.Columns.Add("Day")

        With StsTbl.Rows
            .Add("Sunday")
            .Add("Monday")
            .Add("Tuesday")
            .Add("Wednesday")
            .Add("Thursday")
            .Add("Friday")
            .Add("Saturday")

        End With
        Return StsTbl
    End Function
    ''' <summary>
    ''' Produces 60 rows, "00" through "59"; values up to 9 get a leading zero so every entry has
    ''' two characters, e.g. 7 becomes "07" while 10 stays "10".
    ''' </summary>
    Public Function LoadMinutes() As DataTable
        Dim StsTbl As New DataTable("Minutes")
        Dim StsRw As DataRow
        Dim i As Integer = 0

        StsTbl.Columns.Add("Minute")

        While i <> 60
            If i <= 9 Then
                StsTbl.Rows.Add("0" & i.ToString)
            Else
                StsTbl.Rows.Add(i.ToString)
            End If
            i = i + 1
        End While

        Return StsTbl
    End Function
    ''' <summary>
    ''' Uses the same two-digit padding as LoadMinutes, but the loop stops at 13, giving 13 rows
    ''' from "00" to "12".
    ''' </summary>
    Public Function LoadHours() As DataTable
        Dim StsTbl As New DataTable("Hours")
        Dim StsRw As DataRow
        Dim i As Integer = 0

        StsTbl.Columns.Add("Hour")

        While i <> 13
            If i <= 9 Then
                StsTbl.Rows.Add("0" & i.ToString)
            Else
                StsTbl.Rows.Add(i.ToString)
            End If
            i = i + 1
        End While

        Return StsTbl
    End Function

    ''' <summary>
    ''' Pairs each rounding label with an ID from "0" to "6"; both columns are added without a type,
    ''' so they hold strings rather than numbers.
    ''' </summary>
    Public Function LoadRounding() As DataTable
        Dim StsTbl As New DataTable("Rounding")
        Dim StsRw As DataRow

        StsTbl.Columns.Add("Rounding")
        StsTbl.Columns.Add("ID")
        With StsTbl.Rows
            .Add("None", "0")
            .Add("3 Min", "1")
            .Add("5 Min", "2")
            .Add("6 Min", "3")
            .Add("10 Min", "4")
            .Add("12 Min", "5")
            .Add("15 Min", "6")

        End With
        Return StsTbl
    End Function


    Public Function ActivateAdministration(ByVal lCompID As Long, ByVal sPassword As String) As Boolean
        Dim bResult As Boolean
        Dim oData As New EmpData.csData
        Dim oGlobal As New EmpGlobal.csGlobal
        Dim StsTbl As New DataTable("Administration")
        Dim StsRw As DataRow = Nothing
        Dim sSQL As String

        ' The connection and SQL must be set before FillDataTableVistaDB runs, because the result
        ' is read back from DataOut only after the fill.
        oData.ConnVistaDB = oGlobal.Conn

        ' Single quotes in the password are doubled, so a quote stays inside the SQL string
        ' literal instead of ending it.
        oData.SQL = "Select Count(CompanyID) From tblEmpCompanies Where [AdminPassword] = '" & sPassword.ToString.Replace("'", "''") & "'"
        oData.FillDataTableVistaDB()

        StsTbl = oData.DataOut

        ' A COUNT query returns exactly one row, so row 0, column 0 holds the count; bResult
        ' starts False and only a nonzero count sets it True.
        StsRw = StsTbl.Rows(0)

        If StsRw(0).ToString <> "0" Then
            bResult = True
        End If
        Return bResult

    End Function

    ''' <summary>
    ''' Reads CompanyName from the first row returned from tblEmpCompanies.
    ''' </summary>
    Public Function GetCompanyName(ByVal lCompID As Long) As String
        Dim sCompName As String
        Dim oData As New EmpData.csData
        Dim oGlobal As New EmpGlobal.csGlobal
        Dim StsTbl As New DataTable("Administration")
        Dim StsRw As DataRow = Nothing
        Dim sSQL As String
        oData.ConnVistaDB = oGlobal.Conn

        oData.SQL = "Select CompanyName From tblEmpCompanies "
        oData.FillDataTableVistaDB()

        StsTbl = oData.DataOut

        Try
            ' When the table has no rows, Rows(0) throws, and the Catch returns "NOT" instead of a
            ' name.
            StsRw = StsTbl.Rows(0)
            sCompName = ""
            sCompName = StsRw(0).ToString
        Catch
            Err.Clear()
            sCompName = "NOT"
        End Try
        Return sCompName

    End Function


    Public Function GetStatus(ByVal lCompID As Long) As Integer
        Dim bResult As Integer
        Dim oReg As New csRegistration
        Dim StsTbl As New DataTable("Administration")
        Dim StsRw As DataRow = Nothing
        Dim sSQL As String


        Return bResult

    End Function

End Class
