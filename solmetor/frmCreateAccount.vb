Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid


Public Class frmCreateAccount
    ''' <summary>
    ''' Holds the company ID taken from GetNewCompanyID; the CompanyID property can set it, but both
    ''' button handlers overwrite it before it is read.
    ''' </summary>
    Private lCompanyID As Long
    Public WriteOnly Property CompanyID() As Long
        Set(ByVal value As Long)
            lCompanyID = value
        End Set
    End Property
    ''' <summary>
    ''' Saves the form in three steps, each on a new csData given Global1.Conn and its SQL: update
    ''' employee row 971, update tblEmpCompanies, then read CompanyID back. The read must come last
    ''' so it sees the saved company.
    ''' </summary>
    Private Sub InsertNewCompany()
        Dim datConn As New EmpData.csData
        Dim r As DataRow
        Dim sSQL As String = ""
        Dim Global1 As New EmpGlobal.csGlobal
        Dim dt As New DataTable("NewComp")


        sSQL = "UPDATE tblEmpEmployees SET "
        ' Doubling single quotes keeps an apostrophe inside the SQL literal, so O'Brien becomes
        ' O''Brien.
        sSQL += " Firstname = '" & Replace(txtEmployeeFirst.Text, "'", "''") & "' "
        sSQL += ", Lastname = '" & Replace(txtEmployeeLast.Text, "'", "''") & "' "
        sSQL += ", EmailAddr = '" & Replace(txtEmailAddress.Text, "'", "''") & "' "
        sSQL += ", EmpPassword = '" & Replace(txtAdminPassword.Text, "'", "''") & "' "
        sSQL += ("WHERE (((tblEmpEmployees.EmpID)=971)) ")

        datConn.ConnVistaDB = Global1.Conn
        datConn.SQL = sSQL
        datConn.UpdateDataVistaDB()

        datConn = New EmpData.csData
        sSQL = "UPDATE tblEmpCompanies SET  "
        sSQL += "CompanyName = '" & Replace(txtCompanyName.Text, "'", "''") & "' "

        ' Each option pair adds its column only when one of its buttons is checked. If neither is
        ' checked, that column is left out of the SET list.
        If optOTNone.Checked = True Then
            sSQL += ", OTOption = 0"
        End If

        If optOTA.Checked = True Then
            sSQL += ", OTOption = 1"
        End If

        If optOTB.Checked = True Then
            sSQL += ", OTOption = 2"
        End If


        ' Uses the second cell (index 1) of the chosen rounding row without quotes, so that cell
        ' must hold a number. Load selects row 0, so SelectedRow is set.
        sSQL += ", PRounding = " & cboRounding.SelectedRow.Cells.Item(1).Text()

        If optUserManualYes.Checked = True Then
            sSQL += ", UserManual = 1"
        End If

        If optUserManualNo.Checked = True Then
            sSQL += ", UserManual = 0"
        End If

        If optUserModifyYes.Checked = True Then
            sSQL += ", UserModify = 1"
        End If

        If optUserModifyNo.Checked = True Then
            sSQL += ", UserModify = 0"
        End If

        sSQL += ", WkBeginDay = '" & cboBeginDay.Text & "'"


        ' Joins the first cells of the hour, minute and AM/PM combos into a date literal. For
        ' example, 8, 30 and AM give #8:30 AM#.
        sSQL += ", WkBeginTime = #" & cboBeginHour.SelectedRow.Cells.Item(0).Text & ":" & cboBeginMinute.SelectedRow.Cells.Item(0).Text & " " & cboBeginAMPM.SelectedRow.Cells.Item(0).Text & "# "


        If optUseList.Checked = True Then
            sSQL += ", ScreenOpt = 1"
        End If

        If optUseUsername.Checked = True Then
            sSQL += ", ScreenOpt = 0"
        End If

        If optPasswordYes.Checked = True Then
            sSQL += ", PinCode = 1"
        End If

        If optPasswordNo.Checked = True Then
            sSQL += ", PinCode = 0"
        End If

        ' The demo period runs from today to today plus 30 days. Both dates are turned to text in
        ' the current culture's format.
        sSQL += ", DemStart = #" & Date.Today.ToString & "# "
        sSQL += ", DemEnd = #" & DateAdd(DateInterval.Day, 30, Date.Today) & "# "

        datConn.ConnVistaDB = Global1.Conn
        datConn.SQL = sSQL
        datConn.UpdateDataVistaDB()

        datConn = New EmpData.csData
        ' Only the first returned row is used, and Rows(0) throws if the table is empty.
        sSQL = "Select CompanyID From tblEmpCompanies"
        datConn.ConnVistaDB = Global1.Conn
        datConn.SQL = sSQL
        datConn.FillDataTableVistaDB()
        dt = datConn.DataOut
        r = dt.Rows(0)


        ' Passes the read-back ID to the main form and marks it as no longer new.
        frmMainNew.GlobalForm.isNew = False
        frmMainNew.GlobalForm.CompanyID = CLng(r.Item(0).ToString)

    End Sub

    ''' <summary>
    ''' Checks the fields in order: password, company, email, first name, last name. The first empty
    ''' one shows a message, gets focus and stops the save. Only when all are filled does the create
    ''' sequence run.
    ''' </summary>
    Private Sub cmdSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveExit.Click
        Dim clsReg As New csRegistration
        Dim sSQL As String = ""

        If txtAdminPassword.Text = "" Then
            System.Windows.Forms.MessageBox.Show("Please select a Password.")
            txtAdminPassword.Select()
        Else

            If txtCompanyName.Text = "" Then
                System.Windows.Forms.MessageBox.Show("Please enter your company name.")
                txtCompanyName.Select()
            Else

                If txtEmailAddress.Text = "" Then
                    System.Windows.Forms.MessageBox.Show("Please enter your Email Address / UserName.")
                    txtEmailAddress.Select()
                Else
                    If txtEmployeeFirst.Text = "" Then
                        System.Windows.Forms.MessageBox.Show("Please enter your first name.")
                        txtEmployeeFirst.Select()
                    Else

                        If txtEmployeeLast.Text = "" Then
                            System.Windows.Forms.MessageBox.Show("Please enter your Last Name.")
                            txtEmployeeLast.Select()
                        Else


                            lCompanyID = GetNewCompanyID(txtEmployeeFirst.Text, txtEmployeeLast.Text, txtCompanyName.Text, txtEmailAddress.Text)

                            InsertNewCompany()
                            ' The registration gets the ID from the web service, while
                            ' GlobalForm.CompanyID was set from the database read inside
                            ' InsertNewCompany.
                            clsReg.SetCompany(lCompanyID)
                            clsReg.SetDemo()
                            frmActivate.Close()
                            frmMainNew.GlobalForm.Show()
                            frmMain.SetHeaderInfo()
                            System.Windows.Forms.MessageBox.Show("Update complete")
                            Me.Close()
                        End If
                    End If

                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the same create sequence as Save &amp; Exit, but without the field checks or the final
    ''' message, so empty text boxes are saved as empty strings.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim clsReg As New csRegistration
        Dim sSQL As String = ""

        lCompanyID = GetNewCompanyID(txtEmployeeFirst.Text, txtEmployeeLast.Text, txtCompanyName.Text, txtEmailAddress.Text)
        InsertNewCompany()
        clsReg.SetCompany(lCompanyID)
        clsReg.SetDemo()
        frmActivate.Close()
        frmMainNew.GlobalForm.Show()
        frmMain.SetHeaderInfo()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Binds each combo to a csCompany list and selects row 0, which InsertNewCompany relies on for
    ''' SelectedRow. It also sets the default option buttons.
    ''' </summary>
    Private Sub frmCreateAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clsC As New csCompany
        cboBeginAMPM.DataSource = clsC.LoadAMPM()
        cboBeginAMPM.Rows(0).Selected = True

        cboBeginDay.DataSource = clsC.LoadDays
        cboBeginDay.Rows(0).Selected = True

        cboRounding.DataSource = clsC.LoadRounding
        cboRounding.Rows(0).Selected = True

        cboBeginMinute.DataSource = clsC.LoadMinutes
        cboBeginMinute.Rows(0).Selected = True

        cboBeginHour.DataSource = clsC.LoadHours
        cboBeginHour.Rows(0).Selected = True

        optOTNone.Checked = True
        optUserManualNo.Checked = True
        optUserModifyNo.Checked = True
        optSupAccountCodesNo.Checked = True
        optPasswordNo.Checked = True
        optUseList.Checked = True

    End Sub
#Region "Utility Functions"
    ''' <summary>
    ''' Calls the service's FirstTime with the company name twice plus the names and email, and
    ''' returns the reply parsed as a Long. The string result is converted back to Long when the
    ''' caller assigns it.
    ''' </summary>
    Private Function GetNewCompanyID(ByVal sFirst As String, ByVal sLast As String, ByVal sComp As String, ByVal sEmail As String) As String

        Try
            Dim lReturnVal As Long = 1000
            Dim ws As New com.zalvoro.www.Service

            Dim s As String = ws.FirstTime(sComp, "YOUR_SERVICE_KEY", 0, sFirst, sLast, sComp, sEmail)
            lReturnVal = CLng(s.ToString)
            Return lReturnVal.ToString
        Catch ex As Exception
            Err.Clear()
            Return "1000"
        End Try

    End Function
#End Region

End Class
