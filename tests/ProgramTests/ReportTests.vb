Imports System.Text.RegularExpressions

''' <summary>
''' The report jobs: the Reports group of frmMainNew once administration is activated, run on a small
''' set of punches whose figures were checked by hand, read from the preview's text (spaces squashed).
''' </summary>
<Collection("Program")>
Public Class ReportTests

    Private Shared Report As String

    Public Sub New()
        FreshData()
        Report = Nothing
    End Sub

    ''' <summary>
    ''' The company on 15-minute rounding, weeks from Monday, auto-lunch of 30 minutes after 6 hours (off), the given overtime option; Smith (rates
    ''' 15 / 22.5) and Doe (20 / 30) with punches from 12/08/2026 to 12/15/2026, one before and one open.
    ''' </summary>
    Private Shared Sub Punches(ByVal otOption As Integer)
        Call New solmetor.csSystemSettings().UpdateCompany("Update tblEmpCompanies Set PRounding = 6, WkBeginDay = 'Monday', AutoAfterHours = 6, AutoDeductMin = 30, OTOption = " & otOption)
        For Each emp As String In {"John Smith 15 22.5|08 08:07:10|08 16:52:40|0|09 08:00|09 18:30|0|10 08:00|10 12:00|1|10 12:30|10 20:45|0|11 07:00|11 20:00|0|12 22:00|13 06:00|0|13 22:00|14 06:00|0|14 08:00|14 17:00|0|15 08:00|15 10:00|2",
                                   "Jane Doe 20 30|08 09:00|08 17:00|3|09 09:00|09 19:00|0|14 09:00|14 13:00|4|01 09:00|01 17:00|0|15 09:00||0"}
            Dim f() As String = emp.Split("|"c)
            Dim n() As String = f(0).Split(" "c)
            Dim e As New Employee.csEmployee With {.Firstname = n(0), .Lastname = n(1), .EmailAddr = n(1), .RegRate = CDec(n(2)), .OTRate = CDec(n(3)), .Active = True}
            e.InsertEmpEmployees()
            For i As Integer = 1 To f.Length - 1 Step 3
                Dim t As New EmpTimeClock.csEmpTimeClock With {.EmpID = e.EmpID, .Clockin = CDate("2026-12-" & f(i)), .TransTypeID = CLng(f(i + 2))}
                If f(i + 1) = "" Then
                    t.InsertEmpTimeClockClockIn()
                Else
                    t.ClockOut = CDate("2026-12-" & f(i + 1))
                    t.InsertEmpTimeClock()
                End If
                Assert.Equal("", t.ErrorReturn)
            Next
        Next
    End Sub

    ''' <summary>Sets the report form's range, clicks Run Report and gives the text of the preview it opened (Nothing if none).</summary>
    Private Shared Function Run(ByVal f As Form, Optional ByVal dateFrom As Date = #12/8/2026#, Optional ByVal dateTo As Date = #12/15/2026#) As String
        Dim own As Boolean = Not f.Visible
        If own Then f.Show()
        Pump()
        Ctl(Of DateTimePicker)(f, "dtFrom").Value = dateFrom
        Ctl(Of DateTimePicker)(f, "dtTo").Value = dateTo
        Ctl(Of Button)(f, "cmdAddPunch").PerformClick()
        Pump()
        Dim previews As List(Of solmetor.frmPrintPreview) = Application.OpenForms.OfType(Of solmetor.frmPrintPreview)().ToList()
        Dim report As String = If(previews.Count = 0, Nothing, Regex.Replace(previews(0).txtReport.Text, "\s+", " "))
        previews.ForEach(Sub(p) p.Dispose())
        If own Then f.Dispose()
        Return report
    End Function

    ''' <summary>
    ''' Runs a report from the main window as a user does: Reports hidden until administration is
    ''' activated, then the ribbon item's dialog (T) with its employee chosen, if any, and Run Report.
    ''' </summary>
    Private Shared Sub FromRibbon(Of T As Form)(ByVal item As Func(Of solmetor.frmMainNew, DevExpress.XtraBars.BarItem), Optional ByVal employee As String = Nothing)
        Dim main As solmetor.frmMainNew = Started()
        Assert.False(main.rpgReports.Visible)
        Ribbon(main.cmdAdmin)
        Assert.True(main.rpgReports.Visible)
        OnForm(Of T)(Sub(f)
                         If employee IsNot Nothing Then DirectCast(CObj(f), solmetor.frmPrintOption).cboEmployee.Text = employee
                         Report = Run(f)
                     End Sub)
        Ribbon(item(main))
        main.Dispose()
        Assert.NotNull(Report)
    End Sub

    <Fact>
    Public Sub SingleEmployee()
        Ui(Sub()
               Punches(1)
               FromRibbon(Of solmetor.frmPrintOption)(Function(m) m.cmdSingleEmployee, "Smith, John")
               Assert.DoesNotContain("Doe", Report)
               ' Worked time only, each punch in the week it starts in: 48.75 + 8 hours, then 9.
               Assert.Contains(" Smith, John Reg Time 49 PTO Time 2 Non-Vac Time 0 OT 1.5x 16.75 Sick Time 4 OT 2.0x 0 Vac Time 0 ", Report)
               ' Punch times as clocked; hours and minutes after 15-minute rounding (08:00 - 17:00).
               Assert.Contains(" 12/8/2026 8:07 AM 12/8/2026 4:52 PM 9 0 12/9/2026 8:00 AM 12/9/2026 6:30 PM 10 30 ", Report)
               Assert.Contains(" 12/12/2026 10:00 PM 12/13/2026 6:00 AM 8 0 12/13/2026 10:00 PM 12/14/2026 6:00 AM 8 0 ", Report)
           End Sub)
    End Sub

    <Fact>
    Public Sub MultiEmployee()
        Ui(Sub()
               Punches(2)
               FromRibbon(Of solmetor.frmPrintOptionMult)(Function(m) m.cmdMultiEmployee)
               ' Grouped by name, each with its worked time split by the day (8 hours regular, then 1.5x up to 12, then 2x).
               Assert.Matches(" Doe, Jane Reg Time 8 PTO Time 0 Non-Vac Time 4 OT 1.5x 2 Sick Time 0 OT 2.0x 0 Vac Time 8 [^-]* -+ Smith, John Reg Time 56 PTO Time 2 Non-Vac Time 0 OT 1.5x 8.75 Sick Time 4 OT 2.0x 1 Vac Time 0 ", Report)
               ' Doe's punch before the range and her open punch are left out.
               Assert.Contains(" PunchType 12/8/2026 9:00 AM 12/8/2026 5:00 PM 8 0 12/9/2026 9:00 AM 12/9/2026 7:00 PM 10 0 12/14/2026 9:00 AM 12/14/2026 1:00 PM 4 0 --", Report)
               Assert.Contains("OT Settings OT Caclulated at 1.5x for over 8 Hours a a day and 2.0x over 12 hours a day", Report)
           End Sub)
    End Sub

    <Fact>
    Public Sub PayrollTotals()
        Ui(Sub()
               Punches(1)
               FromRibbon(Of solmetor.frmPrintPayrollSum)(Function(m) m.cmdPayrollTotals)
               Assert.Contains(" Employee Reg Pay 1.5x Pay 2x Pay PTOTime SickTime Vac Time Non Vac ", Report)
               Assert.Contains(" Doe, Jane 10 0 0 0 0 8 4 Reg Time OT Time 1.5 OT Time 2.0 Total Hours 10 0 0 Pay Rate $20.00 $30.00 $40.00 ", Report)
               Assert.Contains(" Employee Earnings $200.00 $0.00 $0.00 $200.00 ", Report)
               Assert.Contains(" Smith, John 49 16.75 0 2 4 0 0 ", Report)
               Assert.Contains(" Employee Earnings $735.00 $376.88 $0.00 $1,111.88 ", Report)
           End Sub)
    End Sub

    <Fact>
    Public Sub PayrollTotalsByTheDay()
        Ui(Sub()
               Punches(2)
               Dim report As String = Run(New solmetor.frmPrintPayrollSum())
               Assert.Contains(" Doe, Jane 8 2 0 ", report)
               Assert.Contains(" Employee Earnings $160.00 $60.00 $0.00 $220.00 ", report)
               Assert.Contains(" Smith, John 56 8.75 1 ", report)
               Assert.Contains(" Employee Earnings $840.00 $196.88 $30.00 $1,066.88 ", report)
           End Sub)
    End Sub

    <Fact>
    Public Sub NoOvertimeAutoLunchAndRounding()
        Ui(Sub()
               Punches(0)
               Dim report As String = Run(New solmetor.frmPrintOptionMult())
               Assert.Contains(" Doe, Jane Reg Time 10 PTO Time 0 Non-Vac Time 4 OT 1.5x 0 ", report)
               Assert.Contains(" Smith, John Reg Time 65.75 PTO Time 2 Non-Vac Time 0 OT 1.5x 0 ", report)
               ' Work punches over 6 hours lose 30 minutes: Doe's one, seven of Smith's.
               Call New solmetor.csSystemSettings().UpdateCompany("Update tblEmpCompanies Set AutoLunch = 1")
               report = Run(New solmetor.frmPrintOptionMult())
               Assert.Contains(" Doe, Jane Reg Time 9.5 ", report)
               Assert.Contains(" Smith, John Reg Time 62.25 ", report)
               Assert.Contains(" 12/8/2026 8:07 AM 12/8/2026 4:52 PM 8 30 ", report)
               ' No rounding: 08:07:10 - 16:52:40 counts from 08:07 to 16:53.
               Call New solmetor.csSystemSettings().UpdateCompany("Update tblEmpCompanies Set AutoLunch = 0, PRounding = 0")
               report = Run(New solmetor.frmPrintOptionMult())
               Assert.Contains(" 12/8/2026 8:07 AM 12/8/2026 4:52 PM 8 46 ", report)
               Assert.Contains(" Rounding No Rounding ", report)
           End Sub)
    End Sub

    <Fact>
    Public Sub FailedCallAndEmptyRange()
        Ui(Sub()
               Punches(1)
               ' A range with no punches opens an empty preview.
               For Each f As Form In {New solmetor.frmPrintOptionMult(), New solmetor.frmPrintPayrollSum()}
                   Dim report As String = Run(f, #12/16/2026#, #12/22/2026#)
                   Assert.Contains(" OT Settings ", report)
                   Assert.DoesNotContain("Smith", report)
               Next
               ' A negative punch makes the procedure fail: its message, then the time editor, no preview.
               Dim t As New EmpTimeClock.csEmpTimeClock With {.EmpID = CLng(Scalar("Select EmpID From tblEmpEmployees Where Lastname = 'Doe'")), .Clockin = #12/11/2026 5:00:00 PM#, .ClockOut = #12/11/2026 9:00:00 AM#}
               t.InsertEmpTimeClock()
               For Each f As Form In {New solmetor.frmPrintOptionMult(), New solmetor.frmPrintPayrollSum()}
                   Seen.Clear()
                   Answer(DialogResult.OK)
                   Answer(Sub(d) d.Close())
                   Assert.Null(Run(f))
                   Assert.StartsWith("PRIREVEL Time Clock is unable to process your payroll report", Seen(0))
                   Assert.Equal("Edit Employee Time", Seen(1))
               Next
           End Sub)
    End Sub
End Class
