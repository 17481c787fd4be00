''' <summary>
''' Preview of a payroll report: shows the chosen report computed from the table its caller built.
''' </summary>
Friend Class frmPrintPreview
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' "Details" shows rptPayrollDetailsMultiXtra and "Summary" shows rptPayrollSummaryXtra, each
    ''' with dtReport as its data source. The caller shows the form afterwards.
    ''' </summary>
    Public Sub LoadReport(ByVal dtReport As DataTable, ByVal sReport As String)
        Dim rpt As DevExpress.XtraReports.UI.XtraReport
        Dim msReport As New System.IO.MemoryStream

        If sReport = "Details" Then
            rpt = New rptPayrollDetailsMultiXtra
        Else
            rpt = New rptPayrollSummaryXtra
        End If

        rpt.DataSource = dtReport
        rpt.ExportToText(msReport)
        txtReport.Text = System.Text.Encoding.UTF8.GetString(msReport.ToArray)
        txtReport.Select(0, 0)
        rpt.Dispose()

    End Sub
End Class
