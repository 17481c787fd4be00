' Turns a table of clock punches into employee, weekly pay period and per-punch detail tables,
' with period, day and grand totals and pay amounts. Separately, it rounds one pair of in and out
' times and splits their span into days, hours and minutes. The constructor loads the minute
' rounding table from the database and creates the three result tables. Callers set DateFrom
' first, then DateTo, which builds the weeks, then SourceData, which fills the employees and
' details and runs the totals. FillDetails assigns periods from the week rows, so setting
' SourceData before DateTo leaves every PeriodID blank. For a single span, callers set RoundID,
' DateIn and DateOut, then call CalcAll to fill TDays, THours, TMinutes and DaysHours.
Option Explicit On


Public Class csCalcTime
    ''' <summary>
    ''' Supplies ReturnBeginPeriod, which sets the start of every pay period built in
    ''' FillPayPeriods.
    ''' </summary>
    Dim cSettings As New csSystemSettings

    ''' <summary>
    ''' Replaced by the SourceData setter; the columns read from it are EmpID, Employee, DateIn,
    ''' TimeIn, DateOut, TimeOut, PunchType, Rounding, OTSettings, FromDate, ToDate, RegRate and
    ''' OTRate.
    ''' </summary>
    Dim dtSourceData As New System.Data.DataTable("ReportSource")

    Dim dtEmployees As New DataTable("Employees")
    Dim dtPayPeriods As New DataTable("PayPeriods")
    Dim dtPayDetails As New DataTable("PayDetails")

    ''' <summary>
    ''' Filled by LoadRounding; GetRoundVariance reads its columns by position, not by name.
    ''' </summary>
    Dim dtRounding As New DataTable("Rounding")

    Dim dtWkBegin As Date
    ''' <summary>
    ''' FillPayPeriods moves this forward a week at a time, so once DateTo has been set it no longer
    ''' holds the value given to DateFrom.
    ''' </summary>
    Dim dtFrom As Date
    Dim dtTo As Date

#Region " Setup Data Structures "

    Private Sub SetupEmployees()
        ' Columns added by name alone get the String type, so every value stored in these tables
        ' is text and is parsed back with CInt, CDbl or CDate when read.
        dtEmployees = New DataTable("Employees")
        With dtEmployees
            .Columns.Add("EmployeeID")
            .Columns.Add("EmployeeName")
        End With
    End Sub

    Private Sub SetupPayPeriods()
        dtPayPeriods = New DataTable("PayPeriods")
        With dtPayPeriods
            .Columns.Add("PeriodID")
            .Columns.Add("PeriodFrom")
            .Columns.Add("PeriodTo")
        End With
    End Sub

    Private Sub SetupPayDetails()
        ' Holds one row per source punch; the Period, Day, Total and Pay columns start at zero and
        ' are filled afterwards by CalcDetailTotals.
        dtPayDetails = New DataTable("PayDetails")
        With dtPayDetails
            .Columns.Add("DetailsID")
            .Columns.Add("PeriodID")
            .Columns.Add("EmployeeID")
            .Columns.Add("ClockedIn")
            .Columns.Add("ClockedOut")
            .Columns.Add("RegularTime")
            .Columns.Add("OverTime15")
            .Columns.Add("TotalTime")
            .Columns.Add("PunchType")
            .Columns.Add("PeriodFrom")
            .Columns.Add("PeriodTo")
            .Columns.Add("Rounding")
            .Columns.Add("OTSettings")
            .Columns.Add("EmployeeName")
            .Columns.Add("FromDate")
            .Columns.Add("ToDate")
            .Columns.Add("PeriodReg")
            .Columns.Add("PeriodOT")
            .Columns.Add("RegPayRate")
            .Columns.Add("OTPayRate")
            .Columns.Add("TotalReg")
            .Columns.Add("TotalOT")
            .Columns.Add("PayRegTot")
            .Columns.Add("PayOTTot")
            .Columns.Add("PayTotal")
            .Columns.Add("ClockDate")
            .Columns.Add("DayReg")
            .Columns.Add("DayOT")
            .Columns.Add("DayTot")
        End With
    End Sub
#End Region

