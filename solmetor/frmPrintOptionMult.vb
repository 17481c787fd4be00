''' <summary>
''' A filter form for a payroll report across all employees. The user picks a date range; ShowReport
''' splits it into pay periods, runs a stored procedure over the range and copies the result into a
''' typed table. Depending on the overtime setting, it then recomputes each employee's regular and
''' overtime hours, weekly or daily, and shows the table in a print preview. A second, separate path
''' works on the dtReportData field: FillDays must run before FillEmployees, because the
''' per-employee totals written by UpdateTotalHours are read from the day table that FillDays
''' builds.
''' </summary>
Friend Class frmPrintOptionMult
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Supplies the pay period boundaries, the AutoLunch flag that picks the procedure, and
    ''' OTOption, which picks how overtime is recomputed.
    ''' </summary>
    Private cSettings As csSystemSettings = New csSystemSettings
    ''' <summary>
    ''' One row per employee, date and transaction type, holding summed minutes. FillDays replaces
    ''' it and the Return*Hours functions read it.
    ''' </summary>
    Private dtDays As New DataTable("Days")
    ''' <summary>
    ''' Distinct EmpIDs from dtReportData. FillEmployees rebuilds it on each call.
    ''' </summary>
    Private dtEmployees As New DataTable("Employees")
    ''' <summary>
    ''' Source rows for FillDays and FillEmployees. It must have DateIn, EmpID, TransTypeID, RHours,
    ''' RMinutes and the time total columns that UpdateTotalHours writes as text.
    ''' </summary>
    Private dtReportData As New DataTable("ReportDate")
    ''' <summary>
    ''' The procedure the report runs (with "_AutoLunch" added when AutoLunch is on). frmPrintOption, the
    ''' single employee report, inherits this form, sets its own and adds its parameter in SetProcParameters.
    ''' </summary>
    Protected sProcName As String = "sp_Emp_Payroll_Process_All"
    ''' <summary>
    ''' Hook called after the select command and both date parameters are set and before the query
    ''' runs, so an override can add parameters to the same command. The base form adds none.
    ''' </summary>
    Protected Overridable Sub SetProcParameters(ByVal cReportData As EmpData.csData)
    End Sub
    Private Sub frmPrintOptionMult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The range defaults to the last seven days, ending today.
        dtFrom.Value = DateAdd(DateInterval.Day, -7, Date.Today)
        dtTo.Value = Date.Today

    End Sub
    ''' <summary>
    ''' Collects the range and pay periods, runs the query, and copies the rows into typed columns.
    ''' It optionally redistributes hours into regular, 1.5x and 2x buckets, then opens the preview.
    ''' Any query error sends the user to the time editor instead.
    ''' </summary>
    Private Sub ShowReport()
        Dim lEmpID As Integer = 0
        Dim dtEmps As New DataTable("Employees")
        Dim drDaysWorked As DataRow = Nothing
        Dim lHoursWorked As Double = 0.0
        Dim lHours As Double = 0.0
        Dim lOTHours As Double = 0.0
        Dim lOneFiveOTHours As Double
        Dim lTwoOTHours As Double = 0.0
        Dim sSelect As String = ""
        Dim iCounter As Integer = 0
        Dim dtPayPeriods As DataTable
        Dim iPeriod As Integer = 0
        Dim iCounter2 As Integer = 0
        Dim dtFillDate As New DataTable("FillDate")
        Dim cReportData As New EmpData.csData
        Dim cGlobal As New EmpGlobal.csGlobal
        Dim oldCursor As Cursor = Me.Cursor
        Dim drNewRow As DataRow = Nothing
        Dim drEmp As DataRow = Nothing
        Dim CalculateTime As New csCalcTime
        Dim sDateFrom As String
        Dim sDateTo As String

        Dim tmpDateFrom As Date
        Dim tmpDateTo As Date

        ' The range is widened from one second after midnight on the From day to one second before
        ' midnight on the To day. Each date's midnight text is replaced in both 12-hour and
        ' 24-hour forms, so either culture's ToString output is caught.
        sDateFrom = dtFrom.DateTime.Date.ToString
        sDateTo = dtTo.DateTime.Date.ToString

        sDateFrom = sDateFrom.Replace("12:00:00 AM", "12:00:01 AM")
        sDateTo = sDateTo.Replace("12:00:00 AM", "11:59:59 PM")

        sDateFrom = sDateFrom.Replace("00:00:00", "12:00:01 AM")
        sDateTo = sDateTo.Replace("00:00:00", "11:59:59 PM")

        ' The report query uses the shared connection from the global object.
        cReportData.ConnVistaDB = cGlobal.Conn

        'Create the Pay Periods table
        dtPayPeriods = New DataTable("PayPeriods")
        With dtPayPeriods
            .Columns.Add("PeriodID")
            .Columns.Add("PeriodFrom")
            .Columns.Add("PeriodTo")
        End With
        'Create the Employees table
        dtEmps = New DataTable("Employees")
        With dtEmps
            .Columns.Add("EmpID")
        End With


        ' The first period starts at the chosen From date and ends at the settings' period end.
        ' Each later period starts at the period beginning after the previous end, and an end past
        ' the To date is cut back to it. For example, a range that begins mid-period and ends
        ' inside the period after next gives three rows: a partial first period, a full second one
        ' and a third that stops at To.
        iPeriod = 1
        tmpDateFrom = dtFrom.Value
        tmpDateTo = cSettings.ReturnEndPeriod(tmpDateFrom)

        'Set the periods into the pay periods table

        Do While iPeriod <> -1
            drNewRow = dtPayPeriods.NewRow
            drNewRow("PeriodID") = iPeriod.ToString
            drNewRow("PeriodFrom") = tmpDateFrom
            drNewRow("PeriodTo") = tmpDateTo
            dtPayPeriods.Rows.Add(drNewRow)
            ' The loop ends once a period end reaches the To date. iPeriod = -1 is the exit
            ' signal.
            If tmpDateTo >= dtTo.Value Then
                iPeriod = -1
            Else
                tmpDateFrom = cSettings.ReturnBeginPeriod(DateAdd(DateInterval.Day, 1, tmpDateTo))
                tmpDateTo = cSettings.ReturnEndPeriod(DateAdd(DateInterval.Day, 1, tmpDateTo))
                iPeriod += 1
                If tmpDateTo > dtTo.Value Then
                    tmpDateTo = dtTo.Value
                End If
            End If
        Loop

        ' When AutoLunch is on, the same procedure name with the "_AutoLunch" suffix is called.
        ' The parameters are identical either way.
        If cSettings.AutoLunch = 0 Then
            cReportData.SetSelectCommand(sProcName)
            cReportData.SetParameterDateTime("@BeginDate", Convert.ToDateTime(sDateFrom))
            cReportData.SetParameterDateTime("@EndDate", Convert.ToDateTime(sDateTo))

        Else
            cReportData.SetSelectCommand(sProcName & "_AutoLunch")
            cReportData.SetParameterDateTime("@BeginDate", Convert.ToDateTime(sDateFrom))
            cReportData.SetParameterDateTime("@EndDate", Convert.ToDateTime(sDateTo))

        End If
        ' The hook must run after SetSelectCommand, because the parameters belong to the command
        ' set there.
        SetProcParameters(cReportData)

        cReportData.ExecuteSelectSQL()

        ' A non-empty ErrorReturn means the query failed. No report is built, and frmEditTimes
        ' opens modally so the entries can be corrected, then it is disposed.
        If cReportData.ErrorReturn <> "" Then
            MessageBox.Show("PRIREVEL Time Clock is unable to process your payroll report for the period selected. This is normally due to an invalid time entry, please review all your employee time entries and verify they are valid. Specifically this is normally due to a NEGETIVE time entry.", "Unable to process payroll", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim EditTime As New frmEditTimes
            EditTime.ShowDialog()
            EditTime.Dispose()

        Else
            'Switch tables - Created a clean table field verse a predefined table

            If cReportData.DataOut.Rows.Count >= 1 Then
                ' Columns are created by name from the result and then retyped. Retyping works
                ' only because the table has no rows yet. Every name used below must exist in the
                ' result, or Item and the row assignments throw.
                For iCounter = 0 To cReportData.DataOut.Columns.Count - 1
                    dtFillDate.Columns.Add(cReportData.DataOut.Columns(iCounter).ColumnName.ToString)
                Next

                'Set Column Data Types
                dtFillDate.Columns.Item("DateIn").DataType = Type.GetType("System.DateTime")
                dtFillDate.Columns.Item("DateOut").DataType = Type.GetType("System.DateTime")
                dtFillDate.Columns.Item("TimeIn").DataType = Type.GetType("System.DateTime")
                dtFillDate.Columns.Item("RTimeIn").DataType = Type.GetType("System.DateTime")
                dtFillDate.Columns.Item("TimeOut").DataType = Type.GetType("System.DateTime")
                dtFillDate.Columns.Item("RTimeOut").DataType = Type.GetType("System.DateTime")
                dtFillDate.Columns.Item("RegRate").DataType = Type.GetType("System.Decimal")
                dtFillDate.Columns.Item("OTRate").DataType = Type.GetType("System.Decimal")
                dtFillDate.Columns.Item("RegTime").DataType = Type.GetType("System.Double")
                dtFillDate.Columns.Item("OneFiveOTTime").DataType = Type.GetType("System.Double")
                dtFillDate.Columns.Item("TWOOTime").DataType = Type.GetType("System.Double")

                ' Each result row is copied field by field. The time columns have ":000" removed
                ' before parsing, and DateIn and DateOut are converted with the invariant culture.
                For iCounter = 0 To cReportData.DataOut.Rows.Count - 1
                    drNewRow = cReportData.DataOut.Rows(iCounter)
                    drEmp = dtFillDate.NewRow

                    drEmp("EmpID") = drNewRow("EmpID")
                    drEmp("TransTypeID") = drNewRow("TransTypeID")
                    drEmp("LastName") = drNewRow("LastName")
                    drEmp("FirstName") = drNewRow("FirstName")
                    drEmp("Display") = drNewRow("Display")
                    drEmp("DateIn") = Convert.ToDateTime(drNewRow("DateIn"), System.Globalization.CultureInfo.InvariantCulture)
                    drEmp("TimeIn") = Convert.ToDateTime(drNewRow("TimeIn").ToString.Replace(":000", ""))

                    drEmp("RTimeIn") = Convert.ToDateTime(drNewRow("RTimeIn").ToString.Replace(":000", ""))
                    drEmp("DateOut") = Convert.ToDateTime(drNewRow("DateOut"), System.Globalization.CultureInfo.InvariantCulture)
                    drEmp("TimeOut") = Convert.ToDateTime(drNewRow("TimeOut").ToString.Replace(":000", ""))
                    drEmp("RTimeOut") = Convert.ToDateTime(drNewRow("RTimeOut").ToString.Replace(":000", ""))
                    drEmp("MinuteIn") = drNewRow("MinuteIn")
                    drEmp("MinuteOut") = drNewRow("MinuteOut")
                    drEmp("NHours") = drNewRow("NHours")
                    drEmp("NMinutes") = drNewRow("NMinutes")
                    drEmp("NTotalMinutes") = drNewRow("NTotalMinutes")
                    drEmp("RHours") = drNewRow("RHours")
                    drEmp("RMinutes") = drNewRow("RMinutes")
                    drEmp("RTotalMinutes") = drNewRow("RTotalMinutes")
                    drEmp("RegTime") = drNewRow("RegTime")
                    drEmp("OneFiveOTTime") = drNewRow("OneFiveOTTime")
                    drEmp("TWOOTime") = drNewRow("TWOOTime")
                    drEmp("PTOTime") = drNewRow("PTOTime")
                    drEmp("SickTime") = drNewRow("SickTime")
                    drEmp("VacTime") = drNewRow("VacTime")
                    drEmp("NonVacTime") = drNewRow("NonVacTime")
                    drEmp("Rounding") = drNewRow("Rounding")
                    drEmp("OTSettings") = drNewRow("OTSettings")
                    ' FromDate and ToDate carry the widened range strings, not values from the
                    ' result.
                    drEmp("FromDate") = sDateFrom
                    drEmp("ToDate") = sDateTo
                    drEmp("DateRun") = drNewRow("DateRun")
                    drEmp("RegRate") = drNewRow("RegRate")
                    drEmp("OTRate") = drNewRow("OTRate")
                    dtFillDate.Rows.Add(drEmp)

                Next

            End If

            ' With OTOption 0 the procedure's RegTime, OneFiveOTTime and TWOOTime are kept. Option
            ' 1 recomputes weekly overtime per pay period, and any higher value recomputes daily
            ' overtime.
            If cSettings.OTOption >= 1 Then

                ' The three buckets are cleared first. The daily branch reads RegTime = 0 as "not
                ' yet counted", and both branches overwrite the buckets with fresh totals.
                For iCounter = 0 To dtFillDate.Rows.Count - 1
                    drNewRow = dtFillDate.Rows(iCounter)
                    drNewRow("RegTime") = 0
                    drNewRow("OneFiveOTTime") = 0
                    drNewRow("TWOOTime") = 0
                Next

                ' An EmpID is added whenever it differs from the previous row's. Only consecutive
                ' repeats are merged, so the rows need to arrive grouped by employee to yield one
                ' entry each.
                For iCounter = 0 To dtFillDate.Rows.Count - 1
                    drNewRow = dtFillDate.Rows(iCounter)
                    If drNewRow("EmpID").ToString <> lEmpID.ToString Then
                        lEmpID = drNewRow("EmpID")
                        drEmp = dtEmps.NewRow
                        drEmp("EmpID") = drNewRow("EmpID")
                        dtEmps.Rows.Add(drEmp)
                    End If
                Next

                ' Weekly rule: within each pay period, worked time above 40 hours is 1.5x and the
                ' rest is regular. This branch never adds 2x time.
                If cSettings.OTOption = 1 Then

                    For Each drEmp In dtEmps.Rows
                        lHours = 0
                        lOneFiveOTHours = 0
                        lTwoOTHours = 0

                        For Each drNewRow In dtPayPeriods.Rows
                            ' A worked row (TransTypeID 0) counts in the period of its DateIn,
                            ' so a shift that ends in the next period is counted once.
                            sSelect = "EmpID = '" & drEmp("EmpID") & "' and TransTypeID = '0' and DateIn >= '" & drNewRow("PeriodFrom").ToString & "' and DateIn <= '" & drNewRow("PeriodTo").ToString & "'"
                            Dim drDays As DataRow() = dtFillDate.Select(sSelect)
                            For iCounter = 0 To drDays.Length - 1
                                drNewRow = drDays(iCounter)
                                ' RTotalMinutes of each worked row in the period are summed, then
                                ' converted to hours.
                                lHoursWorked = lHoursWorked + CDbl(drNewRow("RTotalMinutes"))
                            Next iCounter

                            lHoursWorked = lHoursWorked / 60


                            ' For example, 2,820 minutes is 47 hours, which adds 40 regular hours
                            ' and 7 hours at 1.5x. 2,100 minutes is 35 hours, all regular.
                            If lHoursWorked >= 40 Then
                                lOTHours = (lHoursWorked - 40)
                                lHours = lHours + 40
                                lOneFiveOTHours = lOneFiveOTHours + lOTHours
                            Else
                                lHours = lHours + (lHoursWorked)
                            End If
                            ' Both accumulators are reset so that each period is judged on its
                            ' own.
                            lOTHours = 0
                            lHoursWorked = 0
                        Next
                        ' The totals cover every period in the range, and the same figures are
                        ' written onto each of the employee's rows.
                        sSelect = "EmpID = '" & drEmp("EmpID") & "'"
                        Dim dRows As DataRow() = dtFillDate.Select(sSelect)
                        For iCounter = 0 To dRows.Length - 1
                            drNewRow = dRows(iCounter)
                            drNewRow("RegTime") = Format((lHours), "##.#0")
                            drNewRow("OneFiveOTTime") = Format((lOneFiveOTHours), "##.#0")
                            drNewRow("TWOOTime") = Format((lTwoOTHours), "##.#0")
                        Next

                    Next
                Else

                    ' Daily rule: per worked day, the first 8 hours are regular, the next 4 are
                    ' 1.5x, and anything beyond is 2x.
                    For Each drEmp In dtEmps.Rows
                        lHours = 0
                        lOneFiveOTHours = 0
                        lTwoOTHours = 0
                        sSelect = "EmpID = '" & drEmp("EmpID") & "'"
                        Dim drDays As DataRow() = dtFillDate.Select(sSelect)
                        For iCounter = 0 To drDays.Length - 1
                            drNewRow = drDays(iCounter)
                            ' All of the employee's worked rows (TransTypeID 0) with this DateIn
                            ' are summed together, so several punches on one day are judged
                            ' against the 8-hour limit as one day. The day is counted once, on
                            ' the first of its rows.
                            sSelect = "EmpID = '" & drEmp("EmpID") & "' and TransTypeID = '0' and DateIn = '" & drNewRow("DateIn").ToString & "'"
                            Dim drDaysWorked2 As DataRow() = dtFillDate.Select(sSelect)
                            For iCounter2 = 0 To drDaysWorked2.Length - 1
                                drDaysWorked = drDaysWorked2(iCounter2)
                                ' RegTime is 0 after the reset, so writing 10 marks the row as
                                ' counted. Later rows from the same day, including rows of other
                                ' transaction types that share its DateIn, then add nothing. The
                                ' final totals overwrite the marker.
                                If drDaysWorked("RegTime") = 0 Then
                                    lHoursWorked = lHoursWorked + drDaysWorked("RTotalMinutes")
                                    drDaysWorked("RegTime") = 10
                                End If

                            Next iCounter2


                            ' The test is against minutes. For example, 780 minutes gives 8
                            ' regular hours. The remaining 300 is at least 240, so 4 hours go to
                            ' 1.5x and the last 60 minutes give 1 hour at 2x. 600 minutes gives 8
                            ' regular hours and 2 hours at 1.5x.
                            If lHoursWorked >= 481 Then
                                lHours = lHours + 8
                                lHoursWorked = lHoursWorked - 480

                                If lHoursWorked >= 240 Then
                                    lOneFiveOTHours = (lOneFiveOTHours + 4)
                                    lHoursWorked = lHoursWorked - 240
                                    lTwoOTHours = lTwoOTHours + (lHoursWorked / 60)
                                Else
                                    lOneFiveOTHours = (lOneFiveOTHours + (lHoursWorked / 60))
                                End If

                            Else
                                ' Days of 480 minutes or less, including exactly 8 hours, are
                                ' entirely regular.
                                lHours = lHours + (lHoursWorked / 60)

                            End If
                            lOTHours = 0
                            lHoursWorked = 0
                        Next
                        ' Each of the employee's rows gets the totals for the whole range,
                        ' replacing the counted markers.
                        sSelect = "EmpID = '" & drEmp("EmpID") & "'"
                        Dim dRows As DataRow() = dtFillDate.Select(sSelect)
                        For iCounter = 0 To dRows.Length - 1
                            drNewRow = dRows(iCounter)
                            drNewRow("RegTime") = Format((lHours), "##.#0")
                            drNewRow("OneFiveOTTime") = Format((lOneFiveOTHours), "##.#0")
                            drNewRow("TWOOTime") = Format((lTwoOTHours), "##.#0")
                        Next

                    Next
                End If
            End If
            ' The preview is shown modeless with the "Details" layout. A load failure is reported
            ' as the full exception text.
            Try
                Dim dn As New frmPrintPreview
                dn.LoadReport(dtFillDate, "Details")
                dn.Show()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                Me.Cursor = oldCursor
            End Try
        End If


    End Sub
    ''' <summary>
    ''' This button runs the report rather than adding a punch.
    ''' </summary>
    Private Sub cmdAddPunch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddPunch.Click
        ShowReport()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Builds the distinct employee list from dtReportData, then writes each employee's category
    ''' totals back onto their rows. dtDays must already be filled by FillDays, because every total
    ''' is read from it.
    ''' </summary>
    Private Sub FillEmployees()

        dtEmployees = New DataTable("Days")
        dtEmployees.Columns.Add("EmpID")

        Dim bFound As Boolean
        Dim iCounter As Integer
        Dim drRow As DataRow
        Dim iCounter2 As Integer
        Dim drRow2 As DataRow
        For iCounter = 0 To dtReportData.Rows.Count - 1
            drRow = dtReportData.Rows(iCounter)
            bFound = False
            ' Each report row is checked against every EmpID collected so far, so duplicates
            ' anywhere in the table are merged, not just consecutive ones.
            For iCounter2 = 0 To dtEmployees.Rows.Count - 1
                drRow2 = dtEmployees.Rows(iCounter2)
                If drRow2("EmpID") = drRow("EmpID") Then
                    bFound = True
                End If
            Next

            If Not bFound Then
                dtEmployees.Rows.Add(drRow("EmpID"))
            End If
        Next

        For iCounter2 = 0 To dtEmployees.Rows.Count - 1
            drRow2 = dtEmployees.Rows(iCounter2)
            UpdateTotalHours(drRow2("EmpID"))
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds dtDays with one row per DateIn, EmpID and TransTypeID, then sums each group's time
    ''' into TotalMinutes.
    ''' </summary>
    Private Sub FillDays()

        Dim dHours As Double = 0
        Dim bFound As Boolean
        Dim iCounter As Integer
        Dim drRow As DataRow
        Dim iCounter2 As Integer
        Dim drRow2 As DataRow

        dtDays = New DataTable("Days")
        dtDays.Columns.Add("TransDate")
        dtDays.Columns.Add("TotalMinutes")
        dtDays.Columns.Add("EmpID")
        dtDays.Columns.Add("TransTypeID")

        ' First pass: a key is added with a zero total only if no existing row has the same date,
        ' employee and type.
        For iCounter = 0 To dtReportData.Rows.Count - 1
            drRow = dtReportData.Rows(iCounter)
            bFound = False
            For iCounter2 = 0 To dtDays.Rows.Count - 1
                drRow2 = dtDays.Rows(iCounter2)
                If drRow2("TransDate") = drRow("DateIn") Then
                    If drRow2("EmpID") = drRow("EmpID") And drRow2("TransTypeID") = drRow("TransTypeID") Then
                        bFound = True
                    End If
                End If
            Next

            If Not bFound Then
                dtDays.Rows.Add(drRow("DateIn"), 0, drRow("EmpID"), drRow("TransTypeID"))
            End If
        Next

        ' Second pass: each day row adds RHours*60 + RMinutes from every matching report row. For
        ' example, 4h10 and 3h30 worked on one day give 250 + 210 = 460 minutes.
        For iCounter2 = 0 To dtDays.Rows.Count - 1
            drRow2 = dtDays.Rows(iCounter2)

            For iCounter = 0 To dtReportData.Rows.Count - 1
                drRow = dtReportData.Rows(iCounter)
                If drRow("DateIn") = drRow2("TransDate") And drRow("EmpID") = drRow2("EmpID") Then
                    If drRow("TransTypeID") = drRow2("TransTypeID") Then
                        drRow2("TotalMinutes") = drRow2("TotalMinutes") + (drRow("RHours") * 60) + drRow("RMinutes")
                    End If
                End If
            Next

        Next


    End Sub
    ''' <summary>
    ''' The Return* functions return minutes. Each is divided by 60 and formatted as text with "
    ''' Hrs", then written onto every dtReportData row of this employee. For example, 510 minutes
    ''' shows as 8.5 Hrs.
    ''' </summary>
    Private Sub UpdateTotalHours(ByVal lEmpID As Long)
        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing

        Dim iCounter2 As Integer = 0
        Dim drRow2 As DataRow = Nothing
        Dim db20Hour As Double = 0
        Dim dbRegHourMinutes As Double = 0
        Dim db15hourminutes As Double = 0
        Dim db20hourMinutes As Double = 0
        Dim dbSickhourMInutes As Double = 0
        Dim dbPTOhourMinutes As Double = 0
        Dim dbVachourMInutes As Double = 0
        Dim dbNonVachourMInutes As Double = 0

        dbRegHourMinutes = ReturnRegHours(lEmpID)
        db15hourminutes = Return15Hours(lEmpID)
        db20hourMinutes = Return20Hours(lEmpID)
        dbSickhourMInutes = ReturnSickHours(lEmpID)
        dbPTOhourMinutes = ReturnPTOHours(lEmpID)
        dbVachourMInutes = ReturnVacHours(lEmpID)
        dbNonVachourMInutes = ReturnNonVacHours(lEmpID)


        For iCounter = 0 To dtReportData.Rows.Count - 1
            drRow = dtReportData.Rows(iCounter)
            If drRow("EmpID") = lEmpID Then

                drRow("RegTime") = Format((dbRegHourMinutes / 60), "###.##") + " Hrs"
                drRow("OneFiveOTTime") = Format((db15hourminutes / 60), "###.##") + " Hrs"
                drRow("TWOOTime") = Format((db20hourMinutes / 60), "###.##") + " Hrs"
                drRow("SickTime") = Format((dbSickhourMInutes / 60), "###.##") + " Hrs"
                drRow("PTOTime") = Format((dbPTOhourMinutes / 60), "###.##") + " Hrs"
                drRow("VacTime") = Format((dbVachourMInutes / 60), "###.##") + " Hrs"
                drRow("NonVacTime") = Format((dbNonVachourMInutes / 60), "###.##") + " Hrs"

            End If
        Next
    End Sub
    ''' <summary>
    ''' Sums worked minutes (type 0) per day, capped at 480, so a 600-minute day adds 480.
    ''' </summary>
    Private Function ReturnRegHours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0

        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 0 Then
                If drRow("EmpID") = lEmpID Then
                    If drRow("TotalMinutes") <= 480 Then
                        dHours = dHours + drRow("TotalMinutes")
                    Else
                        dHours = dHours + 480
                    End If
                End If
            End If
        Next

        Return dHours

    End Function
    ''' <summary>
    ''' Adds each worked day's minutes between 480 and 720, at most 240. A 600-minute day adds 120,
    ''' a 780-minute day adds 240, and a day of 480 minutes or less adds nothing.
    ''' </summary>
    Private Function Return15Hours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0
        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 0 Then
                If drRow("EmpID") = lEmpID Then
                    If drRow("TotalMinutes") >= 481 Then
                        If drRow("TotalMinutes") >= 721 Then

                            dHours = dHours + 240
                        Else
                            dHours = dHours + (drRow("TotalMinutes") - 480)


                        End If

                    End If
                End If
            End If
        Next
        Return dHours
    End Function
    ''' <summary>
    ''' Adds each worked day's minutes above 720. A 780-minute day adds 60, and a day of exactly 720
    ''' minutes adds nothing.
    ''' </summary>
    Private Function Return20Hours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0
        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 0 Then
                If drRow("EmpID") = lEmpID Then
                    If drRow("TotalMinutes") >= 721 Then

                        dHours = dHours + (drRow("TotalMinutes") - 720)
                    End If
                End If
            End If
        Next
        Return dHours
    End Function
    ''' <summary>
    ''' Sums every day total of transaction type 1 for the employee, with no daily cap.
    ''' </summary>
    Private Function ReturnSickHours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0

        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 1 Then
                If drRow("EmpID") = lEmpID Then
                    dHours = dHours + drRow("TotalMinutes")
                End If
            End If
        Next
        Return dHours

    End Function
    ''' <summary>
    ''' Same sum for transaction type 2.
    ''' </summary>
    Private Function ReturnPTOHours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0

        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 2 Then
                If drRow("EmpID") = lEmpID Then
                    dHours = dHours + drRow("TotalMinutes")
                End If
            End If
        Next
        Return dHours

    End Function
    ''' <summary>
    ''' Same sum for transaction type 3.
    ''' </summary>
    Private Function ReturnVacHours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0

        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 3 Then
                If drRow("EmpID") = lEmpID Then
                    dHours = dHours + drRow("TotalMinutes")
                End If
            End If
        Next
        Return dHours

    End Function
    ''' <summary>
    ''' Same sum for transaction type 4.
    ''' </summary>
    Private Function ReturnNonVacHours(ByVal lEmpID As Long) As Double
        Dim dHours As Double = 0

        Dim iCounter As Integer = 0
        Dim drRow As DataRow = Nothing
        For iCounter = 0 To dtDays.Rows.Count - 1
            drRow = dtDays.Rows(iCounter)
            If drRow("TransTypeID") = 4 Then
                If drRow("EmpID") = lEmpID Then
                    dHours = dHours + drRow("TotalMinutes")
                End If
            End If
        Next
        Return dHours

    End Function
End Class
