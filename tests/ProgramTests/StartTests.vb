''' <summary>
''' The first run's Create Account, the next start, and the files the start rests on: the licence state (ckzinfo.txt)
''' and the company id (SolmeTor.txt).
''' </summary>
<Collection("Program")>
Public Class StartTests

    Public Sub New()
        FreshData()
    End Sub

    Private Shared Function IsDemo() As Boolean
        Dim reg As New solmetor.csRegistration()
        reg.CheckLicense()
        Return reg.IsDemo
    End Function

    ''' <summary>Create Account as the first run shows it (the first-run branch of frmMainNew ends in End: not run here).</summary>
    <Fact>
    Public Sub CreateAccount()
        System.IO.File.Delete(DataFolder & "ckzinfo.txt")
        Ui(Sub()
               Dim acct As New solmetor.frmCreateAccount()
               acct.Show()
               Pump()
               ' No built-in password: both password fields start empty and masked, and an empty one is refused.
               Assert.Equal("##", acct.txtAdminPassword.Text & acct.txtAdminPassword.PasswordChar & acct.txtPassconfirm.Text & acct.txtPassconfirm.PasswordChar)
               acct.cmdSaveExit.PerformClick()
               Assert.Equal("Please select a Password.", Seen.Last())
               acct.txtAdminPassword.Text = "secret"
               acct.txtCompanyName.Text = ""
               acct.cmdSaveExit.PerformClick()
               Assert.Equal("Please enter your company name.", Seen.Last())
               Assert.Equal("", Scalar("Select CompanyName From tblEmpCompanies"))
               acct.txtCompanyName.Text = "Acme Tools"
               acct.txtEmployeeFirst.Text = "Joe"
               acct.txtEmployeeLast.Text = "Employee"
               acct.txtEmailAddress.Text = "joe"
               acct.optUseUsername.Checked = True
               acct.optPasswordYes.Checked = True
               acct.cmdSaveExit.PerformClick()
               Assert.Equal("Update complete", Seen.Last())
               Assert.True(acct.IsDisposed)
               Assert.Equal("Acme Tools|0|1|" & Today.AddDays(30).ToString("yyyy-MM-dd"), Scalar("Select CompanyName || '|' || ScreenOpt || '|' || PinCode || '|' || substr(DemEnd, 1, 10) From tblEmpCompanies"))
               Assert.Equal("Joe|Employee|joe|secret", Scalar("Select Firstname || '|' || Lastname || '|' || EmailAddr || '|' || EmpPassword From tblEmpEmployees Where EmpID = 971"))
               Assert.Equal((1000L * 25846583).ToString(), System.IO.File.ReadAllText(DataFolder & "SolmeTor.txt"))
               Assert.True(System.IO.File.Exists(DataFolder & "ckzinfo.txt") AndAlso IsDemo())
               Assert.Equal("PRIREVEL Time Clock - Acme Tools (Company ID:1000) Version: 4.18", solmetor.frmMainNew.GlobalForm.Text)
               solmetor.frmMainNew.GlobalForm.Dispose()
               solmetor.My.MyProject.Forms.frmMain.Dispose()
           End Sub)
    End Sub

    ''' <summary>The next start: the company in the title, the date and time ticking, the user-name screen as ScreenOpt 0 says.</summary>
    <Fact>
    Public Sub StartsWithTheCompanyTheTimeAndTheUserNameScreen()
        Scalar("Update tblEmpCompanies Set CompanyName = 'Acme Tools', ScreenOpt = 0")
        Ui(Sub()
               Dim main As solmetor.frmMainNew = Started()
               Assert.Equal("PRIREVEL Time Clock - Acme Tools (Company ID:1000) Version: 4.18", main.Text)
               Assert.True(main.pnMainSSN.Visible)
               Assert.False(main.pnMainList.Visible)
               Dim shown As String = main.lblTime.Text
               For i As Integer = 1 To 12
                   Pump()
               Next
               Assert.Equal(Today.ToShortDateString, main.lblDateTime.Text)
               Assert.NotEqual(shown, main.lblTime.Text)
               Assert.InRange(DateDiff(DateInterval.Second, CDate(main.lblTime.Text), TimeOfDay), 0, 2)
               main.Dispose()
           End Sub)
    End Sub

    ''' <summary>Only the program's own activation makes the full edition; anything else in ckzinfo.txt, or none, is the free edition.</summary>
    <Fact>
    Public Sub LicenceState()
        Assert.True(IsDemo())
        System.IO.File.WriteAllText(DataFolder & "ckzinfo.txt", "not a licence")
        Assert.True(IsDemo())
        System.IO.File.Delete(DataFolder & "ckzinfo.txt")
        Assert.True(IsDemo())
        Assert.True(System.IO.File.Exists(DataFolder & "ckzinfo.txt"))
        Call New solmetor.csRegistration().ActivateSys()
        Assert.False(IsDemo())
    End Sub

    ''' <summary>No company id file means a first run (the file is then made for 1000); no company row removes the file again.</summary>
    <Fact>
    Public Sub CompanyIdFile()
        System.IO.File.Delete(DataFolder & "SolmeTor.txt")
        Dim reg As New solmetor.csRegistration()
        Assert.Equal(1000L, reg.GetCompanyID())
        Assert.True(reg.IsNew)
        Assert.Equal(1000L, reg.GetCompanyID())
        Assert.False(reg.IsNew)
        Assert.Equal((1000L * 25846583).ToString(), System.IO.File.ReadAllText(DataFolder & "SolmeTor.txt"))
        Scalar("Delete From tblEmpCompanies")
        Ui(Sub()
               Dim main As New solmetor.frmMainNew()
               Assert.False(main.SetHeaderInfo())
               Assert.False(System.IO.File.Exists(DataFolder & "SolmeTor.txt"))
               main.Dispose()
           End Sub)
    End Sub
End Class
