''' <summary>
''' Single employee payroll details: the all-employee form (frmPrintOptionMult) with an employee to
''' choose, whose punches come from the _Single procedures.
''' </summary>
Friend Class frmPrintOption
    Inherits frmPrintOptionMult

    Private Sub LoadEmployees(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cData As New EmpData.csData
        Dim cGlobal As New EmpGlobal.csGlobal

        sProcName = "sp_Emp_Payroll_Process_Single"
        cData.ConnVistaDB = cGlobal.Conn
        cData.SQL = "Select EmpID, LastName + ', ' + FirstName As Employee From tblEmpEmployees Order By LastName, FirstName"
        cData.FillDataTableVistaDB()
        cboEmployee.DisplayMember = "Employee"
        cboEmployee.ValueMember = "EmpID"
        cboEmployee.DataSource = cData.DataOut
    End Sub

    ''' <summary>
    ''' With no employee chosen EmpID 0 is sent, which has no punches.
    ''' </summary>
    Protected Overrides Sub SetProcParameters(ByVal cReportData As EmpData.csData)
        cReportData.SetParameterInt("@EmpID", CInt(IIf(cboEmployee.SelectedValue Is Nothing, 0, cboEmployee.SelectedValue)))
    End Sub
End Class
