Public Class frmEditTimes

    Private sEmpID As String = ""

    ''' <summary>
    ''' The employee chosen when the form opens; unset (as the payroll reports leave it), the first
    ''' employee in the list is.
    ''' </summary>
    Public WriteOnly Property EmpID() As String
        Set(ByVal Value As String)
            sEmpID = Value
        End Set
    End Property

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmEditTimes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myEmployee As New Employee.csEmployee
        Dim dtEmployees As DataTable
        Dim i As Integer

        lstTimes.AutoGenerateColumns = False
        myEmployee.LoadActiveEmployee()
        If myEmployee.ErrorReturn <> "" Then
            MessageBox.Show(myEmployee.ErrorReturn)
            Exit Sub
        End If
        dtEmployees = myEmployee.Dataout
        dtEmployees.Columns.Add("EmpName", GetType(String), "Lastname + ', ' + Firstname")

        cboEmployee.DisplayMember = "EmpName"
        cboEmployee.ValueMember = "EmpID"
        ' Binding selects the first employee, and each change of employee lists that one's punches.
        cboEmployee.DataSource = dtEmployees
        For i = 0 To dtEmployees.Rows.Count - 1
            If dtEmployees.Rows(i).Item("EmpID").ToString = sEmpID Then cboEmployee.SelectedIndex = i
        Next
    End Sub

    Private Sub cboEmployee_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged
        FillTimes()
    End Sub

    ''' <summary>
    ''' Lists the chosen employee's punches, newest first.
    ''' </summary>
    Private Sub FillTimes()
        Dim cData As New EmpData.csData
        Dim cGlobal As New EmpGlobal.csGlobal

        If cboEmployee.SelectedIndex < 0 Then Exit Sub

        cData.ConnVistaDB = cGlobal.Conn
        cData.SetSelectCommand("sp_EmpTimeClock_Select_Emp")
        cData.SetParameterInt("@EmpID", CInt(cboEmployee.SelectedValue))
        cData.ExecuteSelectSQL()
        If cData.ErrorReturn <> "" Then
            MessageBox.Show(cData.ErrorReturn)
        Else
            lstTimes.DataSource = cData.DataOut
        End If

        cData = Nothing
    End Sub

    Private Sub lstTimes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTimes.SelectionChanged
        If lstTimes.SelectedRows.Count = 0 Then Exit Sub

        dtClockIn.Value = lstTimes.SelectedRows(0).Cells(1).Value
        ' An empty clock-out is a punch still open: the box stays unchecked.
        If IsDBNull(lstTimes.SelectedRows(0).Cells(2).Value) Then
            dtClockOut.Checked = False
        Else
            dtClockOut.Value = lstTimes.SelectedRows(0).Cells(2).Value
            dtClockOut.Checked = True
        End If
    End Sub

    Private Function TimesValid() As Boolean
        If dtClockOut.Checked AndAlso dtClockOut.Value <= dtClockIn.Value Then
            MessageBox.Show("The clock out time must be after the clock in time.", "Invalid time entry")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the picked times into the selected punch. With Clock Out unchecked only the clock-in
    ''' changes, so an open punch stays open.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim oTime As New EmpTimeClock.csEmpTimeClock

        If lstTimes.SelectedRows.Count = 0 Then
            MessageBox.Show("You must first select a time entry to change it.")
            Exit Sub
        End If
        If Not TimesValid() Then Exit Sub

        oTime.PlaceHolder = CLng(lstTimes.SelectedRows(0).Cells(0).Value)
        oTime.SelectEmpTimeClock()
        oTime.Clockin = dtClockIn.Value
        If dtClockOut.Checked Then
            oTime.ClockOut = dtClockOut.Value
            oTime.UpdateEmpTimeClock()
        Else
            oTime.UpdateEmpTimeClockClockIn()
        End If
        TimeSaved(oTime.ErrorReturn)
    End Sub

    ''' <summary>
    ''' Adds a punch for the chosen employee; with Clock Out unchecked it is left open (clocked in).
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim oTime As New EmpTimeClock.csEmpTimeClock

        If cboEmployee.SelectedIndex < 0 Then
            MessageBox.Show("You must first choose an Employee.")
            Exit Sub
        End If
        If Not TimesValid() Then Exit Sub

        oTime.EmpID = CLng(cboEmployee.SelectedValue)
        oTime.Clockin = dtClockIn.Value
        If dtClockOut.Checked Then
            oTime.ClockOut = dtClockOut.Value
            oTime.InsertEmpTimeClock()
        Else
            oTime.InsertEmpTimeClockClockIn()
        End If
        TimeSaved(oTime.ErrorReturn)
    End Sub

    Private Sub TimeSaved(ByVal sError As String)
        If sError <> "" Then
            MessageBox.Show(sError)
        End If
        FillTimes()
        ' The main list shows who is in or out.
        frmMainNew.GlobalForm.FillIt()
    End Sub
End Class
