Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The main window's jobs, through frmMainNew as the program starts it.
''' </summary>
<Collection("Program")>
Public Class MainWindowTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each Fact starts on its own fresh copy of the
    ''' database (free edition, company 1000), with Seen, the queued answers and Failure all
    ''' emptied.
    ''' </summary>
    Public Sub New()
        FreshData()
    End Sub

    ''' <summary>Types the text into the box and presses Enter.</summary>
    Private Shared Sub Enter(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        ' OnKeyDown is protected, so it is reached by reflection; this raises KeyDown with Enter
        ' as a real key press would. KeyPress and KeyUp are not raised.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, New Object() {New KeyEventArgs(Keys.Enter)})
        ' Pumping lets the watch timer answer any message box the Enter opened before the caller
        ' reads Seen.
        Pump()
    End Sub

    Private Shared Sub Pin(ByVal f As Form, ByVal text As String)
        ' The cast means this answer must only be queued for the PIN dialog; any other form would
        ' fail the cast.
        DirectCast(f, solmetor.frmPin).txtPIN.Text = text
        DirectCast(f, solmetor.frmPin).cmdOK.PerformClick()
    End Sub

    Private Shared Sub Punch(ByVal emp As Long, ByVal clockIn As Date, Optional ByVal clockOut As Date = Nothing)
        Dim p As New EmpTimeClock.csEmpTimeClock With {.EmpID = emp, .Clockin = clockIn, .ClockOut = clockOut}
        ' clockOut defaults to Nothing, which for a Date is its minimum value. So Punch(971, t)
        ' inserts an open punch (clocked in, no clock-out), and any real clockOut inserts a closed
        ' one.
        If clockOut = Nothing Then p.InsertEmpTimeClockClockIn() Else p.InsertEmpTimeClock()
        Assert.Equal("", p.ErrorReturn)
    End Sub

    Private Shared Function AddEmp(ByVal first As String, ByVal password As String) As Long
        ' EmailAddr is set to the first name because that is what the tests type into the
        ' user-name box, for example "Ann" in PinRules. The last name "Lee" makes the messages
        ' read "Ann Lee was ...".
        Dim e As New Employee.csEmployee With {.Firstname = first, .Lastname = "Lee", .EmailAddr = first, .EmpPassword = password, .Active = True}
        e.InsertEmpEmployees()
        Assert.Equal("", e.ErrorReturn)
        ' The id is read from the object after the insert; callers pass it to Punch.
        Return e.EmpID
    End Function

    <Fact>
    Public Sub ClockInAndOutFromTheList()
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               ' The title carries the company id 1000 that FreshData registered.
               Assert.Equal("PRIREVEL Time Clock -  (Company ID:1000) Version: 4.18", main.Text)
               Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Selected = True
               ' A punch the database refuses is shown as such, not as done.
               Scalar("CREATE TRIGGER NoPunch BEFORE INSERT ON tblEmpTimeClock BEGIN SELECT RAISE(ABORT, 'disk full'); END")
               ' The trigger makes the insert fail, so the message box text (recorded in Seen)
               ' must carry the database's error, and the row must stay red.
               main.cmdClockin.PerformClick()
               Assert.Contains("disk full", Seen.Last())
               Assert.Equal(Color.Red, Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Cells(1).Appearance.BackColor)
               Scalar("DROP TRIGGER NoPunch")
               ' The grid is clicked again so the main window reacts to the selected row before
               ' the next clock-in.
               Click(Ctl(Of UltraGrid)(main, "lstEmployees"))
               main.cmdClockin.PerformClick()
               Assert.StartsWith("Account Admin was Clocked In at", Seen.Last())
               Assert.Equal(Color.Green, Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Cells(1).Appearance.BackColor)
               Assert.Equal("1", Scalar("Select Count(*) From tblEmpTimeClock Where EmpID = 971 And ClockOut Is Null"))
               Click(Ctl(Of UltraGrid)(main, "lstEmployees"))
               main.cmdClockOut.PerformClick()
               Assert.StartsWith("Account Admin was Clocked OUT at", Seen.Last())
               Assert.Equal(Color.Red, Ctl(Of UltraGrid)(main, "lstEmployees").Rows(0).Cells(1).Appearance.BackColor)
               ' Zero open punches across all employees shows the clock-out closed the one punch
               ' rather than adding another.
               Assert.Equal("0", Scalar("Select Count(*) From tblEmpTimeClock Where ClockOut Is Null"))
               main.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub ClockInFromTheListAsksForThePin()
        ' This is set before Ui so the main window reads PIN mode when it starts.
        Scalar("Update tblEmpCompanies Set PinCode = 1")
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Dim grid As UltraGrid = Ctl(Of UltraGrid)(main, "lstEmployees")
               Assert.True(main.pnMainList.Visible)
               Answer(Sub(f) Pin(f, "1234"))
               main.cmdClockin.PerformClick()
               ' Exactly two entries: the PIN dialog's title, then the refusal message box. That
               ' box got OK by default, since the queue was empty by then.
               Assert.Equal({"Please enter your password", "The Password you entered was invalid."}, Seen)
               Assert.Equal("0", Scalar("Select Count(*) From tblEmpTimeClock"))
               Assert.Equal(Color.Red, grid.Rows(0).Cells(1).Appearance.BackColor)
               Click(grid)
               ' Admin's password is "password", the same one the other tests type for the
               ' supervisor.
               Answer(Sub(f) Pin(f, "password"))
               main.cmdClockin.PerformClick()
               Assert.StartsWith("Account Admin was Clocked In at", Seen.Last())
               Assert.Equal(Color.Green, grid.Rows(0).Cells(1).Appearance.BackColor)
               Assert.Equal("1", Scalar("Select Count(*) From tblEmpTimeClock Where EmpID = 971 And ClockOut Is Null"))
               main.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub ClockInAndOutByUserName()
        ' The tests that type a user name set ScreenOpt to 0 before the window starts.
        Scalar("Update tblEmpCompanies Set ScreenOpt = 0")
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Enter(main.txtEmailAddress, "nobody")
               ' The same box both clocks in and clocks out: "admin" finds no open punch, so it
               ' clocks in.
               Enter(main.txtEmailAddress, "admin")
               Assert.Equal("1", Scalar("Select Count(*) From tblEmpTimeClock Where EmpID = 971 And ClockOut Is Null"))
               ' Upper case still matches admin; this time the open punch is closed.
               Enter(main.txtEmailAddress, "ADMIN")
               Assert.Equal("The EmailAddress / Username you have typed in can not be found please try again.", Seen(0))
               Assert.StartsWith("Account Admin was Clocked In at", Seen(1))
               Assert.StartsWith("Account Admin was Clocked OUT at", Seen(2))
               Assert.Equal("", main.txtEmailAddress.Text)
               ' The query joins the row count and the number of rows with ClockOut >= ClockIn.
               ' "1|1" means one punch in all, closed and not negative.
               Assert.Equal("1|1", Scalar("Select Count(*) || '|' || Sum(ClockOut >= ClockIn) From tblEmpTimeClock Where EmpID = 971"))
               main.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub CheckHoursShowsTheEmployeesPayWeek()
        Dim weekStart As Date = New solmetor.csSystemSettings().ReturnBeginPeriod().Date
        ' 08:00 to 10:30 on the first day of the pay period gives 2.5 hours.
        Punch(971, weekStart.AddHours(8), weekStart.AddHours(10.5))
        ' This punch runs 16 to 15 hours before the period starts, so it falls in the previous
        ' period and must not be listed.
        Punch(971, weekStart.AddHours(-16), weekStart.AddHours(-15))
        ' Ann's punch in the same week must not show in admin's hours.
        Punch(AddEmp("Ann", "pw"), weekStart.AddHours(8), weekStart.AddHours(12))
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Dim hours As String = "", total As String = ""
               OnForm(Of solmetor.frmSSN)(
                   Sub(s)
                       s.txtSSN.Text = "admin"
                       s.txtPassword.Text = "wrong"
                       s.cmdOK.PerformClick()
                       ' The check dialog's answer is queued only after the wrong attempt. That
                       ' way the "Employee not found" box raised by the first OK finds the queue
                       ' empty and gets OK by default, and this answer is left for the dialog the
                       ' correct password opens.
                       OnForm(Of solmetor.frmEmpCheck)(
                           Sub(c)
                               ' The hours are read from the grid's DataTable, joined with commas,
                               ' so "2.5" proves only one row is listed.
                               hours = String.Join(",", DirectCast(c.lstHours.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("Hours").ToString()))
                               total = c.lblName.Text & "|" & c.lblTotal.Text
                               c.cmdCancel.PerformClick()
                           End Sub)
                       s.txtPassword.Text = "password"
                       s.cmdOK.PerformClick()
                   End Sub)
               ' Ribbon pumps, then rethrows any failure caught inside the dialogs' own loops.
               Ribbon(main.cmdCheckHours)
               Assert.Contains("Employee not found please try again.", Seen)
               Assert.Equal("2.5", hours)
               ' The total is shown with two decimals, 2.5 as "2.50".
               Assert.Equal("admin|Total hours: 2.50", total)
               main.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub ActivateAdministrationInTheFreeEdition()
        Scalar("Update tblEmpCompanies Set ScreenOpt = 0")
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               ' In the free edition no password dialog opens; only the notice message box
               ' appears.
               Ribbon(main.cmdAdmin)
               Assert.Equal("In the free version the security features are disabled.", Seen.Last())
               Assert.True(main.rpgManage.Visible AndAlso main.rpgReports.Visible AndAlso main.pnMainList.Visible)
               Assert.Equal("De-Activate Administration", main.cmdAdmin.Caption)
               Ribbon(main.cmdAdmin)
               Assert.False(main.rpgManage.Visible OrElse main.rpgReports.Visible OrElse main.pnMainList.Visible)
               Assert.True(main.pnMainSSN.Visible)
               Assert.Equal("Activate Administration", main.cmdAdmin.Caption)
               main.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub ActivateAdministrationInTheFullEditionAsksForThePassword()
        ' Registering the full edition before the window starts is what makes Activate ask for a
        ' password and hides the Upgrade group.
        Call New solmetor.csRegistration().ActivateSys()
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Assert.False(main.rpgUpgrade.Visible)
               For Each typed As String In {"wrong", "password"}
                   ' A new typed exists on each pass, and Ribbon consumes this answer before the
                   ' next pass queues its own.
                   Answer(Sub(f)
                              DirectCast(f, solmetor.frmAdmin).txtPassword.Text = typed
                              DirectCast(f, solmetor.frmAdmin).cmdOK.PerformClick()
                          End Sub)
                   Ribbon(main.cmdAdmin)
                   ' The Manage group appears only for "password".
                   Assert.Equal(typed = "password", main.rpgManage.Visible)
               Next
               ' Three entries: the admin dialog's title, the not-recognized message, then the
               ' admin dialog's title again. The correct password therefore raises no message box.
               Assert.Equal(3, Seen.Count)
               Assert.StartsWith("The password you entered was not recognized as a Supervisor", Seen(1))
               main.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub UpgradeAsksTheLicenceServer()
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Dim shown As String = ""
               OnForm(Of solmetor.frmAcctNotify)(
                   Sub(n)
                       ' The dialog's cancel button reads "Continue" in the free edition.
                       shown = n.lblMessage.Text & "|" & n.cmdCancel.Text
                       n.txtUserName.Text = "boss@acme.example"
                       ' OK queries the licence server. The resulting message box is answered OK
                       ' by default and lands last in Seen.
                       n.cmdOK.PerformClick()
                       n.cmdCancel.PerformClick()
                       ' Visible must be False here, showing that Continue closed the dialog.
                       shown &= "|" & n.Visible.ToString()
                   End Sub)
               Ribbon(main.cmdUpgrade)
               Assert.StartsWith("Thank you for using the PRIREVEL Time Clock Free Edition, this version allows you to manage up to 3 active employees.", shown)
               Assert.EndsWith("|Continue|False", shown)
               Assert.Equal("The information you have enter wasn't found in our active customer database.", Seen.Last())
               main.Dispose()
           End Sub)
    End Sub

    ''' <summary>The PIN is the employee's password: cancelling the dialog refuses, a quote in it is taken as typed.</summary>
    <Fact>
    Public Sub PinRules()
        Scalar("Update tblEmpCompanies Set ScreenOpt = 0, PinCode = 1")
        ' A quote in the password checks that the PIN is compared as typed.
        AddEmp("Ann", "o'k")
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               ' Cancelling the PIN dialog is refused just as a wrong PIN is, and no punch is
               ' made.
               Answer(Sub(f) DirectCast(f, solmetor.frmPin).cmdCancel.PerformClick())
               Enter(main.txtEmailAddress, "Ann")
               Assert.Equal("The Password you entered was invalid.", Seen.Last())
               Answer(Sub(f) Pin(f, "o'k"))
               Enter(main.txtEmailAddress, "Ann")
               Assert.StartsWith("Ann Lee was Clocked In at", Seen.Last())
               ' One punch in total: the cancelled attempt inserted nothing.
               Assert.Equal("1", Scalar("Select Count(*) From tblEmpTimeClock"))
               main.Dispose()
           End Sub)
    End Sub

    ''' <summary>An open punch (no clock-out) is what makes an employee "in": green, and Clock Out offered.</summary>
    <Fact>
    Public Sub InOrOutFollowsTheOpenPunch()
        Dim ann As Long = AddEmp("Ann", "pw")
        ' Ann has only a closed punch, so she counts as out; admin's open punch makes him in.
        Punch(ann, Now.AddHours(-3), Now.AddHours(-2))
        Punch(971, Now.AddHours(-1))
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Dim grid As UltraGrid = Ctl(Of UltraGrid)(main, "lstEmployees")
               For Each r As Integer In {0, 1}
                   grid.Rows(r).Selected = True
                   Click(grid)
                   ' Row order is not assumed; in or out is decided from the name in the row's
                   ' third cell.
                   Dim isIn As Boolean = grid.Rows(r).Cells(2).Text = "Account Admin"
                   Assert.Equal(If(isIn, Color.Green, Color.Red), grid.Rows(r).Cells(1).Appearance.BackColor)
                   Assert.Equal(isIn, main.cmdClockOut.Visible)
                   Assert.Equal(Not isIn, main.cmdClockin.Visible)
                   ' The status caption shows the last IN time for the employee who is in, and
                   ' "NONE" for Ann even though she has a closed punch.
                   Assert.StartsWith(If(isIn, "Last Action: IN at ", "NONE"), main.bsiStatus.Caption)
               Next
               main.Dispose()
           End Sub)
    End Sub
End Class
