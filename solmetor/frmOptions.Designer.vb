<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage()
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage()
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage()
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle()
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle()
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle()
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAdminPassword = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.txtFaxPhone = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOfficePhone = New System.Windows.Forms.TextBox()
        Me.txtPostal = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtAutoMinutes = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtAutoHours = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboUseAutoDeduct = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cboBeginAMPM = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboBeginMinute = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboBeginHour = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboBeginDay = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.optOTB = New System.Windows.Forms.RadioButton()
        Me.optOTA = New System.Windows.Forms.RadioButton()
        Me.optOTNone = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cboRounding = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.optSupAccountCodesNo = New System.Windows.Forms.RadioButton()
        Me.optSupAccountCodesYes = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.optUserModifyNo = New System.Windows.Forms.RadioButton()
        Me.optUserModifyYes = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optUserManualNo = New System.Windows.Forms.RadioButton()
        Me.optUserManualYes = New System.Windows.Forms.RadioButton()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.optPasswordNo = New System.Windows.Forms.RadioButton()
        Me.optPasswordYes = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.optUseUsername = New System.Windows.Forms.RadioButton()
        Me.optUseList = New System.Windows.Forms.RadioButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdEdit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton()
        Me.cmdAddPunch = New Infragistics.Win.Misc.UltraButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.npSystemOptions = New PureComponents.NicePanel.NicePanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.utOptions = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ueNavigation = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.cmdSaveExit = New Infragistics.Win.Misc.UltraButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOptimizeDatabase = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.txtAutoMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAutoHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUseAutoDeduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.cboBeginAMPM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBeginMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBeginHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBeginDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.cboRounding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.npSystemOptions.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.utOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utOptions.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.ueNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Label12)
        Me.UltraTabPageControl1.Controls.Add(Me.txtAdminPassword)
        Me.UltraTabPageControl1.Controls.Add(Me.Label11)
        Me.UltraTabPageControl1.Controls.Add(Me.txtContactEmail)
        Me.UltraTabPageControl1.Controls.Add(Me.txtFaxPhone)
        Me.UltraTabPageControl1.Controls.Add(Me.Label10)
        Me.UltraTabPageControl1.Controls.Add(Me.txtOfficePhone)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPostal)
        Me.UltraTabPageControl1.Controls.Add(Me.txtState)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCity)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCompanyName)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(450, 332)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 15)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Admin Password"
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAdminPassword.Location = New System.Drawing.Point(112, 155)
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.Size = New System.Drawing.Size(328, 23)
        Me.txtAdminPassword.TabIndex = 45
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 15)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Email Address"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContactEmail.Location = New System.Drawing.Point(112, 126)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(328, 23)
        Me.txtContactEmail.TabIndex = 7
        '
        'txtFaxPhone
        '
        Me.txtFaxPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaxPhone.Location = New System.Drawing.Point(290, 97)
        Me.txtFaxPhone.Name = "txtFaxPhone"
        Me.txtFaxPhone.Size = New System.Drawing.Size(150, 23)
        Me.txtFaxPhone.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 15)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Office/Fax Phone"
        '
        'txtOfficePhone
        '
        Me.txtOfficePhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOfficePhone.Location = New System.Drawing.Point(112, 97)
        Me.txtOfficePhone.Name = "txtOfficePhone"
        Me.txtOfficePhone.Size = New System.Drawing.Size(172, 23)
        Me.txtOfficePhone.TabIndex = 5
        '
        'txtPostal
        '
        Me.txtPostal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPostal.Location = New System.Drawing.Point(354, 68)
        Me.txtPostal.Name = "txtPostal"
        Me.txtPostal.Size = New System.Drawing.Size(86, 23)
        Me.txtPostal.TabIndex = 4
        '
        'txtState
        '
        Me.txtState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtState.Location = New System.Drawing.Point(290, 68)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(58, 23)
        Me.txtState.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 15)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "City/State/Postal"
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Location = New System.Drawing.Point(112, 68)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(172, 23)
        Me.txtCity.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 15)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Location = New System.Drawing.Point(112, 39)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(328, 23)
        Me.txtAddress.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Company Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyName.Location = New System.Drawing.Point(112, 10)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(328, 23)
        Me.txtCompanyName.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GroupBox6)
        Me.UltraTabPageControl2.Controls.Add(Me.GroupBox5)
        Me.UltraTabPageControl2.Controls.Add(Me.GroupBox4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(450, 332)
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.txtAutoMinutes)
        Me.GroupBox6.Controls.Add(Me.txtAutoHours)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.cboUseAutoDeduct)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(2, 265)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(438, 64)
        Me.GroupBox6.TabIndex = 43
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Auto Lunch Deduction Options"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(250, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(133, 15)
        Me.Label17.TabIndex = 80
        Me.Label17.Text = "After How Many Hours"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(130, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 15)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "Minutes to Deduct"
        '
        'txtAutoMinutes
        '
        Me.txtAutoMinutes.Location = New System.Drawing.Point(133, 40)
        Me.txtAutoMinutes.Name = "txtAutoMinutes"
        Me.txtAutoMinutes.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtAutoMinutes.Size = New System.Drawing.Size(87, 21)
        Me.txtAutoMinutes.TabIndex = 78
        '
        'txtAutoHours
        '
        Me.txtAutoHours.Location = New System.Drawing.Point(253, 40)
        Me.txtAutoHours.Name = "txtAutoHours"
        Me.txtAutoHours.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtAutoHours.Size = New System.Drawing.Size(87, 21)
        Me.txtAutoHours.TabIndex = 77
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 15)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "Use Auto Deduct?"
        '
        'cboUseAutoDeduct
        '
        Me.cboUseAutoDeduct.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BackColor = System.Drawing.Color.White
        Me.cboUseAutoDeduct.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.AddButtonCaption = "DummyBand 1"
        Me.cboUseAutoDeduct.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboUseAutoDeduct.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboUseAutoDeduct.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboUseAutoDeduct.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.cboUseAutoDeduct.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.cboUseAutoDeduct.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboUseAutoDeduct.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance3.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Arial"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboUseAutoDeduct.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.cboUseAutoDeduct.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance4.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboUseAutoDeduct.DisplayLayout.Override.RowSelectorAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboUseAutoDeduct.DisplayLayout.Override.SelectedRowAppearance = Appearance5
        Me.cboUseAutoDeduct.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboUseAutoDeduct.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboUseAutoDeduct.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.cboUseAutoDeduct.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboUseAutoDeduct.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboUseAutoDeduct.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboUseAutoDeduct.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboUseAutoDeduct.DisplayMember = "YesNo"
        Me.cboUseAutoDeduct.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboUseAutoDeduct.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUseAutoDeduct.Location = New System.Drawing.Point(9, 41)
        Me.cboUseAutoDeduct.Name = "cboUseAutoDeduct"
        Me.cboUseAutoDeduct.Size = New System.Drawing.Size(105, 20)
        Me.cboUseAutoDeduct.TabIndex = 75
        Me.cboUseAutoDeduct.ValueMember = "YesNo"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.cboBeginAMPM)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.cboBeginMinute)
        Me.GroupBox5.Controls.Add(Me.cboBeginHour)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.cboBeginDay)
        Me.GroupBox5.Controls.Add(Me.optOTB)
        Me.GroupBox5.Controls.Add(Me.optOTA)
        Me.GroupBox5.Controls.Add(Me.optOTNone)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(2, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(438, 156)
        Me.GroupBox5.TabIndex = 42
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Employee Overtime Settings "
        '
        'cboBeginAMPM
        '
        Me.cboBeginAMPM.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.Color.White
        Me.cboBeginAMPM.DisplayLayout.Appearance = Appearance6
        UltraGridBand2.AddButtonCaption = "DummyBand 1"
        Me.cboBeginAMPM.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboBeginAMPM.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboBeginAMPM.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboBeginAMPM.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.cboBeginAMPM.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.cboBeginAMPM.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboBeginAMPM.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance8.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Arial"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.White
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboBeginAMPM.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.cboBeginAMPM.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance9.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginAMPM.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginAMPM.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.cboBeginAMPM.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginAMPM.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginAMPM.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.cboBeginAMPM.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBeginAMPM.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBeginAMPM.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboBeginAMPM.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboBeginAMPM.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboBeginAMPM.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBeginAMPM.Location = New System.Drawing.Point(310, 131)
        Me.cboBeginAMPM.Name = "cboBeginAMPM"
        Me.cboBeginAMPM.Size = New System.Drawing.Size(72, 20)
        Me.cboBeginAMPM.TabIndex = 76
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(212, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 22)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = ":"
        '
        'cboBeginMinute
        '
        Me.cboBeginMinute.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.Color.White
        Me.cboBeginMinute.DisplayLayout.Appearance = Appearance11
        UltraGridBand3.AddButtonCaption = "DummyBand 1"
        Me.cboBeginMinute.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboBeginMinute.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboBeginMinute.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboBeginMinute.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.cboBeginMinute.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Me.cboBeginMinute.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboBeginMinute.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance13.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Arial"
        Appearance13.FontData.SizeInPoints = 10.0!
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboBeginMinute.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.cboBeginMinute.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginMinute.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginMinute.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.cboBeginMinute.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginMinute.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginMinute.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.cboBeginMinute.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBeginMinute.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBeginMinute.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboBeginMinute.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboBeginMinute.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboBeginMinute.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBeginMinute.Location = New System.Drawing.Point(232, 131)
        Me.cboBeginMinute.Name = "cboBeginMinute"
        Me.cboBeginMinute.Size = New System.Drawing.Size(72, 20)
        Me.cboBeginMinute.TabIndex = 74
        '
        'cboBeginHour
        '
        Me.cboBeginHour.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.Color.White
        Me.cboBeginHour.DisplayLayout.Appearance = Appearance16
        UltraGridBand4.AddButtonCaption = "DummyBand 1"
        Me.cboBeginHour.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboBeginHour.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboBeginHour.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboBeginHour.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.cboBeginHour.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.cboBeginHour.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboBeginHour.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance18.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Arial"
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.ForeColor = System.Drawing.Color.White
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboBeginHour.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.cboBeginHour.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginHour.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginHour.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.cboBeginHour.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginHour.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginHour.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.cboBeginHour.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBeginHour.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBeginHour.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboBeginHour.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboBeginHour.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboBeginHour.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBeginHour.Location = New System.Drawing.Point(142, 131)
        Me.cboBeginHour.Name = "cboBeginHour"
        Me.cboBeginHour.Size = New System.Drawing.Size(67, 20)
        Me.cboBeginHour.TabIndex = 73
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Work Week Begins:"
        '
        'cboBeginDay
        '
        Me.cboBeginDay.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.Color.White
        Me.cboBeginDay.DisplayLayout.Appearance = Appearance22
        UltraGridBand5.AddButtonCaption = "DummyBand 1"
        Me.cboBeginDay.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboBeginDay.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboBeginDay.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboBeginDay.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.cboBeginDay.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Me.cboBeginDay.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboBeginDay.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance24.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Arial"
        Appearance24.FontData.SizeInPoints = 10.0!
        Appearance24.ForeColor = System.Drawing.Color.White
        Appearance24.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboBeginDay.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.cboBeginDay.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance25.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginDay.DisplayLayout.Override.RowSelectorAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboBeginDay.DisplayLayout.Override.SelectedRowAppearance = Appearance26
        Me.cboBeginDay.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginDay.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboBeginDay.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.cboBeginDay.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboBeginDay.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboBeginDay.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboBeginDay.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboBeginDay.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboBeginDay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBeginDay.Location = New System.Drawing.Point(9, 131)
        Me.cboBeginDay.Name = "cboBeginDay"
        Me.cboBeginDay.Size = New System.Drawing.Size(127, 20)
        Me.cboBeginDay.TabIndex = 71
        '
        'optOTB
        '
        Me.optOTB.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOTB.Location = New System.Drawing.Point(9, 67)
        Me.optOTB.Name = "optOTB"
        Me.optOTB.Size = New System.Drawing.Size(581, 21)
        Me.optOTB.TabIndex = 15
        Me.optOTB.TabStop = True
        Me.optOTB.Text = "OPTION B: Enable 1.5x pay over 8 hours daily, 2x pay over 12 hours daily."
        Me.optOTB.UseVisualStyleBackColor = True
        '
        'optOTA
        '
        Me.optOTA.AutoSize = True
        Me.optOTA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOTA.Location = New System.Drawing.Point(9, 43)
        Me.optOTA.Name = "optOTA"
        Me.optOTA.Size = New System.Drawing.Size(343, 18)
        Me.optOTA.TabIndex = 14
        Me.optOTA.TabStop = True
        Me.optOTA.Text = "OPTION A: Enable 1.5x Pay for time over 40 hours in a work week"
        Me.optOTA.UseVisualStyleBackColor = True
        '
        'optOTNone
        '
        Me.optOTNone.AutoSize = True
        Me.optOTNone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOTNone.Location = New System.Drawing.Point(9, 19)
        Me.optOTNone.Name = "optOTNone"
        Me.optOTNone.Size = New System.Drawing.Size(180, 18)
        Me.optOTNone.TabIndex = 13
        Me.optOTNone.TabStop = True
        Me.optOTNone.Text = "NONE: Do not calculate overtime"
        Me.optOTNone.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.cboRounding)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(2, 179)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(438, 80)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Round to nearest time interval? "
        '
        'cboRounding
        '
        Me.cboRounding.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.Color.White
        Me.cboRounding.DisplayLayout.Appearance = Appearance27
        UltraGridBand6.AddButtonCaption = "DummyBand 1"
        Me.cboRounding.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboRounding.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboRounding.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboRounding.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.cboRounding.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Me.cboRounding.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboRounding.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance29.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Arial"
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboRounding.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.cboRounding.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboRounding.DisplayLayout.Override.RowSelectorAppearance = Appearance30
        Appearance41.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboRounding.DisplayLayout.Override.SelectedRowAppearance = Appearance41
        Me.cboRounding.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboRounding.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboRounding.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.cboRounding.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboRounding.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboRounding.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboRounding.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboRounding.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboRounding.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboRounding.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRounding.Location = New System.Drawing.Point(296, 16)
        Me.cboRounding.Name = "cboRounding"
        Me.cboRounding.Size = New System.Drawing.Size(127, 20)
        Me.cboRounding.TabIndex = 70
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(284, 61)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GroupBox3)
        Me.UltraTabPageControl3.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl3.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(450, 332)
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.optSupAccountCodesNo)
        Me.GroupBox3.Controls.Add(Me.optSupAccountCodesYes)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(4, 223)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(439, 87)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Allow supervisors to modify accounting codes? "
        Me.GroupBox3.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(349, 58)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Select NO if you do not want your supervisors to be able to access and/or modify the project listing or accounting codes. "
        '
        'optSupAccountCodesNo
        '
        Me.optSupAccountCodesNo.AutoSize = True
        Me.optSupAccountCodesNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSupAccountCodesNo.Location = New System.Drawing.Point(361, 38)
        Me.optSupAccountCodesNo.Name = "optSupAccountCodesNo"
        Me.optSupAccountCodesNo.Size = New System.Drawing.Size(39, 18)
        Me.optSupAccountCodesNo.TabIndex = 14
        Me.optSupAccountCodesNo.TabStop = True
        Me.optSupAccountCodesNo.Text = "No"
        Me.optSupAccountCodesNo.UseVisualStyleBackColor = True
        '
        'optSupAccountCodesYes
        '
        Me.optSupAccountCodesYes.AutoSize = True
        Me.optSupAccountCodesYes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSupAccountCodesYes.Location = New System.Drawing.Point(361, 14)
        Me.optSupAccountCodesYes.Name = "optSupAccountCodesYes"
        Me.optSupAccountCodesYes.Size = New System.Drawing.Size(45, 18)
        Me.optSupAccountCodesYes.TabIndex = 13
        Me.optSupAccountCodesYes.TabStop = True
        Me.optSupAccountCodesYes.Text = "Yes"
        Me.optSupAccountCodesYes.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.optUserModifyNo)
        Me.GroupBox2.Controls.Add(Me.optUserModifyYes)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 117)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Allow users to modify their own recorded time? "
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(346, 65)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'optUserModifyNo
        '
        Me.optUserModifyNo.AutoSize = True
        Me.optUserModifyNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUserModifyNo.Location = New System.Drawing.Point(358, 38)
        Me.optUserModifyNo.Name = "optUserModifyNo"
        Me.optUserModifyNo.Size = New System.Drawing.Size(39, 18)
        Me.optUserModifyNo.TabIndex = 10
        Me.optUserModifyNo.TabStop = True
        Me.optUserModifyNo.Text = "No"
        Me.optUserModifyNo.UseVisualStyleBackColor = True
        '
        'optUserModifyYes
        '
        Me.optUserModifyYes.AutoSize = True
        Me.optUserModifyYes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUserModifyYes.Location = New System.Drawing.Point(358, 14)
        Me.optUserModifyYes.Name = "optUserModifyYes"
        Me.optUserModifyYes.Size = New System.Drawing.Size(45, 18)
        Me.optUserModifyYes.TabIndex = 9
        Me.optUserModifyYes.TabStop = True
        Me.optUserModifyYes.Text = "Yes"
        Me.optUserModifyYes.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.optUserManualNo)
        Me.GroupBox1.Controls.Add(Me.optUserManualYes)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(439, 91)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Allow users to input their time manually? "
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(345, 69)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'optUserManualNo
        '
        Me.optUserManualNo.AutoSize = True
        Me.optUserManualNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUserManualNo.Location = New System.Drawing.Point(357, 43)
        Me.optUserManualNo.Name = "optUserManualNo"
        Me.optUserManualNo.Size = New System.Drawing.Size(39, 18)
        Me.optUserManualNo.TabIndex = 6
        Me.optUserManualNo.TabStop = True
        Me.optUserManualNo.Text = "No"
        Me.optUserManualNo.UseVisualStyleBackColor = True
        '
        'optUserManualYes
        '
        Me.optUserManualYes.AutoSize = True
        Me.optUserManualYes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUserManualYes.Location = New System.Drawing.Point(357, 19)
        Me.optUserManualYes.Name = "optUserManualYes"
        Me.optUserManualYes.Size = New System.Drawing.Size(45, 18)
        Me.optUserManualYes.TabIndex = 5
        Me.optUserManualYes.TabStop = True
        Me.optUserManualYes.Text = "Yes"
        Me.optUserManualYes.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.cmdOptimizeDatabase)
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox9)
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox8)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 24)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(450, 332)
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.optPasswordNo)
        Me.GroupBox9.Controls.Add(Me.optPasswordYes)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(5, 173)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(433, 103)
        Me.GroupBox9.TabIndex = 46
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Require Employees to enter there Password when clocking in and out?"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(276, 57)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Select NO if you do not want your supervisors to be able to access and/or modify the project listing or accounting codes. "
        '
        'optPasswordNo
        '
        Me.optPasswordNo.AutoSize = True
        Me.optPasswordNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPasswordNo.Location = New System.Drawing.Point(288, 43)
        Me.optPasswordNo.Name = "optPasswordNo"
        Me.optPasswordNo.Size = New System.Drawing.Size(39, 18)
        Me.optPasswordNo.TabIndex = 14
        Me.optPasswordNo.TabStop = True
        Me.optPasswordNo.Text = "No"
        Me.optPasswordNo.UseVisualStyleBackColor = True
        '
        'optPasswordYes
        '
        Me.optPasswordYes.AutoSize = True
        Me.optPasswordYes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPasswordYes.Location = New System.Drawing.Point(288, 19)
        Me.optPasswordYes.Name = "optPasswordYes"
        Me.optPasswordYes.Size = New System.Drawing.Size(45, 18)
        Me.optPasswordYes.TabIndex = 13
        Me.optPasswordYes.TabStop = True
        Me.optPasswordYes.Text = "Yes"
        Me.optPasswordYes.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.optUseUsername)
        Me.GroupBox8.Controls.Add(Me.optUseList)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(5, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(433, 154)
        Me.GroupBox8.TabIndex = 45
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Use Employee List or Username Entry?"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(276, 169)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'optUseUsername
        '
        Me.optUseUsername.AutoSize = True
        Me.optUseUsername.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUseUsername.Location = New System.Drawing.Point(288, 40)
        Me.optUseUsername.Name = "optUseUsername"
        Me.optUseUsername.Size = New System.Drawing.Size(106, 18)
        Me.optUseUsername.TabIndex = 14
        Me.optUseUsername.TabStop = True
        Me.optUseUsername.Text = "Use Username"
        Me.optUseUsername.UseVisualStyleBackColor = True
        '
        'optUseList
        '
        Me.optUseList.AutoSize = True
        Me.optUseList.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUseList.Location = New System.Drawing.Point(288, 16)
        Me.optUseList.Name = "optUseList"
        Me.optUseList.Size = New System.Drawing.Size(127, 18)
        Me.optUseList.TabIndex = 13
        Me.optUseList.TabStop = True
        Me.optUseList.Text = "Use Employee List"
        Me.optUseList.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(450, 332)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.UltraGrid1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 55)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(450, 277)
        Me.Panel7.TabIndex = 1
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Cursor = System.Windows.Forms.Cursors.Default
        Appearance42.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance42
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand7.AddButtonCaption = "DummyBand 1"
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.Name = "Arial"
        Appearance44.FontData.SizeInPoints = 10.0!
        Appearance44.ForeColor = System.Drawing.Color.White
        Appearance44.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance46.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance46
        Me.UltraGrid1.DisplayLayout.UseFixedHeaders = True
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(450, 277)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmdEdit)
        Me.Panel6.Controls.Add(Me.cmdDelete)
        Me.Panel6.Controls.Add(Me.cmdAddPunch)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(450, 55)
        Me.Panel6.TabIndex = 0
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance31.Image = resources.GetObject("Appearance31.Image")
        Me.cmdEdit.Appearance = Appearance31
        Me.cmdEdit.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdEdit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdEdit.Location = New System.Drawing.Point(155, 4)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(140, 47)
        Me.cmdEdit.TabIndex = 63
        Me.cmdEdit.Text = "Edit Holiday"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance32.Image = resources.GetObject("Appearance32.Image")
        Me.cmdDelete.Appearance = Appearance32
        Me.cmdDelete.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdDelete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdDelete.Location = New System.Drawing.Point(305, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(140, 47)
        Me.cmdDelete.TabIndex = 62
        Me.cmdDelete.Text = "Delete Holiday"
        '
        'cmdAddPunch
        '
        Me.cmdAddPunch.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance33.Image = resources.GetObject("Appearance33.Image")
        Me.cmdAddPunch.Appearance = Appearance33
        Me.cmdAddPunch.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdAddPunch.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdAddPunch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPunch.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdAddPunch.Location = New System.Drawing.Point(5, 4)
        Me.cmdAddPunch.Name = "cmdAddPunch"
        Me.cmdAddPunch.Size = New System.Drawing.Size(140, 47)
        Me.cmdAddPunch.TabIndex = 61
        Me.cmdAddPunch.Text = "Add Holiday"
        '
        'npSystemOptions
        '
        Me.npSystemOptions.BackColor = System.Drawing.Color.Transparent
        Me.npSystemOptions.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Small
        ContainerImage1.Transparency = 50
        Me.npSystemOptions.ContainerImage = ContainerImage1
        Me.npSystemOptions.ContextMenuButton = False
        Me.npSystemOptions.Controls.Add(Me.Panel3)
        Me.npSystemOptions.Controls.Add(Me.Panel2)
        Me.npSystemOptions.Controls.Add(Me.Panel1)
        Me.npSystemOptions.Dock = System.Windows.Forms.DockStyle.Fill
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage1.Image = Nothing
        Me.npSystemOptions.FooterImage = HeaderImage1
        Me.npSystemOptions.FooterText = ""
        Me.npSystemOptions.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.Custom
        HeaderImage2.Image = My.Resources.control_panel
        Me.npSystemOptions.HeaderImage = HeaderImage2
        Me.npSystemOptions.HeaderText = "System Setup and Options"
        Me.npSystemOptions.IsExpanded = True
        Me.npSystemOptions.Location = New System.Drawing.Point(0, 0)
        Me.npSystemOptions.Name = "npSystemOptions"
        Me.npSystemOptions.OriginalFooterVisible = True
        Me.npSystemOptions.OriginalHeight = 0
        Me.npSystemOptions.Resizable = False
        Me.npSystemOptions.Size = New System.Drawing.Size(625, 483)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(1, 45, 150)
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.Solid
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Left
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.DiagonalBackward
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(255, 255, 128)
        ContainerStyle1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Squared
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(9, 42, 127)
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(172, 191, 227)
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(102, 145, 215)
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.HorizontalFading
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(243, 122, 1)
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(255, 215, 159)
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(169, 198, 237)
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Small
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle2.BackColor = System.Drawing.Color.FromArgb(102, 145, 215)
        PanelHeaderStyle2.ButtonColor = System.Drawing.Color.FromArgb(172, 191, 227)
        PanelHeaderStyle2.FadeColor = System.Drawing.Color.FromArgb(9, 42, 127)
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.VerticalFading
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(243, 122, 1)
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(255, 215, 159)
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(215, 230, 251)
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.npSystemOptions.Style = PanelStyle1
        Me.npSystemOptions.TabIndex = 16
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(625, 359)
        Me.Panel3.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.utOptions)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(171, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(454, 359)
        Me.Panel5.TabIndex = 2
        '
        'utOptions
        '
        Me.utOptions.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utOptions.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utOptions.Controls.Add(Me.UltraTabPageControl1)
        Me.utOptions.Controls.Add(Me.UltraTabPageControl2)
        Me.utOptions.Controls.Add(Me.UltraTabPageControl3)
        Me.utOptions.Controls.Add(Me.UltraTabPageControl4)
        Me.utOptions.Controls.Add(Me.UltraTabPageControl5)
        Me.utOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utOptions.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utOptions.Location = New System.Drawing.Point(0, 0)
        Me.utOptions.Name = "utOptions"
        Appearance34.BackColor = System.Drawing.Color.LightGray
        Me.utOptions.SelectedTabAppearance = Appearance34
        Me.utOptions.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utOptions.Size = New System.Drawing.Size(454, 359)
        Me.utOptions.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.utOptions.TabIndex = 1
        Me.utOptions.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        UltraTab1.Key = "Company Information"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Company Information"
        UltraTab2.Key = "Payroll Options"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Payroll Options"
        UltraTab3.Key = "Employee Options"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Employee Options"
        UltraTab4.Key = "System Options"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "System Options"
        UltraTab5.Key = "Company Holidays"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Company Holidays"
        Me.utOptions.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(450, 332)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(484, 375)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ueNavigation)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(171, 359)
        Me.Panel4.TabIndex = 1
        '
        'ueNavigation
        '
        Me.ueNavigation.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[True]
        Me.ueNavigation.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "1"
        Appearance35.Image = resources.GetObject("Appearance35.Image")
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance35
        UltraExplorerBarItem1.Text = "Company Information"
        UltraExplorerBarItem2.Key = "2"
        Appearance36.Image = resources.GetObject("Appearance36.Image")
        UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance36
        UltraExplorerBarItem2.Text = "Payroll Options"
        UltraExplorerBarItem3.Key = "3"
        Appearance37.Image = resources.GetObject("Appearance37.Image")
        UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance = Appearance37
        UltraExplorerBarItem3.Text = "Employee Options"
        UltraExplorerBarItem4.Key = "4"
        Appearance38.Image = resources.GetObject("Appearance38.Image")
        UltraExplorerBarItem4.Settings.AppearancesSmall.Appearance = Appearance38
        UltraExplorerBarItem4.Text = "System Options"
        UltraExplorerBarItem5.Key = "5"
        Appearance39.Image = resources.GetObject("Appearance39.Image")
        UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance39
        UltraExplorerBarItem5.Text = "Company Holidays"
        UltraExplorerBarItem5.Visible = False
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5})
        UltraExplorerBarGroup1.Key = "1"
        UltraExplorerBarGroup1.Text = "Manage"
        Me.ueNavigation.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.ueNavigation.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SmallImagesWithText
        Me.ueNavigation.Location = New System.Drawing.Point(0, 0)
        Me.ueNavigation.Name = "ueNavigation"
        Me.ueNavigation.Size = New System.Drawing.Size(171, 359)
        Me.ueNavigation.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.ueNavigation.TabIndex = 13
        Me.ueNavigation.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2003
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.cmdSaveExit)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 402)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(625, 81)
        Me.Panel2.TabIndex = 1
        '
        'cmdCancel
        '
        Appearance40.Image = resources.GetObject("Appearance40.Image")
        Me.cmdCancel.Appearance = Appearance40
        Me.cmdCancel.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdCancel.Location = New System.Drawing.Point(12, 6)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(159, 49)
        Me.cmdCancel.TabIndex = 57
        Me.cmdCancel.Text = "Cancel Edit"
        '
        'cmdSaveExit
        '
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        Me.cmdSaveExit.Appearance = Appearance21
        Me.cmdSaveExit.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdSaveExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdSaveExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveExit.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdSaveExit.Location = New System.Drawing.Point(454, 6)
        Me.cmdSaveExit.Name = "cmdSaveExit"
        Me.cmdSaveExit.Size = New System.Drawing.Size(159, 49)
        Me.cmdSaveExit.TabIndex = 56
        Me.cmdSaveExit.Text = "Save and Exit"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(625, 43)
        Me.Panel1.TabIndex = 0
        '
        'cmdOptimizeDatabase
        '
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance47.Image = My.Resources.network_neighborhood
        Me.cmdOptimizeDatabase.Appearance = Appearance47
        Me.cmdOptimizeDatabase.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdOptimizeDatabase.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdOptimizeDatabase.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOptimizeDatabase.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdOptimizeDatabase.Location = New System.Drawing.Point(14, 280)
        Me.cmdOptimizeDatabase.Name = "cmdOptimizeDatabase"
        Me.cmdOptimizeDatabase.Size = New System.Drawing.Size(159, 49)
        Me.cmdOptimizeDatabase.TabIndex = 57
        Me.cmdOptimizeDatabase.Text = "Optimize Database"
        '
        'frmOptions
        '
        Me.Appearance.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 483)
        Me.Controls.Add(Me.npSystemOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "System Setup and Options"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.txtAutoMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAutoHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUseAutoDeduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.cboBeginAMPM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBeginMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBeginHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBeginDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.cboRounding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.npSystemOptions.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.utOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utOptions.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.ueNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents npSystemOptions As PureComponents.NicePanel.NicePanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents utOptions As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cboRounding As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ueNavigation As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents optSupAccountCodesNo As System.Windows.Forms.RadioButton
    Friend WithEvents optSupAccountCodesYes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optUserModifyNo As System.Windows.Forms.RadioButton
    Friend WithEvents optUserModifyYes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optUserManualNo As System.Windows.Forms.RadioButton
    Friend WithEvents optUserManualYes As System.Windows.Forms.RadioButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cboBeginAMPM As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboBeginMinute As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboBeginHour As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboBeginDay As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents optOTB As System.Windows.Forms.RadioButton
    Friend WithEvents optOTA As System.Windows.Forms.RadioButton
    Friend WithEvents optOTNone As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents optPasswordNo As System.Windows.Forms.RadioButton
    Friend WithEvents optPasswordYes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents optUseUsername As System.Windows.Forms.RadioButton
    Friend WithEvents optUseList As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cmdEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAddPunch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOfficePhone As System.Windows.Forms.TextBox
    Friend WithEvents txtPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFaxPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAdminPassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboUseAutoDeduct As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtAutoHours As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtAutoMinutes As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdOptimizeDatabase As Infragistics.Win.Misc.UltraButton
End Class
