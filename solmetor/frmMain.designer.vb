<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents txtUsePin As System.Windows.Forms.TextBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim UltraExplorerBarItem17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem20 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem21 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem22 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem23 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem24 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem25 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem26 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem27 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem28 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem29 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle3 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle4 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtUsePin = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ueNavigation = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.npMain = New PureComponents.NicePanel.NicePanel
        Me.pnMainSSN = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.cmdAdmin2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdCheckHrs2 = New Infragistics.Win.Misc.UltraButton
        Me.lblDateTime2 = New System.Windows.Forms.Label
        Me.lblTime2 = New System.Windows.Forms.Label
        Me.pnMainList = New System.Windows.Forms.Panel
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdCheckHrs = New Infragistics.Win.Misc.UltraButton
        Me.cmdClockOut = New Infragistics.Win.Misc.UltraButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lstEmployees = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.cmdShowHide = New Infragistics.Win.Misc.UltraButton
        Me.cmdClockin = New Infragistics.Win.Misc.UltraButton
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDateTime = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreEmpTimeClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitEmpTimeClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.ueNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.npMain.SuspendLayout()
        Me.pnMainSSN.SuspendLayout()
        Me.pnMainList.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.lstEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtUsePin
        '
        Me.txtUsePin.AcceptsReturn = True
        Me.txtUsePin.BackColor = System.Drawing.SystemColors.Control
        Me.txtUsePin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUsePin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUsePin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsePin.ForeColor = System.Drawing.SystemColors.Control
        Me.txtUsePin.Location = New System.Drawing.Point(416, 8)
        Me.txtUsePin.MaxLength = 0
        Me.txtUsePin.Name = "txtUsePin"
        Me.txtUsePin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUsePin.Size = New System.Drawing.Size(33, 13)
        Me.txtUsePin.TabIndex = 8
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ueNavigation
        '
        Me.ueNavigation.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[True]
        Me.ueNavigation.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarItem16.Key = "10"
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        UltraExplorerBarItem16.Settings.AppearancesSmall.Appearance = Appearance1
        UltraExplorerBarItem16.Text = "Add Employee"
        UltraExplorerBarItem17.Key = "11"
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        UltraExplorerBarItem17.Settings.AppearancesSmall.Appearance = Appearance2
        UltraExplorerBarItem17.Text = "De-Activate Employee"
        UltraExplorerBarItem18.Key = "17"
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        UltraExplorerBarItem18.Settings.AppearancesSmall.Appearance = Appearance3
        UltraExplorerBarItem18.Text = "Re-Activate Employees"
        UltraExplorerBarItem19.Key = "12"
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        UltraExplorerBarItem19.Settings.AppearancesSmall.Appearance = Appearance4
        UltraExplorerBarItem19.Text = "Edit Employee Info"
        UltraExplorerBarItem20.Key = "13"
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        UltraExplorerBarItem20.Settings.AppearancesSmall.Appearance = Appearance5
        UltraExplorerBarItem20.Text = "Edit Employee Time"
        UltraExplorerBarItem21.Key = "14"
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        UltraExplorerBarItem21.Settings.AppearancesSmall.Appearance = Appearance6
        UltraExplorerBarItem21.Text = "Current Logged In"
        UltraExplorerBarItem22.Key = "16"
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        UltraExplorerBarItem22.Settings.AppearancesSmall.Appearance = Appearance7
        UltraExplorerBarItem22.Text = "System Options"
        UltraExplorerBarItem23.Key = "18"
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        UltraExplorerBarItem23.Settings.AppearancesSmall.Appearance = Appearance8
        UltraExplorerBarItem23.Text = "Network Setup"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem16, UltraExplorerBarItem17, UltraExplorerBarItem18, UltraExplorerBarItem19, UltraExplorerBarItem20, UltraExplorerBarItem21, UltraExplorerBarItem22, UltraExplorerBarItem23})
        UltraExplorerBarGroup3.Key = "1"
        UltraExplorerBarGroup3.Text = "Manage"
        UltraExplorerBarItem24.Key = "20"
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        UltraExplorerBarItem24.Settings.AppearancesSmall.Appearance = Appearance9
        UltraExplorerBarItem24.Text = "Single Emp Summary"
        UltraExplorerBarItem25.Key = "21"
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        UltraExplorerBarItem25.Settings.AppearancesSmall.Appearance = Appearance10
        UltraExplorerBarItem25.Text = "Multiple Emp Summary"
        UltraExplorerBarItem26.Key = "22"
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        UltraExplorerBarItem26.Settings.AppearancesSmall.Appearance = Appearance11
        UltraExplorerBarItem26.Text = "Run Payroll Totals"
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        UltraExplorerBarItem27.Settings.AppearancesSmall.Appearance = Appearance12
        UltraExplorerBarItem27.Text = "Export Data"
        UltraExplorerBarItem27.Visible = False
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem24, UltraExplorerBarItem25, UltraExplorerBarItem26, UltraExplorerBarItem27})
        UltraExplorerBarGroup1.Key = "2"
        UltraExplorerBarGroup1.Text = "Reports / Interfaces"
        UltraExplorerBarItem28.Key = "40"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        UltraExplorerBarItem28.Settings.AppearancesSmall.Appearance = Appearance13
        UltraExplorerBarItem28.Text = "Support Forum"
        UltraExplorerBarItem29.Key = "41"
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        UltraExplorerBarItem29.Settings.AppearancesSmall.Appearance = Appearance14
        UltraExplorerBarItem29.Text = "Upgrade PRIREVEL Time Clock"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem28, UltraExplorerBarItem29})
        UltraExplorerBarGroup2.Key = "4"
        UltraExplorerBarGroup2.Text = "Help"
        Me.ueNavigation.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup3, UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.ueNavigation.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.ueNavigation.Location = New System.Drawing.Point(0, 0)
        Me.ueNavigation.Name = "ueNavigation"
        Me.ueNavigation.Size = New System.Drawing.Size(161, 409)
        Me.ueNavigation.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Toolbox
        Me.ueNavigation.TabIndex = 12
        Me.ueNavigation.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.npMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(161, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 409)
        Me.Panel1.TabIndex = 13
        '
        'npMain
        '
        Me.npMain.BackColor = System.Drawing.Color.Transparent
        Me.npMain.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Actual
        ContainerImage1.Transparency = 50
        Me.npMain.ContainerImage = ContainerImage1
        Me.npMain.ContextMenuButton = False
        Me.npMain.Controls.Add(Me.pnMainSSN)
        Me.npMain.Controls.Add(Me.pnMainList)
        Me.npMain.Controls.Add(Me.Panel3)
        Me.npMain.Controls.Add(Me.Panel2)
        Me.npMain.Dock = System.Windows.Forms.DockStyle.Fill
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage1.Image = Nothing
        Me.npMain.FooterImage = HeaderImage1
        Me.npMain.FooterText = "Waiting ........."
        Me.npMain.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.Folder_Users_3
        HeaderImage2.Image = My.Resources.Resources.Folder_users_2
        Me.npMain.HeaderImage = HeaderImage2
        Me.npMain.HeaderText = "PRIREVEL Time Clock"
        Me.npMain.IsExpanded = True
        Me.npMain.Location = New System.Drawing.Point(0, 0)
        Me.npMain.Name = "npMain"
        Me.npMain.OriginalFooterVisible = True
        Me.npMain.OriginalHeight = 0
        Me.npMain.Resizable = False
        Me.npMain.Size = New System.Drawing.Size(898, 409)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.Rounded
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Left
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.Solid
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Office
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle3.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle3.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle3.FillStyle = PureComponents.NicePanel.FillStyle.HorizontalFading
        PanelHeaderStyle3.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle3.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle3.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle3.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelStyle1.FooterStyle = PanelHeaderStyle3
        PanelHeaderStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle4.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle4.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle4.FillStyle = PureComponents.NicePanel.FillStyle.VerticalFading
        PanelHeaderStyle4.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle4.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle4.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        PanelHeaderStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(251, Byte), Integer))
        PanelHeaderStyle4.Size = PureComponents.NicePanel.PanelHeaderSize.VeryLarge
        PanelStyle1.HeaderStyle = PanelHeaderStyle4
        Me.npMain.Style = PanelStyle1
        Me.npMain.TabIndex = 12
        '
        'pnMainSSN
        '
        Me.pnMainSSN.Controls.Add(Me.Label1)
        Me.pnMainSSN.Controls.Add(Me.txtEmailAddress)
        Me.pnMainSSN.Controls.Add(Me.cmdAdmin2)
        Me.pnMainSSN.Controls.Add(Me.cmdExit2)
        Me.pnMainSSN.Controls.Add(Me.cmdCheckHrs2)
        Me.pnMainSSN.Controls.Add(Me.lblDateTime2)
        Me.pnMainSSN.Controls.Add(Me.lblTime2)
        Me.pnMainSSN.Location = New System.Drawing.Point(0, 42)
        Me.pnMainSSN.Name = "pnMainSSN"
        Me.pnMainSSN.Size = New System.Drawing.Size(297, 205)
        Me.pnMainSSN.TabIndex = 3
        Me.pnMainSSN.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 246)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(473, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Please enter your Email Address / Username and then press Enter"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(6, 194)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(277, 44)
        Me.txtEmailAddress.TabIndex = 40
        Me.txtEmailAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdAdmin2
        '
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        Me.cmdAdmin2.Appearance = Appearance15
        Me.cmdAdmin2.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdAdmin2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdAdmin2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdmin2.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdAdmin2.Location = New System.Drawing.Point(6, 6)
        Me.cmdAdmin2.Name = "cmdAdmin2"
        Me.cmdAdmin2.Size = New System.Drawing.Size(183, 51)
        Me.cmdAdmin2.TabIndex = 39
        Me.cmdAdmin2.Text = "Activate Administration"
        '
        'cmdExit2
        '
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        Appearance16.TextHAlignAsString = "Left"
        Me.cmdExit2.Appearance = Appearance16
        Me.cmdExit2.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdExit2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdExit2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit2.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdExit2.Location = New System.Drawing.Point(338, 6)
        Me.cmdExit2.Name = "cmdExit2"
        Me.cmdExit2.Size = New System.Drawing.Size(142, 51)
        Me.cmdExit2.TabIndex = 38
        Me.cmdExit2.Text = "Exit PRIREVEL Time Clock"
        '
        'cmdCheckHrs2
        '
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        Appearance17.TextHAlignAsString = "Left"
        Me.cmdCheckHrs2.Appearance = Appearance17
        Me.cmdCheckHrs2.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdCheckHrs2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdCheckHrs2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheckHrs2.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdCheckHrs2.Location = New System.Drawing.Point(195, 6)
        Me.cmdCheckHrs2.Name = "cmdCheckHrs2"
        Me.cmdCheckHrs2.Size = New System.Drawing.Size(137, 51)
        Me.cmdCheckHrs2.TabIndex = 37
        Me.cmdCheckHrs2.Text = "Check     My Hours"
        '
        'lblDateTime2
        '
        Me.lblDateTime2.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateTime2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime2.ForeColor = System.Drawing.Color.Red
        Me.lblDateTime2.Location = New System.Drawing.Point(6, 71)
        Me.lblDateTime2.Name = "lblDateTime2"
        Me.lblDateTime2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateTime2.Size = New System.Drawing.Size(477, 48)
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
        Me.lblTime2.Location = New System.Drawing.Point(13, 136)
        Me.lblTime2.Name = "lblTime2"
        Me.lblTime2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime2.Size = New System.Drawing.Size(470, 33)
        Me.lblTime2.TabIndex = 29
        Me.lblTime2.Text = "Date"
        Me.lblTime2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnMainList
        '
        Me.pnMainList.Controls.Add(Me.cmdExit)
        Me.pnMainList.Controls.Add(Me.cmdCheckHrs)
        Me.pnMainList.Controls.Add(Me.cmdClockOut)
        Me.pnMainList.Controls.Add(Me.Panel5)
        Me.pnMainList.Controls.Add(Me.cmdClockin)
        Me.pnMainList.Controls.Add(Me.lblTime)
        Me.pnMainList.Controls.Add(Me.lblDateTime)
        Me.pnMainList.Location = New System.Drawing.Point(324, 42)
        Me.pnMainList.Name = "pnMainList"
        Me.pnMainList.Size = New System.Drawing.Size(558, 335)
        Me.pnMainList.TabIndex = 2
        Me.pnMainList.Visible = False
        '
        'cmdExit
        '
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        Appearance18.TextHAlignAsString = "Left"
        Me.cmdExit.Appearance = Appearance18
        Me.cmdExit.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdExit.Location = New System.Drawing.Point(396, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(142, 51)
        Me.cmdExit.TabIndex = 38
        Me.cmdExit.Text = "Exit PRIREVEL Time Clock"
        '
        'cmdCheckHrs
        '
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        Appearance19.TextHAlignAsString = "Left"
        Me.cmdCheckHrs.Appearance = Appearance19
        Me.cmdCheckHrs.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdCheckHrs.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdCheckHrs.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheckHrs.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdCheckHrs.Location = New System.Drawing.Point(247, 0)
        Me.cmdCheckHrs.Name = "cmdCheckHrs"
        Me.cmdCheckHrs.Size = New System.Drawing.Size(137, 51)
        Me.cmdCheckHrs.TabIndex = 37
        Me.cmdCheckHrs.Text = "Check     My Hours"
        '
        'cmdClockOut
        '
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        Me.cmdClockOut.Appearance = Appearance20
        Me.cmdClockOut.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdClockOut.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdClockOut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClockOut.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdClockOut.Location = New System.Drawing.Point(401, 239)
        Me.cmdClockOut.Name = "cmdClockOut"
        Me.cmdClockOut.Size = New System.Drawing.Size(137, 79)
        Me.cmdClockOut.TabIndex = 36
        Me.cmdClockOut.Text = "Clock Out"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(230, 335)
        Me.Panel5.TabIndex = 35
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lstEmployees)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 51)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(230, 284)
        Me.Panel7.TabIndex = 36
        '
        'lstEmployees
        '
        Me.lstEmployees.Cursor = System.Windows.Forms.Cursors.Default
        Appearance21.BackColor = System.Drawing.Color.White
        Me.lstEmployees.DisplayLayout.Appearance = Appearance21
        UltraGridBand1.AddButtonCaption = "DummyBand 1"
        Me.lstEmployees.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.lstEmployees.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.lstEmployees.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstEmployees.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.lstEmployees.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Me.lstEmployees.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.lstEmployees.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Arial"
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.[Transparent]
        Me.lstEmployees.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.lstEmployees.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.lstEmployees.DisplayLayout.Override.RowSelectorAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.lstEmployees.DisplayLayout.Override.SelectedRowAppearance = Appearance25
        Me.lstEmployees.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.lstEmployees.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.lstEmployees.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.lstEmployees.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.lstEmployees.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.lstEmployees.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.lstEmployees.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.lstEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEmployees.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmployees.Location = New System.Drawing.Point(0, 0)
        Me.lstEmployees.Name = "lstEmployees"
        Me.lstEmployees.Size = New System.Drawing.Size(230, 284)
        Me.lstEmployees.TabIndex = 35
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmdShowHide)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(230, 51)
        Me.Panel6.TabIndex = 35
        '
        'cmdShowHide
        '
        Appearance26.Image = resources.GetObject("Appearance26.Image")
        Me.cmdShowHide.Appearance = Appearance26
        Me.cmdShowHide.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdShowHide.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdShowHide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdShowHide.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowHide.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdShowHide.Location = New System.Drawing.Point(0, 0)
        Me.cmdShowHide.Name = "cmdShowHide"
        Me.cmdShowHide.Size = New System.Drawing.Size(230, 51)
        Me.cmdShowHide.TabIndex = 35
        Me.cmdShowHide.Text = "Activate Administration"
        '
        'cmdClockin
        '
        Appearance27.Image = resources.GetObject("Appearance27.Image")
        Me.cmdClockin.Appearance = Appearance27
        Me.cmdClockin.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdClockin.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdClockin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClockin.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdClockin.Location = New System.Drawing.Point(247, 239)
        Me.cmdClockin.Name = "cmdClockin"
        Me.cmdClockin.Size = New System.Drawing.Size(137, 79)
        Me.cmdClockin.TabIndex = 34
        Me.cmdClockin.Text = "Clock In"
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Red
        Me.lblTime.Location = New System.Drawing.Point(247, 89)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime.Size = New System.Drawing.Size(291, 48)
        Me.lblTime.TabIndex = 31
        Me.lblTime.Text = "Time"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDateTime
        '
        Me.lblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateTime.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDateTime.Location = New System.Drawing.Point(247, 137)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateTime.Size = New System.Drawing.Size(291, 33)
        Me.lblDateTime.TabIndex = 29
        Me.lblDateTime.Text = "Date"
        Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 382)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(898, 27)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(898, 42)
        Me.Panel2.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreEmpTimeClockToolStripMenuItem, Me.ExitEmpTimeClockToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(202, 48)
        '
        'RestoreEmpTimeClockToolStripMenuItem
        '
        Me.RestoreEmpTimeClockToolStripMenuItem.Name = "RestoreEmpTimeClockToolStripMenuItem"
        Me.RestoreEmpTimeClockToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RestoreEmpTimeClockToolStripMenuItem.Text = "Restore PRIREVEL Time Clock"
        '
        'ExitEmpTimeClockToolStripMenuItem
        '
        Me.ExitEmpTimeClockToolStripMenuItem.Name = "ExitEmpTimeClockToolStripMenuItem"
        Me.ExitEmpTimeClockToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ExitEmpTimeClockToolStripMenuItem.Text = "Exit PRIREVEL Time Clock"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1059, 409)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ueNavigation)
        Me.Controls.Add(Me.txtUsePin)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 36)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRIREVEL Time Clock"
        CType(Me.ueNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.npMain.ResumeLayout(False)
        Me.pnMainSSN.ResumeLayout(False)
        Me.pnMainSSN.PerformLayout()
        Me.pnMainList.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.lstEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents npMain As PureComponents.NicePanel.NicePanel
    Friend WithEvents pnMainList As System.Windows.Forms.Panel
    Public WithEvents lblTime As System.Windows.Forms.Label
    Public WithEvents lblDateTime As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdClockin As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cmdClockOut As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreEmpTimeClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitEmpTimeClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cmdShowHide As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ueNavigation As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCheckHrs As Infragistics.Win.Misc.UltraButton
    Private WithEvents lstEmployees As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnMainSSN As System.Windows.Forms.Panel
    Friend WithEvents cmdAdmin2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCheckHrs2 As Infragistics.Win.Misc.UltraButton
    Public WithEvents lblDateTime2 As System.Windows.Forms.Label
    Public WithEvents lblTime2 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
