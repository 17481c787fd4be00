' Shows de-activated employees in a grid and re-activates the one the user selects. Loading the
' form, and each re-activation, asks a new csEmployee for the list and binds its Dataout to the
' grid. The save handler reads the employee ID from the grid's hidden first column, then refreshes
' the main form and this list before reporting the result.
Imports Employee

Public Class frmReActivateEmployee
    Dim lCompanyID As Integer = 0

    Public WriteOnly Property CompanyID() As Integer
        Set(ByVal Value As Integer)
            lCompanyID = Value
        End Set
    End Property

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveExit.Click
        Dim myEmployee As New Employee.csEmployee

        ' An empty grid gets its own message, separate from having no row selected.
        If Me.lstCurrent.Rows.Count <> 0 Then
            If Me.lstCurrent.Selected.Rows.Count = 0 Then
                MessageBox.Show("You must first select an Employee to re-activate them.")
            Else
                ' Single-row selection, set in the layout handler, makes Rows(0) the chosen
                ' employee.
                myEmployee.EmpID = CInt(Me.lstCurrent.Selected.Rows(0).Cells(0).Text)

                myEmployee.ReActivateEmployee()
                frmMainNew.GlobalForm.FillIt()
                LoadDeactivatedEmployees()
                ' Empty error text counts as success; the refreshes above run either way.
                If myEmployee.ErrorReturn <> "" Then
                    MessageBox.Show(myEmployee.ErrorReturn)
                Else
                    MessageBox.Show("Employee Re-Activation Complete")
                End If
            End If
        Else
            MessageBox.Show("There are no Employees that are currently de-activated.")
        End If
    End Sub

    Private Sub lstCurrent_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles lstCurrent.InitializeLayout
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Hidden only from view; the save handler still reads the employee ID from this column.
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub LoadDeactivatedEmployees()
        Dim myEmployee As New Employee.csEmployee

        myEmployee.LoadDeActivatedEmployee()

        Me.lstCurrent.DataSource = myEmployee.Dataout
    End Sub

    Private Sub frmReActivateEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDeactivatedEmployees()
    End Sub
End Class
