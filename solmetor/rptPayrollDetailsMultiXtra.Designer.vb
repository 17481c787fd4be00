<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Class rptPayrollDetailsMultiXtra
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Me.DateIn1 = New DevExpress.XtraReports.UI.XRLabel
        Me.TimeIn1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DateOut1 = New DevExpress.XtraReports.UI.XRLabel
        Me.TimeOut1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PunchType1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RHours1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RMinutes1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupNameEmployee1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.RegTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.OneFiveOTTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.TWOOTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PTOTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.SickTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.VacTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.NonVacTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.Line3 = New DevExpress.XtraReports.UI.XRLine
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.ToDate1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Rounding1 = New DevExpress.XtraReports.UI.XRLabel
        Me.OTSettings1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PrintTime1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.FromDate1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PrintDate1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.PageNofM1 = New DevExpress.XtraReports.UI.XRLabel
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.Employee = New DevExpress.XtraReports.UI.CalculatedField
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DateIn1, Me.TimeIn1, Me.DateOut1, Me.TimeOut1, Me.PunchType1, Me.RHours1, Me.RMinutes1})
        Me.Detail.HeightF = 20.0!
        Me.Detail.Name = "Detail"
        '
        'DateIn1
        '
        Me.DateIn1.BackColor = System.Drawing.Color.White
        Me.DateIn1.BorderColor = System.Drawing.Color.Black
        Me.DateIn1.CanGrow = False
        Me.DateIn1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.DateIn", "{0:d}")})
        Me.DateIn1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateIn1.ForeColor = System.Drawing.Color.Black
        Me.DateIn1.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 0.0!)
        Me.DateIn1.Name = "DateIn1"
        Me.DateIn1.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.DateIn1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TimeIn1
        '
        Me.TimeIn1.BackColor = System.Drawing.Color.White
        Me.TimeIn1.BorderColor = System.Drawing.Color.Black
        Me.TimeIn1.CanGrow = False
        Me.TimeIn1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.TimeIn", "{0:t}")})
        Me.TimeIn1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TimeIn1.ForeColor = System.Drawing.Color.Black
        Me.TimeIn1.LocationFloat = New DevExpress.Utils.PointFloat(191.0!, 0.0!)
        Me.TimeIn1.Name = "TimeIn1"
        Me.TimeIn1.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.TimeIn1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DateOut1
        '
        Me.DateOut1.BackColor = System.Drawing.Color.White
        Me.DateOut1.BorderColor = System.Drawing.Color.Black
        Me.DateOut1.CanGrow = False
        Me.DateOut1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.DateOut", "{0:d}")})
        Me.DateOut1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateOut1.ForeColor = System.Drawing.Color.Black
        Me.DateOut1.LocationFloat = New DevExpress.Utils.PointFloat(283.0!, 0.0!)
        Me.DateOut1.Name = "DateOut1"
        Me.DateOut1.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.DateOut1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TimeOut1
        '
        Me.TimeOut1.BackColor = System.Drawing.Color.White
        Me.TimeOut1.BorderColor = System.Drawing.Color.Black
        Me.TimeOut1.CanGrow = False
        Me.TimeOut1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.TimeOut", "{0:t}")})
        Me.TimeOut1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TimeOut1.ForeColor = System.Drawing.Color.Black
        Me.TimeOut1.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 0.0!)
        Me.TimeOut1.Name = "TimeOut1"
        Me.TimeOut1.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.TimeOut1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PunchType1
        '
        Me.PunchType1.BackColor = System.Drawing.Color.White
        Me.PunchType1.BorderColor = System.Drawing.Color.Black
        Me.PunchType1.CanGrow = False
        Me.PunchType1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.PunchType")})
        Me.PunchType1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PunchType1.ForeColor = System.Drawing.Color.Black
        Me.PunchType1.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 0.0!)
        Me.PunchType1.Name = "PunchType1"
        Me.PunchType1.SizeF = New System.Drawing.SizeF(138.0!, 15.0!)
        Me.PunchType1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RHours1
        '
        Me.RHours1.BackColor = System.Drawing.Color.White
        Me.RHours1.BorderColor = System.Drawing.Color.Black
        Me.RHours1.CanGrow = False
        Me.RHours1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.RHours")})
        Me.RHours1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.RHours1.ForeColor = System.Drawing.Color.Black
        Me.RHours1.LocationFloat = New DevExpress.Utils.PointFloat(466.0!, 0.0!)
        Me.RHours1.Name = "RHours1"
        Me.RHours1.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.RHours1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RMinutes1
        '
        Me.RMinutes1.BackColor = System.Drawing.Color.White
        Me.RMinutes1.BorderColor = System.Drawing.Color.Black
        Me.RMinutes1.CanGrow = False
        Me.RMinutes1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.RMinutes")})
        Me.RMinutes1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.RMinutes1.ForeColor = System.Drawing.Color.Black
        Me.RMinutes1.LocationFloat = New DevExpress.Utils.PointFloat(558.0!, 0.0!)
        Me.RMinutes1.Name = "RMinutes1"
        Me.RMinutes1.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.RMinutes1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupNameEmployee1, Me.Text6, Me.Text5, Me.Text4, Me.Text3, Me.Text2, Me.Text7, Me.Text8, Me.RegTime1, Me.OneFiveOTTime1, Me.TWOOTime1, Me.PTOTime1, Me.SickTime1, Me.VacTime1, Me.NonVacTime1, Me.Text15, Me.Text16, Me.Text17, Me.Text18, Me.Text19, Me.Text20, Me.Text21})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Employee", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.HeightF = 136.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupNameEmployee1
        '
        Me.GroupNameEmployee1.BackColor = System.Drawing.Color.Silver
        Me.GroupNameEmployee1.BorderColor = System.Drawing.Color.Black
        Me.GroupNameEmployee1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.GroupNameEmployee1.CanGrow = False
        Me.GroupNameEmployee1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.Employee")})
        Me.GroupNameEmployee1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupNameEmployee1.ForeColor = System.Drawing.Color.Black
        Me.GroupNameEmployee1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 2.0!)
        Me.GroupNameEmployee1.Name = "GroupNameEmployee1"
        Me.GroupNameEmployee1.SizeF = New System.Drawing.SizeF(798.0!, 15.0!)
        Me.GroupNameEmployee1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.White
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 116.0!)
        Me.Text6.Name = "Text6"
        Me.Text6.SizeF = New System.Drawing.SizeF(138.0!, 15.0!)
        Me.Text6.Text = "PunchType"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.White
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 116.0!)
        Me.Text5.Name = "Text5"
        Me.Text5.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.Text5.Text = "TimeOut"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.White
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.LocationFloat = New DevExpress.Utils.PointFloat(283.0!, 116.0!)
        Me.Text4.Name = "Text4"
        Me.Text4.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.Text4.Text = "DateOut"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.White
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.LocationFloat = New DevExpress.Utils.PointFloat(191.0!, 116.0!)
        Me.Text3.Name = "Text3"
        Me.Text3.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.Text3.Text = "TimeIn"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.White
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 116.0!)
        Me.Text2.Name = "Text2"
        Me.Text2.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.Text2.Text = "DateIn"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.White
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.LocationFloat = New DevExpress.Utils.PointFloat(466.0!, 116.0!)
        Me.Text7.Name = "Text7"
        Me.Text7.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.Text7.Text = "Tot Hours"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.White
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.LocationFloat = New DevExpress.Utils.PointFloat(558.0!, 116.0!)
        Me.Text8.Name = "Text8"
        Me.Text8.SizeF = New System.Drawing.SizeF(88.0!, 15.0!)
        Me.Text8.Text = "Tot Minutes"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RegTime1
        '
        Me.RegTime1.BackColor = System.Drawing.Color.White
        Me.RegTime1.BorderColor = System.Drawing.Color.Black
        Me.RegTime1.CanGrow = False
        Me.RegTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.RegTime")})
        Me.RegTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.RegTime1.ForeColor = System.Drawing.Color.Black
        Me.RegTime1.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 33.0!)
        Me.RegTime1.Name = "RegTime1"
        Me.RegTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.RegTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'OneFiveOTTime1
        '
        Me.OneFiveOTTime1.BackColor = System.Drawing.Color.White
        Me.OneFiveOTTime1.BorderColor = System.Drawing.Color.Black
        Me.OneFiveOTTime1.CanGrow = False
        Me.OneFiveOTTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.OneFiveOTTime")})
        Me.OneFiveOTTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.OneFiveOTTime1.ForeColor = System.Drawing.Color.Black
        Me.OneFiveOTTime1.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 58.0!)
        Me.OneFiveOTTime1.Name = "OneFiveOTTime1"
        Me.OneFiveOTTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.OneFiveOTTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TWOOTime1
        '
        Me.TWOOTime1.BackColor = System.Drawing.Color.White
        Me.TWOOTime1.BorderColor = System.Drawing.Color.Black
        Me.TWOOTime1.CanGrow = False
        Me.TWOOTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.TWOOTime")})
        Me.TWOOTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TWOOTime1.ForeColor = System.Drawing.Color.Black
        Me.TWOOTime1.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 83.0!)
        Me.TWOOTime1.Name = "TWOOTime1"
        Me.TWOOTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.TWOOTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PTOTime1
        '
        Me.PTOTime1.BackColor = System.Drawing.Color.White
        Me.PTOTime1.BorderColor = System.Drawing.Color.Black
        Me.PTOTime1.CanGrow = False
        Me.PTOTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.PTOTime")})
        Me.PTOTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PTOTime1.ForeColor = System.Drawing.Color.Black
        Me.PTOTime1.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 33.0!)
        Me.PTOTime1.Name = "PTOTime1"
        Me.PTOTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.PTOTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SickTime1
        '
        Me.SickTime1.BackColor = System.Drawing.Color.White
        Me.SickTime1.BorderColor = System.Drawing.Color.Black
        Me.SickTime1.CanGrow = False
        Me.SickTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.SickTime")})
        Me.SickTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SickTime1.ForeColor = System.Drawing.Color.Black
        Me.SickTime1.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 58.0!)
        Me.SickTime1.Name = "SickTime1"
        Me.SickTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.SickTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'VacTime1
        '
        Me.VacTime1.BackColor = System.Drawing.Color.White
        Me.VacTime1.BorderColor = System.Drawing.Color.Black
        Me.VacTime1.CanGrow = False
        Me.VacTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.VacTime")})
        Me.VacTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.VacTime1.ForeColor = System.Drawing.Color.Black
        Me.VacTime1.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 83.0!)
        Me.VacTime1.Name = "VacTime1"
        Me.VacTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.VacTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'NonVacTime1
        '
        Me.NonVacTime1.BackColor = System.Drawing.Color.White
        Me.NonVacTime1.BorderColor = System.Drawing.Color.Black
        Me.NonVacTime1.CanGrow = False
        Me.NonVacTime1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.NonVacTime")})
        Me.NonVacTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NonVacTime1.ForeColor = System.Drawing.Color.Black
        Me.NonVacTime1.LocationFloat = New DevExpress.Utils.PointFloat(600.0!, 33.0!)
        Me.NonVacTime1.Name = "NonVacTime1"
        Me.NonVacTime1.SizeF = New System.Drawing.SizeF(83.0!, 15.0!)
        Me.NonVacTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.White
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 33.0!)
        Me.Text15.Name = "Text15"
        Me.Text15.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text15.Text = "Reg Time"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.White
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 58.0!)
        Me.Text16.Name = "Text16"
        Me.Text16.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text16.Text = "OT 1.5x"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.White
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 83.0!)
        Me.Text17.Name = "Text17"
        Me.Text17.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text17.Text = "OT 2.0x"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.White
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.LocationFloat = New DevExpress.Utils.PointFloat(300.0!, 33.0!)
        Me.Text18.Name = "Text18"
        Me.Text18.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text18.Text = "PTO Time"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.White
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.LocationFloat = New DevExpress.Utils.PointFloat(300.0!, 58.0!)
        Me.Text19.Name = "Text19"
        Me.Text19.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text19.Text = "Sick Time"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.White
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.LocationFloat = New DevExpress.Utils.PointFloat(300.0!, 83.0!)
        Me.Text20.Name = "Text20"
        Me.Text20.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text20.Text = "Vac Time"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.White
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 33.0!)
        Me.Text21.Name = "Text21"
        Me.Text21.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.Text21.Text = "Non-Vac Time"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Line3})
        Me.GroupFooter1.HeightF = 6.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.White
        Me.Line3.BorderColor = System.Drawing.Color.Black
        Me.Line3.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.Line3.ForeColor = System.Drawing.Color.Black
        Me.Line3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Line3.Name = "Line3"
        Me.Line3.SizeF = New System.Drawing.SizeF(800.0!, 2.0!)
        '
        'ReportHeader
        '
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ToDate1, Me.Rounding1, Me.OTSettings1, Me.PrintTime1, Me.Text10, Me.Text12, Me.Text13, Me.Text14, Me.FromDate1, Me.PrintDate1, Me.Text9, Me.Text11, Me.Text1})
        Me.PageHeader.HeightF = 193.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'ToDate1
        '
        Me.ToDate1.BackColor = System.Drawing.Color.White
        Me.ToDate1.BorderColor = System.Drawing.Color.Black
        Me.ToDate1.CanGrow = False
        Me.ToDate1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.ToDate", "{0:d}")})
        Me.ToDate1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ToDate1.ForeColor = System.Drawing.Color.Black
        Me.ToDate1.LocationFloat = New DevExpress.Utils.PointFloat(108.0!, 108.0!)
        Me.ToDate1.Name = "ToDate1"
        Me.ToDate1.SizeF = New System.Drawing.SizeF(241.0!, 15.0!)
        Me.ToDate1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Rounding1
        '
        Me.Rounding1.BackColor = System.Drawing.Color.White
        Me.Rounding1.BorderColor = System.Drawing.Color.Black
        Me.Rounding1.CanGrow = False
        Me.Rounding1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.Rounding")})
        Me.Rounding1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Rounding1.ForeColor = System.Drawing.Color.Black
        Me.Rounding1.LocationFloat = New DevExpress.Utils.PointFloat(108.0!, 133.0!)
        Me.Rounding1.Name = "Rounding1"
        Me.Rounding1.SizeF = New System.Drawing.SizeF(241.0!, 15.0!)
        Me.Rounding1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'OTSettings1
        '
        Me.OTSettings1.BackColor = System.Drawing.Color.White
        Me.OTSettings1.BorderColor = System.Drawing.Color.Black
        Me.OTSettings1.CanGrow = False
        Me.OTSettings1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.OTSettings")})
        Me.OTSettings1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.OTSettings1.ForeColor = System.Drawing.Color.Black
        Me.OTSettings1.LocationFloat = New DevExpress.Utils.PointFloat(108.0!, 158.0!)
        Me.OTSettings1.Name = "OTSettings1"
        Me.OTSettings1.SizeF = New System.Drawing.SizeF(683.0!, 15.0!)
        Me.OTSettings1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PrintTime1
        '
        Me.PrintTime1.BackColor = System.Drawing.Color.White
        Me.PrintTime1.BorderColor = System.Drawing.Color.Black
        Me.PrintTime1.CanGrow = False
        Me.PrintTime1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PrintTime1.ForeColor = System.Drawing.Color.Black
        Me.PrintTime1.LocationFloat = New DevExpress.Utils.PointFloat(675.0!, 108.0!)
        Me.PrintTime1.Name = "PrintTime1"
        Me.PrintTime1.SizeF = New System.Drawing.SizeF(116.0!, 15.0!)
        Me.PrintTime1.Text = "Untranslated"
        Me.PrintTime1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.White
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.LocationFloat = New DevExpress.Utils.PointFloat(575.0!, 108.0!)
        Me.Text10.Name = "Text10"
        Me.Text10.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text10.Text = "Printed Time:"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.White
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 108.0!)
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
        Me.Text13.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 133.0!)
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
        Me.Text14.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 158.0!)
        Me.Text14.Name = "Text14"
        Me.Text14.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text14.Text = "OT Settings"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FromDate1
        '
        Me.FromDate1.BackColor = System.Drawing.Color.White
        Me.FromDate1.BorderColor = System.Drawing.Color.Black
        Me.FromDate1.CanGrow = False
        Me.FromDate1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Days.FromDate", "{0:d}")})
        Me.FromDate1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FromDate1.ForeColor = System.Drawing.Color.Black
        Me.FromDate1.LocationFloat = New DevExpress.Utils.PointFloat(108.0!, 83.0!)
        Me.FromDate1.Name = "FromDate1"
        Me.FromDate1.SizeF = New System.Drawing.SizeF(241.0!, 15.0!)
        Me.FromDate1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PrintDate1
        '
        Me.PrintDate1.BackColor = System.Drawing.Color.White
        Me.PrintDate1.BorderColor = System.Drawing.Color.Black
        Me.PrintDate1.CanGrow = False
        Me.PrintDate1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PrintDate1.ForeColor = System.Drawing.Color.Black
        Me.PrintDate1.LocationFloat = New DevExpress.Utils.PointFloat(675.0!, 83.0!)
        Me.PrintDate1.Name = "PrintDate1"
        Me.PrintDate1.SizeF = New System.Drawing.SizeF(116.0!, 15.0!)
        Me.PrintDate1.Text = "Untranslated"
        Me.PrintDate1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.White
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.LocationFloat = New DevExpress.Utils.PointFloat(575.0!, 83.0!)
        Me.Text9.Name = "Text9"
        Me.Text9.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text9.Text = "Printed Date:"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.White
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 83.0!)
        Me.Text11.Name = "Text11"
        Me.Text11.SizeF = New System.Drawing.SizeF(96.0!, 15.0!)
        Me.Text11.Text = "From Date:"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.White
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.LocationFloat = New DevExpress.Utils.PointFloat(1.0!, 0.0!)
        Me.Text1.Name = "Text1"
        Me.Text1.SizeF = New System.Drawing.SizeF(796.0!, 23.0!)
        Me.Text1.Text = "TIME CARD REPORT - ALL EMPLOYEES"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooter
        '
        Me.ReportFooter.HeightF = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNofM1})
        Me.PageFooter.HeightF = 26.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageNofM1
        '
        Me.PageNofM1.BackColor = System.Drawing.Color.White
        Me.PageNofM1.BorderColor = System.Drawing.Color.Black
        Me.PageNofM1.CanGrow = False
        Me.PageNofM1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageNofM1.ForeColor = System.Drawing.Color.Black
        Me.PageNofM1.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 8.0!)
        Me.PageNofM1.Name = "PageNofM1"
        Me.PageNofM1.SizeF = New System.Drawing.SizeF(138.0!, 15.0!)
        Me.PageNofM1.Text = "Untranslated"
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
        'Employee
        '
        Me.Employee.DataMember = "FillDate"
        Me.Employee.Expression = "[LastName]  + ', '  + [FirstName]"
        Me.Employee.Name = "Employee"
        '
        'rptPayrollDetailsMultiXtra
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupFooter1, Me.ReportHeader, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.Employee})
        Me.Margins = New System.Drawing.Printing.Margins(25, 25, 17, 22)
        Me.PageHeight = 1099
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.Version = "11.1"
        Me.XmlDataPath = "C:\ProgramData\PRIREVEL Time Clock\empreport.xml"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DateIn1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TimeIn1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateOut1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TimeOut1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PunchType1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RHours1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RMinutes1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupNameEmployee1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RegTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents OneFiveOTTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TWOOTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PTOTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SickTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents VacTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NonVacTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ToDate1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Rounding1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents OTSettings1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrintTime1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromDate1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrintDate1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNofM1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Employee As DevExpress.XtraReports.UI.CalculatedField
End Class
