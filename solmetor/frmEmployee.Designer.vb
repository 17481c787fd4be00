<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEmployee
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
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage()
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage()
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage()
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle()
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle()
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle()
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployee))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.npEmployeeInfo = New PureComponents.NicePanel.NicePanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.cmdSaveExit = New Infragistics.Win.Misc.UltraButton()
        Me.fmEmployee = New System.Windows.Forms.GroupBox()
        Me.dtHireDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.dtBirthDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtEmployeeHome = New System.Windows.Forms.TextBox()
        Me.txtEmployeePostal = New System.Windows.Forms.TextBox()
        Me.txtEmployeeState = New System.Windows.Forms.TextBox()
        Me.txtEmployeeCity = New System.Windows.Forms.TextBox()
        Me.txtEmployeeAddr2 = New System.Windows.Forms.TextBox()
        Me.txtEmployeeAddr1 = New System.Windows.Forms.TextBox()
        Me.txtEmployeeLast = New System.Windows.Forms.TextBox()
        Me.txtEmployeeMiddle = New System.Windows.Forms.TextBox()
        Me.txtEmployeeFirst = New System.Windows.Forms.TextBox()
        Me.txtEmpID = New System.Windows.Forms.TextBox()
        Me.lblEmployee_12 = New System.Windows.Forms.Label()
        Me.lblEmployee_11 = New System.Windows.Forms.Label()
        Me.lblEmployee_10 = New System.Windows.Forms.Label()
        Me.lblEmployee_8 = New System.Windows.Forms.Label()
        Me.lblEmployee_7 = New System.Windows.Forms.Label()
        Me.lblEmployee_6 = New System.Windows.Forms.Label()
        Me.lblEmployee_5 = New System.Windows.Forms.Label()
        Me.lblEmployee_4 = New System.Windows.Forms.Label()
        Me.lblEmployee_3 = New System.Windows.Forms.Label()
        Me.lblEmployee_2 = New System.Windows.Forms.Label()
        Me.lblEmployee_1 = New System.Windows.Forms.Label()
        Me.lblEmployee_0 = New System.Windows.Forms.Label()
        Me.fmOption = New System.Windows.Forms.GroupBox()
        Me.txtOTRate = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.txtOtherRegRate = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkIsSuper = New System.Windows.Forms.CheckBox()
        Me.cboSupervisor = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmailAddr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEmployeeNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtJobTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEmpPassword = New System.Windows.Forms.TextBox()
        Me.lblOther_1 = New System.Windows.Forms.Label()
        Me.lblOther_0 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.npEmployeeInfo.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.fmEmployee.SuspendLayout()
        CType(Me.dtHireDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBirthDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmOption.SuspendLayout()
        CType(Me.txtOTRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherRegRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSupervisor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'npEmployeeInfo
        '
        Me.npEmployeeInfo.BackColor = System.Drawing.Color.Transparent
        Me.npEmployeeInfo.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Small
        ContainerImage1.Transparency = 50
        Me.npEmployeeInfo.ContainerImage = ContainerImage1
        Me.npEmployeeInfo.ContextMenuButton = False
        Me.npEmployeeInfo.Controls.Add(Me.Panel3)
        Me.npEmployeeInfo.Controls.Add(Me.Panel2)
        Me.npEmployeeInfo.Controls.Add(Me.Panel1)
        Me.npEmployeeInfo.Dock = System.Windows.Forms.DockStyle.Fill
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage1.Image = Nothing
        Me.npEmployeeInfo.FooterImage = HeaderImage1
        Me.npEmployeeInfo.FooterText = ""
        Me.npEmployeeInfo.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.People
        HeaderImage2.Image = My.Resources.Resources.Folder_users_2
        Me.npEmployeeInfo.HeaderImage = HeaderImage2
        Me.npEmployeeInfo.HeaderText = "Add / Edit Employee Information"
        Me.npEmployeeInfo.IsExpanded = True
        Me.npEmployeeInfo.Location = New System.Drawing.Point(0, 0)
        Me.npEmployeeInfo.Name = "npEmployeeInfo"
        Me.npEmployeeInfo.OriginalFooterVisible = True
        Me.npEmployeeInfo.OriginalHeight = 0
        Me.npEmployeeInfo.Resizable = False
        Me.npEmployeeInfo.Size = New System.Drawing.Size(704, 418)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.FlatWithShadow
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Left
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.GradientForwardDiagonal
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.RoundedRectangle
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Small
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(251, Byte), Integer))
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.npEmployeeInfo.Style = PanelStyle1
        Me.npEmployeeInfo.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmdCancel)
        Me.Panel3.Controls.Add(Me.cmdSaveExit)
        Me.Panel3.Controls.Add(Me.fmEmployee)
        Me.Panel3.Controls.Add(Me.fmOption)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(704, 349)
        Me.Panel3.TabIndex = 2
        '
        'cmdCancel
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cmdCancel.Appearance = Appearance1
        Me.cmdCancel.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdCancel.Location = New System.Drawing.Point(12, 284)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(159, 49)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel Edit"
        '
        'cmdSaveExit
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.cmdSaveExit.Appearance = Appearance2
        Me.cmdSaveExit.BackColorInternal = System.Drawing.Color.Silver
        Me.cmdSaveExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdSaveExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveExit.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdSaveExit.Location = New System.Drawing.Point(542, 284)
        Me.cmdSaveExit.Name = "cmdSaveExit"
        Me.cmdSaveExit.Size = New System.Drawing.Size(159, 49)
        Me.cmdSaveExit.TabIndex = 2
        Me.cmdSaveExit.Text = "Save and Exit"
        '
        'fmEmployee
        '
        Me.fmEmployee.BackColor = System.Drawing.Color.Transparent
        Me.fmEmployee.Controls.Add(Me.dtHireDate)
        Me.fmEmployee.Controls.Add(Me.dtBirthDate)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeHome)
        Me.fmEmployee.Controls.Add(Me.txtEmployeePostal)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeState)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeCity)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeAddr2)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeAddr1)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeLast)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeMiddle)
        Me.fmEmployee.Controls.Add(Me.txtEmployeeFirst)
        Me.fmEmployee.Controls.Add(Me.txtEmpID)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_12)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_11)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_10)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_8)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_7)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_6)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_5)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_4)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_3)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_2)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_1)
        Me.fmEmployee.Controls.Add(Me.lblEmployee_0)
        Me.fmEmployee.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmEmployee.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fmEmployee.Location = New System.Drawing.Point(12, 6)
        Me.fmEmployee.Name = "fmEmployee"
        Me.fmEmployee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmEmployee.Size = New System.Drawing.Size(409, 272)
        Me.fmEmployee.TabIndex = 0
        Me.fmEmployee.TabStop = False
        Me.fmEmployee.Text = "Employee Information"
        '
        'dtHireDate
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.dtHireDate.Appearance = Appearance3
        Me.dtHireDate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.dtHireDate.Location = New System.Drawing.Point(280, 228)
        Me.dtHireDate.MaskInput = ""
        Me.dtHireDate.Name = "dtHireDate"
        Me.dtHireDate.Size = New System.Drawing.Size(121, 22)
        Me.dtHireDate.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.dtHireDate.TabIndex = 10
        Me.dtHireDate.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'dtBirthDate
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.dtBirthDate.Appearance = Appearance4
        Me.dtBirthDate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.dtBirthDate.Location = New System.Drawing.Point(88, 228)
        Me.dtBirthDate.MaskInput = ""
        Me.dtBirthDate.Name = "dtBirthDate"
        Me.dtBirthDate.Size = New System.Drawing.Size(121, 22)
        Me.dtBirthDate.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.dtBirthDate.TabIndex = 9
        Me.dtBirthDate.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'txtEmployeeHome
        '
        Me.txtEmployeeHome.AcceptsReturn = True
        Me.txtEmployeeHome.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeHome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeHome.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeHome.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeHome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeHome.Location = New System.Drawing.Point(88, 200)
        Me.txtEmployeeHome.MaxLength = 0
        Me.txtEmployeeHome.Name = "txtEmployeeHome"
        Me.txtEmployeeHome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeHome.Size = New System.Drawing.Size(121, 20)
        Me.txtEmployeeHome.TabIndex = 8
        '
        'txtEmployeePostal
        '
        Me.txtEmployeePostal.AcceptsReturn = True
        Me.txtEmployeePostal.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeePostal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeePostal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeePostal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeePostal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeePostal.Location = New System.Drawing.Point(336, 176)
        Me.txtEmployeePostal.MaxLength = 0
        Me.txtEmployeePostal.Name = "txtEmployeePostal"
        Me.txtEmployeePostal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeePostal.Size = New System.Drawing.Size(65, 20)
        Me.txtEmployeePostal.TabIndex = 7
        '
        'txtEmployeeState
        '
        Me.txtEmployeeState.AcceptsReturn = True
        Me.txtEmployeeState.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeState.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeState.Location = New System.Drawing.Point(216, 176)
        Me.txtEmployeeState.MaxLength = 0
        Me.txtEmployeeState.Name = "txtEmployeeState"
        Me.txtEmployeeState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeState.Size = New System.Drawing.Size(49, 20)
        Me.txtEmployeeState.TabIndex = 6
        '
        'txtEmployeeCity
        '
        Me.txtEmployeeCity.AcceptsReturn = True
        Me.txtEmployeeCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeCity.Location = New System.Drawing.Point(88, 176)
        Me.txtEmployeeCity.MaxLength = 0
        Me.txtEmployeeCity.Name = "txtEmployeeCity"
        Me.txtEmployeeCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeCity.Size = New System.Drawing.Size(89, 20)
        Me.txtEmployeeCity.TabIndex = 5
        '
        'txtEmployeeAddr2
        '
        Me.txtEmployeeAddr2.AcceptsReturn = True
        Me.txtEmployeeAddr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeAddr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeAddr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeAddr2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeAddr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeAddr2.Location = New System.Drawing.Point(88, 152)
        Me.txtEmployeeAddr2.MaxLength = 0
        Me.txtEmployeeAddr2.Name = "txtEmployeeAddr2"
        Me.txtEmployeeAddr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeAddr2.Size = New System.Drawing.Size(313, 20)
        Me.txtEmployeeAddr2.TabIndex = 4
        '
        'txtEmployeeAddr1
        '
        Me.txtEmployeeAddr1.AcceptsReturn = True
        Me.txtEmployeeAddr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeAddr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeAddr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeAddr1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeAddr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeAddr1.Location = New System.Drawing.Point(88, 128)
        Me.txtEmployeeAddr1.MaxLength = 0
        Me.txtEmployeeAddr1.Name = "txtEmployeeAddr1"
        Me.txtEmployeeAddr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeAddr1.Size = New System.Drawing.Size(313, 20)
        Me.txtEmployeeAddr1.TabIndex = 3
        '
        'txtEmployeeLast
        '
        Me.txtEmployeeLast.AcceptsReturn = True
        Me.txtEmployeeLast.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeLast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeLast.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeLast.Location = New System.Drawing.Point(88, 104)
        Me.txtEmployeeLast.MaxLength = 0
        Me.txtEmployeeLast.Name = "txtEmployeeLast"
        Me.txtEmployeeLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeLast.Size = New System.Drawing.Size(129, 20)
        Me.txtEmployeeLast.TabIndex = 2
        '
        'txtEmployeeMiddle
        '
        Me.txtEmployeeMiddle.AcceptsReturn = True
        Me.txtEmployeeMiddle.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeMiddle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeMiddle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeMiddle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeMiddle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeMiddle.Location = New System.Drawing.Point(88, 80)
        Me.txtEmployeeMiddle.MaxLength = 0
        Me.txtEmployeeMiddle.Name = "txtEmployeeMiddle"
        Me.txtEmployeeMiddle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeMiddle.Size = New System.Drawing.Size(129, 20)
        Me.txtEmployeeMiddle.TabIndex = 1
        '
        'txtEmployeeFirst
        '
        Me.txtEmployeeFirst.AcceptsReturn = True
        Me.txtEmployeeFirst.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeFirst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeFirst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeFirst.Location = New System.Drawing.Point(88, 56)
        Me.txtEmployeeFirst.MaxLength = 0
        Me.txtEmployeeFirst.Name = "txtEmployeeFirst"
        Me.txtEmployeeFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeFirst.Size = New System.Drawing.Size(129, 20)
        Me.txtEmployeeFirst.TabIndex = 0
        '
        'txtEmpID
        '
        Me.txtEmpID.AcceptsReturn = True
        Me.txtEmpID.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtEmpID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmpID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmpID.Enabled = False
        Me.txtEmpID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmpID.Location = New System.Drawing.Point(88, 32)
        Me.txtEmpID.MaxLength = 0
        Me.txtEmpID.Name = "txtEmpID"
        Me.txtEmpID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmpID.Size = New System.Drawing.Size(65, 20)
        Me.txtEmpID.TabIndex = 0
        '
        'lblEmployee_12
        '
        Me.lblEmployee_12.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_12.Location = New System.Drawing.Point(6, 200)
        Me.lblEmployee_12.Name = "lblEmployee_12"
        Me.lblEmployee_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_12.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_12.TabIndex = 50
        Me.lblEmployee_12.Text = "HM Phone #"
        '
        'lblEmployee_11
        '
        Me.lblEmployee_11.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_11.Location = New System.Drawing.Point(213, 228)
        Me.lblEmployee_11.Name = "lblEmployee_11"
        Me.lblEmployee_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_11.Size = New System.Drawing.Size(65, 22)
        Me.lblEmployee_11.TabIndex = 26
        Me.lblEmployee_11.Text = "Hire Date"
        Me.lblEmployee_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmployee_10
        '
        Me.lblEmployee_10.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_10.Location = New System.Drawing.Point(6, 228)
        Me.lblEmployee_10.Name = "lblEmployee_10"
        Me.lblEmployee_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_10.Size = New System.Drawing.Size(83, 22)
        Me.lblEmployee_10.TabIndex = 25
        Me.lblEmployee_10.Text = "Birth Date"
        Me.lblEmployee_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmployee_8
        '
        Me.lblEmployee_8.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_8.Location = New System.Drawing.Point(265, 176)
        Me.lblEmployee_8.Name = "lblEmployee_8"
        Me.lblEmployee_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_8.Size = New System.Drawing.Size(73, 17)
        Me.lblEmployee_8.TabIndex = 23
        Me.lblEmployee_8.Text = "Postal Code"
        '
        'lblEmployee_7
        '
        Me.lblEmployee_7.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_7.Location = New System.Drawing.Point(178, 176)
        Me.lblEmployee_7.Name = "lblEmployee_7"
        Me.lblEmployee_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_7.Size = New System.Drawing.Size(39, 17)
        Me.lblEmployee_7.TabIndex = 22
        Me.lblEmployee_7.Text = "State"
        '
        'lblEmployee_6
        '
        Me.lblEmployee_6.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_6.Location = New System.Drawing.Point(6, 176)
        Me.lblEmployee_6.Name = "lblEmployee_6"
        Me.lblEmployee_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_6.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_6.TabIndex = 21
        Me.lblEmployee_6.Text = "City "
        '
        'lblEmployee_5
        '
        Me.lblEmployee_5.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_5.Location = New System.Drawing.Point(6, 152)
        Me.lblEmployee_5.Name = "lblEmployee_5"
        Me.lblEmployee_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_5.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_5.TabIndex = 20
        Me.lblEmployee_5.Text = "Address 2"
        '
        'lblEmployee_4
        '
        Me.lblEmployee_4.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_4.Location = New System.Drawing.Point(6, 128)
        Me.lblEmployee_4.Name = "lblEmployee_4"
        Me.lblEmployee_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_4.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_4.TabIndex = 19
        Me.lblEmployee_4.Text = "Address 1"
        '
        'lblEmployee_3
        '
        Me.lblEmployee_3.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_3.Location = New System.Drawing.Point(6, 104)
        Me.lblEmployee_3.Name = "lblEmployee_3"
        Me.lblEmployee_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_3.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_3.TabIndex = 18
        Me.lblEmployee_3.Text = "Last Name"
        '
        'lblEmployee_2
        '
        Me.lblEmployee_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_2.Location = New System.Drawing.Point(6, 80)
        Me.lblEmployee_2.Name = "lblEmployee_2"
        Me.lblEmployee_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_2.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_2.TabIndex = 17
        Me.lblEmployee_2.Text = "Middle Name"
        '
        'lblEmployee_1
        '
        Me.lblEmployee_1.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_1.Location = New System.Drawing.Point(6, 56)
        Me.lblEmployee_1.Name = "lblEmployee_1"
        Me.lblEmployee_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_1.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_1.TabIndex = 16
        Me.lblEmployee_1.Text = "First Name"
        '
        'lblEmployee_0
        '
        Me.lblEmployee_0.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployee_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployee_0.Location = New System.Drawing.Point(6, 32)
        Me.lblEmployee_0.Name = "lblEmployee_0"
        Me.lblEmployee_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployee_0.Size = New System.Drawing.Size(83, 17)
        Me.lblEmployee_0.TabIndex = 15
        Me.lblEmployee_0.Text = "Employee ID"
        '
        'fmOption
        '
        Me.fmOption.BackColor = System.Drawing.Color.Transparent
        Me.fmOption.Controls.Add(Me.txtOTRate)
        Me.fmOption.Controls.Add(Me.txtOtherRegRate)
        Me.fmOption.Controls.Add(Me.Label5)
        Me.fmOption.Controls.Add(Me.chkIsSuper)
        Me.fmOption.Controls.Add(Me.cboSupervisor)
        Me.fmOption.Controls.Add(Me.Label4)
        Me.fmOption.Controls.Add(Me.txtEmailAddr)
        Me.fmOption.Controls.Add(Me.Label3)
        Me.fmOption.Controls.Add(Me.txtEmployeeNumber)
        Me.fmOption.Controls.Add(Me.Label2)
        Me.fmOption.Controls.Add(Me.txtJobTitle)
        Me.fmOption.Controls.Add(Me.Label1)
        Me.fmOption.Controls.Add(Me.txtEmpPassword)
        Me.fmOption.Controls.Add(Me.lblOther_1)
        Me.fmOption.Controls.Add(Me.lblOther_0)
        Me.fmOption.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fmOption.Location = New System.Drawing.Point(427, 6)
        Me.fmOption.Name = "fmOption"
        Me.fmOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmOption.Size = New System.Drawing.Size(274, 272)
        Me.fmOption.TabIndex = 1
        Me.fmOption.TabStop = False
        Me.fmOption.Text = "Administration Information"
        '
        'txtOTRate
        '
        Me.txtOTRate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.txtOTRate.Location = New System.Drawing.Point(103, 107)
        Me.txtOTRate.Name = "txtOTRate"
        Me.txtOTRate.Size = New System.Drawing.Size(161, 22)
        Me.txtOTRate.TabIndex = 55
        '
        'txtOtherRegRate
        '
        Me.txtOtherRegRate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.txtOtherRegRate.Location = New System.Drawing.Point(103, 80)
        Me.txtOtherRegRate.Name = "txtOtherRegRate"
        Me.txtOtherRegRate.Size = New System.Drawing.Size(161, 22)
        Me.txtOtherRegRate.TabIndex = 54
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(14, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "OT Rate"
        '
        'chkIsSuper
        '
        Me.chkIsSuper.AutoSize = True
        Me.chkIsSuper.Location = New System.Drawing.Point(17, 214)
        Me.chkIsSuper.Name = "chkIsSuper"
        Me.chkIsSuper.Size = New System.Drawing.Size(134, 20)
        Me.chkIsSuper.TabIndex = 51
        Me.chkIsSuper.Text = "? Is Supervisor"
        Me.chkIsSuper.UseVisualStyleBackColor = True
        '
        'cboSupervisor
        '
        Me.cboSupervisor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboSupervisor.CheckedListSettings.CheckStateMember = ""
        Me.cboSupervisor.Cursor = System.Windows.Forms.Cursors.IBeam
        Appearance5.BackColor = System.Drawing.Color.White
        Me.cboSupervisor.DisplayLayout.Appearance = Appearance5
        Me.cboSupervisor.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboSupervisor.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboSupervisor.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.cboSupervisor.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.cboSupervisor.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboSupervisor.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Arial"
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboSupervisor.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.cboSupervisor.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboSupervisor.DisplayLayout.Override.RowSelectorAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboSupervisor.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.cboSupervisor.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboSupervisor.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboSupervisor.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboSupervisor.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboSupervisor.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboSupervisor.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboSupervisor.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboSupervisor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboSupervisor.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSupervisor.Location = New System.Drawing.Point(103, 186)
        Me.cboSupervisor.Name = "cboSupervisor"
        Me.cboSupervisor.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.cboSupervisor.Size = New System.Drawing.Size(161, 23)
        Me.cboSupervisor.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(14, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Supervisor"
        '
        'txtEmailAddr
        '
        Me.txtEmailAddr.AcceptsReturn = True
        Me.txtEmailAddr.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmailAddr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailAddr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmailAddr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmailAddr.Location = New System.Drawing.Point(103, 30)
        Me.txtEmailAddr.MaxLength = 0
        Me.txtEmailAddr.Name = "txtEmailAddr"
        Me.txtEmailAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmailAddr.Size = New System.Drawing.Size(162, 20)
        Me.txtEmailAddr.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(15, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "E-Mail Addr"
        '
        'txtEmployeeNumber
        '
        Me.txtEmployeeNumber.AcceptsReturn = True
        Me.txtEmployeeNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployeeNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmployeeNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmployeeNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmployeeNumber.Location = New System.Drawing.Point(103, 160)
        Me.txtEmployeeNumber.MaxLength = 0
        Me.txtEmployeeNumber.Name = "txtEmployeeNumber"
        Me.txtEmployeeNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmployeeNumber.Size = New System.Drawing.Size(161, 20)
        Me.txtEmployeeNumber.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(14, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Employee #"
        '
        'txtJobTitle
        '
        Me.txtJobTitle.AcceptsReturn = True
        Me.txtJobTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtJobTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJobTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJobTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJobTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJobTitle.Location = New System.Drawing.Point(103, 134)
        Me.txtJobTitle.MaxLength = 0
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJobTitle.Size = New System.Drawing.Size(161, 20)
        Me.txtJobTitle.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(14, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Job Title"
        '
        'txtEmpPassword
        '
        Me.txtEmpPassword.AcceptsReturn = True
        Me.txtEmpPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmpPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmpPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmpPassword.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmpPassword.Location = New System.Drawing.Point(103, 56)
        Me.txtEmpPassword.MaxLength = 0
        Me.txtEmpPassword.Name = "txtEmpPassword"
        Me.txtEmpPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmpPassword.Size = New System.Drawing.Size(162, 20)
        Me.txtEmpPassword.TabIndex = 1
        '
        'lblOther_1
        '
        Me.lblOther_1.BackColor = System.Drawing.Color.Transparent
        Me.lblOther_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOther_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOther_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOther_1.Location = New System.Drawing.Point(15, 84)
        Me.lblOther_1.Name = "lblOther_1"
        Me.lblOther_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOther_1.Size = New System.Drawing.Size(89, 17)
        Me.lblOther_1.TabIndex = 29
        Me.lblOther_1.Text = "Reg Rate"
        '
        'lblOther_0
        '
        Me.lblOther_0.BackColor = System.Drawing.Color.Transparent
        Me.lblOther_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOther_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOther_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOther_0.Location = New System.Drawing.Point(15, 58)
        Me.lblOther_0.Name = "lblOther_0"
        Me.lblOther_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOther_0.Size = New System.Drawing.Size(81, 17)
        Me.lblOther_0.TabIndex = 28
        Me.lblOther_0.Text = "Password "
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 392)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(704, 26)
        Me.Panel2.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(704, 43)
        Me.Panel1.TabIndex = 0
        '
        'frmEmployee
        '
        Me.Appearance.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 418)
        Me.Controls.Add(Me.npEmployeeInfo)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployee"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Information"
        Me.npEmployeeInfo.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.fmEmployee.ResumeLayout(False)
        Me.fmEmployee.PerformLayout()
        CType(Me.dtHireDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBirthDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOption.ResumeLayout(False)
        Me.fmOption.PerformLayout()
        CType(Me.txtOTRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherRegRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSupervisor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents npEmployeeInfo As PureComponents.NicePanel.NicePanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents fmEmployee As System.Windows.Forms.GroupBox
    Public WithEvents txtEmployeeHome As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeePostal As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeState As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeCity As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeAddr2 As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeAddr1 As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeLast As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeMiddle As System.Windows.Forms.TextBox
    Public WithEvents txtEmployeeFirst As System.Windows.Forms.TextBox
    Public WithEvents txtEmpID As System.Windows.Forms.TextBox
    Public WithEvents lblEmployee_12 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_11 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_10 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_8 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_7 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_6 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_5 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_4 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_3 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_2 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_1 As System.Windows.Forms.Label
    Public WithEvents lblEmployee_0 As System.Windows.Forms.Label
    Public WithEvents fmOption As System.Windows.Forms.GroupBox
    Public WithEvents txtEmpPassword As System.Windows.Forms.TextBox
    Public WithEvents lblOther_1 As System.Windows.Forms.Label
    Public WithEvents lblOther_0 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dtHireDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dtBirthDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtEmailAddr As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtEmployeeNumber As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtJobTitle As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSupervisor As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkIsSuper As System.Windows.Forms.CheckBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOTRate As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtOtherRegRate As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
End Class
