' Builds and previews a payroll summary for the date range picked on the form. ShowReport first
' splits the range into pay periods using the system settings. It then runs one of two stored
' procedures, chosen by the auto-lunch setting, and copies the result into a typed table.
' Depending on the overtime option, it may replace each employee's regular, time-and-a-half and
' double hours with totals it recomputes by week or by day. FillDays, FillEmployees,
' UpdateTotalHours and the Return*Hours functions work on the form-level tables: FillDays builds
' per-day minute totals that the Return functions read, so it has to run before UpdateTotalHours.
Imports EmpGlobal
Imports EmpData

Friend Class frmPrintPayrollSum
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Supplies the period boundaries (ReturnBeginPeriod/ReturnEndPeriod), the AutoLunch flag and
    ''' the OTOption that ShowReport branches on.
    ''' </summary>
    Private cSettings As New csSystemSettings
    ''' <summary>
    ''' One row per distinct day, employee and transaction type, with summed minutes; built by
    ''' FillDays and read by every Return*Hours function.
    ''' </summary>
    Private dtDays As New DataTable("Days")
    ''' <summary>
    ''' Filled by FillEmployees; ShowReport declares a local with the same name that hides this
    ''' field, so its employee list is kept apart from this one.
    ''' </summary>
    Private dtEmployees As New DataTable("Employees")
    ''' <summary>
    ''' Report rows that FillDays and FillEmployees read; ShowReport fills its own local table
    ''' instead, so this one is not loaded by ShowReport.
    ''' </summary>
    Private dtReportData As New DataTable("ReportDate")

    Private Sub frmPrintPayrollSum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The range defaults to the seven days before today through today.
        dtFrom.Value = DateAdd(DateInterval.Day, -7, Date.Today)
        dtTo.Value = Date.Today

    End Sub

    ''' <summary>
    ''' Runs the whole report in order: period list, stored procedure, typed copy of the rows,
    ''' optional overtime recalculation, then the preview; an error from the procedure stops it
    ''' before any table is built.
    ''' </summary>
    Private Sub ShowReport()

        Dim lLastEmpID As Integer = 0
        ' This local and the one declared for the report rows hide the form-level tables of the
        ' same names for the rest of this method.
        Dim dtEmployees As New DataTable("Employees")
        Dim dRow As DataRow = Nothing
        Dim dRowWork As DataRow = Nothing
        Dim dRowPer As DataRow = Nothing
        Dim dRowEmp As DataRow = Nothing
        Dim wRTotal As Double = 0.0
        Dim w15Total As Double = 0.0
        Dim w20Total As Double = 0.0
        Dim wTempTotal As Double = 0.0
        Dim wTotal As Double = 0.0
        Dim sFilter As String = ""
        Dim nReportRow As Integer = 0
        Dim dtPayPeriods As DataTable
        Dim nPeriod As Integer = 0
        Dim nRow As Integer = 0
        Dim dtReportData As New DataTable("FillDate")
        Dim csSQL As New csData
        Dim csG As New EmpGlobal.csGlobal
        Dim saveCursor As System.Windows.Forms.Cursor = Cursor

        Dim csCalc As New csCalcTime
        Dim sFromDate As String
        Dim sToDate As String
        Dim dFromDate As Date
        Dim dToDate As Date

        ' The date text follows the current culture, so midnight can appear in 12-hour or 24-hour
        ' form; both forms are replaced below.
        sFromDate = dtFrom.DateTime.Date.ToString
        sToDate = dtTo.DateTime.Date.ToString

        ' Moves the start one second past midnight and the end to the last second of the day, so
        ' the whole of both chosen days is requested; for example, midnight on the To date becomes
        ' 11:59:59 PM of that day.
        sFromDate = sFromDate.Replace("12:00:00 AM", "12:00:01 AM")
        sToDate = sToDate.Replace("12:00:00 AM", "11:59:59 PM")

        sFromDate = sFromDate.Replace("00:00:00", "12:00:01 AM")
        sToDate = sToDate.Replace("00:00:00", "11:59:59 PM")

        csSQL.ConnVistaDB = csG.Conn

        ' Columns added by name alone hold text, so the period dates are stored as
        ' culture-formatted strings; the filters below depend on this.
        dtPayPeriods = New DataTable("PayPeriods")
        With dtPayPeriods
            .Columns.Add("PeriodID")
            .Columns.Add("PeriodFrom")
            .Columns.Add("PeriodTo")
        End With

        dtEmployees = New DataTable("Employees")
        With dtEmployees
            .Columns.Add("EmpID")
        End With

        nPeriod = 1


        ' The first period starts exactly on the chosen From date, not on the start of its pay
        ' period, and it ends where the settings say that period ends.
        dFromDate = dtFrom.Value
        dToDate = cSettings.ReturnEndPeriod(dFromDate)

        ' Each pass adds one period and ends the loop once the period's end reaches or passes the
        ' To date. Later periods start at the begin-of-period of the day after the previous end,
        ' and their end is clipped to To. For example, if the settings put period ends on the 6th
        ' and the 13th, then From the 3rd and To the 10th gives 3–6 and 7–10.
        Do Until nPeriod = -1
            dRowPer = dtPayPeriods.NewRow
            dRowPer("PeriodID") = nPeriod.ToString
            dRowPer("PeriodFrom") = dFromDate
            dRowPer("PeriodTo") = dToDate

            dtPayPeriods.Rows.Add(dRowPer)

            If dToDate >= dtTo.Value Then
                nPeriod = -1

            Else
                dFromDate = cSettings.ReturnBeginPeriod(DateAdd(DateInterval.Day, 1, dToDate))
                dToDate = cSettings.ReturnEndPeriod(DateAdd(DateInterval.Day, 1, dToDate))

                nPeriod = nPeriod + 1

                If dToDate > dtTo.Value Then
                    dToDate = dtTo.Value

                End If

            End If
        Loop

        ' Zero selects the plain procedure and any other value the auto-lunch one; both take the
        ' same adjusted begin and end times.
        If cSettings.AutoLunch = 0 Then
            csSQL.SetSelectCommand("sp_Emp_Payroll_Process_All")
            csSQL.SetParameterDateTime("@BeginDate", Convert.ToDateTime(sFromDate))
            csSQL.SetParameterDateTime("@EndDate", Convert.ToDateTime(sToDate))
        Else
            csSQL.SetSelectCommand("sp_Emp_Payroll_Process_All_AutoLunch")
            csSQL.SetParameterDateTime("@BeginDate", Convert.ToDateTime(sFromDate))
            csSQL.SetParameterDateTime("@EndDate", Convert.ToDateTime(sToDate))
        End If

        csSQL.ExecuteSelectSQL()

        ' A failed call (normally a negative time entry) is handled as the detail reports do.
        If csSQL.ErrorReturn <> "" Then
            MessageBox.Show("PRIREVEL Time Clock is unable to process your payroll report for the period selected. This is normally due to an invalid time entry, please review all your employee time entries and verify they are valid. Specifically this is normally due to a NEGETIVE time entry.", "Unable to process payroll", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The edit dialog is modal, so the method returns only after it closes, and no report
            ' is shown for this attempt.
            Using EditTime As New frmEditTimes
                EditTime.ShowDialog()
            End Using
            Exit Sub
        End If

        ' With no rows, the report table keeps no columns at all; the overtime loops below then do
        ' nothing and the preview gets an empty table.
        If csSQL.DataOut.Rows.Count >= 1 Then

            ' Columns are copied by name as text and retyped below before any row is added,
            ' because a column's type can be changed only while it holds no data.
            For nRow = 0 To csSQL.DataOut.Columns.Count - 1
                dtReportData.Columns.Add(csSQL.DataOut.Columns(nRow).ColumnName.ToString)
            Next


            ' The procedure's result must include each of these column names, otherwise the lookup
            ' returns Nothing and the assignment throws.
            dtReportData.Columns("DateIn").DataType = System.Type.GetType("System.DateTime")
            dtReportData.Columns("DateOut").DataType = System.Type.GetType("System.DateTime")
            dtReportData.Columns("TimeIn").DataType = System.Type.GetType("System.DateTime")
            dtReportData.Columns("RTimeIn").DataType = System.Type.GetType("System.DateTime")
            dtReportData.Columns("TimeOut").DataType = System.Type.GetType("System.DateTime")
            dtReportData.Columns("RTimeOut").DataType = System.Type.GetType("System.DateTime")
            dtReportData.Columns("RegRate").DataType = System.Type.GetType("System.Decimal")
            dtReportData.Columns("OTRate").DataType = System.Type.GetType("System.Decimal")
            dtReportData.Columns("RegTime").DataType = System.Type.GetType("System.Double")
            dtReportData.Columns("OneFiveOTTime").DataType = System.Type.GetType("System.Double")
            dtReportData.Columns("TWOOTime").DataType = System.Type.GetType("System.Double")


            For nRow = 0 To csSQL.DataOut.Rows.Count - 1
                dRowWork = csSQL.DataOut.Rows(nRow)
                dRow = dtReportData.NewRow

                dRow("EmpID") = dRowWork("EmpID")
                dRow("TransTypeID") = dRowWork("TransTypeID")
                dRow("LastName") = dRowWork("LastName")
                dRow("FirstName") = dRowWork("FirstName")
                dRow("Display") = dRowWork("Display")
                ' Dates are parsed with the invariant culture, but the four time values use the
                ' current culture after a ":000" fragment is removed; a value that still cannot be
                ' parsed throws, and nothing here catches it.
                dRow("DateIn") = System.Convert.ToDateTime(dRowWork("DateIn"), System.Globalization.CultureInfo.InvariantCulture)
                dRow("TimeIn") = Convert.ToDateTime(dRowWork("TimeIn").ToString.Replace(":000", ""))
                dRow("RTimeIn") = Convert.ToDateTime(dRowWork("RTimeIn").ToString.Replace(":000", ""))
                dRow("DateOut") = System.Convert.ToDateTime(dRowWork("DateOut"), System.Globalization.CultureInfo.InvariantCulture)
                dRow("TimeOut") = Convert.ToDateTime(dRowWork("TimeOut").ToString.Replace(":000", ""))
                dRow("RTimeOut") = Convert.ToDateTime(dRowWork("RTimeOut").ToString.Replace(":000", ""))
                dRow("MinuteIn") = dRowWork("MinuteIn")
                dRow("MinuteOut") = dRowWork("MinuteOut")
                dRow("NHours") = dRowWork("NHours")
                dRow("NMinutes") = dRowWork("NMinutes")
                dRow("NTotalMinutes") = dRowWork("NTotalMinutes")
                dRow("RHours") = dRowWork("RHours")
                dRow("RMinutes") = dRowWork("RMinutes")
                dRow("RTotalMinutes") = dRowWork("RTotalMinutes")
                dRow("RegTime") = dRowWork("RegTime")
                dRow("OneFiveOTTime") = dRowWork("OneFiveOTTime")
                dRow("TWOOTime") = dRowWork("TWOOTime")
                dRow("PTOTime") = dRowWork("PTOTime")
                dRow("SickTime") = dRowWork("SickTime")
                dRow("VacTime") = dRowWork("VacTime")
                dRow("NonVacTime") = dRowWork("NonVacTime")
                dRow("Rounding") = dRowWork("Rounding")
                dRow("OTSettings") = dRowWork("OTSettings")
                ' Each row carries the adjusted range strings, not the DateTime values that were
                ' passed to the procedure.
                dRow("FromDate") = sFromDate
                dRow("ToDate") = sToDate
                dRow("DateRun") = dRowWork("DateRun")
                dRow("RegRate") = dRowWork("RegRate")
                dRow("OTRate") = dRowWork("OTRate")

                dtReportData.Rows.Add(dRow)
            Next
        End If

        ' An option of 0 keeps the procedure's own hour columns, 1 recalculates by pay period, and
        ' any higher value recalculates by day. All three hour columns are zeroed first, because
        ' the daily pass treats RegTime 0 as "not yet counted".
        If cSettings.OTOption >= 1 Then
            For nReportRow = 0 To dtReportData.Rows.Count - 1
                dRow = dtReportData.Rows(nReportRow)
                dRow("RegTime") = 0
                dRow("OneFiveOTTime") = 0
                dRow("TWOOTime") = 0
            Next

            'Get all Employees
            For nReportRow = 0 To dtReportData.Rows.Count - 1
                ' An employee is added only when its EmpID differs from the previous row's, so
                ' rows must arrive grouped by employee to give one entry each.
                dRowWork = dtReportData.Rows(nReportRow)

                If Not dRowWork("EmpID").ToString = lLastEmpID.ToString Then
                    lLastEmpID = dRowWork("EmpID")
                    dRow = dtEmployees.NewRow
                    dRow("EmpID") = dRowWork("EmpID")

                    dtEmployees.Rows.Add(dRow)
                End If
            Next

            ' Weekly rule: within each pay period, hours up to 40 are regular and the rest are
            ' time-and-a-half; double time stays 0 in this mode. For example, periods of 45 and 30
            ' hours give 70 regular and 5 at 1.5.
            If cSettings.OTOption = 1 Then
                'Process by Weekly
                For Each dRowEmp In dtEmployees.Rows
                    wTotal = 0
                    w15Total = 0
                    w20Total = 0


                    For Each dRowPer In dtPayPeriods.Rows
                        ' Add all minutes together
                        sFilter = "EmpID = '" & dRowEmp("EmpID") & "' and TransTypeID = '0' and DateIn >= '" & dRowPer("PeriodFrom").ToString & "' and DateIn <= '" & dRowPer("PeriodTo").ToString & "'"

                        ' A worked row (TransTypeID 0) counts in the period of its DateIn, so a
                        ' shift that ends in the next period is counted once. The period bounds
                        ' go through text and are parsed back by Select, so they follow the
                        ' current culture's date format.
                        For Each dRow In dtReportData.Select(sFilter)
                            ' RTotalMinutes is summed, so the weekly split uses the total-minutes
                            ' column of the worked rows only.
                            wRTotal = wRTotal + CDbl(dRow("RTotalMinutes"))

                        Next

                        ' Converts to hours before the 40-hour test; 2700 minutes becomes 45, of
                        ' which 5 go to time-and-a-half.
                        wRTotal = wRTotal / 60

                        If wRTotal >= 40 Then

                            wTempTotal = wRTotal - 40
                            wTotal = wTotal + 40
                            w15Total = w15Total + wTempTotal
                        Else
                            wTotal = wTotal + wRTotal
                        End If

                        wTempTotal = 0
                        wRTotal = 0

                    Next

                    'Set to Report Data
                    sFilter = "EmpID = '" & dRowEmp("EmpID") & "'"
                    For Each dRowWork In dtReportData.Select(sFilter)
                        ' Every row of the employee gets the same employee-wide totals. "##.#0"
                        ' keeps two decimals (5.5 becomes 5.50), and the Double column parses the
                        ' text back into a number.
                        dRowWork("RegTime") = Format(wTotal, "##.#0")
                        dRowWork("OneFiveOTTime") = Format(w15Total, "##.#0")
                        dRowWork("TWOOTime") = Format(w20Total, "##.#0")
                    Next
                Next
            Else
                'Daily
                For Each dRowEmp In dtEmployees.Rows
                    wTotal = 0
                    w15Total = 0
                    w20Total = 0
                    ' The outer Select runs before the loop body, so reusing sFilter inside the
                    ' loop does not change which rows are visited.
                    sFilter = "EmpID = '" & dRowEmp("EmpID") & "'"

                    For Each dRowWork In dtReportData.Select(sFilter)
                        'Do this for each Day

                        sFilter = "EmpID = '" & dRowEmp("EmpID") & "' and TransTypeID = '0' and DateIn = '" & dRowWork("DateIn").ToString & "'"

                        For Each dRow In dtReportData.Select(sFilter)
                            ' A RegTime of 10 marks a row as counted, so a later row of the same
                            ' day adds nothing. For example, shifts of 300 and 240 minutes are
                            ' summed once as 540, giving 8 regular and 1 at 1.5. The marks are
                            ' overwritten when the totals are written below.
                            If dRow("RegTime") = 0 Then
                                wRTotal = wRTotal + dRow("RTotalMinutes")
                                dRow("RegTime") = 10
                            End If
                        Next


                        ' Daily rule: the first 480 minutes are regular, the next 240
                        ' time-and-a-half, and the rest double. For example, 780 minutes gives 8
                        ' regular, 4 at 1.5 and 1 double, and 600 gives 8 and 2. A day already
                        ' counted leaves wRTotal at 0 and adds nothing. Only worked minutes
                        ' (TransTypeID 0) of that day are included.
                        If wRTotal >= 481 Then
                            'over SRT
                            wTotal = wTotal + 8
                            wRTotal = wRTotal - 480

                            ' Exactly 720 minutes leaves 240 here, giving 4 hours at 1.5 and 0
                            ' double.
                            If wRTotal >= 240 Then
                                w15Total = w15Total + 4
                                wRTotal = wRTotal - (60 * 4)

                                w20Total = w20Total + (wRTotal / 60)
                            Else
                                w15Total = w15Total + (wRTotal / 60)
                            End If
                        Else
                            wTotal = wTotal + (wRTotal / 60)
                        End If


                        wTempTotal = 0
                        wRTotal = 0

                    Next

                    'Set to Report Data
                    sFilter = "EmpID = '" & dRowEmp("EmpID") & "'"
                    For Each dRowWork In dtReportData.Select(sFilter)
                        dRowWork("RegTime") = Format(wTotal, "##.#0")
                        dRowWork("OneFiveOTTime") = Format(w15Total, "##.#0")
                        dRowWork("TWOOTime") = Format(w20Total, "##.#0")
                    Next
                Next
            End If
        End If

        ' The preview opens modeless; any exception while loading it is shown in a message box,
        ' and the saved cursor is restored either way.
        Try
            Dim rptForm As New frmPrintPreview
            rptForm.LoadReport(dtReportData, "Summary")
            rptForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Cursor = saveCursor
        End Try

    End Sub

    Private Sub cmdAddPunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPunch.Click
        ' The button only triggers ShowReport; the range is read from the date pickers inside it.
        ShowReport()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Builds one row per distinct EmpID from the form-level report table by scanning the rows
    ''' already added, which takes quadratic time. The hour columns start blank and are then filled
    ''' from the per-day totals, so FillDays must have run first.
    ''' </summary>
    Private Sub FillEmployees()
        Dim nRowT As Integer = 0
        Dim nRow As Integer = 0
        Dim dRowT As DataRow
        Dim dRow As DataRow
        Dim bWork As Boolean = False

        dtEmployees = New DataTable("Days")

        dtEmployees.Columns.Add("EmpID")
        dtEmployees.Columns.Add("Employee")
        dtEmployees.Columns.Add("RegTime")
        dtEmployees.Columns.Add("OneFiveOTTime")
        dtEmployees.Columns.Add("TWOOTime")
        dtEmployees.Columns.Add("SickTime")
        dtEmployees.Columns.Add("PTOTime")
        dtEmployees.Columns.Add("VacTime")
        dtEmployees.Columns.Add("NonVacTime")
        dtEmployees.Columns.Add("Rounding")
        dtEmployees.Columns.Add("OTSettings")
        dtEmployees.Columns.Add("FromDate")
        dtEmployees.Columns.Add("ToDate")
        dtEmployees.Columns.Add("DateRun")

        For nRow = 0 To dtReportData.Rows.Count - 1
            dRowT = dtReportData.Rows.Item(nRow)
            bWork = False
            For nRowT = 0 To dtEmployees.Rows.Count - 1
                dRow = dtEmployees.Rows(nRowT)
                ' The late-bound Object comparison lets EmpID values of different stored types
                ' compare as equal.
                If dRow("EmpID") = dRowT("EmpID") Then
                    bWork = True
                End If
            Next

            If bWork = False Then
                dtEmployees.Rows.Add(dRowT("EmpID"),
                                     dRowT("Employee"),
                                     "",
                                     "",
                                     "",
                                     "",
                                     "",
                                     "",
                                     "",
                                     dRowT("Rounding"),
                                     dRowT("OTSettings"),
                                     dRowT("FromDate"),
                                     dRowT("ToDate"),
                                     Date.Today.ToString)
            End If
        Next

        For nRowT = 0 To dtEmployees.Rows.Count - 1
            dRow = dtEmployees.Rows(nRowT)
            Me.UpdateTotalHours(dRow("EmpID"), dRow)
        Next

    End Sub

    ''' <summary>
    ''' Groups report rows by the DateIn text, EmpID and TransTypeID, then sums each group's minutes
    ''' as RHours*60+RMinutes; for example, 3h15 and 2h50 on the same day and type give 365.
    ''' </summary>
    Private Sub FillDays()
        Dim bWork As Boolean = False
        Dim nRow As Integer = 0
        Dim nRowT As Integer = 0
        Dim dRow As DataRow
        Dim dRowT As DataRow
        Dim dMinTotal As Double = 0

        dtDays = New DataTable("Days")

        dtDays.Columns.Add("TransDate")
        dtDays.Columns.Add("TotalMinutes")
        dtDays.Columns.Add("EmpID")
        dtDays.Columns.Add("TransTypeID")

        For nRow = 0 To dtReportData.Rows.Count - 1
            dRowT = dtReportData.Rows.Item(nRow)
            bWork = False
            For nRowT = 0 To dtDays.Rows.Count - 1
                dRow = dtDays.Rows(nRowT)
                If dRow("TransDate").ToString = dRowT("DateIn").ToString Then
                    If dRow("EmpID").ToString = dRowT("EmpID").ToString And dRow("TransTypeID").ToString = dRowT("TransTypeID").ToString Then
                        bWork = True
                    End If

                End If
            Next

            If bWork = False Then
                ' TotalMinutes is a text column, so the 0 is stored as text and the sums below are
                ' converted through late binding on each addition.
                dtDays.Rows.Add(dRowT("DateIn"), 0, dRowT("EmpID"), dRowT("TransTypeID"))
            End If
        Next

        For nRowT = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRowT)
            For nRow = 0 To dtReportData.Rows.Count - 1
                dRowT = dtReportData.Rows.Item(nRow)
                If dRowT("DateIn").ToString = dRow("TransDate").ToString And dRowT("EmpID").ToString = dRow("EmpID").ToString Then
                    If dRowT("TransTypeID").ToString = dRow("TransTypeID").ToString Then
                        dRow("TotalMinutes") = dRow("TotalMinutes") + (dRowT("RHours") * 60) + dRowT("RMinutes")
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Turns each category's minute total into hours with two decimals, for example 510 minutes
    ''' into "8.50"; zero is written as "0.00" directly.
    ''' </summary>
    Private Sub UpdateTotalHours(ByVal lEmpID As Long, ByVal dRow As DataRow)
        Dim nRowT As Integer = 0
        Dim dReg As Double = 0
        Dim d15 As Double = 0
        Dim d20 As Double = 0
        Dim dSick As Double = 0
        Dim dPTO As Double = 0
        Dim dVac As Double = 0
        Dim dNonVac As Double = 0

        'Get Load all Data Report from Arrays
        dReg = ReturnRegHours(lEmpID)
        d15 = Return15Hours(lEmpID)
        d20 = Return20Hours(lEmpID)
        dSick = ReturnSickHours(lEmpID)
        dPTO = ReturnPTOHours(lEmpID)
        dVac = ReturnVacHours(lEmpID)
        dNonVac = ReturnNonVacHours(lEmpID)

        dRow("RegTime") = IIf(dReg = 0, "0.00", Format(dReg / 60, "##0.00"))
        dRow("OneFiveOTTime") = IIf(d15 = 0, "0.00", Format(d15 / 60, "##0.00"))
        dRow("TWOOTime") = IIf(d20 = 0, "0.00", Format(d20 / 60, "##0.00"))
        dRow("SickTime") = IIf(dSick = 0, "0.00", Format(dSick / 60, "##0.00"))
        dRow("PTOTime") = IIf(dPTO = 0, "0.00", Format(dPTO / 60, "##0.00"))
        dRow("VacTime") = IIf(dVac = 0, "0.00", Format(dVac / 60, "##0.00"))
        dRow("NonVacTime") = IIf(dNonVac = 0, "0.00", Format(dNonVac / 60, "##0.00"))

    End Sub

    ''' <summary>
    ''' Regular minutes: each worked day (type 0) contributes its minutes up to 480, so a 600-minute
    ''' day adds 480.
    ''' </summary>
    Private Function ReturnRegHours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            ' The text of TransTypeID is compared with a number through late binding, so "0"
            ' matches 0.
            If dRow("TransTypeID").ToString = 0 Then
                If dRow("EmpID") = lEmpID Then
                    If dRow("TotalMinutes") <= 480 Then
                        dTotal = dTotal + dRow("TotalMinutes")
                    Else
                        dTotal = dTotal + 480
                    End If
                End If
            End If
        Next

        ReturnRegHours = dTotal
    End Function

    ''' <summary>
    ''' Time-and-a-half minutes: each worked day contributes what is above 480, capped at 240. For
    ''' example, 500 gives 20, 720 gives 240 through the else branch, and 721 or more gives 240.
    ''' </summary>
    Private Function Return15Hours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            If dRow("TransTypeID").ToString = 0 Then
                If dRow("EmpID") = lEmpID Then
                    If dRow("TotalMinutes") >= 481 Then
                        If dRow("TotalMinutes") >= 721 Then
                            dTotal = dTotal + 240
                        Else
                            dTotal = dTotal + (dRow("TotalMinutes") - 480)
                        End If
                    End If
                End If
            End If
        Next

        Return15Hours = dTotal

    End Function

    ''' <summary>
    ''' Double-time minutes are whatever exceeds 720 on a worked day. Together with the two caps
    ''' above, an 800-minute day splits into 480 + 240 + 80.
    ''' </summary>
    Private Function Return20Hours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            If dRow("TransTypeID").ToString = 0 Then
                If dRow("EmpID") = lEmpID Then
                    If dRow("TotalMinutes") >= 721 Then
                        dTotal = dTotal + (dRow("TotalMinutes") - 720)
                    End If
                End If
            End If
        Next

        Return20Hours = dTotal

    End Function

    ''' <summary>
    ''' Sick minutes are transaction type 1, summed without any daily cap.
    ''' </summary>
    Private Function ReturnSickHours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            If dRow("TransTypeID").ToString = 1 Then
                If dRow("EmpID") = lEmpID Then
                    dTotal = dTotal + dRow("TotalMinutes")
                End If
            End If
        Next

        ReturnSickHours = dTotal

    End Function

    ''' <summary>
    ''' PTO minutes are transaction type 2, summed without any daily cap.
    ''' </summary>
    Private Function ReturnPTOHours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            If dRow("TransTypeID").ToString = 2 Then
                If dRow("EmpID") = lEmpID Then
                    dTotal = dTotal + dRow("TotalMinutes")
                End If
            End If
        Next

        ReturnPTOHours = dTotal
    End Function

    ''' <summary>
    ''' Vacation minutes are transaction type 3, summed without any daily cap.
    ''' </summary>
    Private Function ReturnVacHours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            If dRow("TransTypeID").ToString = 3 Then
                If dRow("EmpID") = lEmpID Then
                    dTotal = dTotal + dRow("TotalMinutes")
                End If
            End If
        Next

        ReturnVacHours = dTotal

    End Function

    ''' <summary>
    ''' NonVac minutes are transaction type 4, summed without any daily cap.
    ''' </summary>
    Private Function ReturnNonVacHours(ByVal lEmpID As Long) As Double
        Dim dRow As DataRow = Nothing
        Dim nRow As Integer = 0
        Dim dTotal As Double = 0

        For nRow = 0 To dtDays.Rows.Count - 1
            dRow = dtDays.Rows(nRow)
            If dRow("TransTypeID").ToString = 4 Then
                If dRow("EmpID") = lEmpID Then
                    dTotal = dTotal + dRow("TotalMinutes")
                End If
            End If
        Next

        ReturnNonVacHours = dTotal

    End Function
End Class
