Public Class frmEmpCheck

    Private sSSN As String = ""

    ''' <summary>
    ''' The e-mail address / user name that frmSSN signed in; the punches shown are that employee's.
    ''' </summary>
    Public WriteOnly Property SSN() As String
        Set(ByVal Value As String)
            sSSN = Value
        End Set
    End Property

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmEmpCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillHours()
    End Sub

    ''' <summary>
    ''' Lists the employee's punches that start in the current pay week, each with its hours, and
    ''' their total. A punch still open counts up to now.
    ''' </summary>
    Private Sub FillHours()
        Dim cData As New EmpData.csData
        Dim cGlobal As New EmpGlobal.csGlobal
        Dim cSettings As New csSystemSettings
        Dim dtHours As DataTable
        Dim dr As DataRow
        Dim dBegin As Date = cSettings.ReturnBeginPeriod().Date
        Dim dEnd As Date = cSettings.ReturnEndPeriod().Date
        Dim dTotal As Double = 0

        lblName.Text = sSSN
        lblPeriod.Text = "Pay week " & dBegin.ToShortDateString & " - " & dEnd.ToShortDateString

        cData.ConnVistaDB = cGlobal.Conn
        cData.SetSelectCommand("sp_EmpTimeClock_Select_Week")
        cData.SetParameterVarChar("@EmailAddr", sSSN)
        cData.SetParameterDateTime("@BeginDate", dBegin)
        cData.SetParameterDateTime("@EndDate", dEnd.AddDays(1))
        cData.ExecuteSelectSQL()
        If cData.ErrorReturn <> "" Then
            MessageBox.Show(cData.ErrorReturn)
            Exit Sub
        End If

        dtHours = cData.DataOut
        dtHours.Columns.Add("Hours", GetType(Double))
        For Each dr In dtHours.Rows
            If IsDBNull(dr("ClockOut")) Then
                dr("Hours") = DateDiff(DateInterval.Second, CDate(dr("Clockin")), Now) / 3600
            Else
                dr("Hours") = DateDiff(DateInterval.Second, CDate(dr("Clockin")), CDate(dr("ClockOut"))) / 3600
            End If
            dTotal += dr("Hours")
        Next

        lstHours.AutoGenerateColumns = False
        lstHours.DataSource = dtHours
        lblTotal.Text = "Total hours: " & Format(dTotal, "0.00")

        cData = Nothing
    End Sub
End Class
