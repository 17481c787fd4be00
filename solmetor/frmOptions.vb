' Shows and saves the company-wide options for the time clock: company details, payroll week
' start, overtime, employee permissions, login screen style and automatic lunch deduction. On
' load, frmOptions_Load fills every combo from csCompany lists and picks default rows. When the
' company is not new, LoadCompanyInformation then overwrites those defaults from csSystemSettings.
' Saving goes through UpdateCompanyData, which turns the controls back into one positional
' stored-procedure call. Both load and save copy the list-screen and PIN choices into
' frmMainNew.GlobalForm, so the main form follows the current settings.
Imports EmpTimeClock
Imports solmetor.csCompany
Imports solmetor.csSystemSettings

Friend Class frmOptions
    Inherits DevExpress.XtraEditors.XtraForm
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A blank company name blocks closing. For a new company nothing is written here and the form
    ''' simply closes, because only existing companies are updated through UpdateCompanyData.
    ''' </summary>
    Private Sub cmdSaveExit_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveExit.Click
        If txtCompanyName.Text = "" Then
            MessageBox.Show("Please enter your company name.")
        Else
            If Not frmMainNew.GlobalForm.isNew Then
                UpdateCompanyData()
            End If
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Copies stored settings into the controls, assuming frmOptions_Load has already bound the
    ''' combos. PRounding is used directly as a row position in cboRounding, so it must lie between
    ''' 0 and Rows.Count - 1. Combos with no matching text keep the default row chosen in Load.
    ''' </summary>
    Private Sub LoadCompanyInformation()
        Dim ss As New csSystemSettings

        Dim wkBeginTime As String = ""
        Dim sHour As String = ""
        Dim sMinutes As String = ""
        Dim sngFoundRow As Integer = 0
        Dim dtcTime As Date

        With ss
            'Load company level configuration settings into form
            ' company information tab
            txtCompanyName.Text = .CompanyName
            txtAddress.Text = .Street
            txtCity.Text = .City
            txtState.Text = .State
            txtPostal.Text = .PostalCode

            txtOfficePhone.Text = .OfficePhone
            txtFaxPhone.Text = .FaxPhone
            txtAdminPassword.Text = .AdminPassword
            txtContactEmail.Text = .EmailContact

            ' Payroll Options Tab
            cboRounding.Rows(.PRounding).Selected = True

            wkBeginTime = .WKBeginTime.ToString()
            ' CDate needs the stored begin time to parse as a date or time. The AM/PM match
            ' further down also takes the last two characters of this same string, so it must end
            ' in AM or PM.
            dtcTime = CDate(wkBeginTime)


            sHour = dtcTime.Hour.ToString()
            sMinutes = dtcTime.Minute.ToString()
            ' Converts the 24-hour value to the 12-hour text used in cboBeginHour. For 13:05 the
            ' hour 13 becomes 1 and then "01", and the minute 5 becomes "05". Noon keeps 12,
            ' because only hours of 13 or more are reduced.
            If CInt(sHour) >= 13 Then sHour = CStr(CInt(sHour) - 12)

            If Len(sHour) = 1 Then sHour = "0" & sHour
            If Len(sMinutes) = 1 Then sMinutes = "0" & sMinutes
            ' Midnight gives hour 0, which is padded to "00" and then shown as "12".
            If sHour = "00" Then sHour = "12"

            ' A linear search by the visible text in column 0. The loop stops either at the first
            ' match or when the index reaches Rows.Count, so a stored value with no matching row
            ' leaves the previous selection in place.
            While Not sngFoundRow = cboBeginDay.Rows.Count
                If Me.cboBeginDay.Rows(sngFoundRow).Cells(0).Text = Trim(.WKBeginDay) Then
                    cboBeginDay.Rows(sngFoundRow).Selected = True
                    Exit While
                End If
                sngFoundRow += 1
            End While

            sngFoundRow = 0
            While Not sngFoundRow = cboBeginHour.Rows.Count
                If Me.cboBeginHour.Rows(sngFoundRow).Cells(0).Text = sHour Then
                    cboBeginHour.Rows(sngFoundRow).Selected = True
                    Exit While
                End If
                sngFoundRow += 1
            End While

            sngFoundRow = 0
            While Not sngFoundRow = cboBeginMinute.Rows.Count
                If Me.cboBeginMinute.Rows(sngFoundRow).Cells(0).Text = sMinutes Then
                    cboBeginMinute.Rows(sngFoundRow).Selected = True
                    Exit While
                End If
                sngFoundRow += 1
            End While

            sngFoundRow = 0
            ' set am or pm
            While Not sngFoundRow = cboBeginAMPM.Rows.Count
                ' The stored string is matched on its last two characters. For example, a value
                ' ending in "PM" selects the PM row.
                If Me.cboBeginAMPM.Rows(sngFoundRow).Cells(0).Text = wkBeginTime.Substring(Len(wkBeginTime) - 2, 2) Then
                    cboBeginAMPM.Rows(sngFoundRow).Selected = True
                    Exit While
                End If
                sngFoundRow += 1
            End While

            ' Overtime Options
            Select Case .OTOption.ToString()
                ' Stored overtime codes 0, 1 and 2 map to the three radios. Any other value leaves
                ' optOTNone, which Load checked beforehand.
                Case "0"
                    optOTNone.Checked = True
                Case "1"
                    optOTA.Checked = True
                Case "2"
                    optOTB.Checked = True
            End Select

            ' These settings are compared as text. Only the exact text "True" selects Yes, and
            ' anything else selects No.
            If .UserManual.ToString() = "True" Then optUserManualYes.Checked = True Else optUserManualNo.Checked = True
            If .UserModify.ToString() = "True" Then optUserModifyYes.Checked = True Else optUserModifyNo.Checked = True
            If .SupAccountCodes.ToString() = "True" Then optSupAccountCodesYes.Checked = True Else optSupAccountCodesNo.Checked = True

            ' Code "1" selects the list-style login screen. The choice is also pushed to the main
            ' form at once, so it applies even if the user cancels.
            If .ScreenOpt.ToString() = "1" Then
                optUseList.Checked = True
                frmMainNew.GlobalForm.UseList = True
            Else
                optUseUsername.Checked = True
                frmMainNew.GlobalForm.UseList = False
            End If


            If .PinCode.ToString() = "1" Then
                optPasswordYes.Checked = True
                frmMainNew.GlobalForm.UsePin = True
            Else
                optPasswordNo.Checked = True
                frmMainNew.GlobalForm.UsePin = False
            End If
            ' Auto lunch "1" selects row 0 ("Yes") of the YesNo table, and any other value selects
            ' row 1 ("No").
            If .AutoLunch.ToString() = "1" Then
                cboUseAutoDeduct.Rows(0).Selected = True
            Else
                cboUseAutoDeduct.Rows(1).Selected = True

            End If

            txtAutoHours.Value = .AutoHours
            txtAutoMinutes.Value = .AutoMinutes
        End With

        ss = Nothing
    End Sub

    ''' <summary>
    ''' Builds one text call to sp_Emp_Company_Update, with arguments joined by commas in a fixed
    ''' order. The order must match the procedure's parameter list, because nothing is passed by
    ''' name.
    ''' </summary>
    Private Sub UpdateCompanyData()
        Dim sUpdate As String = ""
        Dim cs As New csSystemSettings
        sUpdate = "sp_Emp_Company_Update "
        sUpdate = sUpdate & "402"
        ' Text values are wrapped in single quotes with embedded quotes doubled. For example,
        ' O'Brien is sent as 'O''Brien'.
        sUpdate = sUpdate & ",'" & txtCompanyName.Text.Replace("'", "''") & "' "
        sUpdate = sUpdate + ",''" 'FederalTaxID
        sUpdate = sUpdate + ",''" 'UnemploymentID
        sUpdate = sUpdate + ",''" 'IndustryID
        sUpdate = sUpdate & ",'" & txtContactEmail.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",'" & txtAddress.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",''" 'Street2
        sUpdate = sUpdate & ",''" 'Street2
        sUpdate = sUpdate & ",'" & txtCity.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",'" & txtState.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",'" & txtPostal.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",''" 'EmailContact
        sUpdate = sUpdate + ",0" 'DSTStatus
        sUpdate = sUpdate & ",'" & txtOfficePhone.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",'" & txtFaxPhone.Text.Replace("'", "''") & "'"
        sUpdate = sUpdate & ",'" & txtAdminPassword.Text.Replace("'", "''") & "'"

        ' Each Yes/No pair is a pair of radios, and the checked one adds its 1 or 0. This keeps
        ' one value per parameter position.
        If optOTNone.Checked Then sUpdate = sUpdate & ", 0"
        If optOTA.Checked Then sUpdate = sUpdate & ", 1"
        If optOTB.Checked Then sUpdate = sUpdate & ", 2"

        ' Sends column 1 of the selected rounding row. The layout handler hides that column, so
        ' the user sees column 0 while the stored code comes from column 1.
        sUpdate = sUpdate & ", " & cboRounding.SelectedRow.Cells(1).Text

        If optUserManualYes.Checked Then sUpdate = sUpdate & ", 1"
        If optUserManualNo.Checked Then sUpdate = sUpdate & ", 0"
        If optUserModifyYes.Checked Then sUpdate = sUpdate & ", 1"
        If optUserModifyNo.Checked Then sUpdate = sUpdate & ", 0"
        If optSupAccountCodesYes.Checked Then sUpdate = sUpdate & ", 1"
        If optSupAccountCodesNo.Checked Then sUpdate = sUpdate & ", 0"
        sUpdate = sUpdate & ", '" & cboBeginDay.Text.Replace("'", "''") & "'"
        ' The begin time is rebuilt as "hh:mm AM" or "hh:mm PM" from the three combos.
        ' LoadCompanyInformation later parses this same shape. SelectedRow must not be Nothing,
        ' which the default selections in Load provide.
        sUpdate = sUpdate & ", '" & cboBeginHour.SelectedRow.Cells(0).Text & ":" & cboBeginMinute.SelectedRow.Cells(0).Text & " " & cboBeginAMPM.SelectedRow.Cells(0).Text & "' "
        sUpdate = sUpdate & ", 0" 'NetSheet
        ' Besides adding the parameter, the list and PIN choices update the main form's flags
        ' straight away.
        If optUseList.Checked Then sUpdate = sUpdate & ", 1" : frmMainNew.GlobalForm.UseList = True
        If optUseUsername.Checked Then sUpdate = sUpdate & ", 0" : frmMainNew.GlobalForm.UseList = False
        If optPasswordYes.Checked Then sUpdate = sUpdate & ", 1" : frmMainNew.GlobalForm.UsePin = True
        If optPasswordNo.Checked Then sUpdate = sUpdate & ", 0" : frmMainNew.GlobalForm.UsePin = False

        ' Compares the bound Value of the auto-deduct combo with the text "Yes" from the YesNo
        ' table. Any other value sends 0.
        If cboUseAutoDeduct.Value.ToString = "Yes" Then sUpdate = sUpdate & ", 1" Else sUpdate = sUpdate & ", 0"
        sUpdate = sUpdate & ", " & txtAutoHours.Value.ToString
        sUpdate = sUpdate & ", " & txtAutoMinutes.Value.ToString
        ' The finished command string is handed to csSystemSettings to run.
        cs.UpdateCompany(sUpdate)
    End Sub
    ''' <summary>
    ''' Binds the lookup lists and selects row 0 of each, so every combo has a SelectedRow before
    ''' anything reads it. Settings are loaded only after all combos are bound, because the loader
    ''' searches their rows.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim s As New csCompany
        cboBeginAMPM.DataSource = s.LoadAMPM()
        cboBeginAMPM.Rows(0).Selected = True
        Me.cboBeginDay.DataSource = s.LoadDays()
        cboBeginDay.Rows(0).Selected = True

        cboRounding.DataSource = s.LoadRounding()
        cboRounding.Rows(0).Selected = True

        cboBeginMinute.DataSource = s.LoadMinutes()
        cboBeginMinute.Rows(0).Selected = True
        cboBeginHour.DataSource = s.LoadHours()
        cboBeginHour.Rows(0).Selected = True
        optOTNone.Checked = True
        optUserManualNo.Checked = True
        optUserModifyNo.Checked = True
        optSupAccountCodesNo.Checked = True
        optPasswordNo.Checked = True
        optUseList.Checked = True

        ' Row 1 ("No") is the default for a company without stored settings.
        Me.cboUseAutoDeduct.DataSource = YesNo()
        cboUseAutoDeduct.Rows(1).Selected = True
        If frmMainNew.GlobalForm.isNew = False Then
            LoadCompanyInformation()
        End If

        ' Only the Company Information tab starts visible. The navigation bar switches tabs
        ' afterwards.
        HideTabs()
        utOptions.Tabs.Item("Company Information").Visible = True
    End Sub

    ''' <summary>
    ''' Hides column 1 and stretches the remaining columns to fit the drop-down width.
    ''' </summary>
    Private Sub cboTimeZone_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub cboRounding_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub cboBeginAMPM_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub cboBeginDay_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub cboBeginHour_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    ''' <summary>
    ''' Navigation keys "1" to "5" each reveal one tab after all five are hidden. Any other key
    ''' leaves every tab hidden.
    ''' </summary>
    Private Sub ueNavigation_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ueNavigation.ItemClick
        HideTabs()
        Select Case e.Item.Key

            Case "1"
                utOptions.Tabs("Company Information").Visible = True
            Case "2"
                utOptions.Tabs("Payroll Options").Visible = True
            Case "3"
                utOptions.Tabs("Employee Options").Visible = True
            Case "4"
                utOptions.Tabs("System Options").Visible = True
            Case "5"
                utOptions.Tabs("Company Holidays").Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Tabs are looked up by their caption text, so renaming a tab in the designer also requires
    ''' changing these strings.
    ''' </summary>
    Private Sub HideTabs()
        utOptions.Tabs("Company Information").Visible = False
        utOptions.Tabs("Payroll Options").Visible = False
        utOptions.Tabs("Employee Options").Visible = False
        utOptions.Tabs("System Options").Visible = False
        utOptions.Tabs("Company Holidays").Visible = False
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Hides the code column (column 1) that UpdateCompanyData reads.
    ''' </summary>
    Private Sub cboRounding_InitializeLayout_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboRounding.InitializeLayout
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

    End Sub

    Private Sub cboBeginDay_InitializeLayout_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBeginDay.InitializeLayout

    End Sub

    ''' <summary>
    ''' The update only runs when a script file is present in the common application data folder.
    ''' First it drops nine payroll stored procedures, and then it executes the file's entire
    ''' contents as a single SQL batch.
    ''' </summary>
    Private Sub cmdOptimizeDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptimizeDatabase.Click
        Dim clR As New csRegistration
        Dim clD As New EmpData.csData
        Dim gblO As New EmpGlobal.csGlobal
        Dim ss As String = ""

        Dim sUpdate As String = "Insert Into TmpHourBrakeDrown (DateIn) Values ('ABCDEFGHIJKLMNOPQRTUVWXYZABC')"

        clD.ConnVistaDB = gblO.Conn

        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "UpdateReportingNew.txt") Then

            'Run SQL Update Statements
            clD = New EmpData.csData
            ' Each statement gets a fresh csData on the same global connection, and the connection
            ' is assigned again before the SQL is set.
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All_40"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All_AutoLunch"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All_AutoLunch_40"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single_40"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single_AutoLunch"
            clD.UpdateDataVistaDB()

            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            clD.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single_AutoLunch_40"
            clD.UpdateDataVistaDB()


            ' GetFileContents reads the script text, which is then sent unchanged as the SQL of
            ' one update call.
            clD = New EmpData.csData
            clD.ConnVistaDB = gblO.Conn
            ss = clR.GetFileContents(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\" & "UpdateReportingNew.txt", "")
            clD.SQL = ss
            clD.UpdateDataVistaDB()

        End If

        ' This message appears whether or not the script file existed.
        MessageBox.Show("Update Complete")


    End Sub
    ''' <summary>
    ''' The Yes/No list for the auto-deduct combo: row 0 Yes, row 1 No.
    ''' </summary>
    Private Function YesNo() As DataTable
        ' The single column is named YesNo. The combo's Value therefore returns "Yes" or "No",
        ' which UpdateCompanyData compares against.
        Dim StsTbl As New DataTable("YesNo")

        StsTbl.Columns.Add("YesNo")
        StsTbl.Rows.Add("Yes")
        StsTbl.Rows.Add("No")
        Return StsTbl
    End Function
End Class