#Region " Calculation Begin "
    ''' <summary>
    ''' Appends weekly rows numbered from 1 to dtPayPeriods, each starting at ReturnBeginPeriod of
    ''' the running dtFrom and ending six days later; rows are never cleared, so a second call adds
    ''' more weeks.
    ''' </summary>
    Private Sub FillPayPeriods()
        Dim iPeriodID As Integer = 0
        Dim drPeriod As DataRow = Nothing

        ' The first branch runs only when dtTo plus ten days is fewer than seven days after
        ' dtFrom, e.g. dtFrom on the 10th and dtTo on the 5th gives 15 minus 10, which is 5 days.
        If DateDiff(DateInterval.Day, dtFrom, dtTo.AddDays(10)) < 7 Then
            iPeriodID = 1
            drPeriod = dtPayPeriods.NewRow
            drPeriod("PeriodID") = iPeriodID.ToString
            drPeriod("PeriodFrom") = cSettings.ReturnBeginPeriod(dtFrom)
            ' When the first week's end is on or after dtTo, one week is enough; its PeriodTo is
            ' stored without the text replacement the other rows get.
            If DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)), dtTo) <= 0 Then
                drPeriod("PeriodTo") = DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom))
                dtPayPeriods.Rows.Add(drPeriod)
            Else
                ' Replace swaps the text "12:00:01 AM" for "11:59:59 PM" when the converted date
                ' contains it, so the stored end reads as the last second of that day.
                drPeriod("PeriodTo") = DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)).ToString.Replace("12:00:01 AM", "11:59:59 PM")
                dtPayPeriods.Rows.Add(drPeriod)
                iPeriodID += 1
                ' Adding seven days to the week start, not to dtFrom itself, makes the next call
                ' to ReturnBeginPeriod land on the following week.
                dtFrom = DateAdd(DateInterval.Day, 7, cSettings.ReturnBeginPeriod(dtFrom))
                drPeriod = dtPayPeriods.NewRow
                drPeriod("PeriodID") = iPeriodID.ToString
                drPeriod("PeriodFrom") = cSettings.ReturnBeginPeriod(dtFrom)
                drPeriod("PeriodTo") = DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)).ToString.Replace("12:00:01 AM", "11:59:59 PM")
                dtPayPeriods.Rows.Add(drPeriod)
            End If
        Else
            iPeriodID = 0
            ' Weeks keep being added until one ends on or after dtTo plus ten days, e.g. with dtTo
            ' on the 20th the loop stops after adding the week that ends on or before the 30th,
            ' leaving the next one reaching it.
            Do Until DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)), dtTo.AddDays(10)) <= 0
                iPeriodID += 1
                drPeriod = dtPayPeriods.NewRow
                drPeriod("PeriodID") = iPeriodID.ToString
                drPeriod("PeriodFrom") = cSettings.ReturnBeginPeriod(dtFrom)
                drPeriod("PeriodTo") = DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)).ToString.Replace("12:00:01 AM", "11:59:59 PM")
                dtPayPeriods.Rows.Add(drPeriod)
                dtFrom = DateAdd(DateInterval.Day, 7, cSettings.ReturnBeginPeriod(dtFrom))
            Loop
            ' One more week is added when the next week's end falls fewer than seven days after
            ' dtTo.
            If DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)), dtTo) > -7 Then
                iPeriodID += 1
                drPeriod = dtPayPeriods.NewRow
                drPeriod("PeriodID") = iPeriodID.ToString
                drPeriod("PeriodFrom") = cSettings.ReturnBeginPeriod(dtFrom)
                drPeriod("PeriodTo") = DateAdd(DateInterval.Day, 6, cSettings.ReturnBeginPeriod(dtFrom)).ToString.Replace("12:00:01 AM", "11:59:59 PM")
                dtPayPeriods.Rows.Add(drPeriod)
            End If
        End If

        Select Case cSettings.WKBeginDay
            Case "Sunday"
            Case "Monday"
            Case "Tuesday"
            Case "Wednesday"
            Case "Thursday"
            Case "Friday"
            Case "Saturday"
        End Select
    End Sub

    ''' <summary>
    ''' Adds an employee row each time EmpID differs from the previous source row's, so the source
    ''' must be grouped by employee to avoid duplicates; a first row whose EmpID is 0 adds nothing,
    ''' because iEmp starts at 0.
    ''' </summary>
    Private Sub FillEmployees()
        Dim iLoop As Integer = 0
        Dim drIn As DataRow = Nothing
        Dim drOut As DataRow = Nothing
        Dim iEmp As Integer = 0

        For iLoop = 0 To dtSourceData.Rows.Count - 1
            drIn = dtSourceData.Rows(iLoop)
            ' The comparison is on text, so "07" and "7" count as different employees, while CInt
            ' on the next line requires a numeric EmpID.
            If drIn.Item("EmpID").ToString <> iEmp.ToString Then
                iEmp = CInt(drIn.Item("EmpID"))
                drOut = dtEmployees.NewRow
                drOut.Item("EmployeeID") = drIn.Item("EmpID")
                drOut.Item("EmployeeName") = drIn.Item("Employee")
                dtEmployees.Rows.Add(drOut)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds one detail row per source row, in order, with DetailsID equal to the row index plus
    ''' one. It takes the worked hours from CalTimeDiff, copies the descriptive and rate columns,
    ''' zeroes the totals and then runs CalcDetailTotals over the whole table.
    ''' </summary>
    Private Sub FillDetails()
        Dim dTime As Double = 0
        Dim iPeriod As Integer = 0

        Dim iLoop As Integer = 0
        Dim drIn As DataRow = Nothing
        Dim drPer As DataRow = Nothing
        Dim drOut As DataRow = Nothing

        Dim iEmp As Integer = 0

        For iLoop = 0 To dtSourceData.Rows.Count - 1
            drIn = dtSourceData.Rows(iLoop)
            drOut = dtPayDetails.NewRow
            drOut.Item("DetailsID") = iLoop + 1
            ' Finds the first week after week 1 that starts on or after the clock-out day and
            ' gives the punch the week before it. With weeks on the 1st, 8th and 15th, a clock-out
            ' on the 10th gets period 2; a clock-out on the 16th matches no week and leaves
            ' PeriodID blank.
            For iPeriod = 0 To dtPayPeriods.Rows.Count - 1
                drPer = dtPayPeriods.Rows(iPeriod)
                ' DateOut must convert to text holding only a date, or appending a time makes
                ' CDate fail.
                If CDate(drPer.Item("PeriodFrom")) >= CDate(drIn.Item("DateOut").ToString & " 12:00:01 AM") And iPeriod <> 0 Then
                    drPer = dtPayPeriods.Rows(iPeriod - 1)
                    drOut.Item("PeriodID") = drPer.Item("PeriodID")
                    drOut.Item("PeriodFrom") = drPer.Item("PeriodFrom").ToString.Replace("12:00:01 AM", "")
                    drOut.Item("PeriodTo") = drPer.Item("PeriodTo").ToString.Replace("11:59:59 PM", "")
                    Exit For
                End If
            Next
            drOut.Item("EmployeeID") = drIn.Item("EmpID")
            drOut.Item("ClockedIn") = drIn.Item("DateIn").ToString & " " & drIn.Item("TimeIn").ToString
            drOut.Item("ClockedOut") = drIn.Item("DateOut").ToString & " " & drIn.Item("TimeOut").ToString
            ' Both punches are rebuilt from separate date and time text, and the result is decimal
            ' hours such as 8.5.
            dTime = CalTimeDiff(CDate(drIn.Item("DateIn").ToString & " " & drIn.Item("TimeIn").ToString), CDate(drIn.Item("DateOut").ToString & " " & drIn.Item("TimeOut").ToString))

            drOut.Item("RegularTime") = Format(dTime, "##0.00")
            drOut.Item("OverTime15") = Format(0, "##0.00")
            drOut.Item("TotalTime") = Format(dTime, "##0.00")
            drOut.Item("PunchType") = drIn.Item("PunchType")
            drOut.Item("Rounding") = drIn.Item("Rounding")
            drOut.Item("OTSettings") = drIn.Item("OTSettings")
            drOut.Item("EmployeeName") = drIn.Item("Employee")
            ' Removing the time text leaves only the date part for display.
            drOut.Item("FromDate") = drIn.Item("FromDate").ToString.Replace("12:00:01 AM", "")
            drOut.Item("ToDate") = drIn.Item("ToDate").ToString.Replace("11:59:59 PM", "")
            drOut.Item("PeriodReg") = 0
            drOut.Item("PeriodOT") = 0
            drOut.Item("RegPayRate") = drIn.Item("RegRate")
            drOut.Item("OTPayRate") = drIn.Item("OTRate")
            drOut.Item("TotalReg") = 0
            drOut.Item("TotalOT") = 0
            drOut.Item("PayRegTot") = 0
            drOut.Item("PayOTTot") = 0
            drOut.Item("PayTotal") = 0
            drOut.Item("ClockDate") = drIn.Item("DateOut").ToString
            drOut.Item("DayReg") = 0
            drOut.Item("DayOT") = 0
            drOut.Item("DayTot") = 0
            dtPayDetails.Rows.Add(drOut)
        Next
        ' Totals are computed only after every detail row exists, because each sum selects across
        ' all rows of an employee.
        CalcDetailTotals()
    End Sub

    ''' <summary>
    ''' Makes three passes: period sums per employee and week, then day sums split into regular and
    ''' overtime, then employee totals multiplied by the pay rates. Each pass reads columns written
    ''' by the one before it.
    ''' </summary>
    Private Sub CalcDetailTotals()
        '*****************************************************************
        '****** Loops through the Pay Details to find correct totals*****
        '*****************************************************************
        ' Period Reg Time
        Dim dTotal As Double = 0
        Dim dOT As Double = 0
        Dim dTotal2 As Double = 0
        Dim dOT2 As Double = 0

        ' iEmp, iPer and sDate keep their starting values throughout, so sums are recomputed for
        ' every row with a nonzero EmployeeID and PeriodID; a row with either at zero reuses the
        ' previous row's dTotal and dOT.
        Dim iEmp As Integer = 0
        Dim iPer As Integer = 0
        Dim sDate As String = ""

        Dim iLoop As Integer = 0
        Dim drIn As DataRow = Nothing

        For iLoop = 0 To dtPayDetails.Rows.Count - 1
            drIn = dtPayDetails.Rows(iLoop)
            ' A punch that matched no week gets 0 here, so the CInt calls below do not fail on
            ' empty text.
            If drIn.Item("PeriodID").ToString = "" Then
                drIn.Item("PeriodID") = 0
            End If
            If CInt(drIn.Item("EmployeeID")) <> iEmp Then
                If CInt(drIn.Item("PeriodID")) <> iPer Then

                    ' Format rounds to two decimals and the resulting text is converted back into
                    ' the Double.
                    dTotal = Format(ReturnPeriodReg(dtPayDetails, CInt(drIn.Item("PeriodID")), CInt(drIn.Item("EmployeeID"))), "##0.00")
                    dOT = Format(ReturnPeriodOT(dtPayDetails, CInt(drIn.Item("PeriodID")), CInt(drIn.Item("EmployeeID"))), "##0.00")
                End If
            End If
            drIn.Item("PeriodReg") = Format(dTotal, "##0.00")
            drIn.Item("PeriodOT") = Format(dOT, "##0.00")
        Next

        ' Loop to calculate days hours and sub total into OverTime which will be a zero number
        For iLoop = 0 To dtPayDetails.Rows.Count - 1
            drIn = dtPayDetails.Rows(iLoop)
            If CInt(drIn.Item("EmployeeID")) <> iEmp Then
                If CInt(drIn.Item("PeriodID")) <> iPer Then
                    If drIn.Item("ClockDate").ToString <> sDate Then
                        ' Sums RegularTime and OverTime15 over every row of that employee on that
                        ' clock-out date.
                        dTotal = Format(ReturnDayReg(dtPayDetails, drIn.Item("ClockDate").ToString, CInt(drIn.Item("EmployeeID"))), "###.#0")
                        dOT = Format(ReturnDayOT(dtPayDetails, drIn.Item("ClockDate").ToString, CInt(drIn.Item("EmployeeID"))), "###.#0")
                    End If
                End If
            End If
            ' Runs for every row, even where the sums were not refreshed. Day sums of 9.00 regular
            ' and 1.00 overtime give DayReg 8.00, DayOT 1.00 and DayTot 9.00.
            dTotal = dTotal - dOT
            drIn.Item("DayReg") = Format(dTotal, "##0.00")
            drIn.Item("DayOT") = Format(dOT, "##0.00")
            drIn.Item("DayTot") = Format(dTotal + dOT, "##0.00")
        Next

        For iLoop = 0 To dtPayDetails.Rows.Count - 1
            drIn = dtPayDetails.Rows(iLoop)
            If CInt(drIn.Item("EmployeeID")) <> iEmp Then
                ' ReturnTotalReg adds up the PeriodReg values written in the first pass, so the
                ' pass order matters.
                dTotal = Format(ReturnTotalReg(dtPayDetails, CInt(drIn.Item("EmployeeID"))), "##0.00")
                dOT = Format(ReturnTotalOT(dtPayDetails, CInt(drIn.Item("EmployeeID"))), "##0.00")
            End If
            drIn.Item("TotalReg") = Format(dTotal, "##0.00")
            drIn.Item("TotalOT") = Format(dOT, "##0.00")
            ' Rates must be numeric text; e.g. TotalReg 40 at RegPayRate 15 gives PayRegTot
            ' 600.00.
            drIn.Item("PayRegTot") = Format(dTotal * CDbl(drIn.Item("RegPayRate")), "##0.00")
            drIn.Item("PayOTTot") = Format(dOT * CDbl(drIn.Item("OTPayRate")), "##0.00")
            drIn.Item("PayTotal") = Format(dTotal * CDbl(drIn.Item("RegPayRate")) + dOT * CDbl(drIn.Item("OTPayRate")), "##0.00")
        Next
    End Sub

    ''' <summary>
    ''' Adds PeriodReg once each time PeriodID changes between consecutive rows of the employee, so
    ''' rows of one week must be adjacent. With PeriodIDs 1, 1, 2 and PeriodReg 38.5, 38.5, 12, the
    ''' total is 50.5; rows with PeriodID 0 never add, because iPer starts at 0.
    ''' </summary>
    Private Function ReturnTotalReg(ByVal dtDataIn As DataTable, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim iPer As Integer = 0
        ' Because the columns hold strings, the filter compares text, and the employee ID must
        ' match exactly.
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            If iPer <> CInt(drWrk.Item("PeriodID")) Then
                iPer = CInt(drWrk.Item("PeriodID"))
                dTot = dTot + CDbl(drWrk.Item("PeriodReg"))
            End If
        Next
        Return dTot
    End Function

    ''' <summary>
    ''' Same walk as ReturnTotalReg, over PeriodOT.
    ''' </summary>
    Private Function ReturnTotalOT(ByVal dtDataIn As DataTable, ByVal iEmp As Integer) As Double
        Dim drWrk As DataRow = Nothing
        Dim iPer As Integer = 0
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            If iPer <> CInt(drWrk.Item("PeriodID")) Then
                iPer = CInt(drWrk.Item("PeriodID"))
                dTot = dTot + CDbl(drWrk.Item("PeriodOT"))
            End If
        Next
        Return dTot
    End Function

    ''' <summary>
    ''' Sums RegularTime over every detail row for the given employee and period.
    ''' </summary>
    Private Function ReturnPeriodReg(ByVal dtDataIn As DataTable, ByVal iPer As Integer, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and PeriodID = '" & iPer.ToString & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            dTot = dTot + CDbl(drWrk.Item("RegularTime"))
        Next
        Return dTot
    End Function

    Private Function ReturnPeriodOT(ByVal dtDataIn As DataTable, ByVal iPer As Integer, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and PeriodID = '" & iPer.ToString & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            dTot = dTot + CDbl(drWrk.Item("OverTime15"))
        Next
        Return dTot
    End Function

    ''' <summary>
    ''' Gives the same sum of OverTime15 as ReturnPeriodOT.
    ''' </summary>
    Private Function ReturnPeriodOT40(ByVal dtDataIn As DataTable, ByVal iPer As Integer, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and PeriodID = '" & iPer.ToString & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0
        Dim dTot2 As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            dTot2 = dTot2 + CDbl(drWrk.Item("OverTime15"))
        Next
        Return dTot2
    End Function

    ''' <summary>
    ''' Walks one employee's rows for one date and, under the daily overtime setting, moves hours
    ''' past 8 into OverTime15, editing the table's rows in place. With rows of 6, 4 and 3 hours,
    ''' the second row becomes RegularTime 8 and OverTime15 2, the third becomes RegularTime 0 and
    ''' OverTime15 3, and 8 is returned.
    ''' </summary>
    Private Function ReturnDayRegPre(ByVal dtDataIn As DataTable, ByVal sDay As String, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and ClockDate = '" & sDay & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0
        Dim dTot2 As Double = 0
        Dim dOTReg As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            ' The text must match ReturnOTDesc(2) character for character, or the row is treated
            ' as having no daily overtime.
            If drWrk.Item("OTSettings").ToString = "OT Caclulated at 1.5x for over 8 Hours a a day and 2.0x over 12 hours a day" Then
                If dTot >= 8 Then
                    dTot2 = dTot2 + CDbl(drWrk.Item("RegularTime"))
                    dOTReg = CDbl(drWrk.Item("RegularTime"))
                    drWrk.Item("OverTime15") = drWrk.Item("RegularTime")
                    drWrk.Item("RegularTime") = 0
                Else
                    dTot = dTot + CDbl(drWrk.Item("RegularTime"))
                    ' The row that crosses 8 is rewritten with the capped running total, not with
                    ' its own share.
                    If dTot >= 8 Then
                        dTot2 = dTot - 8
                        dTot = 8
                        drWrk.Item("OverTime15") = dTot2
                        drWrk.Item("RegularTime") = dTot
                    End If
                End If
            Else
                ' For other settings the plain sum of RegularTime is returned and no row is
                ' changed.
                dTot = dTot + CDbl(drWrk.Item("RegularTime"))
            End If
        Next
        Return dTot
    End Function

    ''' <summary>
    ''' Sums OverTime15 for the day, then subtracts 8 under the daily setting or returns 0
    ''' otherwise.
    ''' </summary>
    Private Function ReturnDayOTPre(ByVal dtDataIn As DataTable, ByVal sDay As String, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and ClockDate = '" & sDay & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            dTot = dTot + CDbl(drWrk.Item("OverTime15"))
        Next
        ' The setting is read from the last row the loop visited; with no matching rows drWrk is
        ' still Nothing here.
        If drWrk.Item("OTSettings").ToString = "OT Caclulated at 1.5x for over 8 Hours a a day and 2.0x over 12 hours a day" Then
            dTot = dTot - 8
        Else
            dTot = 0
        End If
        Return dTot
    End Function

    ''' <summary>
    ''' Plain sum of RegularTime for one employee and date, with no rows changed.
    ''' </summary>
    Private Function ReturnDayReg(ByVal dtDataIn As DataTable, ByVal sDay As String, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and ClockDate = '" & sDay & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0
        Dim dTot2 As Double = 0
        Dim dOTReg As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            dTot = dTot + CDbl(drWrk.Item("RegularTime"))
        Next
        Return dTot
    End Function

    ''' <summary>
    ''' Plain sum of OverTime15 for one employee and date.
    ''' </summary>
    Private Function ReturnDayOT(ByVal dtDataIn As DataTable, ByVal sDay As String, ByVal iEmp As Integer) As Double
        '*********************************
        '** Calculates Employee Totals ***
        '*********************************
        Dim drWrk As DataRow = Nothing
        Dim sSelect As String = "EmployeeID = '" & iEmp.ToString & "' and ClockDate = '" & sDay & "'"
        Dim foundRows() As DataRow
        Dim i As Integer
        Dim dTot As Double = 0

        foundRows = dtDataIn.Select(sSelect)
        For i = 0 To foundRows.Length - 1
            drWrk = foundRows(i)
            dTot = dTot + CDbl(drWrk.Item("OverTime15"))
        Next
        Return dTot
    End Function

    ''' <summary>
    ''' Returns the ID of the week before the first week starting on or after dtIn. With weeks 1 to
    ''' 3 and a date in week 2, it returns 2.
    ''' </summary>
    Private Function GetPeriod(ByVal dtIn As Date) As Integer
        Dim iLoop As Integer = 0
        Dim drIn As DataRow = Nothing

        For iLoop = 0 To dtPayPeriods.Rows.Count - 1
            drIn = dtPayPeriods.Rows(iLoop)
            If CDate(drIn.Item("PeriodFrom")) >= dtIn Then
                iLoop = CInt(drIn.Item("PeriodID")) - 1
                Exit For
            End If
        Next
        ' When no week matches, the loop variable ends at Rows.Count, which is the last ID because
        ' FillPayPeriods numbers the weeks 1 to n.
        Return iLoop
    End Function
#End Region

#Region " Class Properties "
    Dim iRoundID As Integer
    ''' <summary>
    ''' Picks which RoundingID rows GetRoundVariance uses when CalcAll rounds the times.
    ''' </summary>
    Public WriteOnly Property RoundID() As Integer
        Set(ByVal Value As Integer)
            iRoundID = Value
        End Set
    End Property

    Public WriteOnly Property DateFrom() As Date
        Set(ByVal Value As Date)
            dtFrom = Value
        End Set
    End Property
    ''' <summary>
    ''' Builds the pay periods immediately, so DateFrom must already be set.
    ''' </summary>
    Public WriteOnly Property DateTo() As Date
        Set(ByVal Value As Date)
            dtTo = Value
            FillPayPeriods()
        End Set
    End Property

    ''' <summary>
    ''' Filling the details here needs the pay periods to exist, so DateTo must be set first.
    ''' </summary>
    Public WriteOnly Property SourceData() As DataTable
        Set(ByVal Value As DataTable)
            dtSourceData = Value
            FillEmployees()
            FillDetails()
        End Set
    End Property

    Dim dtDateIn As Date
    Dim dtDateOut As Date
    Dim dtTimeIn As Date
    Dim dtTimeOut As Date
    Public Property DateIn() As Date
        Get
            Return dtDateIn
        End Get
        Set(ByVal Value As Date)
            dtDateIn = Value
            ' Rounds to the nearest minute: 8:00:30 becomes 8:00:00 and 8:00:45 becomes 8:01:00.
            If dtDateIn.Second < 31 Then
                dtDateIn = DateAdd(DateInterval.Second, dtDateIn.Second * -1, dtDateIn)
            Else
                dtDateIn = DateAdd(DateInterval.Second, 60 - dtDateIn.Second, dtDateIn)
            End If
        End Set
    End Property

    Public Property DateOut() As Date
        Get
            Return dtDateOut
        End Get
        Set(ByVal Value As Date)
            dtDateOut = Value
            ' Same minute rounding as DateIn.
            If dtDateOut.Second < 31 Then
                dtDateOut = DateAdd(DateInterval.Second, dtDateOut.Second * -1, dtDateOut)
            Else
                dtDateOut = DateAdd(DateInterval.Second, 60 - dtDateOut.Second, dtDateOut)
            End If
        End Set
    End Property

    Public ReadOnly Property TimeIn() As Date
        Get
            Return dtTimeIn
        End Get
    End Property

    Public ReadOnly Property TimeOut() As Date
        Get
            Return dtTimeOut
        End Get
    End Property

    Dim lMinutes As Long
    Public ReadOnly Property TMinutes() As Long
        Get
            Return lMinutes
        End Get
    End Property

    Dim lHours As Long
    Public ReadOnly Property THours() As Long
        Get
            Return lHours
        End Get
    End Property

    Dim lDays As Long
    Public ReadOnly Property TDays() As Long
        Get
            Return lDays
        End Get
    End Property

    Dim sDaysHours As String
    Public ReadOnly Property DaysHours() As String
        Get
            Return sDaysHours
        End Get
    End Property

    Dim lRoundMinutes As Long
    Dim lAutoLunch As Long

    Public ReadOnly Property Employee() As DataTable
        Get
            Return dtEmployees
        End Get
    End Property

    Public ReadOnly Property PayPeriods() As DataTable
        Get
            Return dtPayPeriods
        End Get
    End Property

    Public ReadOnly Property PayDetails() As DataTable
        Get
            Return dtPayDetails
        End Get
    End Property
#End Region

#Region " Main Time Calculation Stuff "
    Private Sub CalcTMinutes()
        ' These DateDiff calls give elapsed whole units, so each is a total for the whole span,
        ' not a remainder.
        lMinutes = DateDiff(DateInterval.Minute, dtDateIn, dtDateOut)
    End Sub

    Private Sub CalcTHours()
        lHours = DateDiff(DateInterval.Hour, dtDateIn, dtDateOut)
    End Sub

    Private Sub CalcTDays()
        lDays = DateDiff(DateInterval.Day, dtDateIn, dtDateOut)

    End Sub

    Private Sub CalcDaysHours()
        ' Meant to run after CalcAll has reduced the hours and minutes to remainders.
        sDaysHours = lDays.ToString & "D " & lHours & "H " & lMinutes & "M"
    End Sub

    ''' <summary>
    ''' Applies the rounding table to both times, takes total minutes, hours and days, then
    ''' subtracts the larger units. A span from Monday 8:00 to Tuesday 10:30 gives 1590 minutes, 26
    ''' hours and 1 day, then 2 hours and 30 minutes, so "1D 2H 30M".
    ''' </summary>
    Public Sub CalcAll()
        Dim lDayMinutes As Long = 0
        Dim lHourMinutes As Long = 0
        Dim lDayHours As Long = 0
        ' Rounding runs first, so all three totals use the adjusted times.
        RoundTime()
        CalcTMinutes()
        CalcTHours()
        CalcTDays()
        lDayHours = lDays * 24
        lHours = lHours - lDayHours
        lDayMinutes = lDays * 1440
        lHourMinutes = lHours * 60
        lMinutes = lMinutes - (lDayMinutes + lHourMinutes)
        CalcDaysHours()
    End Sub

    ''' <summary>
    ''' Maps a rounding code to its display text; unknown codes fall back to the text for 0.
    ''' </summary>
    Public Function ReturnRoundingDesc(ByVal iRounding As Integer) As String
        '************************************
        '** Returns Pay Period Description***
        '************************************
        Select Case iRounding
            Case 0 : Return "No Rounding"
            Case 1 : Return "3 Minute Rounding"
            Case 2 : Return "5 Minute Rounding"
            Case 3 : Return "6 Minute Rounding"
            Case 4 : Return "10 Minute Rounding"
            Case 5 : Return "12 Minute Rounding"
            Case 6 : Return "15 Minute Rounding"
            Case Else : Return "No Rounding"

        End Select
    End Function

    ''' <summary>
    ''' Maps an overtime code to its display text; unknown codes fall back to the text for 0.
    ''' </summary>
    Public Function ReturnOTDesc(ByVal iOTSetting As Integer) As String
        '************************************
        '** Returns Overtime Seting Description***
        '************************************
        Select Case iOTSetting
            Case 0 : Return "Overtime Not Calculated"
            Case 1 : Return "OT Caclulated at 1.5x for over 40 Hours a week"
            ' ReturnDayRegPre and ReturnDayOTPre compare row text against this exact string, so
            ' changing it changes their results.
            Case 2 : Return "OT Caclulated at 1.5x for over 8 Hours a a day and 2.0x over 12 hours a day"
            Case Else : Return "Overtime Not Calculated"

        End Select
    End Function

    ''' <summary>
    ''' Each instance queries the rounding table once; the column order in the SQL is the order
    ''' GetRoundVariance reads by position.
    ''' </summary>
    Private Sub LoadRounding()
        Dim cData As New EmpData.csData
        Dim cEmpGlobal As New EmpGlobal.csGlobal
        cData.ConnVistaDB = cEmpGlobal.Conn
        cData.SQL = "SELECT RoundingID, RecordedMinute, VarienceMinute FROM tblEmpMinuteRounding"
        cData.FillDataTableVistaDB()
        dtRounding = cData.DataOut
        cData = Nothing
    End Sub

    ''' <summary>
    ''' Rounding data is loaded before anything else so that CalcAll can run right after the times
    ''' are set.
    ''' </summary>
    Public Sub New()
        LoadRounding()
        SetupEmployees()
        SetupPayPeriods()
        SetupPayDetails()
    End Sub

    ''' <summary>
    ''' Returns the VarienceMinute of the row matching both RoundID and the minute value, or 0 if
    ''' none matches; with duplicates, the last match wins. A row with RecordedMinute 53 and
    ''' VarienceMinute 7 moves 8:53 to 9:00.
    ''' </summary>
    Private Function GetRoundVariance(ByVal RoundID As Integer, ByVal Minute As Integer) As Integer
        Dim iVariance As Integer
        Dim iLoop As Integer = 0
        Dim dr As DataRow = Nothing

        iVariance = 0
        For iLoop = 0 To dtRounding.Rows.Count - 1
            dr = dtRounding.Rows(iLoop)
            If CDbl(dr(0).ToString) = RoundID Then
                If CDbl(dr(1).ToString) = Minute Then
                    iVariance = CInt(dr(2).ToString)
                End If
            End If
        Next
        Return iVariance
    End Function

    Private Sub RoundTime()
        ' Only the minute value is looked up, so the hour and date change only when the added
        ' variance crosses them.
        dtDateIn = DateAdd(DateInterval.Minute, GetRoundVariance(iRoundID, dtDateIn.Minute), dtDateIn)
        dtDateOut = DateAdd(DateInterval.Minute, GetRoundVariance(iRoundID, dtDateOut.Minute), dtDateOut)
    End Sub

    ''' <summary>
    ''' Returns the span as decimal hours built from text: whole hours, a point, then the leftover
    ''' minutes scaled to roughly hundredths of an hour.
    ''' </summary>
    Private Function CalTimeDiff(ByVal dtFromDate As Date, ByVal dtToDate As Date) As Double
        Dim lHours As Long = 0
        Dim lMinutes As Long = 0

        ' DateDiff with DateInterval.Hour gives elapsed whole hours, so the remainder of a forward
        ' span is 0 to 59 minutes, e.g. 8:50 to 9:10 gives 0 hours and 20 minutes. The sign of a
        ' backward span's remainder is dropped before the text is built.
        lMinutes = DateDiff(DateInterval.Minute, dtFromDate, dtToDate)
        lHours = DateDiff(DateInterval.Hour, dtFromDate, dtToDate)
        lMinutes = lMinutes - (lHours * 60)

        ' The factor 1.67 approximates 100/60 and CLng rounds to a whole number; 30 minutes gives
        ' 50, and 59 minutes gives 99.
        lMinutes = CLng(lMinutes * 1.67)

        If lMinutes <= -0.00001 Then
            lMinutes = lMinutes * -1
        End If
        ' Two-digit values go straight after the point, e.g. 8 hours and 30 minutes gives "8.50",
        ' which is 8.5.
        If lMinutes > 9 Then
            Return CDbl(lHours.ToString & "." & lMinutes.ToString)
        Else
            If lMinutes <= -0.00001 Then
                If lHours = 0 Then
                    lMinutes = lMinutes * -1
                    Return CDbl(lHours.ToString & ".0" & lMinutes.ToString) * -1
                Else
                    lMinutes = lMinutes * -1
                    Return CDbl(lHours.ToString & ".0" & lMinutes.ToString)
                End If
            Else
                ' Single-digit values get a leading zero: 8 hours and 5 minutes gives 8.35,
                ' rounded to 8, so "8.08". A backward span of 30 minutes has 0 hours and returns a
                ' positive 0.5.
                Return CDbl(lHours.ToString & ".0" & lMinutes.ToString)
            End If
        End If
    End Function
#End Region

End Class
