Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The administration jobs: the Manage group of frmMainNew once administration is activated.
''' </summary>
<Collection("Program")>
Public Class AdminTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for every test, so FreshData runs before each one;
    ''' the tests count on starting from the same data, where the only employee listed is Account
    ''' Admin.
    ''' </summary>
    Public Sub New()
        FreshData()
    End Sub

    ''' <summary>The main window as started, with administration activated (free edition: a message).</summary>
    Private Shared Function Admin(Optional ByVal main As solmetor.frmMainNew = Nothing) As solmetor.frmMainNew
        ' Passing a window that is already started lets a test check it before administration is
        ' activated and then activate it on the same window; without one, a new window is started.
        If main Is Nothing Then main = Started()
        Ribbon(main.cmdAdmin)
        ' The free edition answers the admin command with this message instead of asking for a
        ' password, and each caller relies on it being the latest message seen.
        Assert.Equal("In the free version the security features are disabled.", Seen.Last())
        Return main
    End Function

    ''' <summary>
    ''' Adds an employee straight through csEmployee, without the form, as a supervisor (IsSup) with
    ''' the first name as e-mail address; 0 is passed as supervisor when none is wanted.
    ''' </summary>
    Private Shared Function AddEmp(ByVal first As String, ByVal last As String, Optional ByVal supervisor As Long = 0, Optional ByVal active As Boolean = True) As Long
        Dim e As New Employee.csEmployee With {.Firstname = first, .Lastname = last, .EmailAddr = first, .SupervisorID = supervisor, .IsSup = True, .Active = active}
        e.InsertEmpEmployees()
        ' ErrorReturn is checked here so that a refused insert fails at the setup line rather than
        ' as a puzzling later assertion; the EmpID read after the insert is what tests use as a
        ' supervisor ID and in their SQL.
        Assert.Equal("", e.ErrorReturn)
        Return e.EmpID
    End Function

    Private Shared Function Grid(ByVal main As solmetor.frmMainNew) As UltraGrid
        Return Ctl(Of UltraGrid)(main, "lstEmployees")
    End Function

    Private Shared Function Names(ByVal main As solmetor.frmMainNew) As String
        ' Reads the third cell of each row of lstEmployees in grid order, e.g. "Account Admin,Ann
        ' Lee"; assertions compare the whole string, so both the names and their order count.
        Return String.Join(",", Enumerable.Range(0, Grid(main).Rows.Count).Select(Function(i) Grid(main).Rows(i).Cells(2).Text))
    End Function

    Private Shared Sub Pick(ByVal main As solmetor.frmMainNew, ByVal name As String)
        ' The row index comes from the name's position in Names, so the name must be listed
        ' exactly as shown there; selecting the row and then clicking the grid is how an employee
        ' is chosen before a Manage command.
        Grid(main).Rows(Names(main).Split(","c).ToList().IndexOf(name)).Selected = True
        Click(Grid(main))
    End Sub

    Private Shared Function Emp(ByVal columns As String, ByVal last As String) As String
        ' The columns argument is an SQLite expression, so several fields can be joined with ||
        ' into one string such as "Anne|12" and compared at once.
        Return Scalar("Select " & columns & " From tblEmpEmployees Where Lastname = '" & last & "'")
    End Function

    <Fact>
    Public Sub AddEmployee()
        Ui(Sub()
            Dim main = Admin(), supervisors As Integer, stayed As Boolean
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                ' Counted when the form opens on fresh data: only one supervisor can be chosen, as
                ' checked below.
                supervisors = e.cboSupervisor.Rows.Count
                e.txtEmployeeFirst.Text = "Ann"
                ' This first save has only a first name, so it must be refused with the
                ' first-and-last-name message.
                e.cmdSaveExit.PerformClick()
                e.txtEmployeeLast.Text = "Lee"
                ' A save the database refuses is shown as such and leaves the form open to save again.
                Scalar("CREATE TRIGGER NoSave BEFORE INSERT ON tblEmpEmployees BEGIN SELECT RAISE(ABORT, 'disk full'); END")
                e.cmdSaveExit.PerformClick()
                ' Read while the trigger still refuses inserts, so it shows that the failed save
                ' left the form open.
                stayed = e.Visible
                Scalar("DROP TRIGGER NoSave")
                ' With the trigger gone, this third save succeeds.
                e.cmdSaveExit.PerformClick()
            End Sub)
            ' The form's actions are queued with OnForm before the command that opens the form, as
            ' in every test here.
            Ribbon(main.cmdAddEmployee)
            ' Skip(2) drops the two messages shown before the form; the database's error text
            ' varies around "disk full", so any message containing it is compared as just that.
            Assert.Equal({"You must enter the first and last name of the employee", "disk full", "Employee Information has been Added."}, Seen.Skip(2).Select(Function(s) If(s.Contains("disk full"), "disk full", s)))
            Assert.True(stayed)
            Assert.Equal(1, supervisors)
            ' Only names were typed, yet the e-mail address comes out as the first initial plus
            ' the last name ("A" & "Lee") and a 12-character password is stored.
            Assert.Equal("ALee|971|12", Emp("EmailAddr || '|' || SupervisorID || '|' || length(EmpPassword)", "Lee"))
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub EditEmployee()
        Ui(Sub()
            ' Bob is created first so that his EmpID can be given as Ann's supervisor.
            Dim bob As Long = AddEmp("Bob", "Stone")
            AddEmp("Ann", "Lee", bob)
            Dim main = Admin(), loaded As String = ""
            Pick(main, "Ann Lee")
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                ' The e-mail address is "Ann" because AddEmp sets it to the first name, and the
                ' supervisor box shows the last name first ("Stone, Bob").
                loaded = e.txtEmployeeFirst.Text & "|" & e.txtEmailAddr.Text & "|" & e.cboSupervisor.Text
                e.txtEmployeeFirst.Text = "Anne"
                e.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdEditEmployee)
            Assert.Equal("Ann|Ann|Stone, Bob", loaded)
            Assert.Equal("Employee Information has been Updated.", Seen.Last())
            ' Only the first name was changed; the supervisor link to Bob survives the save.
            Assert.Equal("Anne|" & bob, Emp("Firstname || '|' || SupervisorID", "Lee"))
            Assert.Equal("Account Admin,Anne Lee,Bob Stone", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub DeActivateEmployee()
        Ui(Sub()
            AddEmp("Ann", "Lee")
            AddEmp("Bob", "Stone")
            Dim main = Admin()
            Pick(main, "Ann Lee")
            ' Answer sets the reply to the confirmation that the next command asks for; No must
            ' leave the list as it was.
            Answer(DialogResult.No)
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("Account Admin,Ann Lee,Bob Stone", Names(main))
            Answer(DialogResult.Yes)
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("Are you sure that you want to De-Activate Ann Lee from the system?", Seen.Last())
            ' Active reads back as the text "False", since Scalar gives a string.
            Assert.Equal("False", Emp("Active", "Lee"))
            Assert.Equal("Account Admin,Bob Stone", Names(main))
            ' The refreshed list has no employee chosen.
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("Please click on an employee first.", Seen.Last())
            Pick(main, "Bob Stone")
            Answer(DialogResult.Yes)
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("Account Admin", Names(main))
            ' Nothing is chosen after the refresh, yet the message is the one-active-employee
            ' refusal rather than the please-click one: with only Account Admin active, that check
            ' comes first.
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("You only have one active employee please add a new employee before deactivating this one.", Seen.Last())
            ' Account Admin, the last active employee, stays active.
            Assert.Equal("True", Emp("Active", "Admin"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub ReActivateEmployee()
        Ui(Sub()
            ' Ann is added inactive, so she is absent from the main list until she is
            ' re-activated.
            AddEmp("Ann", "Lee", 0, False)
            Dim main = Admin(), listed As String = "", left As Integer
            OnForm(Of solmetor.frmReActivateEmployee)(Sub(r)
                ' Cell 2 of lstCurrent holds the last name only, unlike the main grid, where the
                ' third cell holds the full name.
                listed = r.lstCurrent.Rows(0).Cells(2).Text
                r.lstCurrent.ClearSelection()
                ' Saving with the selection cleared must give the must-select message.
                r.cmdSaveExit.PerformClick()
                r.lstCurrent.Rows(0).Selected = True
                ' A change the database refuses is shown as such, not as complete.
                Scalar("CREATE TRIGGER NoSave BEFORE UPDATE ON tblEmpEmployees BEGIN SELECT RAISE(ABORT, 'disk full'); END")
                r.cmdSaveExit.PerformClick()
                Scalar("DROP TRIGGER NoSave")
                ' The row is selected again before the retry, once the refusing trigger is
                ' dropped.
                r.lstCurrent.Rows(0).Selected = True
                r.cmdSaveExit.PerformClick()
                ' The re-activated employee leaves the inactive list, which ends empty.
                left = r.lstCurrent.Rows.Count
            End Sub)
            Ribbon(main.cmdReActivateEmployee)
            Assert.Equal("Lee", listed)
            Assert.Equal({"You must first select an Employee to re-activate them.", "disk full", "Employee Re-Activation Complete"}, Seen.Skip(2).Select(Function(s) If(s.Contains("disk full"), "disk full", s)))
            Assert.Equal(0, left)
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub EditEmployeeTime()
        Ui(Sub()
            Dim ann As Long = AddEmp("Ann", "Lee")
            ' One closed shift, 8:00 to 16:00 on March 4, for Ann to edit.
            Call (New EmpTimeClock.csEmpTimeClock With {.EmpID = ann, .Clockin = #3/4/2024 8:00:00 AM#, .ClockOut = #3/4/2024 4:00:00 PM#}).InsertEmpTimeClock()
            Dim main = Admin(), chosen As String = ""
            Pick(main, "Ann Lee")
            OnForm(Of solmetor.frmEditTimes)(Sub(t)
                ' The form opens on the employee picked in the main grid ("Lee, Ann") with her one
                ' shift listed.
                chosen = t.cboEmployee.Text & t.lstTimes.Rows.Count
                t.lstTimes.Rows(0).Selected = True
                t.dtClockIn.Value = #3/4/2024 9:15:00 AM#
                t.dtClockOut.Value = #3/4/2024 5:30:00 PM#
                ' Saves the selected shift with the new times, 9:15 to 17:30.
                t.cmdSave.PerformClick()
                t.dtClockIn.Value = #3/5/2024 7:00:00 AM#
                ' An unchecked clock-out adds a shift without one, stored as NULL and read back
                ' below as the empty end of "2024-03-05 07:00:00-".
                t.dtClockOut.Checked = False
                t.cmdAdd.PerformClick()
                t.dtClockIn.Value = #3/1/2024 7:00:00 AM#
                t.dtClockOut.Value = #3/1/2024 3:00:00 PM#
                ' Clock-out is checked again so that this March 1 shift, earlier than the others,
                ' is added closed; the list then has 3 rows, giving "Lee, Ann13".
                t.dtClockOut.Checked = True
                t.cmdAdd.PerformClick()
                chosen &= t.lstTimes.Rows.Count
            End Sub)
            Ribbon(main.cmdEditEmployeeTime)
            Assert.Equal("Lee, Ann13", chosen)
            ' Shifts are ordered by ClockIn, stored as "yyyy-MM-dd HH:mm:ss" text, with the open
            ' shift last.
            Assert.Equal("2024-03-01 07:00:00-2024-03-01 15:00:00;2024-03-04 09:15:00-2024-03-04 17:30:00;2024-03-05 07:00:00-",
                         Scalar("Select group_concat(ClockIn || '-' || ifnull(ClockOut, ''), ';') From (Select * From tblEmpTimeClock Where EmpID = " & ann & " Order By ClockIn)"))
            ' Row 1 is Ann, after Account Admin; her second cell is expected to be green after the
            ' edits, which left her with an open shift.
            Assert.Equal(Color.Green, Grid(main).Rows(1).Cells(1).Appearance.BackColor)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub CurrentlyLoggedIn()
        Ui(Sub()
            Dim ann As Long = AddEmp("Ann", "Lee")
            AddEmp("Bob", "Stone")
            ' Only Ann gets a clock-in without a clock-out; Bob has no record and must not be
            ' listed.
            Call (New EmpTimeClock.csEmpTimeClock With {.EmpID = ann, .Clockin = #3/5/2024 2:07:09 PM#}).InsertEmpTimeClockClockIn()
            Dim main = Admin(), shown As String = ""
            OnForm(Of solmetor.frmCurrent)(Sub(c)
                For i As Integer = 0 To c.lstCurrent.Rows.Count - 1
                    shown &= String.Join("|", c.lstCurrent.Rows(i).Cells.Select(Function(x) x.Text)) & ";"
                Next
            End Sub)
            Ribbon(main.cmdCurrent)
            ' Each row gives the name, the date as MM/dd/yyyy and the time as hh:mm:ss with AM/PM,
            ' so 2:07:09 PM shows as "02:07:09 PM".
            Assert.Equal("Ann Lee|03/05/2024|02:07:09 PM;", shown)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub SystemOptions()
        Ui(Sub()
            Dim main = Admin(), tabs As String = "", optimized As String = ""
            ' Joins the bodies of the procedures named sp_Emp_Payroll..., kept as rows of
            ' VistaProcedures, so a change to any of them shows up in one string.
            Dim payroll As String = "Select group_concat(Body) From VistaProcedures Where Name Like 'sp_Emp_Payroll%'"
            Dim procedures As String = Scalar(payroll)
            OnForm(Of solmetor.frmOptions)(Sub(o)
                o.ueNavigation.Controls.OfType(Of Button)().First(Function(b) b.Text = "System Options").PerformClick()
                ' After the System Options navigation button is pressed, only that one of the four
                ' tabs is visible.
                tabs = String.Join(",", {"Company Information", "Payroll Options", "Employee Options", "System Options"}.Where(Function(k) o.utOptions.Tabs(k).Visible))
                o.cmdOptimizeDatabase.PerformClick()
                ' With no update file present, optimizing must leave the procedure bodies as they
                ' were.
                optimized = Scalar(payroll)
                ' The second optimize applies the statement in this file, so afterwards the only
                ' sp_Emp_Payroll body is "SELECT 1"; each optimize click reports "Update
                ' Complete".
                System.IO.File.WriteAllText(DataFolder & "UpdateReportingNew.txt", "INSERT INTO VistaProcedures (Name, Body) VALUES ('sp_Emp_Payroll_Process_All', 'SELECT 1')")
                o.cmdOptimizeDatabase.PerformClick()
                ' Saving with the company name empty is refused and keeps the form open for the
                ' next save.
                o.cmdSaveExit.PerformClick()
                o.txtCompanyName.Text = "Acme"
                o.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdSystemOptions)
            Assert.Equal("System Options", tabs)
            Assert.Equal({"Update Complete", "Update Complete", "Please enter your company name."}, Seen.Skip(2))
            Assert.Equal(procedures, optimized)
            Assert.Equal("SELECT 1", Scalar(payroll))
            Dim s As New solmetor.csSystemSettings()
            ' The company name is saved, while the admin password keeps the value it had.
            Assert.Equal("Acme|password", s.CompanyName & "|" & s.AdminPassword)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub Networking()
        Ui(Sub()
            ' The copy is made before Ann is added, so once the program switches to it the list
            ' holds only Account Admin.
            Dim other As String = DataFolder & "server/solmetor.vdb3"
            System.IO.Directory.CreateDirectory(DataFolder & "server")
            System.IO.File.Copy(DataFolder & "solmetor.vdb3", other)
            AddEmp("Ann", "Lee")
            Dim main = Admin(), before As String = ""
            ' The networking command is hidden in this edition, so the test opens frmNetSetup
            ' itself below, with fMain set to the main window.
            Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, main.cmdNetworking.Visibility)
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            OnForm(Of solmetor.frmNetSetup)(Sub(n)
                before = n.txtLocation.Text
                ' The open-file dialog shown by cmdBrowse is handled as a nested form: the path is
                ' typed into the dialog's private fileNameComboBox, found by reflection, and its
                ' private openSaveButton is pressed.
                OnForm(Of Form)(Sub(d)
                    Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(n.dlgOpen)
                    DirectCast(field("fileNameComboBox"), ComboBox).Text = other
                    DirectCast(field("openSaveButton"), Button).PerformClick()
                End Sub)
                n.dlgOpen.InitialDirectory = DataFolder
                n.cmdBrowse.PerformClick()
                n.cmdSave.PerformClick()
            End Sub)
            Dim net As New solmetor.frmNetSetup With {.fMain = main}
            net.ShowDialog()
            ' Before the change, the location box shows the local database; backslashes are turned
            ' into slashes so it can be compared with DataFolder.
            Assert.Equal(DataFolder & "solmetor.vdb3", before.Replace("\", "/"))
            ' The chosen path is saved in DataLocation.txt.
            Assert.Equal(other, System.IO.File.ReadAllText(DataFolder & "DataLocation.txt"))
            Assert.Equal("Account Admin", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub FreeEditionAllowsThreeActiveEmployees()
        Ui(Sub()
            ' With Account Admin, Ann and Bob, three employees are active, the free edition's
            ' limit, so adding a fourth is refused through frmAcctNotify.
            AddEmp("Ann", "Lee")
            Dim bob As Long = AddEmp("Bob", "Stone")
            Dim main = Admin(), message As String = ""
            OnForm(Of solmetor.frmAcctNotify)(Sub(a) message = a.lblMessage.Text)
            Ribbon(main.cmdAddEmployee)
            Assert.Contains("up to 3 active employees", message)
            ' Deactivating Bob leaves two active, so the command now opens the employee form;
            ' cancelling it adds nobody, and the inactive Bob still counts among the 3 rows.
            Call (New Employee.csEmployee With {.EmpID = bob}).DeActivateEmployee()
            OnForm(Of solmetor.frmEmployee)(Sub(e) e.cmdCancel.PerformClick())
            Ribbon(main.cmdAddEmployee)
            Assert.Equal("3", Scalar("Select Count(*) From tblEmpEmployees"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickEditsOnlyInAdminModeAndAdminStaysSupervisor()
        Ui(Sub()
            Dim main As solmetor.frmMainNew = Started(), checked As Boolean
            ' Without administration, a double-click on the employee list opens no form and shows
            ' no message.
            Click(Grid(main), "OnDoubleClick")
            Assert.Empty(Seen)
            Admin(main)
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                ' The double-click opens the form on Account Admin; clearing its supervisor box is
                ' refused with a message, the box stays checked and the saved IsSup stays True.
                Click(e.chkIsSuper)
                checked = e.chkIsSuper.Checked
                e.cmdSaveExit.PerformClick()
            End Sub)
            Click(Grid(main), "OnDoubleClick")
            Assert.True(checked)
            Assert.Equal({"You can't disable the account admin as a supervisor.", "Employee Information has been Updated."}, Seen.Skip(2))
            Assert.Equal("True", Emp("IsSup", "Admin"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub SettingsRoundTrip()
        Ui(Sub()
            Dim main = Admin(), loaded As String = ""
            OnForm(Of solmetor.frmOptions)(Sub(o)
                o.txtCompanyName.Text = "Acme"
                ' Rows are chosen by index: day row 1 gives Monday; hour row 8, the last minute
                ' row and PM (row 1) give 20:59; rounding row 3 gives PRounding 3, shown as "6
                ' Min"; auto-deduct row 0 gives AutoLunch 1, shown as "Yes".
                o.cboBeginDay.SelectedRow = o.cboBeginDay.Rows(1)
                o.cboBeginHour.SelectedRow = o.cboBeginHour.Rows(8)
                o.cboBeginMinute.SelectedRow = o.cboBeginMinute.Rows(o.cboBeginMinute.Rows.Count - 1)
                o.cboBeginAMPM.SelectedRow = o.cboBeginAMPM.Rows(1)
                o.cboRounding.SelectedRow = o.cboRounding.Rows(3)
                o.cboUseAutoDeduct.SelectedRow = o.cboUseAutoDeduct.Rows(0)
                o.txtAutoHours.Value = 6
                o.txtAutoMinutes.Value = 30
                ' Checking these options gives OTOption 2, True for UserManual, UserModify and
                ' SupAccountCodes, ScreenOpt 0 and PinCode 1, in the order of the assertion below.
                For Each opt As RadioButton In {o.optOTB, o.optUserManualYes, o.optUserModifyYes, o.optSupAccountCodesYes, o.optUseUsername, o.optPasswordYes}
                    opt.Checked = True
                Next
                o.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdSystemOptions)
            Dim s As New solmetor.csSystemSettings()
            Assert.Equal("Monday 20:59 2 3 True True True 0 1 1 6 30", String.Join(" ", s.WKBeginDay, s.WKBeginTime.ToString("HH:mm"), s.OTOption, s.PRounding, s.UserManual, s.UserModify, s.SupAccountCodes, s.ScreenOpt, s.PinCode, s.AutoLunch, s.AutoHours, s.AutoMinutes))
            ' The form is opened again to show that each stored value loads back into the row or
            ' option that set it.
            OnForm(Of solmetor.frmOptions)(Sub(o)
                loaded = String.Join(" ", o.cboBeginDay.Text, o.cboBeginHour.Text, o.cboBeginMinute.Text, o.cboBeginAMPM.Text, o.cboRounding.Text, o.cboUseAutoDeduct.Text, o.txtAutoHours.Value, o.txtAutoMinutes.Value,
                    o.optOTB.Checked, o.optUserManualYes.Checked, o.optUserModifyYes.Checked, o.optSupAccountCodesYes.Checked, o.optUseUsername.Checked, o.optPasswordYes.Checked)
            End Sub)
            Ribbon(main.cmdSystemOptions)
            Assert.Equal("Monday 08 59 PM 6 Min Yes 6 30 True True True True True True", loaded)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub SavedDataLocationGoneFallsBackToLocal()
        Ui(Sub()
            ' The saved location points into a folder that does not exist.
            Call New solmetor.csRegistration().SetLocation(DataFolder & "gone/solmetor.vdb3")
            Dim main As solmetor.frmMainNew = Started()
            ' Start-up first warns that the network database can't be reached and then carries on
            ' with the local data: only Account Admin is listed, and the connection string doesn't
            ' name the missing folder.
            Assert.StartsWith("PRIREVEL Time Clock was not able to communicate with you network database", Seen.First())
            Assert.Equal("Account Admin", Names(main))
            Assert.DoesNotContain("gone", New EmpGlobal.csGlobal().Conn)
            main.Dispose()
        End Sub)
    End Sub
End Class
