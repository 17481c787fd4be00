Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmSSN
	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub cmdCancel_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        ' Clearing sSSN on the main form leaves no employee signed in when the dialog is
        ' cancelled.
        frmMainNew.GlobalForm.sSSN = ""
        Me.Close()


    End Sub

    ''' <summary>
    ''' Looks for a row whose EmailAddr and EmpPassword both equal the typed text, with single
    ''' quotes doubled so they stay inside the SQL string literals; on a match the dialog closes,
    ''' otherwise it stays open for another try.
    ''' </summary>
    Public Sub OKCLick()

        Dim Data As New EmpData.csData
        Dim go As New EmpGlobal.csGlobal
        Dim sSQL As String

        Dim datatable As New DataTable("Employee")
        Dim datarow As DataRow


        sSQL = "SELECT EmailAddr FROM tblEmpEmployees WHERE [EmailAddr] = '" & txtSSN.Text.Replace("'", "''") & "' " & vbTab & vbTab & vbTab & "and [EmpPassword] =  '" & txtPassword.Text.Replace("'", "''") & "'"

        Data.ConnVistaDB = go.Conn
        Data.SQL = sSQL
        Data.FillDataTableVistaDB()
        datatable = Data.DataOut
        If datatable.Rows.Count <> 0 Then
            datarow = datatable.Rows(0)
            ' The address stored on the main form is the one read back from the database row, not
            ' the text box.
            frmMainNew.GlobalForm.sSSN = datarow.Item(0).ToString
            Me.Close()
        Else
            MessageBox.Show("Employee not found please try again.", "Employee not found")
        End If

        Data = Nothing


    End Sub

    Private Sub cmdOK_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        OKCLick()
    End Sub

    Private Sub frmSSN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSSN.Select()
    End Sub

    ''' <summary>
    ''' Enter in the password box submits the same way the OK button does.
    ''' </summary>
    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        Dim KeyCode As Short = e.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then
            OKCLick()
        End If
    End Sub
End Class
