Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The main window's jobs, through frmMainNew as the program starts it.
''' </summary>
<Collection("Program")>
Public Class MainWindowTests

    Public Sub New()
        FreshData()
    End Sub

    <Fact>
    Public Sub ClockInAndOutFromTheList()
        Ui(Sub()
               Dim main As New solmetor.frmMainNew()
               main.Show()
               Pump()
               Assert.Equal("PRIREVEL Time Clock -  (Company ID:1000) Version: 4.18", main.Text)
               Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Selected = True
               main.cmdClockin.PerformClick()
               Assert.StartsWith("Account Admin was Clocked In at", Seen.Last())
               Assert.Equal(Color.Green, Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Cells(1).Appearance.BackColor)
               Assert.Equal("1", Scalar("Select Count(*) From tblEmpTimeClock Where EmpID = 971 And ClockOut Is Null"))
               Click(Ctl(Of UltraGrid)(main, "lstEmployees"))
               main.cmdClockOut.PerformClick()
               Assert.StartsWith("Account Admin was Clocked OUT at", Seen.Last())
               Assert.Equal(Color.Red, Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Cells(1).Appearance.BackColor)
               Assert.Equal("0", Scalar("Select Count(*) From tblEmpTimeClock Where ClockOut Is Null"))
               main.Dispose()
           End Sub)
    End Sub
End Class
