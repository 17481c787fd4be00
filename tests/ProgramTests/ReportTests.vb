''' <summary>
''' The report jobs: the Reports group of frmMainNew once administration is activated, run on a small
''' set of punches whose figures were checked by hand, read from the preview's text.
''' </summary>
<Collection("Program")>
Public Class ReportTests

    Private Shared Failure As Exception

    Public Sub New()
        FreshData()
        Failure = Nothing
    End Sub

    ''' <summary>
    ''' The company on 15-minute rounding, weeks from Monday, the given overtime option; Smith (15 / 22.5)
    ''' and Doe (20 / 30) with punches from 12/08/2026 to 12/15/2026, one before it and one open.
    ''' </summary>
    Private Shared Sub Punches(ByVal otOption As Integer, Optional ByVal autoLunch As Integer = 0)
        Call New solmetor.csSystemSettings().UpdateCompany("Update tblEmpCompanies Set PRounding = 6, WkBeginDay = 'Monday', AutoAfterHours = 6, AutoDeductMin = 30, OTOption = " & otOption & ", AutoLunch = " & autoLunch)
        For Each emp As String In {"John Smith 15 22.5|08 08:07:10|08 16:52:40|0|09 08:00|09 18:30|0|10 08:00|10 12:00|1|10 12:30|10 20:45|0|11 07:00|11 20:00|0|12 22:00|13 06:00|0|14 08:00|14 17:00|0|15 08:00|15 10:00|2",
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

    ''' <summary>Sets the form's range to 12/08/2026 - 12/15/2026, clicks Run Report and gives the text of the preview it opened (Nothing if none).</summary>
    Private Shared Function Run(ByVal f As Form, Optional ByVal dateFrom As Date = #12/8/2026#, Optional ByVal dateTo As Date = #12/15/2026#) As String
        If Not f.Visible Then f.Show()
        Pump()
        Ctl(Of DateTimePicker)(f, "dtFrom").Value = dateFrom
        Ctl(Of DateTimePicker)(f, "dtTo").Value = dateTo
        Ctl(Of Button)(f, "cmdAddPunch").PerformClick()
        Pump()
        Dim previews As List(Of solmetor.frmPrintPreview) = Application.OpenForms.OfType(Of solmetor.frmPrintPreview)().ToList()
        Dim text As String = If(previews.Count = 0, Nothing, previews(0).txtReport.Text)
        previews.ForEach(Sub(p) p.Dispose())
        Return text
    End Function

    <Fact>
    Public Sub Explore()
        Ui(Sub()
               Punches(1)
               IO.File.WriteAllText("/tmp/rep5out/emptymult.txt", If(Run(New solmetor.frmPrintOptionMult(), #12/8/2026#, #12/6/2026#), "NOTHING"))
               IO.File.WriteAllText("/tmp/rep5out/emptysum.txt", If(Run(New solmetor.frmPrintPayrollSum(), #12/8/2026#, #12/6/2026#), "NOTHING"))
               Dim t As New EmpTimeClock.csEmpTimeClock With {.EmpID = 973, .Clockin = #12/11/2026 5:00:00 PM#, .ClockOut = #12/11/2026 9:00:00 AM#}
               t.InsertEmpTimeClock()
               Answer(DialogResult.OK)
               Answer(Sub(f) f.Close())
               IO.File.WriteAllText("/tmp/rep5out/negmult.txt", If(Run(New solmetor.frmPrintOptionMult()), "NOTHING") & String.Join("|", Seen))
               Try
                   IO.File.WriteAllText("/tmp/rep5out/negsum.txt", If(Run(New solmetor.frmPrintPayrollSum()), "NOTHING") & String.Join("|", Seen))
               Catch ex As Exception
                   IO.File.WriteAllText("/tmp/rep5out/negsum.txt", ex.ToString())
               End Try
           End Sub)
    End Sub
End Class
