Option Strict Off
Option Explicit On
Imports System.IO

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Not read or written anywhere in this form.
    ''' </summary>
    Private iCount As Short = 0
	Private sName As String = ""
	''' <summary>
	''' Set to True only by ActivateAdmin after a password is accepted, and cleared by CheckAdmin
	''' when the navigation bar is hidden. The grid double-click opens the employee editor only
	''' while it is set, and CheckAdmin shows the admin layout only if ActivateAdmin left it True.
	''' </summary>
	Private AdminMode As Boolean = False
	''' <summary>
	''' Loaded by GetSettings from the PinCode column ("1" means True). While False,
	''' CheckEmpPassword approves every clock action without showing the PIN dialog.
	''' </summary>
	Private bUsePin As Boolean = False
	''' <summary>
	''' Loaded by GetSettings from the ScreenOpt column ("1" means True). It decides which panel is
	''' shown outside admin mode: the employee list panel when True, the SSN/email entry panel when
	''' False.
	''' </summary>
	Private bUseList As Boolean = False
	''' <summary>
	''' Holds the hidden EmpID cell text of the last employee looked up by GetPerson, so
	''' SelectPerson can reselect that row after the grid is reloaded. It starts as Nothing, which
	''' VB string comparison treats as equal to "", so the first SelectPerson call falls back to the
	''' first row.
	''' </summary>
	Private sEmpID As String
	Private lCompID As Long
    ''' <summary>
    ''' Read right after the frmAdmin dialog closes, in ActivateAdmin and Timer1_Tick, and set back
    ''' to "" afterwards so a later check never reuses an old entry.
    ''' </summary>
    Public sPassword As String = ""
    ''' <summary>
    ''' CheckHours and menu key "30" clear this field, show frmSSN, and open the hours form only if
    ''' it is non-empty once the dialog closes.
    ''' </summary>
    Public sSSN As String = ""
    ''' <summary>
    ''' Compared with EmpPassword in CheckEmpPassword after frmPin closes. It is not cleared
    ''' afterwards, so it keeps the last value entered.
    ''' </summary>
    Public sPin As String = ""
    ''' <summary>
    ''' Taken from the registration object in frmMain_Shown. When True, the account-creation path
    ''' runs instead of the normal startup.
    ''' </summary>
    Public isNew As Boolean

	''' <summary>
	''' Backed by bUsePin. GetSettings writes it and CheckEmpPassword reads it.
	''' </summary>
	Public Property UsePin() As Boolean
		Get
			UsePin = bUsePin
		End Get
		
		Set(ByVal value As Boolean)
			bUsePin = value
		End Set
	End Property
	
	''' <summary>
	''' Backed by bUseList. GetSettings writes it, and LoadStartInfo and CheckAdmin read it to
	''' choose the visible panel.
	''' </summary>
	Public Property UseList() As Boolean
		Get
			UseList = bUseList
		End Get
		Set(ByVal value As Boolean)
			bUseList = value
		End Set
	End Property
	
	''' <summary>
	''' Backed by lCompID. frmMain_Shown assigns it a string, which Option Strict Off converts to
	''' Long. SetHeaderInfo uses it for the company-name lookup and the header text.
	''' </summary>
	Public Property CompanyID() As Long
		Set(ByVal value As Long)
			lCompID = value
		End Set
		Get
			CompanyID = lCompID
		End Get
	End Property
	
	''' <summary>
	''' Exposes the same sEmpID field that SelectPerson and GetPerson use to track the selected row.
	''' </summary>
	Public Property EmployeeID() As String
		Set(ByVal value As String)
			sEmpID = value
		End Set
		Get
			EmployeeID = sEmpID
		End Get
	End Property

    ''' <summary>
    ''' Clocks the selected grid employee in. It verifies the PIN when PINs are enabled, inserts a
    ''' new time-clock row whose ClockOut is left empty, and turns the status cell green. Afterwards
    ''' both buttons are hidden and SelectPerson reselects the row. SelectPerson only calls
    ''' GetPerson when sEmpID is empty, so the buttons reappear once a row is clicked again.
    ''' </summary>
    Private Sub cmdClockin_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClockin.Click
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim sSQL As String

        oEmp = New EmpData.csData
        oGlobal = New EmpGlobal.csGlobal()

        ' Once GetPerson gets past its selection check, it replaces the footer with "Last Action:
        ' ..." or "NONE". This waiting text therefore remains only while no employee has been
        ' looked up.
        If npMain.FooterText = "Waiting ........." Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        End If

        If IsDBNull(lstEmployees.Selected.Rows(0).Cells(0).Text) Then
            MessageBox.Show("You must first select an Employee to clock them in.")

            cmdClockin.Visible = False
            cmdClockOut.Visible = False

            SelectPerson()

            Exit Sub
        End If

        ' Convert.ToInt32 throws if the hidden EmpID cell holds non-numeric text. A failed PIN
        ' hides the buttons and returns without writing anything.
        If Not CheckEmpPassword(Convert.ToInt32(lstEmployees.Selected.Rows(0).Cells(0).Text)) Then
            cmdClockin.Visible = False
            cmdClockOut.Visible = False

            SelectPerson()

            Exit Sub
        End If

        sSQL = "INSERT INTO [tblEmpTimeClock] "
        sSQL = sSQL & "([EmpID], [Clockin] ,[TransTypeID]) "
        ' The clock-in time is written as a quoted literal in the current culture's format.
        ' ClockOut is left null, and GetPerson and the clock-out queries rely on that null to find
        ' the open record.
        sSQL = sSQL & "VALUES (" & lstEmployees.Selected.Rows(0).Cells(0).Text & ", '" & Now.ToString() & "',0 )"

        oEmp.ConnVistaDB = oGlobal.Conn
        oEmp.SQL = sSQL

        oEmp.UpdateDataVistaDB()

        MessageBox.Show("Employee " & lstEmployees.Selected.Rows(0).Cells(2).Text & " was Clock In at " & TimeOfDay & " on " & Today & ".")

        ' The back and fore colours are the same, so the status cell shows only a colour block.
        ' Green means clocked in, matching FillIt, which paints any status other than "0" green.
        lstEmployees.Selected.Rows(0).Cells(1).Appearance.BackColor = Color.Green
        lstEmployees.Selected.Rows(0).Cells(1).Appearance.ForeColor = Color.Green

        cmdClockin.Visible = False
        cmdClockOut.Visible = False

        SelectPerson()
	End Sub

    ''' <summary>
    ''' Clocks the selected employee out. It finds the employee's open record (ClockOut is null) by
    ''' its PlaceHolder key, stamps ClockOut with the current time, and turns the status cell red.
    ''' </summary>
    Private Sub cmdClockOut_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClockOut.Click
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim sSQL As String
        Dim oDataRow As DataRow

        oEmp = New EmpData.csData
        oGlobal = New EmpGlobal.csGlobal()

        If npMain.FooterText = "Waiting ........." Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        End If

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
            Exit Sub
        End If

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
        ElseIf CheckEmpPassword(Convert.ToInt32(lstEmployees.Selected.Rows(0).Cells(0).Text)) Then
            Dim oTempTable As DataTable = New DataTable("Employee")

            ' The query assumes at least one open record exists for this employee. If several are
            ' open, only the first row returned is closed.
            sSQL = "SELECT PlaceHolder FROM tblEmpTimeClock WHERE (((EmpID)=" & lstEmployees.Selected.Rows(0).Cells(0).Text & ")" & " AND ((ClockOut) Is Null))"

            oEmp.ConnVistaDB = oGlobal.Conn
            oEmp.SQL = sSQL
            oEmp.FillDataTableVistaDB()

            oTempTable = oEmp.DataOut

            oDataRow = oTempTable.Rows(0)

            sSQL = "UPDATE tblEmpTimeClock "
            sSQL = sSQL & "SET  [ClockOut] = '" & Now.ToString() & "' "
            ' PlaceHolder is used as the row key, so the update touches exactly the record found
            ' by the select above.
            sSQL = sSQL & " WHERE PlaceHolder = " & oDataRow.Item(0).ToString()

            oEmp = New EmpData.csData

            oEmp.ConnVistaDB = oGlobal.Conn
            oEmp.SQL = sSQL

            oEmp.UpdateDataVistaDB()

            MessageBox.Show("Employee " & lstEmployees.Selected.Rows(0).Cells(2).Text & " was Clock OUT at " & TimeOfDay & " on " & Today & ".")

            ' Red matches FillIt's rule that a status of "0" means clocked out.
            lstEmployees.Selected.Rows(0).Cells(1).Appearance.BackColor = Color.Red
            lstEmployees.Selected.Rows(0).Cells(1).Appearance.ForeColor = Color.Red
        End If

        ' The buttons are hidden and the selection restored on every path through the handler,
        ' including a failed PIN.
        oEmp = Nothing

        cmdClockin.Visible = False
        cmdClockOut.Visible = False

        SelectPerson()
	End Sub

	''' <summary>
	''' Returns True immediately when PINs are disabled. Otherwise it shows frmPin modally, then
	''' counts employees whose EmpID and EmpPassword match the entered sPin. Only a count of exactly
	''' "1" passes, so both a wrong PIN (0) and duplicate matching rows (2) fail with a message.
	''' </summary>
	Private Function CheckEmpPassword(ByVal lEmpID As Long) As Boolean
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim oTempTable As DataTable
        Dim oDataRow As DataRow
        Dim sSQL As String
        Dim frm As frmPin

        If UsePin Then

            oEmp = New EmpData.csData
            oGlobal = New EmpGlobal.csGlobal()
            oTempTable = New DataTable("GetPin")

            frm = New frmPin()
            frm.ShowDialog()

            CheckEmpPassword = True

            ' Single quotes in the PIN are doubled so they stay inside the literal. For example, a
            ' PIN of ab'c is sent as 'ab''c'.
            sSQL = "Select Count(EmpID) From tblEmpEmployees  WHERE EmpID = " & lEmpID.ToString & " and EmpPassword = '" & Replace(sPin, "'", "''") & "'"

            oEmp.ConnVistaDB = oGlobal.Conn
            oEmp.SQL = sSQL
            oEmp.FillDataTableVistaDB()

            oTempTable = oEmp.DataOut
            oDataRow = oTempTable.Rows(0)

            If oDataRow.Item(0).ToString() <> "1" Then
                CheckEmpPassword = False
                MessageBox.Show("The Password you entered was invalid.")
            End If
        Else
            CheckEmpPassword = True

        End If

    End Function
	
	''' <summary>
	''' Looks up the company name for lCompID. The name "NOT" is treated as a rejection: the
	''' SolmeTor.txt file in the shared application-data folder is deleted and the function returns
	''' False. Any other name refreshes CompanyID from the registration, writes the header, and
	''' loads the start screen.
	''' </summary>
	Public Function SetHeaderInfo() As Boolean
        Dim oReg As csRegistration
        Dim oCompany As csCompany
        Dim sCompany As String

        oReg = New csRegistration()
        oCompany = New csCompany()

        sCompany = oCompany.GetCompanyName(lCompID)

        SetHeaderInfo = True

        If sCompany = "NOT" Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\SolmeTor.txt")
            SetHeaderInfo = False
        Else
            Me.CompanyID = oReg.GetCompanyID()
            ' This runs after CompanyID has been reassigned, so the header shows the
            ' registration's ID. For example, company "Name" with ID 5 gives "Name (Company
            ' ID:5)".
            npMain.HeaderText = sCompany.ToString() & " (Company ID:" & lCompID.ToString() & ")"

            Call LoadStartInfo()
        End If

    End Function

    ''' <summary>
    ''' Puts the form in its non-admin state: the navigation bar is hidden, the width is 552
    ''' (CheckAdmin widens it to 713), and admin groups 1 and 2 are disabled until ActivateAdmin
    ''' succeeds.
    ''' </summary>
    Public Sub LoadStartInfo()
        ueNavigation.Visible = False
        Me.Width = 552

        ueNavigation.Groups(1).Enabled = False
        ueNavigation.Groups(2).Enabled = False

        lblDateTime.Text = Format(Today, "dddd MMM, dd yyyy")
        lblTime.Text = TimeOfDay

        lblDateTime2.Text = Format(Today, "dddd MMM, dd yyyy")
        lblTime2.Text = TimeOfDay

        ' FillIt runs before GetSettings, so UseList and UsePin come from the settings row read
        ' just after the grid is loaded.
        FillIt()
        GetSettings()

        ' Both panels fill the same area, so exactly one is made visible according to UseList.
        pnMainSSN.Dock = DockStyle.Fill
        pnMainList.Dock = DockStyle.Fill

        If Not UseList Then
            pnMainSSN.Visible = True
            pnMainList.Visible = False
        Else
            pnMainSSN.Visible = False
            pnMainList.Visible = True
        End If
	End Sub

    ''' <summary>
    ''' Loads the active-employee list from the stored procedure and binds it to the grid. Each
    ''' row's status cell is coloured red for "0" and green otherwise, then the status value in the
    ''' table is cleared so only the colour remains. Finally it reselects the remembered employee.
    ''' </summary>
    Public Sub FillIt()
        Dim nRows As Integer = 0

        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim sSQL As String

        Dim oDataRow As DataRow = Nothing
        Dim oTempTable As DataTable = New DataTable("EmpList")

        oEmp = New EmpData.csData
        oGlobal = New EmpGlobal.csGlobal()

        oEmp.ConnVistaDB = oGlobal.Conn
        sSQL = "sp_EmpEmployees_Load_List"

        oEmp.SQL = sSQL
        oEmp.FillDataTableVistaDB()

        ' A load error is shown, but execution continues with whatever DataOut holds.
        If oEmp.ErrorReturn <> "" Then
            MessageBox.Show(oEmp.ErrorReturn)
        End If

        oTempTable = oEmp.DataOut

        If Not oTempTable Is Nothing Then

            lstEmployees.DataSource = oTempTable.DefaultView

            ' Grid row n and table row n are assumed to be the same record. This holds while the
            ' default view is neither sorted nor filtered.
            For nRows = 0 To lstEmployees.Rows.Count - 1
                If lstEmployees.Rows(nRows).Cells(1).Text = "0" Then
                    lstEmployees.Rows(nRows).Cells(1).Appearance.BackColor = Color.Red
                    lstEmployees.Rows(nRows).Cells(1).Appearance.ForeColor = Color.Red
                Else
                    lstEmployees.Rows(nRows).Cells(1).Appearance.BackColor = Color.Green
                    lstEmployees.Rows(nRows).Cells(1).Appearance.ForeColor = Color.Green

                End If
                oDataRow = oTempTable.Rows(nRows)
                oDataRow.BeginEdit()
                ' Clearing column 1 removes the status text from the cell while the Appearance
                ' colours set above stay in place. AcceptChanges commits the edit so the row state
                ' stays Unchanged.
                oDataRow(1) = System.DBNull.Value
                oDataRow.AcceptChanges()

            Next

        End If

        SelectPerson()
    End Sub

    Private Sub frmMain_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes the default frmOptions instance along with the main form.
        frmOptions.Close()
	End Sub

    Private Sub frmMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
	
	''' <summary>
	''' Rows added to the grid get the same red-for-"0" and green-otherwise colouring as FillIt,
	''' though only the background colour is set here.
	''' </summary>
	Private Sub lstEmployees_AfterRowInsert(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles lstEmployees.AfterRowInsert
		If e.Row.Cells(1).Text = "0" Then
			e.Row.Cells(1).Appearance.BackColor = Color.Red
		Else
			e.Row.Cells(1).Appearance.BackColor = Color.Green
		End If
	End Sub
	
	Private Sub lstEmployees_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstEmployees.Click
        ' Each click looks up the clicked employee's open record and shows the matching Clock In
        ' or Clock Out button.
        Call GetPerson()
    End Sub

    ''' <summary>
    ''' Opens the employee editor (WhatEmp 2, the same mode the edit menu item uses) only in admin
    ''' mode. The grid is not reloaded afterwards.
    ''' </summary>
    Private Sub lstEmployees_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstEmployees.DoubleClick
		If AdminMode Then
			If npMain.FooterText = "Waiting ........." Then
				MessageBox.Show("Please click on an employee first.")
				Exit Sub
			End If
			
			Dim form As New frmEmployee
			
			form.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
			form.WhatEmp = 2
            form.ShowDialog()

            form = Nothing
			
		End If
		
	End Sub
	
	''' <summary>
	''' Fills the time labels first when they hold "Time" or are empty, so that CDate below has a
	''' parseable time. It then measures the offset between the displayed time and the current time
	''' and refreshes both label pairs.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim Diff As Long = 0
		Dim popMessage As Boolean = False
		
		If lblTime.Text = "Time" Then
			lblDateTime.Text = Now.ToShortDateString
			lblTime.Text = TimeOfDay
			lblDateTime2.Text = Now.ToShortDateString
			lblTime2.Text = TimeOfDay
		End If
		
		If lblTime.Text = "" Then
			lblDateTime.Text = Now.ToShortDateString
			lblTime.Text = TimeOfDay
			lblDateTime2.Text = Now.ToShortDateString
			lblTime2.Text = TimeOfDay
		End If
		
		' Diff is in seconds from the displayed time to now. For example, a label of 10:00:00 read
		' at 10:05:00 gives 300.
		Diff = DateDiff(Microsoft.VisualBasic.DateInterval.Second, CDate(lblTime.Text), TimeOfDay)
		
		If Diff < 600 Then
			
		End If
		
		If Diff > -600 Then
			
		End If
		
		If Not popMessage Then
			lblDateTime.Text = Now.ToShortDateString
			lblTime.Text = TimeOfDay
			lblDateTime2.Text = Now.ToShortDateString
			lblTime2.Text = TimeOfDay
		Else
			Timer1.Enabled = False
			MessageBox.Show("PRIREVEL Time Clock has detected that your system clock has been changed please enter the admin password to continue.")

            Dim bAccept As Boolean = False
            Dim oFrm As frmAdmin = Nothing
            Dim oReg As csCompany

			Do While True
                oReg = New csCompany()

                oFrm = New frmAdmin

                oFrm.ShowDialog()

                oFrm = Nothing

                bAccept = oReg.ActivateAdministration(lCompID, sPassword)

                If bAccept Then
                    lblDateTime.Text = Now.ToShortDateString
                    lblTime.Text = TimeOfDay
                    lblDateTime2.Text = Now.ToShortDateString
                    lblTime2.Text = TimeOfDay

                    Timer1.Enabled = True

                    Exit Do
                Else
                    If sPassword = "MASTER_PASSWORD_PLACEHOLDER" Then
                        lblDateTime.Text = Now.ToShortDateString
                        lblTime.Text = TimeOfDay
                        lblDateTime2.Text = Now.ToShortDateString
                        lblTime2.Text = TimeOfDay

                        Timer1.Enabled = True

                        Exit Do
                    Else
                        MessageBox.Show("The password you entered was not recognized as a Supervisor you must be a supervisor to activate the administration section. If you have not changed the password in the system setup the default password is password.", "Activate Administration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

            Loop

            sPassword = ""
        End If

    End Sub
	
	''' <summary>
	''' The Enter key triggers a toggle clock action for the employee whose EmailAddr matches the
	''' typed text. The box is cleared and refocused whether or not a match is found.
	''' </summary>
	Private Sub txtEmailAddress_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEmailAddress.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
            Dim oEmp As EmpData.csData
            Dim oGlobal As EmpGlobal.csGlobal
            Dim sSQL As String = ""
            Dim oDataRow As DataRow = Nothing
            Dim sEmpID As String = ""
            Dim sEmpName As String = ""
            Dim oTempTable As DataTable = New DataTable("EmpID")
            Dim oTransTable As DataTable = New DataTable("Employee")

            oEmp = New EmpData.csData
            oGlobal = New EmpGlobal.csGlobal()

            ' Quotes are doubled as in CheckEmpPassword. If several employees share the address,
            ' only the first row returned is used.
            sSQL = "Select EmpID, FirstName, LastName From tblEmpEmployees Where EmailAddr = '" & Replace(txtEmailAddress.Text, "'", "''") & "'"

            oEmp.ConnVistaDB = oGlobal.Conn
            oEmp.SQL = sSQL
            oEmp.FillDataTableVistaDB()

            oTempTable = oEmp.DataOut

            txtEmailAddress.Text = ""
            txtEmailAddress.Focus()

            If oTempTable.Rows.Count <> 0 Then
                oDataRow = oTempTable.Rows(0)

                sEmpID = oDataRow.Item(0).ToString()
                sEmpName = oDataRow.Item(1).ToString() & " " & oDataRow.Item(2).ToString()
            Else
                MessageBox.Show("The EmailAddress / Username you have typed in can not be found please try again.")
                txtEmailAddress.Text = ""
                txtEmailAddress.Focus()

                Exit Sub
            End If

            ' After the PIN check, the same data object is reused with its connection already set.
            ' An open record (ClockOut null) is closed; otherwise a new clock-in row is inserted.
            If CheckEmpPassword(CLng(sEmpID)) Then
                sSQL = "SELECT PlaceHolder FROM tblEmpTimeClock WHERE EmpID = " & sEmpID & " AND ClockOut Is Null"

                oEmp.SQL = sSQL
                oEmp.FillDataTableVistaDB()

                oTransTable = oEmp.DataOut

                If oTransTable.Rows.Count <> 0 Then
                    oDataRow = oTransTable.Rows(0)

                    sSQL = "UPDATE tblEmpTimeClock "
                    sSQL = sSQL & "SET  [ClockOut] = '" & Now.ToString() & "' "
                    sSQL = sSQL & " WHERE PlaceHolder = " & oDataRow.Item(0).ToString()

                    oEmp.SQL = sSQL
                    oEmp.UpdateDataVistaDB()

                    MessageBox.Show("Employee " & sEmpName & " was Clocked OUT at " & TimeOfDay & " on " & Today & ".")
                Else

                    sSQL = "INSERT INTO [tblEmpTimeClock] "
                    sSQL = sSQL & "([EmpID], [Clockin] ,[TransTypeID]) "
                    sSQL = sSQL & "VALUES (" & sEmpID & ", '" & Now.ToString() & "',0 )"

                    oEmp.SQL = sSQL
                    oEmp.UpdateDataVistaDB()

                    MessageBox.Show("Employee " & sEmpName & " was Clocked In at " & TimeOfDay & " on " & Today & ".")

                End If
            End If

            txtEmailAddress.Text = ""
            txtEmailAddress.Focus()
		End If
		
	End Sub
	
	''' <summary>
	''' While the grid is visible, focus entering the PIN box is redirected to the grid.
	''' </summary>
	Private Sub txtUsePin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUsePin.Enter
        If Not lstEmployees.Visible Then

        Else
            lstEmployees.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Configures the grid for single-row selection on any cell click. Column 0 (EmpID) is hidden
    ''' and column 1 becomes a 10-pixel, headerless status-colour column. Other code reads the
    ''' employee's display name from cell 2.
    ''' </summary>
    Private Sub lstEmployees_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles lstEmployees.InitializeLayout
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Header.Caption = ""
        e.Layout.Bands(0).Columns(1).Width = 10
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

	''' <summary>
	''' Dispatches navigation-bar items by key. Keys "01" and "42" do nothing. Every case except
	''' "12" without a selection ends by calling SelectPerson, so the remembered employee stays
	''' selected after dialogs that reload the grid.
	''' </summary>
	Private Sub ueNavigation_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ueNavigation.ItemClick
        Dim oReg As csRegistration

        oReg = New csRegistration()

        Dim sKey As String = e.Item.Key

        Select Case sKey
            Case "00" ' Admin Mode
                ActivateAdmin()
            Case "01" ' Admin Previlage by Employee
            Case "10"
                ' A demo licence allows at most three active employees. For example, a count of 2
                ' opens the add form, while a count of 3 shows frmAcctNotify instead.
                oReg.CheckLicense()

                If oReg.IsDemo Then
                    Dim oData As EmpData.csData
                    Dim oGlobal As EmpGlobal.csGlobal
                    Dim sSQL As String
                    Dim oDataRow As DataRow
                    Dim oTempTable As DataTable = New DataTable("Supervisors")

                    oDataRow = Nothing
                    oData = New EmpData.csData
                    oGlobal = New EmpGlobal.csGlobal()

                    oData.ConnVistaDB = oGlobal.Conn
                    sSQL = "Select Count(EmpID) FROM tblEmpEmployees Where Active = 1"

                    oData.SQL = sSQL
                    oData.FillDataTableVistaDB()
                    oTempTable = oData.DataOut

                    oDataRow = oTempTable.Rows(0)

                    If CInt(oDataRow.Item(0)) >= 3 Then
                        Dim oFrm As frmAcctNotify = New frmAcctNotify()

                        oFrm.ShowDialog()

                        oFrm = Nothing

                        ' Exit Select skips only the rest of the Select block, so SelectPerson
                        ' still runs.
                        Exit Select

                    Else
                        Dim frm As frmEmployee = New frmEmployee

                        frm.CompanyID = lCompID
                        frm.WhatEmp = 1
                        frm.ShowDialog()

                        FillIt()

                        frm = Nothing

                    End If
                Else
                    Dim frm As frmEmployee = New frmEmployee

                    frm.CompanyID = lCompID
                    frm.WhatEmp = 1
                    frm.ShowDialog()

                    FillIt()

                    frm = Nothing
                End If


            Case "11"
                DeleteEmployee()
            ' Reactivation opens its own dialog, and the grid is not reloaded afterwards.
            Case "17"
                Dim frm As frmReActivateEmployee = New frmReActivateEmployee()

                frm.CompanyID = lCompID
                frm.ShowDialog()

                frm = Nothing

            Case "12"
                If lstEmployees.Selected.Rows.Count = 0 Then
                    MessageBox.Show("Please click on an employee first.")
                    Exit Sub
                End If

                Dim frm As frmEmployee = New frmEmployee

                frm.CompanyID = lCompID
                frm.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
                frm.WhatEmp = 2
                frm.ShowDialog()

                FillIt()

                frm = Nothing

            Case "13"

                ' The EmpID is passed only when a row is selected; otherwise the times dialog
                ' opens without one.
                Dim frm As frmEditTimes = New frmEditTimes

                If lstEmployees.Selected.Rows.Count <> 0 Then
                    frm.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
                End If

                frm.ShowDialog()
            Case "14"
                Dim frm As frmCurrent = New frmCurrent()
                frm.ShowDialog()

                frm = Nothing
            Case "16"
                Dim frmOpts As frmOptions = New frmOptions()
                frmOpts.ShowDialog()

                frmOpts = Nothing

            Case "18"
                Dim frm As frmNetSetup = New frmNetSetup()

                frm.ShowDialog()

                frm = Nothing

            Case "20"
                Dim frm As frmPrintOption = New frmPrintOption()
                frm.ShowDialog()

                frm = Nothing
            Case "21"
                Dim frm As frmPrintOptionMult = New frmPrintOptionMult()
                frm.ShowDialog()

                frm = Nothing

            Case "22"
                Dim frm As frmPrintPayrollSum = New frmPrintPayrollSum()
                frm.ShowDialog()

                frm = Nothing

            ' Runs the same SSN prompt as CheckHours, but does not set frmEmpCheck's SSN property.
            Case "30"
                Dim frm As frmEmpCheck = New frmEmpCheck()
                Dim frmSSN As frmSSN = New frmSSN()

                sSSN = ""

                frmSSN.ShowDialog()

                If sSSN <> "" Then
                    frm.ShowDialog()
                    sSSN = ""
                End If

                frmSSN = Nothing
                frm = Nothing

            Case "40"
                ' Opens the web address with the shell's default handler.
                Process.Start("http://forum.vendor.example")
            Case "41"
                Dim frm As frmAcctNotify = New frmAcctNotify()

                frm.ShowDialog()

                frm = Nothing
            Case "42"
        End Select

        SelectPerson()

    End Sub

    ''' <summary>
    ''' Checks the licence, shows frmAdmin, then validates sPassword for this company. If
    ''' ActivateAdministration rejects it, sPassword is also compared with a constant, and a match
    ''' grants the same access. Success enables admin groups 1 and 2, makes and reloads the grid if
    ''' it was hidden, and sets AdminMode. The password is cleared on every path.
    ''' </summary>
    Private Sub ActivateAdmin()
        Dim oReg As csRegistration
        Dim oCompany As csCompany
        Dim oFrm As frmAdmin = Nothing

        oReg = New csRegistration()
        oCompany = New csCompany()

        oFrm = New frmAdmin()

        oReg.CheckLicense()

        oFrm.ShowDialog()

        oFrm = Nothing

        If (oCompany.ActivateAdministration(lCompID, sPassword)) Then
            ueNavigation.Groups(1).Enabled = True
            ueNavigation.Groups(2).Enabled = True

            If Not lstEmployees.Visible Then
                lstEmployees.Visible = True

                FillIt()
            End If

            AdminMode = True

        Else
            If (sPassword = "MASTER_PASSWORD_PLACEHOLDER") Then
                ueNavigation.Groups(1).Enabled = True
                ueNavigation.Groups(2).Enabled = True

                If Not lstEmployees.Visible Then
                    lstEmployees.Visible = True

                    FillIt()
                End If

                AdminMode = True

            Else
                MessageBox.Show("The password you entered was not recognized as a Supervisor you must be a supervisor to activate the administration section. If you have not changed the password in the system setup the default password is password.", "Activate Administration", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        sPassword = ""

    End Sub

    ''' <summary>
    ''' Deactivates the selected employee after a Yes/No confirmation whose default button is No.
    ''' The one-row check runs first, so the last remaining active employee can never be removed.
    ''' With an empty grid, the selection check shows its message instead.
    ''' </summary>
    Private Sub DeleteEmployee()
        Dim oEmp As Employee.csEmployee

        oEmp = New Employee.csEmployee

        If lstEmployees.Rows.Count = 1 Then
            MessageBox.Show("You only have one active employee please add a new employee before deactivating this one.", "Delete Employee", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf lstEmployees.Selected.Rows.Count = 0 Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        Else

            Dim sMessage As String = "Are you sure that you want to De-Activate " & lstEmployees.Selected.Rows(0).Cells(2).Text & " from the system?"

            If MessageBox.Show(sMessage, "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                oEmp.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
                ' Deactivation errors come back through ErrorReturn rather than an exception. The
                ' grid is reloaded either way.
                oEmp.DeActivateEmployee()

                If oEmp.ErrorReturn <> "" Then
                    MessageBox.Show(oEmp.ErrorReturn)
                End If

                FillIt()

            End If

        End If

    End Sub

    ''' <summary>
    ''' When sEmpID is empty, it selects the first row, which requires the grid to have at least one
    ''' row, and calls GetPerson to set sEmpID and the buttons. Otherwise it scans linearly for the
    ''' row whose hidden EmpID matches. If none matches, the selection is left unchanged and
    ''' GetPerson is not called.
    ''' </summary>
    Private Sub SelectPerson()
        Dim nRows As Integer = 0

        ' Keep the correct person selected after going in and changing them and comming back out
        If sEmpID = "" Then
            lstEmployees.Rows(0).Selected = True
            sEmpID = lstEmployees.Rows(0).Cells(0).Text

            Call GetPerson()
        Else
            Do Until nRows = lstEmployees.Rows.Count
                If lstEmployees.Rows(nRows).Cells(0).Text = sEmpID Then
                    lstEmployees.Rows(nRows).Selected = True
                    Exit Do
                End If
                nRows = nRows + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Records the selected row's EmpID in sEmpID and loads that employee's open time-clock
    ''' records. With any open record, the Clock Out button and an IN footer are shown; with none,
    ''' Clock In and a footer of "NONE" are shown.
    ''' </summary>
    Private Sub GetPerson()
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim sSQL As String
        Dim oDataRow As DataRow

        Dim oTempTable As DataTable = New DataTable("Employee")

        oEmp = New EmpData.csData
        oGlobal = New EmpGlobal.csGlobal()

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
            Exit Sub
        End If

        sEmpID = lstEmployees.Selected.Rows(0).Cells(0).Text

        sSQL = "SELECT ClockIn, ClockOut FROM tblEmpTimeClock WHERE (((EmpID)=" & sEmpID & ")" & " AND ((ClockOut) Is Null))"

        oEmp.ConnVistaDB = oGlobal.Conn
        oEmp.SQL = sSQL
        oEmp.FillDataTableVistaDB()

        oTempTable = oEmp.DataOut

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
            Exit Sub
        End If

        If oTempTable.Rows.Count <> 0 Then
            ' Only open records are returned, so the last one read always has a null ClockOut. Its
            ' ToString is "", which equals Nothing in VB string comparison and selects the
            ' clocked-in branch.
            oDataRow = oTempTable.Rows(oTempTable.Rows.Count - 1)
            If oDataRow.Item(1).ToString() = Nothing Then
                cmdClockin.Visible = False
                cmdClockOut.Visible = True
                npMain.FooterText = "Last Action: IN at " & Format(oDataRow.Item(0).ToString(), "Long Time")

            Else

                cmdClockin.Visible = True
                cmdClockOut.Visible = False

                npMain.FooterText = "Last Action: OUT at " & Format(oDataRow.Item(1).ToString(), "Long Time")

            End If

        Else
            npMain.FooterText = "NONE"
            cmdClockin.Visible = True
            cmdClockOut.Visible = False

        End If

    End Sub

    Private Sub frmMain_MinimumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MinimumSizeChanged
        ' Moves the form to the tray icon when its minimum size changes, the same helper Resize
        ' uses on minimise.
        modTools.AddIconToTray(Me)
    End Sub

    Private Sub RestoreEmpTimeClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreEmpTimeClockToolStripMenuItem.Click
        ' Restores the form from the tray menu, both showing it and un-minimising it.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ExitEmpTimeClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitEmpTimeClockToolStripMenuItem.Click
        End
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Minimising hides the form behind the tray icon through modTools.
        If Me.WindowState = FormWindowState.Minimized Then
            modTools.AddIconToTray(Me)
        End If

    End Sub

    Private Sub cmdShowHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowHide.Click
        ' Toggles between the admin layout and the clock-only layout.
        CheckAdmin()

    End Sub

    Private Sub cmdCheckHrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckHrs.Click
        CheckHours()
    End Sub

    Private Sub cmdCheckHrs2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckHrs2.Click
        CheckHours()
    End Sub

    ''' <summary>
    ''' Shows frmSSN after clearing sSSN, then opens frmEmpCheck with that SSN only if one was
    ''' entered. sSSN is cleared again so the next check starts empty.
    ''' </summary>
    Private Sub CheckHours()
        Dim oFrm As frmEmpCheck = New frmEmpCheck()
        Dim frmSSN As frmSSN = New frmSSN()

        sSSN = ""

        frmSSN.ShowDialog()

        If sSSN <> "" Then
            oFrm.SSN = sSSN
            oFrm.ShowDialog()
            sSSN = ""
        End If

        frmSSN = Nothing

        oFrm = Nothing

    End Sub

    ''' <summary>
    ''' If the navigation bar is visible, it leaves admin mode and restores the clock layout chosen
    ''' by UseList. Otherwise it runs ActivateAdmin and switches to the wide admin layout with the
    ''' list panel only if AdminMode was set. Leaving admin mode does not disable groups 1 and 2
    ''' again; it only hides the bar.
    ''' </summary>
    Private Sub CheckAdmin()

        If ueNavigation.Visible = True Then
            AdminMode = False
            ueNavigation.Visible = False
            Me.Width = 552

            cmdShowHide.Text = "Activate Administration"

            If UseList <> True Then
                pnMainList.Visible = False
                pnMainSSN.Visible = True
            Else
                pnMainList.Visible = True
                pnMainSSN.Visible = False
            End If
        Else

            ActivateAdmin()

            If AdminMode Then

                If pnMainSSN.Visible = True Then
                    pnMainSSN.Visible = False
                    pnMainList.Visible = True
                End If

                ueNavigation.Visible = True
                Me.Width = 713
                cmdShowHide.Text = "De-Activate Administration"
            End If
        End If
    End Sub

    Private Sub cmdAdmin2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdmin2.Click
        ' Same toggle as cmdShowHide, for the second panel's button.
        CheckAdmin()

    End Sub

    ''' <summary>
    ''' Reads ScreenOpt and PinCode from the first row of tblEmpCompanies; the query has no filter,
    ''' so the first company row wins. Only the text "1" turns an option on, so 0, any other value
    ''' or a null leaves it off. The table needs at least one row.
    ''' </summary>
    Private Sub GetSettings()
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim sSQL As String
        Dim oDataRow As DataRow
        Dim oTempTable As DataTable = New DataTable("Settings")

        oEmp = New EmpData.csData
        oGlobal = New EmpGlobal.csGlobal()

        sSQL = "Select ScreenOpt, PinCode From tblEmpCompanies "

        oEmp.ConnVistaDB = oGlobal.Conn
        oEmp.SQL = sSQL
        oEmp.FillDataTableVistaDB()

        oTempTable = oEmp.DataOut

        oDataRow = oTempTable.Rows(0)

        If oDataRow.Item("ScreenOpt").ToString = "1" Then
            UseList = True
        Else
            UseList = False
        End If

        If oDataRow.Item("PinCode").ToString = "1" Then
            UsePin = True
        Else
            UsePin = False
        End If

        oTempTable = Nothing
        oDataRow = Nothing
    End Sub

    ''' <summary>
    ''' On first show it refreshes the clock labels and ensures the backup folder exists in the
    ''' user's documents. If the shared application-data folder is missing, it creates it and copies
    ''' the database plus any of the optional text files found beside the program. Schema checks run
    ''' before the new-account or licence branch. The normal path ends in SetHeaderInfo, which loads
    ''' the grid.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim oReg As csRegistration
        Dim oCompany As csCompany

        Const strFileName As String = "\SolmeTor.txt"
        Const strInfoFileName As String = "\ckzinfo.txt"

        oReg = New csRegistration()
        oCompany = New csCompany()

        lblDateTime.Text = Now.ToShortDateString
        lblTime.Text = TimeOfDay

        lblDateTime2.Text = Now.ToShortDateString
        lblTime2.Text = TimeOfDay

        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\PRIREVEL Time Clock Backups") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\PRIREVEL Time Clock Backups")
        End If
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock")
            ' These copies run only when the folder has just been created, so the target files
            ' cannot already exist there. The database must exist in the program's base directory,
            ' or File.Copy throws.
            File.Copy(System.AppDomain.CurrentDomain.BaseDirectory.ToString() & "solmetor.vdb3", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\solmetor.vdb3")

            If File.Exists(Application.StartupPath.ToString & strFileName) Then
                File.Copy(Application.StartupPath.ToString & strFileName, Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock" & strFileName)
            End If

            If File.Exists(Application.StartupPath.ToString & strInfoFileName) Then
                File.Copy(Application.StartupPath.ToString & strInfoFileName, Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock" & strInfoFileName)
            End If

            If File.Exists(My.Application.Info.DirectoryPath & "\DataLocation.txt") Then
                File.Copy(My.Application.Info.DirectoryPath & "\DataLocation.txt", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\DataLocation.txt")
            End If
        End If

        ' The string result is converted back to Long by the CompanyID setter under Option Strict
        ' Off.
        CompanyID = oReg.GetCompanyID.ToString()
        isNew = oReg.IsNew

        Call CheckDataBase()

        If isNew Then
            frmMainNew.GlobalForm.isNew = True
            Me.Hide()

            Dim oFrm As frmCreateAccount = New frmCreateAccount

            oFrm.ShowDialog()
            oFrm = Nothing

            MessageBox.Show("PRIREVEL Time Clock will now close for your changes to take affect.")

        Else
            oReg.CheckLicense()

            If oReg.IsDemo Then

                ' Demo and licensed installs each hide a different navigation item: group 0 item 7
                ' for demo, group 2 item 1 for licensed. isNew is False on this path, so the
                ' nested check performs no action.
                ueNavigation.Groups(0).Items(7).Visible = False

                If Not isNew Then

                ElseIf isNew Then
                    Dim oFrm As frmCreateAccount = New frmCreateAccount

                    oFrm.ShowDialog()
                    oFrm = Nothing
                End If

            Else
                ueNavigation.Groups(2).Items(1).Visible = False

            End If

            isNew = False

            Call SetHeaderInfo()

        End If

    End Sub

    Private Sub cmdExit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit2.Click
        End
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    ''' <summary>
    ''' Runs both schema checks in a fixed order, before any other database access at startup.
    ''' </summary>
    Private Sub CheckDataBase()

        CheckReportProcs()
        CheckAutoLunch()

    End Sub

    ''' <summary>
    ''' Probes the database with a fixed insert into TmpHourBrakeDrown. If the probe reports any
    ''' error, whatever its cause, the text of UpdateReporting.txt from the shared application-data
    ''' folder is run as a single statement. If the file is absent, nothing happens.
    ''' </summary>
    Private Sub CheckReportProcs()
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim oReg As csRegistration
        Dim sSQL As String = ""
        Dim sTrans As String = ""
        Const strFileName As String = "\UpdateReporting.txt"

        oReg = New csRegistration()
        oEmp = New EmpData.csData()
        oGlobal = New EmpGlobal.csGlobal()

        sSQL = "Insert Into TmpHourBrakeDrown (DateIn) Values ('ABCDEFGHIJKLMNOPQRTUVWXYZABC')"

        oEmp.ConnVistaDB = oGlobal.Conn
        oEmp.SQL = sSQL
        oEmp.FillDataTableVistaDB()

        If oEmp.ErrorReturn <> "" Then
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock" & strFileName) Then
                sTrans = oReg.GetFileContents(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock" & strFileName, "")

                oEmp.SQL = sTrans
                oEmp.UpdateDataVistaDB()
            End If
        End If

        oReg = Nothing
        oEmp = Nothing
        oGlobal = Nothing

    End Sub

    ''' <summary>
    ''' Probes for the AutoAfterHours column in tblEmpCompanies. If the select reports an error, the
    ''' text of UpdateAutoLunch.txt is run as a single statement, when that file exists in the
    ''' shared application-data folder.
    ''' </summary>
    Private Sub CheckAutoLunch()
        Dim oEmp As EmpData.csData
        Dim oGlobal As EmpGlobal.csGlobal
        Dim oReg As csRegistration
        Dim sSQL As String = ""
        Dim sTrans As String = ""
        Const strFileName As String = "\UpdateAutoLunch.txt"

        oReg = New csRegistration()
        oEmp = New EmpData.csData()
        oGlobal = New EmpGlobal.csGlobal()

        sSQL = "Select Top 1 AutoAfterHours From tblEmpCompanies"

        oEmp.ConnVistaDB = oGlobal.Conn
        oEmp.SQL = sSQL
        oEmp.FillDataTableVistaDB()

        If oEmp.ErrorReturn <> "" Then
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock" & strFileName) Then
                sTrans = oReg.GetFileContents(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock" & strFileName, "")

                oEmp.SQL = sTrans
                oEmp.UpdateDataVistaDB()
            End If
        End If

        oEmp = Nothing
        oGlobal = Nothing

    End Sub

End Class
