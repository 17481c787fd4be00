' Shows the employees currently logged in: on load, a stored procedure's result table is bound to
' a grid, and the grid's layout event sets row selection and date and time formats. The Cancel
' button only closes the form.
Option Strict Off
Option Explicit On

Friend Class frmCurrent
    Inherits System.Windows.Forms.Form
    Private Sub cmdCancel_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub
    Private Sub frmCurrent_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        FillCurrentLoggedIn()

    End Sub
    Private Sub FillCurrentLoggedIn()

        Dim data As New EmpData.csData
        Dim global1 As New EmpGlobal.csGlobal

        ' This empty table is replaced by the table returned from DataOut, so its "Employees" name
        ' is not what gets bound.
        Dim dtEmployees As New DataTable("Employees")

        data.ConnVistaDB = global1.Conn
        data.SQL = "sp_Emp_Company_Load_Currently_Logged_In"
        ' The stored procedure runs here, and its result becomes available through DataOut only
        ' after this call.
        data.FillDataTableVistaDB()
        dtEmployees = data.DataOut

        lstCurrent.DataSource = dtEmployees.DefaultView


        data = Nothing

    End Sub
    Private Sub lstCurrent_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles lstCurrent.InitializeLayout
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Columns are addressed by position, so this depends on the procedure's column order:
        ' column 2 shows as time (14:05 becomes "02:05:00 PM") and column 1 as a date.
        e.Layout.Bands(0).Columns(2).Format = "hh:mm:ss tt"
        e.Layout.Bands(0).Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns(1).Format = "MM/dd/yyyy"
        e.Layout.Bands(0).Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

    End Sub
End Class
