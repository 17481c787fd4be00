' Declares an empty public class with no members or base type, and imports the DevExpress
' XtraReports UI namespace.
Imports DevExpress.XtraReports.UI

Public Class rptPayrollSummaryXtra

End Class
