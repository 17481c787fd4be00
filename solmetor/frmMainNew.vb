''' <summary>
''' Runs a time-clock main window with a grid of employees, each showing a colored in/out strip,
''' plus Clock In and Clock Out buttons, an e-mail/username box that toggles a person's state in one
''' step, and a ribbon of admin and report commands. When the form is first shown, it prepares its
''' folders, patches the database schema from script files when probe queries fail, and reads the
''' registration. SetHeaderInfo, LoadStartInfo, FillIt and GetSettings then run in that order to
''' fill the title, the grid and the panel choice. Each database call builds a new csData, gives it
''' the connection from a new csGlobal, sets SQL, runs it, and reads DataOut or ErrorReturn. The
''' selected employee's ID is kept in sEmpID so that SelectPerson can restore the selection after
''' each reload. GetPerson sets the buttons from whether that employee has a time record with no
''' ClockOut.
''' </summary>
Public Class frmMainNew

#Region "Varibles"
    ''' <summary>
    ''' Appended to the window title by SetHeaderInfo.
    ''' </summary>
    Dim sVersion As String = "4.18"
    Dim iCount As Short = 0
    Dim sName As String = ""
    ''' <summary>
    ''' Set by ActivateAdmin and cleared by CheckAdmin; while True, double-clicking a grid row opens
    ''' the employee editor.
    ''' </summary>
    Dim AdminMode As Boolean = False
    ''' <summary>
    ''' Backing value for UsePin, set by GetSettings from the PinCode column; when True,
    ''' CheckEmpPassword asks for a PIN before every clock action.
    ''' </summary>
    Dim bUsePin As Boolean = False
    ''' <summary>
    ''' Backing value for UseList, set by GetSettings from ScreenOpt; True shows the grid panel,
    ''' False shows the e-mail entry panel.
    ''' </summary>
    Dim bUseList As Boolean = False
    ''' <summary>
    ''' ID of the last employee loaded by GetPerson, kept as the grid cell text; while it is Nothing
    ''' or empty, SelectPerson picks the first row instead of searching.
    ''' </summary>
    Dim sEmpID As String
    ''' <summary>
    ''' Company ID used for the header lookup, for the admin password check, and passed to the
    ''' employee dialogs.
    ''' </summary>
    Dim lCompID As Long
    ''' <summary>
    ''' These public strings are read right after a dialog closes: sPassword by ActivateAdmin, sSSN
    ''' by CheckHours and sPin by CheckEmpPassword; sPassword and sSSN are reset to empty once used.
    ''' </summary>
    Public sPassword As String = ""
    Public sSSN As String = ""
    Public sPin As String = ""
    ''' <summary>
    ''' Filled from the registration in frmMainNew_Shown; True sends the user to account creation
    ''' and then ends the process.
    ''' </summary>
    Public isNew As Boolean
#End Region

#Region "Properties"

    Public Property UsePin() As Boolean
        Get
            Return bUsePin
        End Get
        Set(ByVal value As Boolean)
            bUsePin = value
        End Set
    End Property

    Public Property UseList() As Boolean
        Get
            Return bUseList
        End Get
        Set(ByVal value As Boolean)
            bUseList = value
        End Set
    End Property

    Public Property CompanyID() As Long
        Get
            Return lCompID
        End Get
        Set(ByVal value As Long)
            lCompID = value
        End Set
    End Property

    Public Property EmployeeID() As String
        Get
            Return sEmpID
        End Get

        Set(ByVal Value As String)
            sEmpID = Value
        End Set
    End Property

    Private Shared m_GlobalForm As frmMainNew

    ''' <summary>
    ''' Returns the registered instance, or constructs a new frmMainNew when none is registered or
    ''' the registered one has been disposed; LoadStartInfo registers the running form here.
    ''' </summary>
    Public Shared Property GlobalForm() As frmMainNew
        Get
            If (m_GlobalForm Is Nothing) OrElse (m_GlobalForm.IsDisposed = True) Then
                m_GlobalForm = New frmMainNew()
            End If
            Return m_GlobalForm
        End Get
        Set(ByVal value As frmMainNew)
            m_GlobalForm = value
        End Set
    End Property

#End Region

#Region "Buttons"

    ''' <summary>
    ''' Needs a selected row whose status GetPerson has already loaded, asks for the PIN when
    ''' enabled, then inserts a clock-in record through csEmpTimeClock, stamped with Now and
    ''' TransTypeID 0.
    ''' </summary>
    Private Sub cmdClockin_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClockin.Click
        ' The status caption keeps its waiting text until GetPerson has run, because GetPerson
        ' replaces the caption on every path past its selection check.
        If bsiStatus.Caption = "Waiting ........." Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        End If

        If IsDBNull(lstEmployees.Selected.Rows(0).Cells(0).Text) Then
            MessageBox.Show("You must first select an Employee to clock them in.")
        Else
            ' The employee ID comes from hidden column 0; Convert.ToInt32 throws on text that is
            ' not a whole number.
            If CheckEmpPassword(Convert.ToInt32(lstEmployees.Selected.Rows(0).Cells(0).Text)) = True Then

                Dim ctc As New EmpTimeClock.csEmpTimeClock
                ctc.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
                ctc.TransTypeID = 0
                ctc.Clockin = Now

                ctc.InsertEmpTimeClockClockIn()

                ' An empty ErrorReturn means the insert succeeded; otherwise the error text is
                ' shown and the row color is left as it was.
                If ctc.ErrorReturn <> "" Then
                    MessageBox.Show(ctc.ErrorReturn)
                Else
                    MessageBox.Show(lstEmployees.Selected.Rows(0).Cells(2).Text & " was Clocked In at " & TimeOfDay & " on " & Today & ".", "Clock In", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting back and fore color to the same green makes the narrow status cell a
                    ' solid block with no readable text.
                    lstEmployees.Selected.Rows(0).Cells(1).Appearance.BackColor = Color.Green
                    lstEmployees.Selected.Rows(0).Cells(1).Appearance.ForeColor = Color.Green
                End If

                ctc = Nothing
            End If
        End If

        ' Both buttons are hidden, and SelectPerson reselects the row by sEmpID without calling
        ' GetPerson, so the buttons stay hidden until the row is clicked again.
        cmdClockin.Visible = False
        cmdClockOut.Visible = False

        SelectPerson()


    End Sub

    ''' <summary>
    ''' Finds the employee's open time record, loads it by its PlaceHolder key, sets ClockOut to Now
    ''' and writes it back through csEmpTimeClock.
    ''' </summary>
    Private Sub cmdClockOut_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClockOut.Click
        Dim SQL As String = ""
        Dim dr As DataRow

        Dim EmpData As New EmpData.csData()
        Dim EmpGlobal As New EmpGlobal.csGlobal()

        If bsiStatus.Caption = "Waiting ........." Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        End If

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
            Exit Sub
        End If

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
        Else
            If CheckEmpPassword(Convert.ToInt32(lstEmployees.Selected.Rows(0).Cells(0).Text)) = True Then


                Dim dt2 As New DataTable("Employee")

                ' An open record is one for this EmpID whose ClockOut is null; only its
                ' PlaceHolder key is fetched.
                SQL = "SELECT PlaceHolder FROM tblEmpTimeClock WHERE (((EmpID)=" & lstEmployees.Selected.Rows(0).Cells(0).Text & ") AND ((ClockOut) Is Null))"
                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = SQL
                EmpData.FillDataTableVistaDB()
                dt2 = EmpData.DataOut
                ' With no open record, the grid is reloaded by FillIt so the indicator matches the
                ' database again.
                If dt2.Rows.Count = 0 Then
                    MessageBox.Show(lstEmployees.Selected.Rows(0).Cells(2).Text & " is not clocked in.")
                    FillIt()
                    Exit Sub
                End If
                ' If several records are open, the first row returned is the one closed.
                dr = dt2.Rows(0)

                Dim ctc As New EmpTimeClock.csEmpTimeClock
                ctc.PlaceHolder = dr(0)
                ' The record is loaded by key before ClockOut is changed and the update is issued.
                ctc.SelectEmpTimeClock()
                ctc.ClockOut = Now()
                ctc.UpdateEmpTimeClock()

                If ctc.ErrorReturn <> "" Then
                    MessageBox.Show(ctc.ErrorReturn)
                Else
                    MessageBox.Show(lstEmployees.Selected.Rows(0).Cells(2).Text & " was Clocked OUT at " & TimeOfDay & " on " & Today & ".", "Clock Out", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Red matches the color FillIt gives to employees whose status column is "0".
                    lstEmployees.Selected.Rows(0).Cells(1).Appearance.BackColor = Color.Red
                    lstEmployees.Selected.Rows(0).Cells(1).Appearance.ForeColor = Color.Red
                End If
                ctc = Nothing

            End If
        End If

        EmpData = Nothing

        cmdClockin.Visible = False
        cmdClockOut.Visible = False

        SelectPerson()
    End Sub



#End Region

    ''' <summary>
    ''' Returns True at once when PINs are off. Otherwise it shows frmPin modally, reads sPin, and
    ''' counts the employees with this EmpID and that EmpPassword. Only a count of exactly "1"
    ''' passes. For example, ID 7 with PIN 12'3 queries EmpPassword = '12''3', because quotes are
    ''' doubled to keep the PIN inside the literal; a count of 0 shows the invalid message and
    ''' returns False.
    ''' </summary>
    Private Function CheckEmpPassword(ByVal lEmpID As Long) As Boolean

        If UsePin = True Then

            Dim EmpData As New EmpData.csData
            Dim EmpGlobal As New EmpGlobal.csGlobal()
            Dim SQL As String
            Dim dt As New DataTable("GetPin")
            Dim dr As DataRow

            Dim fPin As New frmPin
            fPin.ShowDialog()

            ' The result defaults to True, and only a count other than 1 turns it to False.
            CheckEmpPassword = True

            SQL = "Select Count(EmpID) From tblEmpEmployees  WHERE EmpID = " & lEmpID.ToString & " and EmpPassword = '" & Replace(sPin, "'", "''") & "'"
            EmpData.ConnVistaDB = EmpGlobal.Conn
            EmpData.SQL = SQL
            EmpData.FillDataTableVistaDB()
            dt = EmpData.DataOut
            dr = dt.Rows(0)

            If dr(0).ToString <> "1" Then
                CheckEmpPassword = False
                MessageBox.Show("The Password you entered was invalid.")
            End If

        Else
            CheckEmpPassword = True
        End If

    End Function

    ''' <summary>
    ''' Looks up the company name for lCompID. The sentinel "NOT" deletes the registration text file
    ''' in the common application data folder and returns False without loading the grid. Otherwise
    ''' CompanyID is refreshed from the registration, the title is set with the name, the ID and
    ''' sVersion, and LoadStartInfo runs; the result is True.
    ''' </summary>
    Public Function SetHeaderInfo() As Boolean

        Dim myReg As New csRegistration()
        Dim myComp As New csCompany()

        ' This local sName hides the form-level field of the same name.
        Dim sName As String = myComp.GetCompanyName(lCompID)

        SetHeaderInfo = True

        If sName = "NOT" Then
            Kill(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\SolmeTor.txt")
            SetHeaderInfo = False
            Exit Function
        End If

        ' The name above was looked up with lCompID as it was before this line; the title then
        ' shows the ID from the registration.
        CompanyID = myReg.GetCompanyID
        Me.Text = "PRIREVEL Time Clock - " + sName.ToString + " (Company ID:" + lCompID.ToString + ") " + "Version: " + sVersion

        LoadStartInfo()
    End Function

    ''' <summary>
    ''' Registers this form as GlobalForm, stamps both date/time label pairs, fills the grid and
    ''' reads the settings. GetSettings must run before the UseList test below, since that is where
    ''' UseList gets its value.
    ''' </summary>
    Public Sub LoadStartInfo()

        GlobalForm = Me

        lblDateTime.Text = Format(Today, "dddd MMM, dd yyyy")
        lblTime.Text = TimeOfDay

        lblDateTime2.Text = Format(Today, "dddd MMM, dd yyyy")
        lblTime2.Text = TimeOfDay

        FillIt()
        GetSettings()

        ' Both panels fill the same area, so visibility alone decides which one the user sees.
        pnMainSSN.Dock = DockStyle.Fill
        pnMainList.Dock = DockStyle.Fill

        If UseList = False Then
            pnMainSSN.Visible = True
            pnMainList.Visible = False
        Else
            pnMainSSN.Visible = False
            pnMainList.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid from a stored procedure. Usage in this form treats column 0 as the ID,
    ''' column 1 as the in/out status ("0" for out) and column 2 as the name. The method then colors
    ''' each status cell and restores the selection.
    ''' </summary>
    Public Sub FillIt()
        Dim i As Integer = 0
        Dim dr As DataRow = Nothing


        Dim EmpList As New DataTable("EmpList")
        Dim EmpData As New EmpData.csData()
        Dim myglobal As New EmpGlobal.csGlobal()
        Dim SQL As String

        EmpData.ConnVistaDB = myglobal.Conn
        SQL = "sp_EmpEmployees_Load_List"
        EmpData.SQL = SQL
        EmpData.FillDataTableVistaDB()
        ' A load error is shown, but the grid is still rebound if DataOut holds a table.
        If EmpData.ErrorReturn <> "" Then
            MessageBox.Show(EmpData.ErrorReturn)
        End If
        EmpList = EmpData.DataOut
        If Not EmpList Is Nothing Then
            lstEmployees.DataSource = EmpList.DefaultView
            ' Grid row i is paired with EmpList row i, which relies on both being in the same
            ' order.
            For i = 0 To lstEmployees.Rows.Count - 1
                If lstEmployees.Rows(i).Cells(1).Text = "0" Then
                    lstEmployees.Rows(i).Cells(1).Appearance.BackColor = Color.Red
                    lstEmployees.Rows(i).Cells(1).Appearance.ForeColor = Color.Red
                Else
                    lstEmployees.Rows(i).Cells(1).Appearance.BackColor = Color.Green
                    lstEmployees.Rows(i).Cells(1).Appearance.ForeColor = Color.Green
                End If
                dr = EmpList.Rows(i)
                dr.BeginEdit()
                ' After coloring, the status value is cleared and AcceptChanges is called, so the
                ' cell shows only color and the row is not left marked as modified.
                dr.Item(1) = DBNull.Value
                dr.AcceptChanges()
            Next
        End If
        ' Runs even when DataOut was Nothing, so selection still depends on whatever rows the grid
        ' holds.
        SelectPerson()
    End Sub

    ''' <summary>
    ''' Disposes the other open forms, then this one, and ends the process, so closing this window
    ''' exits the application.
    ''' </summary>
    Private Sub frmMainNew_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' This local iCount hides the field. The loop counts down because Dispose removes a
            ' form from OpenForms, which keeps the lower indexes valid; index 0 is never visited
            ' by the loop.
            Dim iCount = Application.OpenForms.Count - 1
            For iCtr As Integer = iCount To 1 Step -1

                Dim frm As Form = Application.OpenForms.Item(iCtr)
                frm.Dispose()
            Next iCtr

        Catch ex As Exception

        Finally
            ' Finally always disposes this form and calls End, whatever happened in the loop.
            MyBase.Dispose()
            End
        End Try

    End Sub

    Private Sub frmMainNew_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    ''' <summary>
    ''' Colors only the background of a newly inserted row's status cell, with the same "0" means
    ''' red rule as FillIt.
    ''' </summary>
    Private Sub lstEmployees_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles lstEmployees.AfterRowInsert
        If e.Row.Cells(1).Text = "0" Then
            e.Row.Cells(1).Appearance.BackColor = Color.Red
        Else
            e.Row.Cells(1).Appearance.BackColor = Color.Green

        End If
    End Sub

    ''' <summary>
    ''' A click loads the clock status of the selected row into the buttons and status bar.
    ''' </summary>
    Private Sub lstEmployees_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstEmployees.Click
        GetPerson()
    End Sub

    ''' <summary>
    ''' Only in admin mode. The editor gets the selected ID with WhatEmp 2, the value this form uses
    ''' wherever an existing EmpID is passed; 1 is used when adding.
    ''' </summary>
    Private Sub lstEmployees_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstEmployees.DoubleClick

        If AdminMode Then

            If bsiStatus.Caption = "Waiting ........." Then
                MessageBox.Show("Please click on an employee first.")
                Exit Sub
            End If

            Dim eform As New frmEmployee

            eform.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
            eform.WhatEmp = 2
            eform.ShowDialog()

            eform = Nothing

        End If

    End Sub

    ''' <summary>
    ''' On each tick, rewrites both date labels with the short date and both time labels with the
    ''' current time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        Dim Diff As Long = 0
        Dim bStop = False

        ' A placeholder of "Time" or an empty label is replaced first, so CDate below always gets
        ' a time text it can parse.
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

        Diff = DateDiff(DateInterval.Second, CDate(lblTime.Text), TimeOfDay)

        If bStop = False Then
            lblDateTime.Text = Now.ToShortDateString
            lblTime.Text = TimeOfDay

            lblDateTime2.Text = Now.ToShortDateString
            lblTime2.Text = TimeOfDay
        Else
            Timer1.Enabled = False

            MessageBox.Show("PRIREVEL Time Clock has detected that your system clock has been changed please enter the admin password to continue.")

            While True
                Dim cmp As New csCompany()
                Dim p As New frmAdmin
                p.ShowDialog()
                p = Nothing
                If cmp.ActivateAdministration(lCompID, sPassword) Then
                    lblDateTime.Text = Now.ToShortDateString
                    lblTime.Text = TimeOfDay

                    lblDateTime2.Text = Now.ToShortDateString
                    lblTime2.Text = TimeOfDay

                    Timer1.Enabled = True
                    Exit While
                Else
                    MessageBox.Show("The password you entered was not recognized as a Supervisor you must be a supervisor to activate the administration section. If you have not changed the password in the system setup the default password is password.", "Activate Administration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End While

            sPassword = ""
        End If
    End Sub

    ''' <summary>
    ''' Enter looks up the employee by e-mail/username, checks the PIN, then toggles their state
    ''' with raw SQL: an open record gets its ClockOut set, otherwise a new clock-in row is
    ''' inserted.
    ''' </summary>
    Private Sub txtEmailAddress_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEmailAddress.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then

            Dim SQL As String = ""

            Dim dt2 As DataTable
            Dim dr As DataRow
            Dim sEmpID As String = ""
            Dim sEmpName As String = ""

            Dim EmpData As New EmpData.csData
            Dim EmpGlobal As New EmpGlobal.csGlobal

            ' Single quotes in the typed text are doubled so the value stays one string literal.
            SQL = "Select EmpID, FirstName, LastName From tblEmpEmployees Where EmailAddr = '" & Replace(txtEmailAddress.Text, "'", "''") & "'"

            Dim dt As New DataTable("EmpID")
            dt2 = New DataTable("Employee")

            EmpData.ConnVistaDB = EmpGlobal.Conn
            EmpData.SQL = SQL
            EmpData.FillDataTableVistaDB()
            dt = EmpData.DataOut

            ' The box is cleared and refocused before any message, so the next person can type as
            ' soon as the dialog closes.
            txtEmailAddress.Text = ""
            txtEmailAddress.Focus()

            ' If several employees share the address, the first row returned is used.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)
                sEmpID = dr(0).ToString
                sEmpName = dr(1).ToString + " " + dr(2).ToString
            Else
                MessageBox.Show("The EmailAddress / Username you have typed in can not be found please try again.")
                txtEmailAddress.Text = ""
                txtEmailAddress.Focus()
                Exit Sub
            End If

            If CheckEmpPassword(CLng(sEmpID)) = True Then

                ' Same open-record test as cmdClockOut; EmpData already holds the connection from
                ' the lookup above.
                SQL = "SELECT PlaceHolder FROM tblEmpTimeClock WHERE EmpID = " & sEmpID & " AND ClockOut Is Null"
                EmpData.SQL = SQL
                EmpData.FillDataTableVistaDB()
                dt2 = EmpData.DataOut

                If dt2.Rows.Count <> 0 Then
                    'out person and update
                    dr = dt2.Rows(0)

                    SQL = "UPDATE tblEmpTimeClock "
                    ' Now.ToString writes the timestamp in the current culture's date and time
                    ' format.
                    SQL += "SET  [ClockOut] = '" & Now.ToString & "' "
                    SQL += " WHERE PlaceHolder = " & dr(0).ToString

                    EmpData.SQL = SQL
                    EmpData.UpdateDataVistaDB()

                    If EmpData.ErrorReturn <> "" Then
                        MessageBox.Show(EmpData.ErrorReturn)
                    Else
                        MessageBox.Show(sEmpName & " was Clocked OUT at " & TimeOfDay & " on " & Today & ".", "Clock Out", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    'in the person
                    SQL = "INSERT INTO [tblEmpTimeClock] "
                    SQL += "([EmpID], [Clockin] ,[TransTypeID]) "
                    ' TransTypeID 0 matches the value cmdClockin uses for a clock-in.
                    SQL += "VALUES (" & sEmpID & ", '" & Now.ToString & "',0 )"

                    EmpData.SQL = SQL
                    EmpData.UpdateDataVistaDB()

                    If EmpData.ErrorReturn <> "" Then
                        MessageBox.Show(EmpData.ErrorReturn)
                    Else
                        MessageBox.Show(sEmpName & " was Clocked In at " & TimeOfDay & " on " & Today & ".", "Clock In", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

            txtEmailAddress.Text = ""
            txtEmailAddress.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Makes a click anywhere select one whole row, and hides the ID in column 0. Column 1 becomes
    ''' a 10-pixel strip with no header, which shows only the in/out color, and the columns are
    ''' stretched to fill the grid.
    ''' </summary>
    Private Sub lstEmployees_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles lstEmployees.InitializeLayout
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns(0).Hidden() = True
        e.Layout.Bands(0).Columns(1).Header().Caption() = ""
        e.Layout.Bands(0).Columns(1).Width = 10
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

#Region "ADMIN"

    ''' <summary>
    ''' For a licensed copy, shows frmAdmin and checks the password it leaves in sPassword against
    ''' the company; a match turns on AdminMode and shows the grid if it was hidden. A demo copy
    ''' turns on AdminMode with no password at all.
    ''' </summary>
    Private Sub ActivateAdmin()
        Dim myReg As New csRegistration()
        Dim myCompany As New csCompany()

        Dim nAccount As New frmAdmin

        myReg.CheckLicense()

        If myReg.IsDemo = False Then

            nAccount.ShowDialog()

            nAccount = Nothing

            If myCompany.ActivateAdministration(lCompID, sPassword) = True Then

                ' The grid is loaded only when it was hidden; otherwise its current rows are kept.
                If lstEmployees.Visible = False Then
                    lstEmployees.Visible = True
                    FillIt()
                End If

                AdminMode = True
            Else

                MessageBox.Show("The password you entered was not recognized as a Supervisor you must be a supervisor to activate the administration section. If you have not changed the password in the system setup the default password is password.", "Activate Administration", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else

            AdminMode = True

            MessageBox.Show("In the free version the security features are disabled.", "Active Admin", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        ' The entered password is cleared on every path.
        sPassword = ""

    End Sub

    ''' <summary>
    ''' Deactivates the selected employee after a confirmation. It refuses when the grid holds
    ''' exactly one row, or when nothing is selected.
    ''' </summary>
    Private Sub DeleteEmployee()

        Dim oEmp As New Employee.csEmployee
        If lstEmployees.Rows.Count = 1 Then
            MessageBox.Show("You only have one active employee please add a new employee before deactivating this one.", "Delete Employee", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If lstEmployees.Selected.Rows.Count = 0 Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        End If

        Dim sMsg As String = "Are you sure that you want to De-Activate " + lstEmployees.Selected.Rows(0).Cells(2).Text + " from the system?"
        ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter does not
        ' deactivate anyone.
        If MessageBox.Show(sMsg, "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            oEmp.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text

            oEmp.DeActivateEmployee()
            If oEmp.ErrorReturn <> "" Then
                MessageBox.Show(oEmp.ErrorReturn)
            End If
            ' The grid is reloaded whether or not ErrorReturn was set.
            FillIt()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' With no remembered ID, this selects row 0, stores its ID and loads its status; row 0 must
    ''' exist. With an ID, it searches the rows linearly and selects the first match. If no row
    ''' matches, the selection is left unchanged, and GetPerson is not called on that path.
    ''' </summary>
    Private Sub SelectPerson()

        Dim i As Integer

        If sEmpID = "" Then
            lstEmployees.Rows(0).Selected = True
            sEmpID = lstEmployees.Rows(0).Cells(0).Text
            GetPerson()
        Else
            i = 0
            While i <> lstEmployees.Rows.Count
                If lstEmployees.Rows(i).Cells(0).Text = sEmpID Then
                    lstEmployees.Rows(i).Selected = True
                    Exit Sub
                End If
                i = i + 1
            End While
        End If

    End Sub

    ''' <summary>
    ''' Stores the selected row's ID in sEmpID, queries that employee's records with no ClockOut,
    ''' and from the result sets which button shows and the status caption.
    ''' </summary>
    Private Sub GetPerson()

        Dim SQL As String
        Dim dt2 As New DataTable("Employee")
        Dim dr As DataRow
        Dim EmpData As New EmpData.csData()
        Dim EmpGlobal As New EmpGlobal.csGlobal()

        ' Cell text that is Nothing or empty counts as no selection.
        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
            Exit Sub
        End If

        sEmpID = lstEmployees.Selected.Rows(0).Cells(0).Text

        SQL = "SELECT ClockIn, ClockOut FROM tblEmpTimeClock WHERE (((EmpID)=" & sEmpID & ") AND ((ClockOut) Is Null))"
        EmpData.ConnVistaDB = EmpGlobal.Conn
        EmpData.SQL = SQL
        EmpData.FillDataTableVistaDB()
        dt2 = EmpData.DataOut

        If lstEmployees.Selected.Rows(0).Cells(0).Text = Nothing Then
            MessageBox.Show("You must first select an Employee to clock them in.")
            Exit Sub
        End If

        If dt2.Rows.Count <> 0 Then
            ' When several records are open, the last row returned sets the display.
            dr = dt2.Rows(dt2.Rows.Count - 1)

            ' The query returns only rows with a null ClockOut, so dr(1).ToString is empty; Visual
            ' Basic compares an empty string as equal to Nothing, so an open record shows the
            ' Clock Out button.
            If dr(1).ToString = Nothing Then
                'out person and update
                cmdClockin.Visible = False
                cmdClockOut.Visible = True
                bsiStatus.Caption = "Last Action: IN at " & Format(dr(0).ToString, "Long Time")
            Else
                cmdClockin.Visible = True
                cmdClockOut.Visible = False
                bsiStatus.Caption = "Last Action: OUT at " & Format(dr(1).ToString, "Long Time")
            End If
        Else
            ' With no open record, the caption reads NONE and only Clock In is offered.
            bsiStatus.Caption = "NONE"
            cmdClockin.Visible = True
            cmdClockOut.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The tray icon is added when the minimum size changes and, in the Resize handler, whenever
    ''' the window is minimized.
    ''' </summary>
    Private Sub frmMainNew_MinimumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MinimumSizeChanged
        AddIconToTray(Me)
    End Sub

    Private Sub frmMainNew_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then AddIconToTray(Me)
    End Sub

#Region "New Ribbon Stuff"


    ''' <summary>
    ''' Clears sSSN, shows frmSSN, and opens the hours check for the SSN left in sSSN; if none was
    ''' entered, the hours form is skipped. sSSN is cleared again afterwards.
    ''' </summary>
    Private Sub CheckHours()

        Dim fCheckEmp As New frmEmpCheck
        Dim fssn As New frmSSN

        sSSN = ""

        fssn.ShowDialog()

        If sSSN <> "" Then
            fCheckEmp.SSN = sSSN
            fCheckEmp.ShowDialog()
            sSSN = ""
        End If

        fssn = Nothing
        fCheckEmp = Nothing
    End Sub

    ''' <summary>
    ''' Toggles admin mode based on whether the manage ribbon group is visible. Turning it off hides
    ''' the admin groups and restores the panel chosen by UseList. Turning it on runs ActivateAdmin
    ''' and shows the admin groups only if AdminMode came back True.
    ''' </summary>
    Private Sub CheckAdmin()

        If rpgManage.Visible = True Then
            AdminMode = False
            rpgManage.Visible = False
            rpgReports.Visible = False
            cmdAdmin.Caption = "Activate Administration"
            If UseList = False Then
                pnMainList.Visible = False
                pnMainSSN.Visible = True
            Else
                pnMainList.Visible = True
                pnMainSSN.Visible = False
            End If
            rpEmployee.Ribbon.Select()
        Else
            ActivateAdmin()
            If AdminMode = True Then
                ' The admin commands read the grid selection, so the e-mail panel is swapped for
                ' the grid.
                If pnMainSSN.Visible = True Then
                    pnMainSSN.Visible = False
                    pnMainList.Visible = True
                End If
                rpgManage.Visible = True
                rpgReports.Visible = True
                cmdAdmin.Caption = "De-Activate Administration"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads ScreenOpt and PinCode from the first row of tblEmpCompanies. Only the text "1" turns a
    ''' setting on; any other value, including a null that ToString turns into empty, turns it off.
    ''' </summary>
    Private Sub GetSettings()

        Dim EmpData As New EmpData.csData()
        Dim EmpGlobal As New EmpGlobal.csGlobal()
        Dim dt As New DataTable("Settings")
        Dim dr As DataRow
        Dim sSQL As String

        sSQL = "Select ScreenOpt, PinCode From tblEmpCompanies "

        EmpData.ConnVistaDB = EmpGlobal.Conn
        EmpData.SQL = sSQL
        EmpData.FillDataTableVistaDB()
        dt = EmpData.DataOut

        dr = dt.Rows(0)

        If dr.Item("ScreenOpt").ToString = "1" Then
            UseList = True
        Else
            UseList = False
        End If

        If dr.Item("PinCode").ToString = "1" Then
            UsePin = True
        Else
            UsePin = False
        End If


        dt = Nothing
        dr = Nothing

    End Sub

    ''' <summary>
    ''' Stamps the clock labels and hides the admin groups, then creates a backups folder under the
    ''' user's documents. If the per-machine data folder is missing, it creates it and copies in the
    ''' database file and any of the three optional text files found next to the program. Later
    ''' startups skip the copy.
    ''' </summary>
    Private Sub frmMainNew_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim myReg As New csRegistration()
        Dim myComp As New csCompany()

        lblDateTime.Text = Now.ToShortDateString
        lblTime.Text = TimeOfDay
        lblDateTime2.Text = Now.ToShortDateString
        lblTime2.Text = TimeOfDay

        rpgManage.Visible = False
        rpgReports.Visible = False

        If System.IO.Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) + "\PRIREVEL Time Clock Backups") = False Then
            System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) + "\PRIREVEL Time Clock Backups")
        End If

        If System.IO.Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock") = False Then
            System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock")
            System.IO.File.Copy(System.AppDomain.CurrentDomain.BaseDirectory.ToString() & "solmetor.vdb3", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\solmetor.vdb3")
            If System.IO.File.Exists(Application.StartupPath.ToString() & "\SolmeTor.txt") = True Then
                System.IO.File.Copy(Application.StartupPath.ToString() & "\SolmeTor.txt", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\SolmeTor.txt")
            End If
            If System.IO.File.Exists(Application.StartupPath.ToString() & "\ckzinfo.txt") = True Then
                System.IO.File.Copy(Application.StartupPath.ToString() & "\ckzinfo.txt", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\ckzinfo.txt")
            End If
            If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\DataLocation.txt") = True Then
                System.IO.File.Copy(My.Application.Info.DirectoryPath + "\DataLocation.txt", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\DataLocation.txt")
            End If
        End If

        ' GetCompanyID is turned into a string here and converted back to Long by the CompanyID
        ' property.
        CompanyID = myReg.GetCompanyID.ToString

        isNew = myReg.IsNew

        ' Schema checks run before SetHeaderInfo, so any updates are in place before the first
        ' employee query.
        Call CheckDataBase()

        If isNew = True Then

            ' The GlobalForm getter builds a new instance if none is registered yet, so the flag
            ' lands on whatever instance it returns.
            GlobalForm.isNew = True
            Me.Hide()
            Dim nAccount As New frmCreateAccount
            nAccount.ShowDialog()
            nAccount = Nothing
            ' End stops the process after the message, so a new account only takes effect on the
            ' next start.
            MessageBox.Show("PRIREVEL Time Clock will now close for your changes to take affect.")
            End

        Else
            myReg.CheckLicense()

            If myReg.IsDemo = True Then

                ' A demo copy hides the networking command; a licensed copy hides the upgrade
                ' group instead.
                cmdNetworking.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                If isNew = False Then
                Else
                    Dim nAccount As New frmCreateAccount
                    nAccount.ShowDialog()
                    nAccount = Nothing
                End If
            Else
                rpgUpgrade.Visible = False
            End If

            isNew = False

            ' The result is not checked; a False return only means the grid was not loaded.
            SetHeaderInfo()

        End If


    End Sub

#Region "Initial DataBase Check"

    ''' <summary>
    ''' Runs the auto-lunch column check first, then the reporting checks.
    ''' </summary>
    Private Sub CheckDataBase()
        Call CheckAutoLunch()
        Call CheckReportProcs()


    End Sub

    ''' <summary>
    ''' Probes for reporting tables and procedures, and runs SQL from upgrade script files in the
    ''' data folder when a probe fails. A missing script file means nothing is run.
    ''' </summary>
    Private Sub CheckReportProcs()

        Dim myReg As New csRegistration()
        Dim EmpData As New EmpData.csData()
        Dim EmpGlobal As New EmpGlobal.csGlobal()
        Dim expsql As String = ""
        ' Only whether this insert succeeds matters; any error causes UpdateReporting.txt to be
        ' run if it exists.
        Dim SQL As String = "Insert Into TmpHourBrakeDrown (DateIn) Values ('ABCDEFGHIJKLMNOPQRTUVWXYZABC')"

        EmpData.ConnVistaDB = EmpGlobal.Conn

        ' A non-empty sErr is reported with the message that the program fell back to a local
        ' database.
        If EmpGlobal.sErr <> "" Then
            MessageBox.Show("PRIREVEL Time Clock was not able to communicate with you network database and has connected locally. Please verify that your server is running and the shared folder is accessible.", "ERROR Connecting to your Server", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        EmpData.SQL = SQL
        EmpData.FillDataTableVistaDB()
        If EmpData.ErrorReturn <> "" Then
            If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\UpdateReporting.txt") = True Then
                expsql = myReg.GetFileContents(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\UpdateReporting.txt", "")
                EmpData.SQL = expsql
                EmpData.UpdateDataVistaDB()

            End If
        End If

        ' A new csData is used, so the checks below do not start from the object that may hold the
        ' probe's error.
        EmpData = New EmpData.csData()
        EmpData.ConnVistaDB = EmpGlobal.Conn

        EmpData.SQL = "sp_Check_412"
        EmpData.FillDataTableVistaDB()
        ' sp_Check_413 runs only when sp_Check_412 succeeded; the test below then sees whichever
        ' call ran last. For example, if 412 fails, its error is still in ErrorReturn and the
        ' rebuild runs without calling 413.
        If EmpData.ErrorReturn = "" Then
            EmpData.SQL = "sp_Check_413"
            EmpData.FillDataTableVistaDB()
        End If

        If EmpData.ErrorReturn <> "" Then
            If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\UpdateReportingNew.txt") = True Then

                EmpData = New EmpData.csData()
                EmpData.ConnVistaDB = EmpGlobal.Conn

                ' Drops nine payroll procedures, each through its own new csData, then runs the
                ' new script. No drop's result is checked before the next one runs.
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All_40"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All_AutoLunch"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_All_AutoLunch_40"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single_40"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single_AutoLunch"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                EmpData.SQL = "DROP PROCEDURE sp_Emp_Payroll_Process_Single_AutoLunch_40"
                EmpData.UpdateDataVistaDB()
                EmpData = New EmpData.csData()

                EmpData.ConnVistaDB = EmpGlobal.Conn
                expsql = myReg.GetFileContents(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\UpdateReportingNew.txt", "")
                EmpData.SQL = expsql
                EmpData.UpdateDataVistaDB()

            End If
        End If

        myReg = Nothing
        EmpData = Nothing
        EmpGlobal = Nothing
    End Sub

    ''' <summary>
    ''' Probes for the AutoAfterHours column in tblEmpCompanies; if the query errors and
    ''' UpdateAutoLunch.txt exists, its contents are run as one update.
    ''' </summary>
    Private Sub CheckAutoLunch()
        Dim myReg As New csRegistration()
        Dim EmpData As New EmpData.csData()
        Dim EmpGlobal As New EmpGlobal.csGlobal()
        Dim expsql As String = ""

        EmpData.ConnVistaDB = EmpGlobal.Conn
        EmpData.SQL = "Select Top 1 AutoAfterHours From tblEmpCompanies"
        EmpData.FillDataTableVistaDB()
        If EmpData.ErrorReturn <> "" Then
            If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\UpdateAutoLunch.txt") = True Then
                expsql = myReg.GetFileContents(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PRIREVEL Time Clock\UpdateAutoLunch.txt", "")
                EmpData.SQL = expsql
                EmpData.UpdateDataVistaDB()
            End If
        End If

        EmpData = Nothing
        EmpGlobal = Nothing
    End Sub

#End Region

    Private Sub RibbonStatusBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonStatusBar.Click

    End Sub

    Private Sub cmdCheckHours_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCheckHours.ItemClick
        CheckHours()
    End Sub

    Private Sub cmdAdmin_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAdmin.ItemClick
        CheckAdmin()
    End Sub

    Private Sub cmdExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdExit.ItemClick
        Me.Close()
    End Sub

    Private Sub cmdHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdHelp.ItemClick
        ' Opens the help address with the system's default handler for it.
        Process.Start("http://support.example")
    End Sub

    Private Sub cmdUpgrade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdUpgrade.ItemClick

        Dim nAccount As New frmAcctNotify

        nAccount.ShowDialog()
        nAccount = Nothing

    End Sub

    ''' <summary>
    ''' A demo copy may hold at most three active employees. With a count of 3 or more, the account
    ''' notice is shown instead of the add form; with 2, the add form opens. A licensed copy always
    ''' opens the form. The grid is reloaded after the form closes.
    ''' </summary>
    Private Sub cmdAddEmployee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAddEmployee.ItemClick
        Dim myReg As New csRegistration()

        myReg.CheckLicense()

        If myReg.IsDemo = True Then
            Dim dr As DataRow = Nothing

            Dim EmpData As New EmpData.csData()
            Dim EmpGlobal As New EmpGlobal.csGlobal()
            Dim dt As New DataTable("Supervisors")

            EmpData.ConnVistaDB = EmpGlobal.Conn
            EmpData.SQL = "Select Count(EmpID) FROM tblEmpEmployees Where Active = 1"
            EmpData.FillDataTableVistaDB()
            dt = EmpData.DataOut
            dr = dt.Rows(0)

            If CInt(dr(0)) >= 3 Then

                Dim nAccount As New frmAcctNotify

                nAccount.ShowDialog()
                nAccount = Nothing

            Else

                Dim nEmployee As New frmEmployee

                nEmployee.CompanyID = lCompID
                nEmployee.WhatEmp = 1
                nEmployee.ShowDialog()
                FillIt()


                nEmployee = Nothing
            End If


        Else
            Dim nEmployee As New frmEmployee

            nEmployee.CompanyID = lCompID
            nEmployee.WhatEmp = 1
            nEmployee.ShowDialog()
            FillIt()


            nEmployee = Nothing
        End If
    End Sub

    Private Sub cmdDeActivateEmployee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdDeActivateEmployee.ItemClick
        DeleteEmployee()
    End Sub

    ''' <summary>
    ''' Opens the reactivation dialog for this company; the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub cmdReActivateEmployee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdReActivateEmployee.ItemClick
        Dim eform As New frmReActivateEmployee

        eform.CompanyID = lCompID
        eform.ShowDialog()

        eform = Nothing
    End Sub

    ''' <summary>
    ''' Needs a selection, opens the editor with WhatEmp 2 for the selected ID, and reloads the grid
    ''' afterwards.
    ''' </summary>
    Private Sub cmdEditEmployee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEditEmployee.ItemClick

        If lstEmployees.Selected.Rows.Count = 0 Then
            MessageBox.Show("Please click on an employee first.")
            Exit Sub
        End If

        Dim eform As New frmEmployee

        eform.CompanyID = lCompID
        eform.EmpID = lstEmployees.Selected.Rows(0).Cells(0).Text
        eform.WhatEmp = 2
        eform.ShowDialog()
        FillIt()

        eform = Nothing

    End Sub

    ''' <summary>
    ''' The selected ID is passed only when a row is selected; the time editor opens either way.
    ''' </summary>
    Private Sub cmdEditEmployeeTime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdEditEmployeeTime.ItemClick
        Dim fEditTime As New frmEditTimes

        If lstEmployees.Selected.Rows.Count <> 0 Then
            fEditTime.EmpID = (lstEmployees.Selected.Rows(0).Cells(0).Text)
        End If

        fEditTime.ShowDialog()

    End Sub

    Private Sub cmdCurrent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdCurrent.ItemClick

        Dim fCurrent As New frmCurrent
        fCurrent.ShowDialog()
        fCurrent = Nothing


    End Sub

    Private Sub cmdSystemOptions_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSystemOptions.ItemClick

        Dim foptions As New frmOptions

        foptions.ShowDialog()

        foptions = Nothing

    End Sub

    ''' <summary>
    ''' The network setup dialog gets a reference to this form through fMain.
    ''' </summary>
    Private Sub cmdNetworking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdNetworking.ItemClick
        Dim fNetSetup As New frmNetSetup

        fNetSetup.fMain = Me

        fNetSetup.ShowDialog()

        fNetSetup = Nothing

    End Sub

    Private Sub cmdSingleEmployee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSingleEmployee.ItemClick

        Dim fprintopt As New frmPrintOption
        fprintopt.ShowDialog()
        fprintopt = Nothing

    End Sub

    Private Sub cmdMultiEmployee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMultiEmployee.ItemClick
        Dim fprintopt As New frmPrintOptionMult
        fprintopt.ShowDialog()
        fprintopt = Nothing
    End Sub

    Private Sub cmdPayrollTotals_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPayrollTotals.ItemClick
        Dim fprintpayroll As New frmPrintPayrollSum
        fprintpayroll.ShowDialog()
        fprintpayroll = Nothing
    End Sub

#End Region


    Private Sub txtEmailAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmailAddress.TextChanged

    End Sub
End Class
