<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptPayrollSummaryXtra
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Employee1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RegTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.OneFiveOTTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.TWOOTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.SickTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PTOTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.VacTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.NonVacTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Line1 = New DevExpress.XtraReports.UI.XRLine
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.FromDate1 = New DevExpress.XtraReports.UI.XRLabel
        Me.OTSettings1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Rounding1 = New DevExpress.XtraReports.UI.XRLabel
        Me.ToDate1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Line2 = New DevExpress.XtraReports.UI.XRLine
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.PageNofM1 = New DevExpress.XtraReports.UI.XRLabel
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Employee = New DevExpress.XtraReports.UI.CalculatedField
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Line4 = New DevExpress.XtraReports.UI.XRLine
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.DBLPay = New DevExpress.XtraReports.UI.CalculatedField
        Me.TotPay15 = New DevExpress.XtraReports.UI.CalculatedField
        Me.TotPay20 = New DevExpress.XtraReports.UI.CalculatedField
        Me.TotPayGrand = New DevExpress.XtraReports.UI.CalculatedField
        Me.TotPayReg = New DevExpress.XtraReports.UI.CalculatedField
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.HeightF = 0.0!
        Me.Detail.Name = "Detail"
        '
        'Employee1
        '
        Me.Employee1.BackColor = System.Drawing.Color.White
        Me.Employee1.BorderColor = System.Drawing.Color.Black
        Me.Employee1.CanGrow = False
        Me.Employee1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.Employee")})
        Me.Employee1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Employee1.ForeColor = System.Drawing.Color.Black
        Me.Employee1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Employee1.Name = "Employee1"
        Me.Employee1.SizeF = New System.Drawing.SizeF(205.0!, 25.0!)
        Me.Employee1.StylePriority.UseFont = False
        Me.Employee1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RegTime1
        '
        Me.RegTime1.BackColor = System.Drawing.Color.White
        Me.RegTime1.BorderColor = System.Drawing.Color.Black
        Me.RegTime1.CanGrow = False
        Me.RegTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.RegTime")})
        Me.RegTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.RegTime1.ForeColor = System.Drawing.Color.Black
        Me.RegTime1.LocationFloat = New DevExpress.Utils.PointFloat(206.0!, 0.0!)
        Me.RegTime1.Name = "RegTime1"
        Me.RegTime1.SizeF = New System.Drawing.SizeF(82.99998!, 25.0!)
        Me.RegTime1.StylePriority.UseFont = False
        Me.RegTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'OneFiveOTTime1
        '
        Me.OneFiveOTTime1.BackColor = System.Drawing.Color.White
        Me.OneFiveOTTime1.BorderColor = System.Drawing.Color.Black
        Me.OneFiveOTTime1.CanGrow = False
        Me.OneFiveOTTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.OneFiveOTTime")})
        Me.OneFiveOTTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.OneFiveOTTime1.ForeColor = System.Drawing.Color.Black
        Me.OneFiveOTTime1.LocationFloat = New DevExpress.Utils.PointFloat(289.0!, 0.0!)
        Me.OneFiveOTTime1.Name = "OneFiveOTTime1"
        Me.OneFiveOTTime1.SizeF = New System.Drawing.SizeF(83.0!, 25.0!)
        Me.OneFiveOTTime1.StylePriority.UseFont = False
        Me.OneFiveOTTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TWOOTime1
        '
        Me.TWOOTime1.BackColor = System.Drawing.Color.White
        Me.TWOOTime1.BorderColor = System.Drawing.Color.Black
        Me.TWOOTime1.CanGrow = False
        Me.TWOOTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.TWOOTime")})
        Me.TWOOTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.TWOOTime1.ForeColor = System.Drawing.Color.Black
        Me.TWOOTime1.LocationFloat = New DevExpress.Utils.PointFloat(373.0!, 0.0!)
        Me.TWOOTime1.Name = "TWOOTime1"
        Me.TWOOTime1.SizeF = New System.Drawing.SizeF(83.0!, 25.0!)
        Me.TWOOTime1.StylePriority.UseFont = False
        Me.TWOOTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SickTime1
        '
        Me.SickTime1.BackColor = System.Drawing.Color.White
        Me.SickTime1.BorderColor = System.Drawing.Color.Black
        Me.SickTime1.CanGrow = False
        Me.SickTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.SickTime")})
        Me.SickTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.SickTime1.ForeColor = System.Drawing.Color.Black
        Me.SickTime1.LocationFloat = New DevExpress.Utils.PointFloat(541.0001!, 0.0!)
        Me.SickTime1.Name = "SickTime1"
        Me.SickTime1.SizeF = New System.Drawing.SizeF(83.0!, 25.0!)
        Me.SickTime1.StylePriority.UseFont = False
        Me.SickTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PTOTime1
        '
        Me.PTOTime1.BackColor = System.Drawing.Color.White
        Me.PTOTime1.BorderColor = System.Drawing.Color.Black
        Me.PTOTime1.CanGrow = False
        Me.PTOTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.PTOTime")})
        Me.PTOTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.PTOTime1.ForeColor = System.Drawing.Color.Black
        Me.PTOTime1.LocationFloat = New DevExpress.Utils.PointFloat(456.0!, 0.0!)
        Me.PTOTime1.Name = "PTOTime1"
        Me.PTOTime1.SizeF = New System.Drawing.SizeF(83.0!, 25.0!)
        Me.PTOTime1.StylePriority.UseFont = False
        Me.PTOTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'VacTime1
        '
        Me.VacTime1.BackColor = System.Drawing.Color.White
        Me.VacTime1.BorderColor = System.Drawing.Color.Black
        Me.VacTime1.CanGrow = False
        Me.VacTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.VacTime")})
        Me.VacTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.VacTime1.ForeColor = System.Drawing.Color.Black
        Me.VacTime1.LocationFloat = New DevExpress.Utils.PointFloat(626.0!, 0.0!)
        Me.VacTime1.Name = "VacTime1"
        Me.VacTime1.SizeF = New System.Drawing.SizeF(83.0!, 25.0!)
        Me.VacTime1.StylePriority.UseFont = False
        Me.VacTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'NonVacTime1
        '
        Me.NonVacTime1.BackColor = System.Drawing.Color.White
        Me.NonVacTime1.BorderColor = System.Drawing.Color.Black
        Me.NonVacTime1.CanGrow = False
        Me.NonVacTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.NonVacTime")})
        Me.NonVacTime1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.NonVacTime1.ForeColor = System.Drawing.Color.Black
        Me.NonVacTime1.LocationFloat = New DevExpress.Utils.PointFloat(713.9999!, 0.0!)
        Me.NonVacTime1.Name = "NonVacTime1"
        Me.NonVacTime1.SizeF = New System.Drawing.SizeF(83.0!, 25.0!)
        Me.NonVacTime1.StylePriority.UseFont = False
        Me.NonVacTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.BorderColor = System.Drawing.Color.Black
        Me.Line1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.Line1.ForeColor = System.Drawing.Color.Black
        Me.Line1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 123.0!)
        Me.Line1.Name = "Line1"
        Me.Line1.SizeF = New System.Drawing.SizeF(800.0!, 2.0!)
        '
        'ReportHeader
        '
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FromDate1, Me.OTSettings1, Me.Rounding1, Me.ToDate1, Me.Text1, Me.Text2, Me.Text3, Me.Text4, Me.Text5, Me.Text6, Me.Text7, Me.Text8, Me.Text11, Me.Text12, Me.Text13, Me.Text14, Me.Line2})
        Me.PageHeader.HeightF = 161.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'FromDate1
        '
        Me.FromDate1.BackColor = System.Drawing.Color.White
        Me.FromDate1.BorderColor = System.Drawing.Color.Black
        Me.FromDate1.CanGrow = False
        Me.FromDate1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.FromDate", "{0:d}")})
        Me.FromDate1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FromDate1.ForeColor = System.Drawing.Color.Black
        Me.FromDate1.LocationFloat = New DevExpress.Utils.PointFloat(104.0!, 7.999992!)
        Me.FromDate1.Name = "FromDate1"
        Me.FromDate1.SizeF = New System.Drawing.SizeF(391.0!, 14.99998!)
        Me.FromDate1.Text = "FromDate1"
        Me.FromDate1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'OTSettings1
        '
        Me.OTSettings1.BackColor = System.Drawing.Color.White
        Me.OTSettings1.BorderColor = System.Drawing.Color.Black
        Me.OTSettings1.CanGrow = False
        Me.OTSettings1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.OTSettings")})
        Me.OTSettings1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.OTSettings1.ForeColor = System.Drawing.Color.Black
        Me.OTSettings1.LocationFloat = New DevExpress.Utils.PointFloat(104.0!, 82.99999!)
        Me.OTSettings1.Name = "OTSettings1"
        Me.OTSettings1.SizeF = New System.Drawing.SizeF(592.0416!, 15.0!)
        Me.OTSettings1.Text = "OTSettings1"
        Me.OTSettings1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Rounding1
        '
        Me.Rounding1.BackColor = System.Drawing.Color.White
        Me.Rounding1.BorderColor = System.Drawing.Color.Black
        Me.Rounding1.CanGrow = False
        Me.Rounding1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.Rounding")})
        Me.Rounding1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Rounding1.ForeColor = System.Drawing.Color.Black
        Me.Rounding1.LocationFloat = New DevExpress.Utils.PointFloat(104.0!, 57.99999!)
        Me.Rounding1.Name = "Rounding1"
        Me.Rounding1.SizeF = New System.Drawing.SizeF(592.0416!, 15.0!)
        Me.Rounding1.Text = "Rounding1"
        Me.Rounding1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ToDate1
        '
        Me.ToDate1.BackColor = System.Drawing.Color.White
        Me.ToDate1.BorderColor = System.Drawing.Color.Black
        Me.ToDate1.CanGrow = False
        Me.ToDate1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.ToDate", "{0:d}")})
        Me.ToDate1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToDate1.ForeColor = System.Drawing.Color.Black
        Me.ToDate1.LocationFloat = New DevExpress.Utils.PointFloat(104.0!, 32.99999!)
        Me.ToDate1.Name = "ToDate1"
        Me.ToDate1.SizeF = New System.Drawing.SizeF(391.0!, 14.99998!)
        Me.ToDate1.Text = "ToDate1"
        Me.ToDate1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.White
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.LocationFloat = New DevExpress.Utils.PointFloat(2.0!, 141.0!)
        Me.Text1.Name = "Text1"
        Me.Text1.SizeF = New System.Drawing.SizeF(205.0!, 15.0!)
        Me.Text1.Text = "Employee"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.White
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 141.0!)
        Me.Text2.Name = "Text2"
        Me.Text2.SizeF = New System.Drawing.SizeF(65.0!, 15.0!)
        Me.Text2.Text = "Reg Pay"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.White
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.LocationFloat = New DevExpress.Utils.PointFloat(291.0!, 141.0!)
        Me.Text3.Name = "Text3"
        Me.Text3.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.Text3.Text = "1.5x Pay"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.White
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 141.0!)
        Me.Text4.Name = "Text4"
        Me.Text4.SizeF = New System.Drawing.SizeF(65.0!, 15.0!)
        Me.Text4.Text = "2x Pay"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.White
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 141.0!)
        Me.Text5.Name = "Text5"
        Me.Text5.SizeF = New System.Drawing.SizeF(65.0!, 15.0!)
        Me.Text5.Text = "PTOTime"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.White
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.LocationFloat = New DevExpress.Utils.PointFloat(541.0!, 141.0!)
        Me.Text6.Name = "Text6"
        Me.Text6.SizeF = New System.Drawing.SizeF(65.0!, 15.0!)
        Me.Text6.Text = "SickTime"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.White
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.LocationFloat = New DevExpress.Utils.PointFloat(625.0!, 141.0!)
        Me.Text7.Name = "Text7"
        Me.Text7.SizeF = New System.Drawing.SizeF(65.0!, 15.0!)
        Me.Text7.Text = "Vac Time"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.White
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.LocationFloat = New DevExpress.Utils.PointFloat(716.0!, 141.0!)
        Me.Text8.Name = "Text8"
        Me.Text8.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.Text8.Text = "Non Vac"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.White
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 8.0!)
        Me.Text11.Name = "Text11"
        Me.Text11.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text11.Text = "From Date:"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.White
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 33.0!)
        Me.Text12.Name = "Text12"
        Me.Text12.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text12.Text = "To Date:"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.White
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 58.0!)
        Me.Text13.Name = "Text13"
        Me.Text13.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text13.Text = "Rounding"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.White
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 83.0!)
        Me.Text14.Name = "Text14"
        Me.Text14.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text14.Text = "OT Settings"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.BorderColor = System.Drawing.Color.Black
        Me.Line2.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.Line2.ForeColor = System.Drawing.Color.Black
        Me.Line2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 158.0!)
        Me.Line2.Name = "Line2"
        Me.Line2.SizeF = New System.Drawing.SizeF(800.0!, 2.0!)
        '
        'ReportFooter
        '
        Me.ReportFooter.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.ReportFooter.HeightF = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseFont = False
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNofM1})
        Me.PageFooter.HeightF = 32.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageNofM1
        '
        Me.PageNofM1.BackColor = System.Drawing.Color.White
        Me.PageNofM1.BorderColor = System.Drawing.Color.Black
        Me.PageNofM1.CanGrow = False
        Me.PageNofM1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.DateRun")})
        Me.PageNofM1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageNofM1.ForeColor = System.Drawing.Color.Black
        Me.PageNofM1.LocationFloat = New DevExpress.Utils.PointFloat(658.0!, 8.0!)
        Me.PageNofM1.Name = "PageNofM1"
        Me.PageNofM1.SizeF = New System.Drawing.SizeF(138.0!, 15.0!)
        Me.PageNofM1.Text = "PageNofM1"
        Me.PageNofM1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.HeightF = 17.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.HeightF = 22.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Employee1, Me.VacTime1, Me.PTOTime1, Me.TWOOTime1, Me.OneFiveOTTime1, Me.RegTime1, Me.NonVacTime1, Me.SickTime1})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Employee", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.HeightF = 27.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Employee
        '
        Me.Employee.DataMember = "FillDate"
        Me.Employee.Expression = "[LastName]  + ', ' +  [FirstName]"
        Me.Employee.Name = "Employee"
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.White
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.LocationFloat = New DevExpress.Utils.PointFloat(273.75!, 51.04167!)
        Me.Text17.Name = "Text17"
        Me.Text17.SizeF = New System.Drawing.SizeF(133.0!, 15.0!)
        Me.Text17.Text = "Pay Rate"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.White
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.LocationFloat = New DevExpress.Utils.PointFloat(273.75!, 88.54166!)
        Me.Text18.Name = "Text18"
        Me.Text18.SizeF = New System.Drawing.SizeF(133.0!, 15.0!)
        Me.Text18.Text = "Employee Earnings"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.White
        Me.Line4.BorderColor = System.Drawing.Color.Black
        Me.Line4.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.Line4.ForeColor = System.Drawing.Color.Black
        Me.Line4.LocationFloat = New DevExpress.Utils.PointFloat(423.75!, 76.04166!)
        Me.Line4.Name = "Line4"
        Me.Line4.SizeF = New System.Drawing.SizeF(365.0!, 2.0!)
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.White
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.LocationFloat = New DevExpress.Utils.PointFloat(273.75!, 26.04167!)
        Me.Text16.Name = "Text16"
        Me.Text16.SizeF = New System.Drawing.SizeF(133.0!, 15.0!)
        Me.Text16.Text = "Total Hours"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.White
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(423.75!, 1.041667!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(74.99994!, 17.7083!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Reg Time"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.White
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(503.5417!, 1.041667!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(86.45828!, 17.7083!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "OT Time 1.5"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.White
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(590.0001!, 1.041667!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(86.45825!, 17.7083!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "OT Time 2.0"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.RegTime")})
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(423.75!, 26.04167!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(79.79169!, 22.99999!)
        Me.XrLabel13.Text = "XrLabel13"
        '
        'XrLabel14
        '
        Me.XrLabel14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.OneFiveOTTime")})
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(503.5417!, 26.04167!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(86.45822!, 23.00002!)
        Me.XrLabel14.Text = "XrLabel14"
        '
        'XrLabel8
        '
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.TWOOTime")})
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(590.0001!, 26.04167!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.XrLabel8.Text = "XrLabel8"
        '
        'XrLabel15
        '
        Me.XrLabel15.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.RegRate", "{0:c}")})
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(423.75!, 51.04167!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(79.79175!, 23.00002!)
        Me.XrLabel15.Text = "XrLabel15"
        '
        'XrLabel16
        '
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.OTRate", "{0:c}")})
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(503.5417!, 51.04167!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(86.45822!, 23.00002!)
        Me.XrLabel16.Text = "XrLabel16"
        '
        'XrLabel9
        '
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.TotPayReg", "{0:c}")})
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(423.75!, 88.54166!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(79.79178!, 23.00002!)
        Me.XrLabel9.Text = "XrLabel9"
        '
        'XrLabel10
        '
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.TotPay15", "{0:c}")})
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(503.5417!, 88.54166!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(86.45831!, 23.0!)
        Me.XrLabel10.Text = "XrLabel10"
        '
        'XrLabel17
        '
        Me.XrLabel17.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.TotPay20", "{0:c}")})
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(590.0001!, 88.54166!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.XrLabel17.Text = "XrLabel17"
        '
        'XrLabel18
        '
        Me.XrLabel18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.TotPayGrand", "{0:c}")})
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(690.0!, 88.54166!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.XrLabel18.Text = "XrLabel18"
        '
        'XrLabel19
        '
        Me.XrLabel19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FillDate.DBLPay", "{0:c}")})
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(590.0001!, 51.04167!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.XrLabel19.Text = "XrLabel19"
        '
        'DBLPay
        '
        Me.DBLPay.DataMember = "FillDate"
        Me.DBLPay.Expression = "[RegRate]*2"
        Me.DBLPay.Name = "DBLPay"
        '
        'TotPay15
        '
        Me.TotPay15.DataMember = "FillDate"
        Me.TotPay15.Expression = "[OTRate] * [OneFiveOTTime]"
        Me.TotPay15.Name = "TotPay15"
        '
        'TotPay20
        '
        Me.TotPay20.DataMember = "FillDate"
        Me.TotPay20.Expression = "([RegRate]*2)*[TWOOTime]"
        Me.TotPay20.Name = "TotPay20"
        '
        'TotPayGrand
        '
        Me.TotPayGrand.DataMember = "FillDate"
        Me.TotPayGrand.Expression = "([RegRate] * [RegTime])+([OTRate]*[OneFiveOTTime])+(([RegRate]*2)*[TWOOTime])"
        Me.TotPayGrand.Name = "TotPayGrand"
        '
        'TotPayReg
        '
        Me.TotPayReg.DataMember = "FillDate"
        Me.TotPayReg.Expression = "[RegRate]*[RegTime]"
        Me.TotPayReg.Name = "TotPayReg"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.XrLabel6, Me.XrLabel14, Me.XrLabel13, Me.XrLabel7, Me.Text18, Me.Text17, Me.Text16, Me.Line4, Me.XrLabel17, Me.XrLabel10, Me.XrLabel19, Me.XrLabel18, Me.XrLabel9, Me.XrLabel15, Me.XrLabel8, Me.XrLabel16, Me.Line1})
        Me.GroupFooter1.HeightF = 135.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptPayrollSummaryXtra
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.ReportHeader, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.TopMarginBand1, Me.BottomMarginBand1, Me.GroupHeader1, Me.GroupFooter1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.Employee, Me.DBLPay, Me.TotPay15, Me.TotPay20, Me.TotPayGrand, Me.TotPayReg})
        Me.Margins = New System.Drawing.Printing.Margins(25, 25, 17, 22)
        Me.PageHeight = 1099
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.Version = "11.1"
        Me.XmlDataPath = "C:\ProgramData\PRIREVEL Time Clock\empreport.xml"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Employee1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RegTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents OneFiveOTTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TWOOTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SickTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PTOTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents VacTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NonVacTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNofM1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents FromDate1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents OTSettings1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Rounding1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDate1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Employee As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DBLPay As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotPay15 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotPay20 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotPayGrand As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotPayReg As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
End Class
