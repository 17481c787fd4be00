<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainNew
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainNew))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColScrollRegion1 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(261)
        Dim ColScrollRegion2 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(-7)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.cmdCheckHours = New DevExpress.XtraBars.BarButtonItem
        Me.cmdDeActivateEmployee = New DevExpress.XtraBars.BarButtonItem
        Me.cmdReActivateEmployee = New DevExpress.XtraBars.BarButtonItem
        Me.cmdEditEmployee = New DevExpress.XtraBars.BarButtonItem
        Me.cmdEditEmployeeTime = New DevExpress.XtraBars.BarButtonItem
        Me.cmdCurrent = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSystemOptions = New DevExpress.XtraBars.BarButtonItem
        Me.cmdNetworking = New DevExpress.XtraBars.BarButtonItem
        Me.cmdSingleEmployee = New DevExpress.XtraBars.BarButtonItem
        Me.cmdMultiEmployee = New DevExpress.XtraBars.BarButtonItem
        Me.cmdPayrollTotals = New DevExpress.XtraBars.BarButtonItem
        Me.bsiStatus = New DevExpress.XtraBars.BarStaticItem
        Me.cmdHelp = New DevExpress.XtraBars.BarButtonItem
        Me.cmdExit = New DevExpress.XtraBars.BarButtonItem
        Me.cmdUpgrade = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAdmin = New DevExpress.XtraBars.BarButtonItem
        Me.cmdAddEmployee = New DevExpress.XtraBars.BarButtonItem
        Me.rpEmployee = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgUpgrade = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgManage = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgReports = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.pnMainList = New System.Windows.Forms.Panel
        Me.pnListMain = New System.Windows.Forms.Panel
        Me.cmdClockOut = New Infragistics.Win.Misc.UltraButton
        Me.cmdClockin = New Infragistics.Win.Misc.UltraButton
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDateTime = New System.Windows.Forms.Label
        Me.pnEmployeeList = New System.Windows.Forms.Panel
        Me.lstEmployees = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnMainSSN = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.lblDateTime2 = New System.Windows.Forms.Label
        Me.lblTime2 = New System.Windows.Forms.Label
        Me.bsiDataLocation = New DevExpress.XtraBars.BarStaticItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMainList.SuspendLayout()
        Me.pnListMain.SuspendLayout()
        Me.pnEmployeeList.SuspendLayout()
        CType(Me.lstEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMainSSN.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ApplicationIcon = CType(resources.GetObject("RibbonControl.ApplicationIcon"), System.Drawing.Bitmap)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.cmdCheckHours, Me.cmdDeActivateEmployee, Me.cmdReActivateEmployee, Me.cmdEditEmployee, Me.cmdEditEmployeeTime, Me.cmdCurrent, Me.cmdSystemOptions, Me.cmdNetworking, Me.cmdSingleEmployee, Me.cmdMultiEmployee, Me.cmdPayrollTotals, Me.bsiStatus, Me.cmdHelp, Me.cmdExit, Me.cmdUpgrade, Me.cmdAdmin, Me.cmdAddEmployee})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 20
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.PageHeaderItemLinks.Add(Me.cmdHelp)
        Me.RibbonControl.PageHeaderItemLinks.Add(Me.cmdExit)
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpEmployee})
        Me.RibbonControl.Size = New System.Drawing.Size(743, 147)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'cmdCheckHours
        '
        Me.cmdCheckHours.Caption = "Check My Hours"
        Me.cmdCheckHours.Glyph = CType(resources.GetObject("cmdCheckHours.Glyph"), System.Drawing.Image)
        Me.cmdCheckHours.Id = 1
        Me.cmdCheckHours.LargeGlyph = CType(resources.GetObject("cmdCheckHours.LargeGlyph"), System.Drawing.Image)
        Me.cmdCheckHours.Name = "cmdCheckHours"
        '
        'cmdDeActivateEmployee
        '
        Me.cmdDeActivateEmployee.Caption = "De-Activate employee"
        Me.cmdDeActivateEmployee.Glyph = CType(resources.GetObject("cmdDeActivateEmployee.Glyph"), System.Drawing.Image)
        Me.cmdDeActivateEmployee.Id = 3
        Me.cmdDeActivateEmployee.Name = "cmdDeActivateEmployee"
        '
        'cmdReActivateEmployee
        '
        Me.cmdReActivateEmployee.Caption = "Re-Activate Employee"
        Me.cmdReActivateEmployee.Glyph = CType(resources.GetObject("cmdReActivateEmployee.Glyph"), System.Drawing.Image)
        Me.cmdReActivateEmployee.Id = 4
        Me.cmdReActivateEmployee.Name = "cmdReActivateEmployee"
        '
        'cmdEditEmployee
        '
        Me.cmdEditEmployee.Caption = "Edit Employee"
        Me.cmdEditEmployee.Glyph = CType(resources.GetObject("cmdEditEmployee.Glyph"), System.Drawing.Image)
        Me.cmdEditEmployee.Id = 5
        Me.cmdEditEmployee.Name = "cmdEditEmployee"
        '
        'cmdEditEmployeeTime
        '
        Me.cmdEditEmployeeTime.Caption = "Edit Employee Time"
        Me.cmdEditEmployeeTime.Glyph = CType(resources.GetObject("cmdEditEmployeeTime.Glyph"), System.Drawing.Image)
        Me.cmdEditEmployeeTime.Id = 6
        Me.cmdEditEmployeeTime.Name = "cmdEditEmployeeTime"
        '
        'cmdCurrent
        '
        Me.cmdCurrent.Caption = "Clocked In Employees"
        Me.cmdCurrent.Glyph = CType(resources.GetObject("cmdCurrent.Glyph"), System.Drawing.Image)
        Me.cmdCurrent.Id = 7
        Me.cmdCurrent.Name = "cmdCurrent"
        '
        'cmdSystemOptions
        '
        Me.cmdSystemOptions.Caption = "System Options"
        Me.cmdSystemOptions.Glyph = CType(resources.GetObject("cmdSystemOptions.Glyph"), System.Drawing.Image)
        Me.cmdSystemOptions.Id = 8
        Me.cmdSystemOptions.Name = "cmdSystemOptions"
        '
        'cmdNetworking
        '
        Me.cmdNetworking.Caption = "Network Setup"
        Me.cmdNetworking.Glyph = CType(resources.GetObject("cmdNetworking.Glyph"), System.Drawing.Image)
        Me.cmdNetworking.Id = 9
        Me.cmdNetworking.Name = "cmdNetworking"
        '
        'cmdSingleEmployee
        '
        Me.cmdSingleEmployee.Caption = "Single Emp Summary"
        Me.cmdSingleEmployee.Glyph = CType(resources.GetObject("cmdSingleEmployee.Glyph"), System.Drawing.Image)
        Me.cmdSingleEmployee.Id = 10
        Me.cmdSingleEmployee.Name = "cmdSingleEmployee"
        '
        'cmdMultiEmployee
        '
        Me.cmdMultiEmployee.Caption = "Multiple Emp Summary"
        Me.cmdMultiEmployee.Glyph = CType(resources.GetObject("cmdMultiEmployee.Glyph"), System.Drawing.Image)
        Me.cmdMultiEmployee.Id = 11
        Me.cmdMultiEmployee.Name = "cmdMultiEmployee"
        '
        'cmdPayrollTotals
        '
        Me.cmdPayrollTotals.Caption = "Payroll Totals"
        Me.cmdPayrollTotals.Glyph = CType(resources.GetObject("cmdPayrollTotals.Glyph"), System.Drawing.Image)
        Me.cmdPayrollTotals.Id = 12
        Me.cmdPayrollTotals.Name = "cmdPayrollTotals"
        '
        'bsiStatus
        '
        Me.bsiStatus.Caption = "Waiting ........."
        Me.bsiStatus.Id = 13
        Me.bsiStatus.Name = "bsiStatus"
        Me.bsiStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'cmdHelp
        '
        Me.cmdHelp.Caption = "Help"
        Me.cmdHelp.Glyph = CType(resources.GetObject("cmdHelp.Glyph"), System.Drawing.Image)
        Me.cmdHelp.Id = 14
        Me.cmdHelp.LargeGlyph = CType(resources.GetObject("cmdHelp.LargeGlyph"), System.Drawing.Image)
        Me.cmdHelp.Name = "cmdHelp"
        '
        'cmdExit
        '
        Me.cmdExit.Caption = "Exit"
        Me.cmdExit.Glyph = CType(resources.GetObject("cmdExit.Glyph"), System.Drawing.Image)
        Me.cmdExit.Id = 15
        Me.cmdExit.LargeGlyph = CType(resources.GetObject("cmdExit.LargeGlyph"), System.Drawing.Image)
        Me.cmdExit.Name = "cmdExit"
        '
        'cmdUpgrade
        '
        Me.cmdUpgrade.Caption = "Upgrade PRIREVEL Time Clock"
        Me.cmdUpgrade.Id = 16
        Me.cmdUpgrade.LargeGlyph = CType(resources.GetObject("cmdUpgrade.LargeGlyph"), System.Drawing.Image)
        Me.cmdUpgrade.Name = "cmdUpgrade"
        '
        'cmdAdmin
        '
        Me.cmdAdmin.Caption = "Activate Administration"
        Me.cmdAdmin.Glyph = CType(resources.GetObject("cmdAdmin.Glyph"), System.Drawing.Image)
        Me.cmdAdmin.Id = 17
        Me.cmdAdmin.LargeGlyph = CType(resources.GetObject("cmdAdmin.LargeGlyph"), System.Drawing.Image)
        Me.cmdAdmin.Name = "cmdAdmin"
        '
        'cmdAddEmployee
        '
        Me.cmdAddEmployee.Caption = "Add Employee"
        Me.cmdAddEmployee.Glyph = CType(resources.GetObject("cmdAddEmployee.Glyph"), System.Drawing.Image)
        Me.cmdAddEmployee.Id = 19
        Me.cmdAddEmployee.Name = "cmdAddEmployee"
        '
        'rpEmployee
        '
        Me.rpEmployee.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpgUpgrade, Me.rpgManage, Me.rpgReports})
        Me.rpEmployee.Name = "rpEmployee"
        Me.rpEmployee.Text = "Employee Options"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdCheckHours)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.cmdAdmin)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Employee Options"
        '
        'rpgUpgrade
        '
        Me.rpgUpgrade.ItemLinks.Add(Me.cmdUpgrade)
        Me.rpgUpgrade.Name = "rpgUpgrade"
        Me.rpgUpgrade.Text = "Upgrade PRIREVEL Time Clock"
        '
        'rpgManage
        '
        Me.rpgManage.ItemLinks.Add(Me.cmdAddEmployee)
        Me.rpgManage.ItemLinks.Add(Me.cmdDeActivateEmployee)
        Me.rpgManage.ItemLinks.Add(Me.cmdReActivateEmployee)
        Me.rpgManage.ItemLinks.Add(Me.cmdEditEmployee)
        Me.rpgManage.ItemLinks.Add(Me.cmdEditEmployeeTime)
        Me.rpgManage.ItemLinks.Add(Me.cmdCurrent)
        Me.rpgManage.ItemLinks.Add(Me.cmdSystemOptions)
        Me.rpgManage.ItemLinks.Add(Me.cmdNetworking)
        Me.rpgManage.Name = "rpgManage"
        Me.rpgManage.Text = "Manage"
        '
        'rpgReports
        '
        Me.rpgReports.ItemLinks.Add(Me.cmdSingleEmployee)
        Me.rpgReports.ItemLinks.Add(Me.cmdMultiEmployee)
        Me.rpgReports.ItemLinks.Add(Me.cmdPayrollTotals)
        Me.rpgReports.Name = "rpgReports"
        Me.rpgReports.Text = "Reports"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.bsiStatus)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 491)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(743, 31)
        '
        'pnMainList
        '
        Me.pnMainList.Controls.Add(Me.pnListMain)
        Me.pnMainList.Controls.Add(Me.pnEmployeeList)
        Me.pnMainList.Location = New System.Drawing.Point(0, 148)
        Me.pnMainList.Name = "pnMainList"
        Me.pnMainList.Size = New System.Drawing.Size(639, 229)
        Me.pnMainList.TabIndex = 2
        '
        'pnListMain
        '
        Me.pnListMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnListMain.Controls.Add(Me.cmdClockOut)
        Me.pnListMain.Controls.Add(Me.cmdClockin)
        Me.pnListMain.Controls.Add(Me.lblTime)
        Me.pnListMain.Controls.Add(Me.lblDateTime)
        Me.pnListMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnListMain.Location = New System.Drawing.Point(263, 0)
        Me.pnListMain.Name = "pnListMain"
        Me.pnListMain.Size = New System.Drawing.Size(376, 229)
        Me.pnListMain.TabIndex = 4
        '
        'cmdClockOut
        '
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.cmdClockOut.Appearance = Appearance20
        Me.cmdClockOut.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdClockOut.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdClockOut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClockOut.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdClockOut.Location = New System.Drawing.Point(190, 177)
        Me.cmdClockOut.Name = "cmdClockOut"
        Me.cmdClockOut.Size = New System.Drawing.Size(178, 79)
        Me.cmdClockOut.TabIndex = 40
        Me.cmdClockOut.Text = "Clock Out"
        '
        'cmdClockin
        '
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.cmdClockin.Appearance = Appearance27
        Me.cmdClockin.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdClockin.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdClockin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClockin.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdClockin.Location = New System.Drawing.Point(6, 177)
        Me.cmdClockin.Name = "cmdClockin"
        Me.cmdClockin.Size = New System.Drawing.Size(178, 79)
        Me.cmdClockin.TabIndex = 39
        Me.cmdClockin.Text = "Clock In"
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Red
        Me.lblTime.Location = New System.Drawing.Point(47, 27)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime.Size = New System.Drawing.Size(291, 48)
        Me.lblTime.TabIndex = 38
        Me.lblTime.Text = "Time"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDateTime
        '
        Me.lblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateTime.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDateTime.Location = New System.Drawing.Point(47, 75)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateTime.Size = New System.Drawing.Size(291, 33)
        Me.lblDateTime.TabIndex = 37
        Me.lblDateTime.Text = "Date"
        Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnEmployeeList
        '
        Me.pnEmployeeList.Controls.Add(Me.lstEmployees)
        Me.pnEmployeeList.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnEmployeeList.Location = New System.Drawing.Point(0, 0)
        Me.pnEmployeeList.Name = "pnEmployeeList"
        Me.pnEmployeeList.Size = New System.Drawing.Size(263, 229)
        Me.pnEmployeeList.TabIndex = 3
        '
        'lstEmployees
        '
        Me.lstEmployees.Cursor = System.Windows.Forms.Cursors.Default
        Appearance1.BackColor = System.Drawing.Color.White
        Me.lstEmployees.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.AddButtonCaption = "DummyBand 1"
        Appearance26.ForeColor = System.Drawing.Color.Black
        UltraGridBand1.Override.RowAppearance = Appearance26
        Me.lstEmployees.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.lstEmployees.DisplayLayout.ColScrollRegions.Add(ColScrollRegion1)
        Me.lstEmployees.DisplayLayout.ColScrollRegions.Add(ColScrollRegion2)
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.lstEmployees.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.lstEmployees.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.lstEmployees.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.lstEmployees.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.lstEmployees.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.lstEmployees.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.lstEmployees.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Arial"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.lstEmployees.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.lstEmployees.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.lstEmployees.DisplayLayout.Override.RowSelectorAppearance = Appearance8
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.lstEmployees.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.lstEmployees.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.lstEmployees.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.lstEmployees.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.lstEmployees.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.lstEmployees.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.lstEmployees.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.lstEmployees.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.lstEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEmployees.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmployees.Location = New System.Drawing.Point(0, 0)
        Me.lstEmployees.Name = "lstEmployees"
        Me.lstEmployees.Size = New System.Drawing.Size(263, 229)
        Me.lstEmployees.TabIndex = 36
        '
        'pnMainSSN
        '
        Me.pnMainSSN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnMainSSN.Controls.Add(Me.Label1)
        Me.pnMainSSN.Controls.Add(Me.txtEmailAddress)
        Me.pnMainSSN.Controls.Add(Me.lblDateTime2)
        Me.pnMainSSN.Controls.Add(Me.lblTime2)
        Me.pnMainSSN.Location = New System.Drawing.Point(12, 229)
        Me.pnMainSSN.Name = "pnMainSSN"
        Me.pnMainSSN.Size = New System.Drawing.Size(627, 272)
        Me.pnMainSSN.TabIndex = 5
        Me.pnMainSSN.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(117, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(484, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Please enter your Email Address or Username and then press Enter"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailAddress.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(8, 154)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(607, 44)
        Me.txtEmailAddress.TabIndex = 40
        Me.txtEmailAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDateTime2
        '
        Me.lblDateTime2.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateTime2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime2.ForeColor = System.Drawing.Color.Red
        Me.lblDateTime2.Location = New System.Drawing.Point(6, 27)
        Me.lblDateTime2.Name = "lblDateTime2"
        Me.lblDateTime2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateTime2.Size = New System.Drawing.Size(725, 48)
        Me.lblDateTime2.TabIndex = 31
        Me.lblDateTime2.Text = "Time"
        Me.lblDateTime2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTime2
        '
        Me.lblTime2.BackColor = System.Drawing.Color.Transparent
        Me.lblTime2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTime2.Location = New System.Drawing.Point(13, 92)
        Me.lblTime2.Name = "lblTime2"
        Me.lblTime2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime2.Size = New System.Drawing.Size(718, 33)
        Me.lblTime2.TabIndex = 29
        Me.lblTime2.Text = "Date"
        Me.lblTime2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'bsiDataLocation
        '
        Me.bsiDataLocation.Caption = "Test"
        Me.bsiDataLocation.Id = 41
        Me.bsiDataLocation.Name = "bsiDataLocation"
        Me.bsiDataLocation.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Black"
        '
        'frmMainNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 522)
        Me.Controls.Add(Me.pnMainList)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Controls.Add(Me.pnMainSSN)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainNew"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "PRIREVEL Time Clock"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMainList.ResumeLayout(False)
        Me.pnListMain.ResumeLayout(False)
        Me.pnEmployeeList.ResumeLayout(False)
        CType(Me.lstEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMainSSN.ResumeLayout(False)
        Me.pnMainSSN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rpEmployee As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents cmdCheckHours As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdDeActivateEmployee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdReActivateEmployee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEditEmployee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEditEmployeeTime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdCurrent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdSystemOptions As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdNetworking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgManage As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgReports As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdSingleEmployee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdMultiEmployee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdPayrollTotals As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnMainList As System.Windows.Forms.Panel
    Friend WithEvents pnListMain As System.Windows.Forms.Panel
    Friend WithEvents pnEmployeeList As System.Windows.Forms.Panel
    Private WithEvents lstEmployees As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdClockOut As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClockin As Infragistics.Win.Misc.UltraButton
    Public WithEvents lblTime As System.Windows.Forms.Label
    Public WithEvents lblDateTime As System.Windows.Forms.Label
    Friend WithEvents pnMainSSN As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Public WithEvents lblDateTime2 As System.Windows.Forms.Label
    Public WithEvents lblTime2 As System.Windows.Forms.Label
    Friend WithEvents bsiDataLocation As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiStatus As DevExpress.XtraBars.BarStaticItem
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmdHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgUpgrade As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdUpgrade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAdmin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents cmdAddEmployee As DevExpress.XtraBars.BarButtonItem

End Class
