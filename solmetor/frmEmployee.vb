''' <summary>
''' Edits one employee record in a form that serves both adding and updating. The mode comes from
''' WhatEmp (1 adds, 2 updates), and an update also needs EmpID; both must be set before the form
''' loads, because Load reads them. Load fills the supervisor combo from employees flagged IsSup,
''' then either relabels Cancel for an add or pulls the record through Employee.csEmployee into the
''' controls. Saving checks the names, fills a default email and password when they are blank,
''' copies the controls into a new csEmployee and calls its insert or update method. On success the
''' main form's list is refreshed and the form closes, and closing clears the mode and key.
''' </summary>
Friend Class frmEmployee

    ''' <summary>
    ''' Mode from WhatEmp: 1 means add and 2 means update; it is reset to 0 after a successful save
    ''' and on closing.
    ''' </summary>
    Private iWhatEmp As Short
    ''' <summary>
    ''' Employee key to load in update mode; after an insert it takes the key returned by
    ''' csEmployee.
    ''' </summary>
    Private lEmpID As String
    ''' <summary>
    ''' True when the loaded employee is the primary contact; it keeps the supervisor box checked
    ''' and is written back as IsPrimaryContact on save.
    ''' </summary>
    Private bIsAdmin As Boolean = False
    Private lCompanyID As Long


    Public WriteOnly Property CompanyID() As Long
        Set(ByVal value As Long)
            Me.lCompanyID = value

        End Set
    End Property

    Public WriteOnly Property WhatEmp() As Short
        Set(ByVal Value As Short)
            Me.iWhatEmp = Value
        End Set
    End Property

    Public WriteOnly Property EmpID() As String
        Set(ByVal Value As String)
            Me.lEmpID = Value
        End Set
    End Property

    Private Sub cmdCancel_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub cmdSaveExit_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveExit.Click

        MoveEmployeeToObject()

    End Sub

    ''' <summary>
    ''' Because the mode and key are cleared here, a reused instance needs WhatEmp and EmpID set
    ''' again before it is shown.
    ''' </summary>
    Private Sub frmEmployee_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        iWhatEmp = 0
        lEmpID = ""
    End Sub


    Private Sub frmEmployee_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim objCompany As New csCompany
        Dim objData As New EmpData.csData
        Dim objGlobal As New EmpGlobal.csGlobal
        Dim dt As New DataTable("Supervisors")

        dtBirthDate.Value = Date.Now.ToShortDateString
        dtHireDate.Value = Date.Now.ToShortDateString

        objData.ConnVistaDB = objGlobal.Conn
        ' The query returns the display name in column 0 and EmpID in column 1.
        ' cboSupervisor_InitializeLayout hides column 1, and both LoadEmpInfo and the save read it
        ' as the supervisor key.
        objData.SQL = "Select Lastname + ', ' + Firstname as Supervisor, EmpID FROM tblEmpEmployees Where IsSup = True Order By LastName"
        objData.FillDataTableVistaDB()
        dt = objData.DataOut
        Me.cboSupervisor.DataSource = dt
        ' Row 0 is the default supervisor, and it stays selected when an update finds no matching
        ' key.
        Me.cboSupervisor.Rows(0).Selected = True


        Select Case iWhatEmp

            Case 1
                cmdCancel.Text = "Cancel Add"
            Case 2
                LoadEmpInfo()
            Case Else
                MsgBox("What the fuck happened")

        End Select

    End Sub

    Private Sub LoadEmpInfo()

        Dim obj As New Employee.csEmployee
        Dim i As Long
        obj.EmpID = lEmpID
        obj.SelectEmpEmployees()

        ' A non-empty ErrorReturn means the lookup failed, so the message is shown and the
        ' controls keep the defaults set in Load.
        If obj.ErrorReturn <> "" Then
            MessageBox.Show(obj.ErrorReturn)
            Exit Sub
        End If

        With obj

            txtEmpID.Text = .EmpID
            txtEmployeeFirst.Text = .Firstname
            txtEmployeeMiddle.Text = .Middlename
            txtEmployeeLast.Text = .Lastname
            txtEmployeeAddr1.Text = .Addr1
            txtEmployeeAddr2.Text = .Addr2
            txtEmployeeCity.Text = .City
            txtEmployeeState.Text = .State
            txtEmployeePostal.Text = .PostalCode
            txtEmployeeNumber.Text = .EmployeeNumber
            txtJobTitle.Text = .JobTitle
            txtEmailAddr.Text = .EmailAddr
            dtBirthDate.Value = .BirthDate
            dtHireDate.Value = .HireDate
            txtEmpPassword.Text = .EmpPassword
            txtOtherRegRate.Text = .RegRate
            txtOTRate.Text = .OTRate
            txtEmployeeHome.Text = .PhoneNumber

            ' A SupervisorID of 0 means none and leaves row 0 selected. Otherwise the rows are
            ' scanned for the hidden key, so SupervisorID 7 selects the row whose column 1 reads
            ' 7.
            If .SupervisorID = 0 Then
            Else
                i = 0
                Do Until i = cboSupervisor.Rows.Count
                    If cboSupervisor.Rows(i).Cells(1).Text = .SupervisorID Then
                        cboSupervisor.Rows(i).Selected = True
                        Exit Do
                    End If

                    i = i + 1
                Loop
            End If

            ' The box is checked before bIsAdmin is set, so chkIsSuper_CheckStateChanged shows no
            ' warning while the record loads.
            If .IsSup = True Then
                chkIsSuper.Checked = True
            End If

            If .IsPrimaryContact Then
                bIsAdmin = True
            End If


        End With


    End Sub


    Private Sub MoveEmployeeToObject()
        Dim obj As New Employee.csEmployee
        Dim i As Long

        If txtEmployeeFirst.Text = "" Then
            MsgBox("You must enter the first and last name of the employee", MsgBoxStyle.Information)
            txtEmployeeFirst.Focus()
            Exit Sub
        End If

        If txtEmployeeLast.Text = "" Then
            MsgBox("You must enter the first and last name of the employee", MsgBoxStyle.Information)
            txtEmployeeLast.Focus()
            Exit Sub
        End If

        ' Same default as txtEmployeeLast_LostFocus, repeated here for when the last-name box
        ' never lost focus. The email is the first initial plus the last name, so Ann Lee gives
        ' ALee, and the checks above keep Substring from running on an empty name.
        If txtEmailAddr.Text = "" Then
            If txtEmployeeFirst.Text <> "" Then
                If txtEmployeeLast.Text <> "" Then
                    txtEmailAddr.Text = txtEmployeeFirst.Text.Substring(0, 1) & txtEmployeeLast.Text
                    If txtEmpPassword.Text = "" Then txtEmpPassword.Text = NewInitialPassword()

                End If
            End If
        End If

        With obj
            ' A blank ID box leaves EmpID unset, which is the add case; in update mode the box
            ' holds the loaded key.
            If Not txtEmpID.Text = "" Then
                .EmpID = txtEmpID.Text
            End If
            .Firstname = txtEmployeeFirst.Text
            .Middlename = txtEmployeeMiddle.Text
            .Lastname = txtEmployeeLast.Text
            .Addr1 = txtEmployeeAddr1.Text
            .Addr2 = txtEmployeeAddr2.Text
            .City = txtEmployeeCity.Text
            .State = txtEmployeeState.Text
            .PostalCode = txtEmployeePostal.Text
            .EmployeeNumber = txtEmployeeNumber.Text
            .JobTitle = txtJobTitle.Text
            .EmailAddr = txtEmailAddr.Text
            .BirthDate = dtBirthDate.Value
            .HireDate = dtHireDate.Value
            .EmpPassword = txtEmpPassword.Text
            .RegRate = txtOtherRegRate.Value
            .OTRate = txtOTRate.Value
            .PhoneNumber = txtEmployeeHome.Text
            ' Column 1 of the chosen row is the supervisor's hidden EmpID.
            .SupervisorID = cboSupervisor.SelectedRow.Cells(1).Text
            .IsSup = chkIsSuper.Checked
            If bIsAdmin = True Then
                .IsPrimaryContact = True
            Else
                .IsPrimaryContact = False
            End If

            .Active = True

        End With

        ' Only modes 1 and 2 call the data layer.
        Select Case iWhatEmp
            Case 1
                obj.InsertEmpEmployees()
                ' The key is read back after the insert, so lEmpID holds the new employee's ID.
                lEmpID = obj.EmpID
                If obj.ErrorReturn = "" Then MessageBox.Show("Employee Information has been Added.", "Add Employee")

            Case 2
                obj.UpdateEmpEmployees()
                If obj.ErrorReturn = "" Then MessageBox.Show("Employee Information has been Updated.", "Update Employee Info")


        End Select
        ' A failed save is shown and the form stays open with what was typed.
        If obj.ErrorReturn <> "" Then
            MessageBox.Show(obj.ErrorReturn)
            Exit Sub
        End If
        ' Reached only when ErrorReturn is empty. The main form's list is reloaded so the new or
        ' changed employee shows before this form closes.
        iWhatEmp = 0
        frmMainNew.GlobalForm.FillIt()

        Me.Close()

    End Sub

    Private Sub cboTimeZones_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

    End Sub

    Private Sub cboSupervisor_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboSupervisor.InitializeLayout
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub chkIsSuper_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsSuper.CheckStateChanged
        ' Any change while bIsAdmin is set forces the box back on, so the primary contact stays a
        ' supervisor.
        If bIsAdmin Then
            MessageBox.Show("You can't disable the account admin as a supervisor.")
            chkIsSuper.Checked = True
        End If
    End Sub

    Private Sub txtEmployeeLast_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmployeeLast.LostFocus
        ' Suggests an email and password as soon as the last name is entered; each is filled only
        ' while empty, so typed values are kept.
        If txtEmailAddr.Text = "" Then
            If txtEmployeeFirst.Text <> "" Then
                If txtEmployeeLast.Text <> "" Then
                    txtEmailAddr.Text = txtEmployeeFirst.Text.Substring(0, 1) & txtEmployeeLast.Text
                    If txtEmpPassword.Text = "" Then txtEmpPassword.Text = NewInitialPassword()

                End If
            End If
        End If
    End Sub

    Private Function NewInitialPassword() As String
        ' Builds a 12-character password from 12 random bytes, one character per byte. The
        ' alphabet has 64 characters and 256 is 4 times 64, so b Mod 64 gives each character from
        ' exactly four byte values; for example, bytes 0, 64, 128 and 192 all give A.
        Const chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789-_"
        Dim bytes(11) As Byte
        Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
        rng.GetBytes(bytes)
        Dim sb As New System.Text.StringBuilder()
        For Each b As Byte In bytes
            sb.Append(chars(b Mod chars.Length))
        Next
        Return sb.ToString()
    End Function
End Class
