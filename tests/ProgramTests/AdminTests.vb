Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The administration jobs: the Manage group of frmMainNew once administration is activated.
''' </summary>
<Collection("Program")>
Public Class AdminTests

    Private Shared Failure As Exception

    Public Sub New()
        FreshData()
        Failure = Nothing
    End Sub

    ''' <summary>The main window as started, with administration activated (free edition: a message).</summary>
    Private Shared Function Admin(Optional ByVal main As solmetor.frmMainNew = Nothing) As solmetor.frmMainNew
        If main Is Nothing Then main = New solmetor.frmMainNew() : main.Show() : Pump()
        Ribbon(main.cmdAdmin)
        Assert.Equal("In the free version the security features are disabled.", Seen.Last())
        Return main
    End Function

    ''' <summary>Clicks a ribbon item's button as the mouse does (nothing happens while it is hidden).</summary>
    Private Shared Sub Ribbon(ByVal item As DevExpress.XtraBars.BarItem)
        Dim views As List(Of Control) = GetType(DevExpress.XtraBars.BarItem).GetField("views", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(item)
        DirectCast(views(0), Button).PerformClick()
        Pump()
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Works the next dialog (a T) from inside its own modal loop, so its message boxes are answered
    ''' too, then closes it. An unexpected dialog is noted as the failure and closed instead.
    ''' </summary>
    Private Shared Sub OnForm(Of T As Form)(ByVal act As Action(Of T))
        Answer(Sub(f)
            If Not TypeOf f Is T Then
                If Failure Is Nothing Then Failure = New Exception("Unexpected dialog: " & Seen.Last())
                f.Close()
                OnForm(act)
                Return
            End If
            f.BeginInvoke(New MethodInvoker(Sub()
                Try
                    act(DirectCast(f, T))
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                End Try
                f.Close()
            End Sub))
        End Sub)
    End Sub

    Private Shared Function AddEmp(ByVal first As String, ByVal last As String, Optional ByVal supervisor As Long = 0, Optional ByVal active As Boolean = True) As Long
        Dim e As New Employee.csEmployee With {.Firstname = first, .Lastname = last, .EmailAddr = first, .SupervisorID = supervisor, .IsSup = True, .Active = active}
        e.InsertEmpEmployees()
        Assert.Equal("", e.ErrorReturn)
        Return e.EmpID
    End Function

    Private Shared Function Names(ByVal main As solmetor.frmMainNew) As String
        Dim grid As UltraGrid = Ctl(Of UltraGrid)(main, "lstEmployees")
        Return String.Join(",", Enumerable.Range(0, grid.Rows.Count).Select(Function(i) grid.Rows(i).Cells(2).Text))
    End Function

    Private Shared Sub Pick(ByVal main As solmetor.frmMainNew, ByVal name As String)
        Dim grid As UltraGrid = Ctl(Of UltraGrid)(main, "lstEmployees")
        grid.Rows(Names(main).Split(","c).ToList().IndexOf(name)).Selected = True
        Click(grid)
    End Sub

    Private Shared Function Emp(ByVal columns As String, ByVal last As String) As String
        Return Scalar("Select " & columns & " From tblEmpEmployees Where Lastname = '" & last & "'")
    End Function

    <Fact>
    Public Sub AddEmployee()
        Ui(Sub()
            Dim main As solmetor.frmMainNew = Admin()
            Dim supervisors As Integer
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                supervisors = e.cboSupervisor.Rows.Count
                e.cmdSaveExit.PerformClick()
                e.txtEmployeeFirst.Text = "Ann"
                e.txtEmployeeLast.Text = "Lee"
                e.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdAddEmployee)
            Assert.Equal({"You must enter the first and last name of the employee", "Employee Information has been Added."}, Seen.Skip(2))
            Assert.Equal(1, supervisors)
            Assert.Equal("ALee|971|12", Emp("EmailAddr || '|' || SupervisorID || '|' || length(EmpPassword)", "Lee"))
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub EditEmployee()
        Ui(Sub()
            Dim bob As Long = AddEmp("Bob", "Stone")
            AddEmp("Ann", "Lee", bob)
            Dim main As solmetor.frmMainNew = Admin()
            Pick(main, "Ann Lee")
            Dim loaded As String = ""
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                loaded = e.txtEmployeeFirst.Text & "|" & e.txtEmailAddr.Text & "|" & e.cboSupervisor.Text
                e.txtEmployeeFirst.Text = "Anne"
                e.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdEditEmployee)
            Assert.Equal("Ann|Ann|Stone, Bob", loaded)
            Assert.Equal("Employee Information has been Updated.", Seen.Last())
            Assert.Equal("Anne|" & bob, Emp("Firstname || '|' || SupervisorID", "Lee"))
            Assert.Equal("Account Admin,Anne Lee,Bob Stone", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub DeActivateEmployee()
        Ui(Sub()
            AddEmp("Ann", "Lee")
            Dim main As solmetor.frmMainNew = Admin()
            Pick(main, "Ann Lee")
            Answer(DialogResult.Yes)
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("Are you sure that you want to De-Activate Ann Lee from the system?", Seen.Last())
            Assert.Equal("False", Emp("Active", "Lee"))
            Assert.Equal("Account Admin", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub ReActivateEmployee()
        Ui(Sub()
            AddEmp("Ann", "Lee", 0, False)
            Dim main As solmetor.frmMainNew = Admin()
            Dim listed As String = "", left As Integer
            OnForm(Of solmetor.frmReActivateEmployee)(Sub(r)
                listed = r.lstCurrent.Rows(0).Cells(2).Text
                r.lstCurrent.ClearSelection()
                r.cmdSaveExit.PerformClick()
                r.lstCurrent.Rows(0).Selected = True
                r.cmdSaveExit.PerformClick()
                left = r.lstCurrent.Rows.Count
            End Sub)
            Ribbon(main.cmdReActivateEmployee)
            Assert.Equal("Lee", listed)
            Assert.Equal({"You must first select an Employee to re-activate them.", "Employee Re-Activation Complete"}, Seen.Skip(2))
            Assert.Equal(0, left)
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub EditEmployeeTime()
        Ui(Sub()
            Dim ann As Long = AddEmp("Ann", "Lee")
            Dim punch As New EmpTimeClock.csEmpTimeClock With {.EmpID = ann, .Clockin = #3/4/2024 8:00:00 AM#, .ClockOut = #3/4/2024 4:00:00 PM#}
            punch.InsertEmpTimeClock()
            Dim main As solmetor.frmMainNew = Admin()
            Pick(main, "Ann Lee")
            Dim chosen As String = "", punches As Integer
            OnForm(Of solmetor.frmEditTimes)(Sub(t)
                chosen = t.cboEmployee.Text
                punches = t.lstTimes.Rows.Count
                t.lstTimes.Rows(0).Selected = True
                t.dtClockIn.Value = #3/4/2024 9:15:00 AM#
                t.dtClockOut.Value = #3/4/2024 5:30:00 PM#
                t.cmdSave.PerformClick()
                t.dtClockIn.Value = #3/5/2024 7:00:00 AM#
                t.dtClockOut.Checked = False
                t.cmdAdd.PerformClick()
                t.dtClockIn.Value = #3/1/2024 7:00:00 AM#
                t.dtClockOut.Value = #3/1/2024 3:00:00 PM#
                t.dtClockOut.Checked = True
                t.cmdAdd.PerformClick()
                punches = punches * 10 + t.lstTimes.Rows.Count
            End Sub)
            Ribbon(main.cmdEditEmployeeTime)
            Assert.Equal("Lee, Ann", chosen)
            Assert.Equal(13, punches)
            Assert.Equal("2024-03-01 07:00:00-2024-03-01 15:00:00;2024-03-04 09:15:00-2024-03-04 17:30:00;2024-03-05 07:00:00-",
                         Scalar("Select group_concat(ClockIn || '-' || ifnull(ClockOut, ''), ';') From (Select * From tblEmpTimeClock Where EmpID = " & ann & " Order By ClockIn)"))
            Assert.Equal(Color.Green, Ctl(Of UltraGrid)(main, "lstEmployees").Rows(1).Cells(1).Appearance.BackColor)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub CurrentlyLoggedIn()
        Ui(Sub()
            Dim ann As Long = AddEmp("Ann", "Lee")
            AddEmp("Bob", "Stone")
            Dim punch As New EmpTimeClock.csEmpTimeClock With {.EmpID = ann, .Clockin = #3/5/2024 2:07:09 PM#}
            punch.InsertEmpTimeClockClockIn()
            Dim main As solmetor.frmMainNew = Admin()
            Dim shown As String = ""
            OnForm(Of solmetor.frmCurrent)(Sub(c)
                For i As Integer = 0 To c.lstCurrent.Rows.Count - 1
                    shown &= String.Join("|", c.lstCurrent.Rows(i).Cells.Select(Function(x) x.Text)) & ";"
                Next
            End Sub)
            Ribbon(main.cmdCurrent)
            Assert.Equal("Ann Lee|03/05/2024|02:07:09 PM;", shown)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub SystemOptions()
        Ui(Sub()
            Dim main As solmetor.frmMainNew = Admin()
            Dim payroll As String = "Select group_concat(Body) From VistaProcedures Where Name Like 'sp_Emp_Payroll%'"
            Dim procedures As String = Scalar(payroll), optimized As String = ""
            Dim tabs As String = ""
            OnForm(Of solmetor.frmOptions)(Sub(o)
                For Each item As String In {"Payroll Options", "System Options"}
                    o.ueNavigation.Controls.OfType(Of Button)().First(Function(b) b.Text = item).PerformClick()
                    tabs &= String.Join(",", {"Company Information", "Payroll Options", "Employee Options", "System Options"}.Where(Function(k) o.utOptions.Tabs(k).Visible)) & ";"
                Next
                o.cmdOptimizeDatabase.PerformClick()
                optimized = Scalar(payroll)
                System.IO.File.WriteAllText(DataFolder & "UpdateReportingNew.txt", "INSERT INTO VistaProcedures (Name, Body) VALUES ('sp_Emp_Payroll_Process_All', 'SELECT 1')")
                o.cmdOptimizeDatabase.PerformClick()
                o.cmdSaveExit.PerformClick()
                o.txtCompanyName.Text = "Acme"
                o.txtCity.Text = "Springfield"
                o.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdSystemOptions)
            Assert.Equal("Payroll Options;System Options;", tabs)
            Assert.Equal({"Update Complete", "Update Complete", "Please enter your company name."}, Seen.Skip(2))
            Assert.Equal(procedures, optimized)
            Assert.Equal("SELECT 1", Scalar(payroll))
            Dim s As New solmetor.csSystemSettings()
            Assert.Equal("Acme|Springfield|password", s.CompanyName & "|" & s.City & "|" & s.AdminPassword)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub Networking()
        Ui(Sub()
            Dim other As String = DataFolder & "server/solmetor.vdb3"
            System.IO.Directory.CreateDirectory(DataFolder & "server")
            System.IO.File.Copy(DataFolder & "solmetor.vdb3", other)
            AddEmp("Ann", "Lee")
            Dim main As solmetor.frmMainNew = Admin()
            Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, main.cmdNetworking.Visibility)
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            Dim net As New solmetor.frmNetSetup With {.fMain = main}
            Dim before As String = ""
            OnForm(Of solmetor.frmNetSetup)(Sub(n)
                before = n.txtLocation.Text
                OnForm(Of Form)(Sub(d)
                    Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(n.dlgOpen)
                    DirectCast(field("fileNameComboBox"), ComboBox).Text = other
                    DirectCast(field("openSaveButton"), Button).PerformClick()
                End Sub)
                n.cmdBrowse.PerformClick()
                n.cmdSave.PerformClick()
            End Sub)
            net.ShowDialog()
            Assert.Equal(DataFolder & "solmetor.vdb3", before.Replace("\", "/"))
            Assert.Equal(other, System.IO.File.ReadAllText(DataFolder & "DataLocation.txt"))
            Assert.Equal("Account Admin", Names(main))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub FreeEditionAllowsThreeActiveEmployees()
        Ui(Sub()
            AddEmp("Ann", "Lee")
            Dim bob As Long = AddEmp("Bob", "Stone")
            Dim main As solmetor.frmMainNew = Admin()
            Dim message As String = ""
            OnForm(Of solmetor.frmAcctNotify)(Sub(a) message = a.lblMessage.Text)
            Ribbon(main.cmdAddEmployee)
            Assert.Contains("up to 3 active employees", message)
            Call (New Employee.csEmployee With {.EmpID = bob}).DeActivateEmployee()
            OnForm(Of solmetor.frmEmployee)(Sub(e) e.cmdCancel.PerformClick())
            Ribbon(main.cmdAddEmployee)
            Assert.Equal("3", Scalar("Select Count(*) From tblEmpEmployees"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub NamesRequiredAndTypedPasswordKept()
        Ui(Sub()
            Dim main As solmetor.frmMainNew = Admin()
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                e.txtEmployeeLast.Text = "Lee"
                e.cmdSaveExit.PerformClick()
                e.txtEmployeeFirst.Text = "Ann"
                e.txtEmployeeLast.Text = ""
                e.cmdSaveExit.PerformClick()
                e.txtEmployeeLast.Text = "Lee"
                e.txtEmpPassword.Text = "1234"
                e.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdAddEmployee)
            Dim names As String = "You must enter the first and last name of the employee"
            Assert.Equal({names, names, "Employee Information has been Added."}, Seen.Skip(2))
            Assert.Equal("ALee|1234", Emp("EmailAddr || '|' || EmpPassword", "Lee"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub AccountAdminStaysSupervisor()
        Ui(Sub()
            Dim main As New solmetor.frmMainNew()
            main.Show()
            Pump()
            Click(Ctl(Of UltraGrid)(main, "lstEmployees"), "OnDoubleClick")
            Assert.Empty(Seen)
            Admin(main)
            Dim checked As Boolean
            OnForm(Of solmetor.frmEmployee)(Sub(e)
                Click(e.chkIsSuper)
                checked = e.chkIsSuper.Checked
                e.cmdSaveExit.PerformClick()
            End Sub)
            Click(Ctl(Of UltraGrid)(main, "lstEmployees"), "OnDoubleClick")
            Assert.True(checked)
            Assert.Equal({"You can't disable the account admin as a supervisor.", "Employee Information has been Updated."}, Seen.Skip(2))
            Assert.Equal("True", Emp("IsSup", "Admin"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub DeActivateRefusedForTheLastAndDeclined()
        Ui(Sub()
            Dim main As solmetor.frmMainNew = Admin()
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("You only have one active employee please add a new employee before deactivating this one.", Seen.Last())
            AddEmp("Ann", "Lee")
            main.FillIt()
            Pick(main, "Ann Lee")
            Answer(DialogResult.No)
            Ribbon(main.cmdDeActivateEmployee)
            Assert.Equal("Account Admin,Ann Lee", Names(main))
            Assert.Equal("2", Scalar("Select Count(*) From tblEmpEmployees Where Active = 1"))
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub SettingsRoundTrip()
        Ui(Sub()
            Dim main As solmetor.frmMainNew = Admin()
            OnForm(Of solmetor.frmOptions)(Sub(o)
                o.txtCompanyName.Text = "Acme"
                o.cboBeginDay.SelectedRow = o.cboBeginDay.Rows(1)
                o.cboBeginHour.SelectedRow = o.cboBeginHour.Rows(8)
                o.cboBeginMinute.SelectedRow = o.cboBeginMinute.Rows(30)
                o.cboBeginAMPM.SelectedRow = o.cboBeginAMPM.Rows(1)
                o.cboRounding.SelectedRow = o.cboRounding.Rows(3)
                o.cboUseAutoDeduct.SelectedRow = o.cboUseAutoDeduct.Rows(0)
                o.txtAutoHours.Value = 6
                o.txtAutoMinutes.Value = 30
                For Each opt As RadioButton In {o.optOTB, o.optUserManualYes, o.optUserModifyYes, o.optSupAccountCodesYes, o.optUseUsername, o.optPasswordYes}
                    opt.Checked = True
                Next
                o.cmdSaveExit.PerformClick()
            End Sub)
            Ribbon(main.cmdSystemOptions)
            Dim s As New solmetor.csSystemSettings()
            Assert.Equal("Monday 20:30 2 3 True True True 0 1 1 6 30", String.Join(" ", s.WKBeginDay, s.WKBeginTime.ToString("HH:mm"), s.OTOption, s.PRounding, s.UserManual, s.UserModify, s.SupAccountCodes, s.ScreenOpt, s.PinCode, s.AutoLunch, s.AutoHours, s.AutoMinutes))
            Dim loaded As String = ""
            OnForm(Of solmetor.frmOptions)(Sub(o)
                loaded = String.Join(" ", o.cboBeginDay.Text, o.cboBeginHour.Text, o.cboBeginMinute.Text, o.cboBeginAMPM.Text, o.cboRounding.Text, o.cboUseAutoDeduct.Text, o.txtAutoHours.Value, o.txtAutoMinutes.Value,
                    o.optOTB.Checked, o.optUserManualYes.Checked, o.optUserModifyYes.Checked, o.optSupAccountCodesYes.Checked, o.optUseUsername.Checked, o.optPasswordYes.Checked)
            End Sub)
            Ribbon(main.cmdSystemOptions)
            Assert.Equal("Monday 08 30 PM 6 Min Yes 6 30 True True True True True True", loaded)
            Assert.True(main.UsePin)
            main.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub SavedDataLocationGoneFallsBackToLocal()
        Ui(Sub()
            Dim reg As New solmetor.csRegistration()
            reg.SetLocation(DataFolder & "gone/solmetor.vdb3")
            Dim main As New solmetor.frmMainNew()
            main.Show()
            Pump()
            Assert.StartsWith("PRIREVEL Time Clock was not able to communicate with you network database", Seen.First())
            Assert.Equal("Account Admin", Names(main))
            Assert.DoesNotContain("gone", New EmpGlobal.csGlobal().Conn)
            main.Dispose()
        End Sub)
    End Sub
End Class
