Partial Class Simulator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Simulator))
        Me.ControllerUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.File = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitSim = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALiEn2CRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALiEn2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALiEn2ExpertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModbusOptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModbusServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestAutomationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModbusTraceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionLabelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Website = New System.Windows.Forms.ToolStripMenuItem()
        Me.Manuals = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallationAndOperationsManualpdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModbusCommunicationsUsersGuidepdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickInstallGuidepdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.About = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.ModbusServerToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CurrentStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.inputsGroup = New System.Windows.Forms.GroupBox()
        Me.sasquatchVelocityCode = New System.Windows.Forms.NumericUpDown()
        Me.tubingPressureStatus = New System.Windows.Forms.CheckBox()
        Me.tubingPressureStatusTitle = New System.Windows.Forms.Label()
        Me.sasquatchVelocityValue = New System.Windows.Forms.NumericUpDown()
        Me.tubingPressureValue = New System.Windows.Forms.NumericUpDown()
        Me.sasquatchVelocityMaxLabel = New System.Windows.Forms.Label()
        Me.tubingPressureMaxLabel = New System.Windows.Forms.Label()
        Me.sasquatchVelocityMinLabel = New System.Windows.Forms.Label()
        Me.tubingPressureMinLabel = New System.Windows.Forms.Label()
        Me.sasquatchVelocityLabel = New System.Windows.Forms.Label()
        Me.tubingPressureSliderTitle = New System.Windows.Forms.Label()
        Me.sasquatchVelocitySlider = New System.Windows.Forms.TrackBar()
        Me.tubingPressureSlider = New System.Windows.Forms.TrackBar()
        Me.plungerArrivalStatus = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.batteryVoltageValue = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.solarVoltageSlider = New System.Windows.Forms.TrackBar()
        Me.flowDPStatus = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.casingPressureStatus = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.diffPressureValue = New System.Windows.Forms.NumericUpDown()
        Me.diffPressureMaxLabel = New System.Windows.Forms.Label()
        Me.diffPressureMinLabel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.diffPressureSlider = New System.Windows.Forms.TrackBar()
        Me.casingPressureValue = New System.Windows.Forms.NumericUpDown()
        Me.casingPressureMaxLabel = New System.Windows.Forms.Label()
        Me.casingPressureMinLabel = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.casingPressureSlider = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.linePressureStatus = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.linePressureValue = New System.Windows.Forms.NumericUpDown()
        Me.solarVoltageValue = New System.Windows.Forms.NumericUpDown()
        Me.linePressureMaxLabel = New System.Windows.Forms.Label()
        Me.linePressureMinLabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.linePressureSlider = New System.Windows.Forms.TrackBar()
        Me.batteryVoltageSlider = New System.Windows.Forms.TrackBar()
        Me.valvesGroup = New System.Windows.Forms.GroupBox()
        Me.valveCStatus = New System.Windows.Forms.Label()
        Me.AutoCatchLabel = New System.Windows.Forms.Label()
        Me.valveBStatus = New System.Windows.Forms.Label()
        Me.ValveBLabel = New System.Windows.Forms.Label()
        Me.valveAStatus = New System.Windows.Forms.Label()
        Me.SalesValveLabel = New System.Windows.Forms.Label()
        Me.powerGroup = New System.Windows.Forms.GroupBox()
        Me.CPPower = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LPPower = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PASPower = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.keyReleaseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Keypad = New System.Windows.Forms.Panel()
        Me.Button_Delete = New System.Windows.Forms.PictureBox()
        Me.Button_Shortcut = New System.Windows.Forms.PictureBox()
        Me.Button_Select = New System.Windows.Forms.PictureBox()
        Me.Button_Down = New System.Windows.Forms.PictureBox()
        Me.Button_Right = New System.Windows.Forms.PictureBox()
        Me.Button_Left = New System.Windows.Forms.PictureBox()
        Me.Button_Up = New System.Windows.Forms.PictureBox()
        Me.DisplayLine2 = New System.Windows.Forms.Label()
        Me.DisplayLine1 = New System.Windows.Forms.Label()
        Me.DisplayLine2Underline = New System.Windows.Forms.Label()
        Me.DisplayLine1Underline = New System.Windows.Forms.Label()
        Me.Button_Timers = New System.Windows.Forms.PictureBox()
        Me.Button_Close = New System.Windows.Forms.PictureBox()
        Me.Button_Open = New System.Windows.Forms.PictureBox()
        Me.Button_7 = New System.Windows.Forms.PictureBox()
        Me.Button_8 = New System.Windows.Forms.PictureBox()
        Me.Button_4 = New System.Windows.Forms.PictureBox()
        Me.Button_5 = New System.Windows.Forms.PictureBox()
        Me.Button_1 = New System.Windows.Forms.PictureBox()
        Me.Button_2 = New System.Windows.Forms.PictureBox()
        Me.Button_9 = New System.Windows.Forms.PictureBox()
        Me.Button_0 = New System.Windows.Forms.PictureBox()
        Me.Button_6 = New System.Windows.Forms.PictureBox()
        Me.Button_Cancel = New System.Windows.Forms.PictureBox()
        Me.Button_3 = New System.Windows.Forms.PictureBox()
        Me.Button_Install = New System.Windows.Forms.PictureBox()
        Me.Button_History = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.inputsGroup.SuspendLayout()
        CType(Me.sasquatchVelocityCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sasquatchVelocityValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tubingPressureValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sasquatchVelocitySlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tubingPressureSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batteryVoltageValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.solarVoltageSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.diffPressureValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.diffPressureSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.casingPressureValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.casingPressureSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linePressureValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.solarVoltageValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linePressureSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.batteryVoltageSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.valvesGroup.SuspendLayout()
        Me.powerGroup.SuspendLayout()
        Me.Keypad.SuspendLayout()
        CType(Me.Button_Delete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Shortcut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Select, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Timers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_Install, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_History, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.AutoSize = False
        Me.MainMenu.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.Help})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(977, 20)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MainMenu"
        '
        'File
        '
        Me.File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExitSim})
        Me.File.Name = "File"
        Me.File.Size = New System.Drawing.Size(35, 16)
        Me.File.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As..."
        '
        'ExitSim
        '
        Me.ExitSim.Name = "ExitSim"
        Me.ExitSim.Size = New System.Drawing.Size(125, 22)
        Me.ExitSim.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.CheckOnClick = True
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALiEn2CRToolStripMenuItem, Me.ALiEn2ToolStripMenuItem, Me.ALiEn2ExpertToolStripMenuItem, Me.ModbusOptionToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 16)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ALiEn2CRToolStripMenuItem
        '
        Me.ALiEn2CRToolStripMenuItem.CheckOnClick = True
        Me.ALiEn2CRToolStripMenuItem.Name = "ALiEn2CRToolStripMenuItem"
        Me.ALiEn2CRToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ALiEn2CRToolStripMenuItem.Text = "ALiEn 2 CR"
        '
        'ALiEn2ToolStripMenuItem
        '
        Me.ALiEn2ToolStripMenuItem.CheckOnClick = True
        Me.ALiEn2ToolStripMenuItem.Name = "ALiEn2ToolStripMenuItem"
        Me.ALiEn2ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ALiEn2ToolStripMenuItem.Text = "ALiEn 2"
        '
        'ALiEn2ExpertToolStripMenuItem
        '
        Me.ALiEn2ExpertToolStripMenuItem.Checked = True
        Me.ALiEn2ExpertToolStripMenuItem.CheckOnClick = True
        Me.ALiEn2ExpertToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ALiEn2ExpertToolStripMenuItem.Name = "ALiEn2ExpertToolStripMenuItem"
        Me.ALiEn2ExpertToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ALiEn2ExpertToolStripMenuItem.Text = "ALiEn 2 Expert"
        '
        'ModbusOptionToolStripMenuItem
        '
        Me.ModbusOptionToolStripMenuItem.Name = "ModbusOptionToolStripMenuItem"
        Me.ModbusOptionToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ModbusOptionToolStripMenuItem.Text = "Modbus Option"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModbusServerToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.TestAutomationToolStripMenuItem, Me.TimeControlToolStripMenuItem, Me.ModbusTraceToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 16)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ModbusServerToolStripMenuItem
        '
        Me.ModbusServerToolStripMenuItem.Name = "ModbusServerToolStripMenuItem"
        Me.ModbusServerToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ModbusServerToolStripMenuItem.Text = "Modbus Server"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'TestAutomationToolStripMenuItem
        '
        Me.TestAutomationToolStripMenuItem.Name = "TestAutomationToolStripMenuItem"
        Me.TestAutomationToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.TestAutomationToolStripMenuItem.Text = "Test Automation"
        '
        'TimeControlToolStripMenuItem
        '
        Me.TimeControlToolStripMenuItem.Name = "TimeControlToolStripMenuItem"
        Me.TimeControlToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.TimeControlToolStripMenuItem.Text = "Time Control"
        '
        'ModbusTraceToolStripMenuItem
        '
        Me.ModbusTraceToolStripMenuItem.Name = "ModbusTraceToolStripMenuItem"
        Me.ModbusTraceToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ModbusTraceToolStripMenuItem.Text = "Modbus Trace"
        '
        'Help
        '
        Me.Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstructionLabelToolStripMenuItem, Me.Website, Me.Manuals, Me.ToolStripSeparator1, Me.About})
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(40, 16)
        Me.Help.Text = "Help"
        '
        'InstructionLabelToolStripMenuItem
        '
        Me.InstructionLabelToolStripMenuItem.Name = "InstructionLabelToolStripMenuItem"
        Me.InstructionLabelToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.InstructionLabelToolStripMenuItem.Text = "Instruction Label"
        '
        'Website
        '
        Me.Website.Name = "Website"
        Me.Website.Size = New System.Drawing.Size(154, 22)
        Me.Website.Text = "Website"
        '
        'Manuals
        '
        Me.Manuals.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstallationAndOperationsManualpdfToolStripMenuItem, Me.ModbusCommunicationsUsersGuidepdfToolStripMenuItem, Me.QuickInstallGuidepdfToolStripMenuItem})
        Me.Manuals.Name = "Manuals"
        Me.Manuals.Size = New System.Drawing.Size(154, 22)
        Me.Manuals.Text = "Manuals"
        '
        'InstallationAndOperationsManualpdfToolStripMenuItem
        '
        Me.InstallationAndOperationsManualpdfToolStripMenuItem.Name = "InstallationAndOperationsManualpdfToolStripMenuItem"
        Me.InstallationAndOperationsManualpdfToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.InstallationAndOperationsManualpdfToolStripMenuItem.Text = "Installation and Operations Manual"
        '
        'ModbusCommunicationsUsersGuidepdfToolStripMenuItem
        '
        Me.ModbusCommunicationsUsersGuidepdfToolStripMenuItem.Name = "ModbusCommunicationsUsersGuidepdfToolStripMenuItem"
        Me.ModbusCommunicationsUsersGuidepdfToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ModbusCommunicationsUsersGuidepdfToolStripMenuItem.Text = "Modbus Communications User's Guide"
        '
        'QuickInstallGuidepdfToolStripMenuItem
        '
        Me.QuickInstallGuidepdfToolStripMenuItem.Name = "QuickInstallGuidepdfToolStripMenuItem"
        Me.QuickInstallGuidepdfToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.QuickInstallGuidepdfToolStripMenuItem.Text = "Quick Install Guide"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        'About
        '
        Me.About.Name = "About"
        Me.About.Size = New System.Drawing.Size(154, 22)
        Me.About.Text = "About"
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModbusServerToolStripStatusLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 526)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(977, 22)
        Me.StatusBar.TabIndex = 5
        Me.StatusBar.Text = "StatusBar"
        '
        'ModbusServerToolStripStatusLabel
        '
        Me.ModbusServerToolStripStatusLabel.Name = "ModbusServerToolStripStatusLabel"
        Me.ModbusServerToolStripStatusLabel.Size = New System.Drawing.Size(214, 17)
        Me.ModbusServerToolStripStatusLabel.Text = "Modbus Server listening on port XXXXX"
        '
        'CurrentStatus
        '
        Me.CurrentStatus.Name = "CurrentStatus"
        Me.CurrentStatus.Size = New System.Drawing.Size(38, 17)
        Me.CurrentStatus.Text = "Ready"
        '
        'inputsGroup
        '
        Me.inputsGroup.Controls.Add(Me.sasquatchVelocityCode)
        Me.inputsGroup.Controls.Add(Me.tubingPressureStatus)
        Me.inputsGroup.Controls.Add(Me.tubingPressureStatusTitle)
        Me.inputsGroup.Controls.Add(Me.sasquatchVelocityValue)
        Me.inputsGroup.Controls.Add(Me.tubingPressureValue)
        Me.inputsGroup.Controls.Add(Me.sasquatchVelocityMaxLabel)
        Me.inputsGroup.Controls.Add(Me.tubingPressureMaxLabel)
        Me.inputsGroup.Controls.Add(Me.sasquatchVelocityMinLabel)
        Me.inputsGroup.Controls.Add(Me.tubingPressureMinLabel)
        Me.inputsGroup.Controls.Add(Me.sasquatchVelocityLabel)
        Me.inputsGroup.Controls.Add(Me.tubingPressureSliderTitle)
        Me.inputsGroup.Controls.Add(Me.sasquatchVelocitySlider)
        Me.inputsGroup.Controls.Add(Me.tubingPressureSlider)
        Me.inputsGroup.Controls.Add(Me.plungerArrivalStatus)
        Me.inputsGroup.Controls.Add(Me.Label12)
        Me.inputsGroup.Controls.Add(Me.Label2)
        Me.inputsGroup.Controls.Add(Me.batteryVoltageValue)
        Me.inputsGroup.Controls.Add(Me.Label1)
        Me.inputsGroup.Controls.Add(Me.solarVoltageSlider)
        Me.inputsGroup.Controls.Add(Me.flowDPStatus)
        Me.inputsGroup.Controls.Add(Me.Label19)
        Me.inputsGroup.Controls.Add(Me.casingPressureStatus)
        Me.inputsGroup.Controls.Add(Me.Label18)
        Me.inputsGroup.Controls.Add(Me.diffPressureValue)
        Me.inputsGroup.Controls.Add(Me.diffPressureMaxLabel)
        Me.inputsGroup.Controls.Add(Me.diffPressureMinLabel)
        Me.inputsGroup.Controls.Add(Me.Label17)
        Me.inputsGroup.Controls.Add(Me.diffPressureSlider)
        Me.inputsGroup.Controls.Add(Me.casingPressureValue)
        Me.inputsGroup.Controls.Add(Me.casingPressureMaxLabel)
        Me.inputsGroup.Controls.Add(Me.casingPressureMinLabel)
        Me.inputsGroup.Controls.Add(Me.Label14)
        Me.inputsGroup.Controls.Add(Me.casingPressureSlider)
        Me.inputsGroup.Controls.Add(Me.Label9)
        Me.inputsGroup.Controls.Add(Me.linePressureStatus)
        Me.inputsGroup.Controls.Add(Me.Label10)
        Me.inputsGroup.Controls.Add(Me.linePressureValue)
        Me.inputsGroup.Controls.Add(Me.solarVoltageValue)
        Me.inputsGroup.Controls.Add(Me.linePressureMaxLabel)
        Me.inputsGroup.Controls.Add(Me.linePressureMinLabel)
        Me.inputsGroup.Controls.Add(Me.Label6)
        Me.inputsGroup.Controls.Add(Me.Label5)
        Me.inputsGroup.Controls.Add(Me.Label3)
        Me.inputsGroup.Controls.Add(Me.Label4)
        Me.inputsGroup.Controls.Add(Me.linePressureSlider)
        Me.inputsGroup.Controls.Add(Me.batteryVoltageSlider)
        Me.inputsGroup.Location = New System.Drawing.Point(515, 118)
        Me.inputsGroup.Name = "inputsGroup"
        Me.inputsGroup.Size = New System.Drawing.Size(460, 327)
        Me.inputsGroup.TabIndex = 3
        Me.inputsGroup.TabStop = False
        Me.inputsGroup.Text = "Inputs"
        '
        'sasquatchVelocityCode
        '
        Me.sasquatchVelocityCode.Location = New System.Drawing.Point(387, 261)
        Me.sasquatchVelocityCode.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.sasquatchVelocityCode.Name = "sasquatchVelocityCode"
        Me.sasquatchVelocityCode.Size = New System.Drawing.Size(53, 20)
        Me.sasquatchVelocityCode.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.sasquatchVelocityCode, "Velocity Confidence Code:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0 = Error" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 = Error" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 = 2/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 = 3/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 = 4/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 = 5/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6 = 6/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7 = 7/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8 = 8/8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20 = Under" &
        " Range" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "21 = Over Range" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "22 = Error" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "23 = Error" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tubingPressureStatus
        '
        Me.tubingPressureStatus.Appearance = System.Windows.Forms.Appearance.Button
        Me.tubingPressureStatus.BackColor = System.Drawing.Color.Lime
        Me.tubingPressureStatus.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.tubingPressureStatus.Location = New System.Drawing.Point(317, 296)
        Me.tubingPressureStatus.Name = "tubingPressureStatus"
        Me.tubingPressureStatus.Size = New System.Drawing.Size(53, 23)
        Me.tubingPressureStatus.TabIndex = 18
        Me.tubingPressureStatus.Text = "Reset"
        Me.tubingPressureStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tubingPressureStatus.UseVisualStyleBackColor = False
        '
        'tubingPressureStatusTitle
        '
        Me.tubingPressureStatusTitle.AutoSize = True
        Me.tubingPressureStatusTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubingPressureStatusTitle.Location = New System.Drawing.Point(319, 261)
        Me.tubingPressureStatusTitle.Name = "tubingPressureStatusTitle"
        Me.tubingPressureStatusTitle.Size = New System.Drawing.Size(46, 30)
        Me.tubingPressureStatusTitle.TabIndex = 60
        Me.tubingPressureStatusTitle.Text = "TP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Switch"
        Me.tubingPressureStatusTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sasquatchVelocityValue
        '
        Me.sasquatchVelocityValue.DecimalPlaces = 1
        Me.sasquatchVelocityValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.sasquatchVelocityValue.Location = New System.Drawing.Point(387, 236)
        Me.sasquatchVelocityValue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.sasquatchVelocityValue.Name = "sasquatchVelocityValue"
        Me.sasquatchVelocityValue.Size = New System.Drawing.Size(53, 20)
        Me.sasquatchVelocityValue.TabIndex = 13
        '
        'tubingPressureValue
        '
        Me.tubingPressureValue.DecimalPlaces = 1
        Me.tubingPressureValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tubingPressureValue.Location = New System.Drawing.Point(317, 236)
        Me.tubingPressureValue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.tubingPressureValue.Name = "tubingPressureValue"
        Me.tubingPressureValue.Size = New System.Drawing.Size(53, 20)
        Me.tubingPressureValue.TabIndex = 11
        '
        'sasquatchVelocityMaxLabel
        '
        Me.sasquatchVelocityMaxLabel.AutoSize = True
        Me.sasquatchVelocityMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.sasquatchVelocityMaxLabel.Location = New System.Drawing.Point(388, 42)
        Me.sasquatchVelocityMaxLabel.Name = "sasquatchVelocityMaxLabel"
        Me.sasquatchVelocityMaxLabel.Size = New System.Drawing.Size(59, 13)
        Me.sasquatchVelocityMaxLabel.TabIndex = 57
        Me.sasquatchVelocityMaxLabel.Text = "1000 ft/min"
        '
        'tubingPressureMaxLabel
        '
        Me.tubingPressureMaxLabel.AutoSize = True
        Me.tubingPressureMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.tubingPressureMaxLabel.Location = New System.Drawing.Point(318, 42)
        Me.tubingPressureMaxLabel.Name = "tubingPressureMaxLabel"
        Me.tubingPressureMaxLabel.Size = New System.Drawing.Size(47, 13)
        Me.tubingPressureMaxLabel.TabIndex = 57
        Me.tubingPressureMaxLabel.Text = "1000 psi"
        '
        'sasquatchVelocityMinLabel
        '
        Me.sasquatchVelocityMinLabel.AutoSize = True
        Me.sasquatchVelocityMinLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.sasquatchVelocityMinLabel.Location = New System.Drawing.Point(392, 217)
        Me.sasquatchVelocityMinLabel.Name = "sasquatchVelocityMinLabel"
        Me.sasquatchVelocityMinLabel.Size = New System.Drawing.Size(41, 13)
        Me.sasquatchVelocityMinLabel.TabIndex = 56
        Me.sasquatchVelocityMinLabel.Text = "0 ft/min"
        '
        'tubingPressureMinLabel
        '
        Me.tubingPressureMinLabel.AutoSize = True
        Me.tubingPressureMinLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.tubingPressureMinLabel.Location = New System.Drawing.Point(322, 217)
        Me.tubingPressureMinLabel.Name = "tubingPressureMinLabel"
        Me.tubingPressureMinLabel.Size = New System.Drawing.Size(29, 13)
        Me.tubingPressureMinLabel.TabIndex = 56
        Me.tubingPressureMinLabel.Text = "0 psi"
        '
        'sasquatchVelocityLabel
        '
        Me.sasquatchVelocityLabel.AutoSize = True
        Me.sasquatchVelocityLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sasquatchVelocityLabel.Location = New System.Drawing.Point(386, 11)
        Me.sasquatchVelocityLabel.Name = "sasquatchVelocityLabel"
        Me.sasquatchVelocityLabel.Size = New System.Drawing.Size(68, 30)
        Me.sasquatchVelocityLabel.TabIndex = 55
        Me.sasquatchVelocityLabel.Text = "Sasquatch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Velocity"
        Me.sasquatchVelocityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tubingPressureSliderTitle
        '
        Me.tubingPressureSliderTitle.AutoSize = True
        Me.tubingPressureSliderTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tubingPressureSliderTitle.Location = New System.Drawing.Point(316, 11)
        Me.tubingPressureSliderTitle.Name = "tubingPressureSliderTitle"
        Me.tubingPressureSliderTitle.Size = New System.Drawing.Size(60, 30)
        Me.tubingPressureSliderTitle.TabIndex = 55
        Me.tubingPressureSliderTitle.Text = "Tubing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pressure"
        Me.tubingPressureSliderTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sasquatchVelocitySlider
        '
        Me.sasquatchVelocitySlider.LargeChange = 200
        Me.sasquatchVelocitySlider.Location = New System.Drawing.Point(395, 52)
        Me.sasquatchVelocitySlider.Maximum = 4000
        Me.sasquatchVelocitySlider.Name = "sasquatchVelocitySlider"
        Me.sasquatchVelocitySlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sasquatchVelocitySlider.Size = New System.Drawing.Size(45, 170)
        Me.sasquatchVelocitySlider.SmallChange = 40
        Me.sasquatchVelocitySlider.TabIndex = 12
        Me.sasquatchVelocitySlider.TickFrequency = 400
        '
        'tubingPressureSlider
        '
        Me.tubingPressureSlider.LargeChange = 500
        Me.tubingPressureSlider.Location = New System.Drawing.Point(325, 52)
        Me.tubingPressureSlider.Maximum = 10000
        Me.tubingPressureSlider.Name = "tubingPressureSlider"
        Me.tubingPressureSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tubingPressureSlider.Size = New System.Drawing.Size(45, 170)
        Me.tubingPressureSlider.SmallChange = 100
        Me.tubingPressureSlider.TabIndex = 10
        Me.tubingPressureSlider.TickFrequency = 1000
        '
        'plungerArrivalStatus
        '
        Me.plungerArrivalStatus.Appearance = System.Windows.Forms.Appearance.Button
        Me.plungerArrivalStatus.BackColor = System.Drawing.Color.Lime
        Me.plungerArrivalStatus.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.plungerArrivalStatus.Location = New System.Drawing.Point(10, 296)
        Me.plungerArrivalStatus.Name = "plungerArrivalStatus"
        Me.plungerArrivalStatus.Size = New System.Drawing.Size(53, 23)
        Me.plungerArrivalStatus.TabIndex = 14
        Me.plungerArrivalStatus.Text = "Reset"
        Me.plungerArrivalStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.plungerArrivalStatus.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 202)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "5.00 V"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "9.00 V"
        '
        'batteryVoltageValue
        '
        Me.batteryVoltageValue.DecimalPlaces = 2
        Me.batteryVoltageValue.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.batteryVoltageValue.Location = New System.Drawing.Point(10, 112)
        Me.batteryVoltageValue.Maximum = New Decimal(New Integer() {700, 0, 0, 131072})
        Me.batteryVoltageSlider.Maximum = 700
        Me.batteryVoltageSlider.Minimum = 500
        Me.batteryVoltageValue.Minimum = New Decimal(New Integer() {500, 0, 0, 131072})
        Me.batteryVoltageValue.Name = "batteryVoltageValue"
        Me.batteryVoltageValue.Size = New System.Drawing.Size(53, 20)
        Me.batteryVoltageValue.TabIndex = 1
        Me.batteryVoltageValue.Value = New Decimal(New Integer() {600, 0, 0, 131072})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Solar"
        '
        'solarVoltageSlider
        '
        Me.solarVoltageSlider.LargeChange = 25
        Me.solarVoltageSlider.Location = New System.Drawing.Point(10, 161)
        Me.solarVoltageSlider.Maximum = 900
        Me.solarVoltageSlider.Minimum = 500
        Me.solarVoltageSlider.Name = "solarVoltageSlider"
        Me.solarVoltageSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.solarVoltageSlider.Size = New System.Drawing.Size(45, 69)
        Me.solarVoltageSlider.SmallChange = 50
        Me.solarVoltageSlider.TabIndex = 2
        Me.solarVoltageSlider.TickFrequency = 100
        Me.solarVoltageSlider.Value = 700
        '
        'flowDPStatus
        '
        Me.flowDPStatus.Appearance = System.Windows.Forms.Appearance.Button
        Me.flowDPStatus.BackColor = System.Drawing.Color.Lime
        Me.flowDPStatus.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.flowDPStatus.Location = New System.Drawing.Point(243, 296)
        Me.flowDPStatus.Name = "flowDPStatus"
        Me.flowDPStatus.Size = New System.Drawing.Size(53, 23)
        Me.flowDPStatus.TabIndex = 17
        Me.flowDPStatus.Text = "Reset"
        Me.flowDPStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.flowDPStatus.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(247, 261)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 30)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "DP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Switch"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'casingPressureStatus
        '
        Me.casingPressureStatus.Appearance = System.Windows.Forms.Appearance.Button
        Me.casingPressureStatus.BackColor = System.Drawing.Color.Lime
        Me.casingPressureStatus.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.casingPressureStatus.Location = New System.Drawing.Point(167, 296)
        Me.casingPressureStatus.Name = "casingPressureStatus"
        Me.casingPressureStatus.Size = New System.Drawing.Size(53, 23)
        Me.casingPressureStatus.TabIndex = 16
        Me.casingPressureStatus.Text = "Reset"
        Me.casingPressureStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.casingPressureStatus.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(169, 261)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 30)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "CP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Switch"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'diffPressureValue
        '
        Me.diffPressureValue.DecimalPlaces = 1
        Me.diffPressureValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.diffPressureValue.Location = New System.Drawing.Point(243, 236)
        Me.diffPressureValue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.diffPressureValue.Name = "diffPressureValue"
        Me.diffPressureValue.Size = New System.Drawing.Size(53, 20)
        Me.diffPressureValue.TabIndex = 9
        '
        'diffPressureMaxLabel
        '
        Me.diffPressureMaxLabel.AutoSize = True
        Me.diffPressureMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.diffPressureMaxLabel.Location = New System.Drawing.Point(240, 42)
        Me.diffPressureMaxLabel.Name = "diffPressureMaxLabel"
        Me.diffPressureMaxLabel.Size = New System.Drawing.Size(33, 13)
        Me.diffPressureMaxLabel.TabIndex = 42
        Me.diffPressureMaxLabel.Text = "150 """
        '
        'diffPressureMinLabel
        '
        Me.diffPressureMinLabel.AutoSize = True
        Me.diffPressureMinLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.diffPressureMinLabel.Location = New System.Drawing.Point(252, 218)
        Me.diffPressureMinLabel.Name = "diffPressureMinLabel"
        Me.diffPressureMinLabel.Size = New System.Drawing.Size(21, 13)
        Me.diffPressureMinLabel.TabIndex = 41
        Me.diffPressureMinLabel.Text = "0 """
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(230, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 30)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Differential" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pressure"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'diffPressureSlider
        '
        Me.diffPressureSlider.LargeChange = 500
        Me.diffPressureSlider.Location = New System.Drawing.Point(248, 52)
        Me.diffPressureSlider.Maximum = 1500
        Me.diffPressureSlider.Name = "diffPressureSlider"
        Me.diffPressureSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.diffPressureSlider.Size = New System.Drawing.Size(45, 170)
        Me.diffPressureSlider.SmallChange = 100
        Me.diffPressureSlider.TabIndex = 8
        Me.diffPressureSlider.TickFrequency = 100
        '
        'casingPressureValue
        '
        Me.casingPressureValue.DecimalPlaces = 1
        Me.casingPressureValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.casingPressureValue.Location = New System.Drawing.Point(168, 236)
        Me.casingPressureValue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.casingPressureValue.Name = "casingPressureValue"
        Me.casingPressureValue.Size = New System.Drawing.Size(53, 20)
        Me.casingPressureValue.TabIndex = 7
        '
        'casingPressureMaxLabel
        '
        Me.casingPressureMaxLabel.AutoSize = True
        Me.casingPressureMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.casingPressureMaxLabel.Location = New System.Drawing.Point(171, 42)
        Me.casingPressureMaxLabel.Name = "casingPressureMaxLabel"
        Me.casingPressureMaxLabel.Size = New System.Drawing.Size(47, 13)
        Me.casingPressureMaxLabel.TabIndex = 37
        Me.casingPressureMaxLabel.Text = "1000 psi"
        '
        'casingPressureMinLabel
        '
        Me.casingPressureMinLabel.AutoSize = True
        Me.casingPressureMinLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.casingPressureMinLabel.Location = New System.Drawing.Point(179, 217)
        Me.casingPressureMinLabel.Name = "casingPressureMinLabel"
        Me.casingPressureMinLabel.Size = New System.Drawing.Size(29, 13)
        Me.casingPressureMinLabel.TabIndex = 36
        Me.casingPressureMinLabel.Text = "0 psi"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(167, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 30)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Casing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pressure"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'casingPressureSlider
        '
        Me.casingPressureSlider.LargeChange = 500
        Me.casingPressureSlider.Location = New System.Drawing.Point(175, 52)
        Me.casingPressureSlider.Maximum = 10000
        Me.casingPressureSlider.Name = "casingPressureSlider"
        Me.casingPressureSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.casingPressureSlider.Size = New System.Drawing.Size(45, 170)
        Me.casingPressureSlider.SmallChange = 100
        Me.casingPressureSlider.TabIndex = 6
        Me.casingPressureSlider.TickFrequency = 1000
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 261)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 30)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Plunger" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arrival"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'linePressureStatus
        '
        Me.linePressureStatus.Appearance = System.Windows.Forms.Appearance.Button
        Me.linePressureStatus.BackColor = System.Drawing.Color.Lime
        Me.linePressureStatus.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.linePressureStatus.Location = New System.Drawing.Point(84, 296)
        Me.linePressureStatus.Name = "linePressureStatus"
        Me.linePressureStatus.Size = New System.Drawing.Size(53, 23)
        Me.linePressureStatus.TabIndex = 15
        Me.linePressureStatus.Text = "Reset"
        Me.linePressureStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.linePressureStatus.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(86, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 30)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "LP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Switch"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'linePressureValue
        '
        Me.linePressureValue.DecimalPlaces = 1
        Me.linePressureValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.linePressureValue.Location = New System.Drawing.Point(84, 236)
        Me.linePressureValue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.linePressureValue.Name = "linePressureValue"
        Me.linePressureValue.Size = New System.Drawing.Size(53, 20)
        Me.linePressureValue.TabIndex = 5
        '
        'solarVoltageValue
        '
        Me.solarVoltageValue.DecimalPlaces = 2
        Me.solarVoltageValue.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.solarVoltageValue.Location = New System.Drawing.Point(10, 236)
        Me.solarVoltageValue.Maximum = New Decimal(New Integer() {900, 0, 0, 131072})
        Me.solarVoltageValue.Minimum = New Decimal(New Integer() {500, 0, 0, 131072})
        Me.solarVoltageValue.Name = "solarVoltageValue"
        Me.solarVoltageValue.Size = New System.Drawing.Size(53, 20)
        Me.solarVoltageValue.TabIndex = 3
        Me.solarVoltageValue.Value = New Decimal(New Integer() {700, 0, 0, 131072})
        '
        'linePressureMaxLabel
        '
        Me.linePressureMaxLabel.AutoSize = True
        Me.linePressureMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.linePressureMaxLabel.Location = New System.Drawing.Point(86, 42)
        Me.linePressureMaxLabel.Name = "linePressureMaxLabel"
        Me.linePressureMaxLabel.Size = New System.Drawing.Size(47, 13)
        Me.linePressureMaxLabel.TabIndex = 26
        Me.linePressureMaxLabel.Text = "1000 psi"
        '
        'linePressureMinLabel
        '
        Me.linePressureMinLabel.AutoSize = True
        Me.linePressureMinLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.linePressureMinLabel.Location = New System.Drawing.Point(89, 217)
        Me.linePressureMinLabel.Name = "linePressureMinLabel"
        Me.linePressureMinLabel.Size = New System.Drawing.Size(29, 13)
        Me.linePressureMinLabel.TabIndex = 25
        Me.linePressureMinLabel.Text = "0 psi"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(38, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "5.00 V"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(38, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "7.00 V"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(77, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 30)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Line" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pressure"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Battery"
        '
        'linePressureSlider
        '
        Me.linePressureSlider.LargeChange = 500
        Me.linePressureSlider.Location = New System.Drawing.Point(92, 52)
        Me.linePressureSlider.Maximum = 10000
        Me.linePressureSlider.Name = "linePressureSlider"
        Me.linePressureSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.linePressureSlider.Size = New System.Drawing.Size(45, 170)
        Me.linePressureSlider.SmallChange = 100
        Me.linePressureSlider.TabIndex = 4
        Me.linePressureSlider.TickFrequency = 1000
        '
        'batteryVoltageSlider
        '
        Me.batteryVoltageSlider.LargeChange = 25
        Me.batteryVoltageSlider.Location = New System.Drawing.Point(9, 52)
        Me.batteryVoltageSlider.Name = "batteryVoltageSlider"
        Me.batteryVoltageSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.batteryVoltageSlider.Size = New System.Drawing.Size(45, 61)
        Me.batteryVoltageSlider.SmallChange = 25
        Me.batteryVoltageSlider.TabIndex = 0
        Me.batteryVoltageSlider.TickFrequency = 50
        Me.batteryVoltageSlider.Value = 600
        '
        'valvesGroup
        '
        Me.valvesGroup.Controls.Add(Me.valveCStatus)
        Me.valvesGroup.Controls.Add(Me.AutoCatchLabel)
        Me.valvesGroup.Controls.Add(Me.valveBStatus)
        Me.valvesGroup.Controls.Add(Me.ValveBLabel)
        Me.valvesGroup.Controls.Add(Me.valveAStatus)
        Me.valvesGroup.Controls.Add(Me.SalesValveLabel)
        Me.valvesGroup.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.valvesGroup.Location = New System.Drawing.Point(515, 12)
        Me.valvesGroup.Name = "valvesGroup"
        Me.valvesGroup.Size = New System.Drawing.Size(460, 100)
        Me.valvesGroup.TabIndex = 2
        Me.valvesGroup.TabStop = False
        Me.valvesGroup.Text = "Valves"
        '
        'valveCStatus
        '
        Me.valveCStatus.BackColor = System.Drawing.Color.Red
        Me.valveCStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.valveCStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valveCStatus.Location = New System.Drawing.Point(166, 65)
        Me.valveCStatus.Name = "valveCStatus"
        Me.valveCStatus.Size = New System.Drawing.Size(73, 20)
        Me.valveCStatus.TabIndex = 2
        Me.valveCStatus.Text = "Closed"
        Me.valveCStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AutoCatchLabel
        '
        Me.AutoCatchLabel.AutoSize = True
        Me.AutoCatchLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoCatchLabel.Location = New System.Drawing.Point(181, 26)
        Me.AutoCatchLabel.Name = "AutoCatchLabel"
        Me.AutoCatchLabel.Size = New System.Drawing.Size(40, 30)
        Me.AutoCatchLabel.TabIndex = 5
        Me.AutoCatchLabel.Text = "Auto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Catch"
        Me.AutoCatchLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'valveBStatus
        '
        Me.valveBStatus.BackColor = System.Drawing.Color.Red
        Me.valveBStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.valveBStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valveBStatus.Location = New System.Drawing.Point(86, 65)
        Me.valveBStatus.Name = "valveBStatus"
        Me.valveBStatus.Size = New System.Drawing.Size(73, 20)
        Me.valveBStatus.TabIndex = 1
        Me.valveBStatus.Text = "Closed"
        Me.valveBStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValveBLabel
        '
        Me.ValveBLabel.AutoSize = True
        Me.ValveBLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValveBLabel.Location = New System.Drawing.Point(105, 26)
        Me.ValveBLabel.Name = "ValveBLabel"
        Me.ValveBLabel.Size = New System.Drawing.Size(37, 30)
        Me.ValveBLabel.TabIndex = 4
        Me.ValveBLabel.Text = "Valve" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "B"
        Me.ValveBLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'valveAStatus
        '
        Me.valveAStatus.BackColor = System.Drawing.Color.Red
        Me.valveAStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.valveAStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valveAStatus.Location = New System.Drawing.Point(6, 65)
        Me.valveAStatus.Name = "valveAStatus"
        Me.valveAStatus.Size = New System.Drawing.Size(73, 20)
        Me.valveAStatus.TabIndex = 0
        Me.valveAStatus.Text = "Closed"
        Me.valveAStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SalesValveLabel
        '
        Me.SalesValveLabel.AutoSize = True
        Me.SalesValveLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalesValveLabel.Location = New System.Drawing.Point(20, 26)
        Me.SalesValveLabel.Name = "SalesValveLabel"
        Me.SalesValveLabel.Size = New System.Drawing.Size(39, 30)
        Me.SalesValveLabel.TabIndex = 3
        Me.SalesValveLabel.Text = "Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Valve"
        Me.SalesValveLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'powerGroup
        '
        Me.powerGroup.Controls.Add(Me.CPPower)
        Me.powerGroup.Controls.Add(Me.Label22)
        Me.powerGroup.Controls.Add(Me.LPPower)
        Me.powerGroup.Controls.Add(Me.Label21)
        Me.powerGroup.Controls.Add(Me.PASPower)
        Me.powerGroup.Controls.Add(Me.Label20)
        Me.powerGroup.Location = New System.Drawing.Point(515, 451)
        Me.powerGroup.Name = "powerGroup"
        Me.powerGroup.Size = New System.Drawing.Size(460, 73)
        Me.powerGroup.TabIndex = 4
        Me.powerGroup.TabStop = False
        Me.powerGroup.Text = "Power"
        '
        'CPPower
        '
        Me.CPPower.BackColor = System.Drawing.Color.Red
        Me.CPPower.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CPPower.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPPower.Location = New System.Drawing.Point(169, 41)
        Me.CPPower.Name = "CPPower"
        Me.CPPower.Size = New System.Drawing.Size(54, 20)
        Me.CPPower.TabIndex = 2
        Me.CPPower.Text = "Off"
        Me.CPPower.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 15)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "PAS"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPPower
        '
        Me.LPPower.BackColor = System.Drawing.Color.Red
        Me.LPPower.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPPower.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPPower.Location = New System.Drawing.Point(83, 41)
        Me.LPPower.Name = "LPPower"
        Me.LPPower.Size = New System.Drawing.Size(54, 20)
        Me.LPPower.TabIndex = 1
        Me.LPPower.Text = "Off"
        Me.LPPower.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(174, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 15)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "CP/DP"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PASPower
        '
        Me.PASPower.BackColor = System.Drawing.Color.Red
        Me.PASPower.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PASPower.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PASPower.Location = New System.Drawing.Point(9, 41)
        Me.PASPower.Name = "PASPower"
        Me.PASPower.Size = New System.Drawing.Size(54, 20)
        Me.PASPower.TabIndex = 0
        Me.PASPower.Text = "Off"
        Me.PASPower.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(99, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 15)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "LP"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'keyReleaseTimer
        '
        Me.keyReleaseTimer.Interval = 4000
        '
        'Keypad
        '
        Me.Keypad.BackColor = System.Drawing.Color.Transparent
        Me.Keypad.BackgroundImage = Global.AlienSimulator.My.Resources.Resources.ET_12000_1005_0500
        Me.Keypad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Keypad.Controls.Add(Me.Button_Delete)
        Me.Keypad.Controls.Add(Me.Button_Shortcut)
        Me.Keypad.Controls.Add(Me.Button_Select)
        Me.Keypad.Controls.Add(Me.Button_Down)
        Me.Keypad.Controls.Add(Me.Button_Right)
        Me.Keypad.Controls.Add(Me.Button_Left)
        Me.Keypad.Controls.Add(Me.Button_Up)
        Me.Keypad.Controls.Add(Me.DisplayLine2)
        Me.Keypad.Controls.Add(Me.DisplayLine1)
        Me.Keypad.Controls.Add(Me.DisplayLine2Underline)
        Me.Keypad.Controls.Add(Me.DisplayLine1Underline)
        Me.Keypad.Controls.Add(Me.Button_Timers)
        Me.Keypad.Controls.Add(Me.Button_Close)
        Me.Keypad.Controls.Add(Me.Button_Open)
        Me.Keypad.Controls.Add(Me.Button_7)
        Me.Keypad.Controls.Add(Me.Button_8)
        Me.Keypad.Controls.Add(Me.Button_4)
        Me.Keypad.Controls.Add(Me.Button_5)
        Me.Keypad.Controls.Add(Me.Button_1)
        Me.Keypad.Controls.Add(Me.Button_2)
        Me.Keypad.Controls.Add(Me.Button_9)
        Me.Keypad.Controls.Add(Me.Button_0)
        Me.Keypad.Controls.Add(Me.Button_6)
        Me.Keypad.Controls.Add(Me.Button_Cancel)
        Me.Keypad.Controls.Add(Me.Button_3)
        Me.Keypad.Controls.Add(Me.Button_Install)
        Me.Keypad.Controls.Add(Me.Button_History)
        Me.Keypad.Location = New System.Drawing.Point(0, 22)
        Me.Keypad.Name = "Keypad"
        Me.Keypad.Size = New System.Drawing.Size(461, 468)
        Me.Keypad.TabIndex = 1
        '
        'Button_Delete
        '
        Me.Button_Delete.BackColor = System.Drawing.Color.Transparent
        Me.Button_Delete.Location = New System.Drawing.Point(256, 405)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(64, 44)
        Me.Button_Delete.TabIndex = 26
        Me.Button_Delete.TabStop = False
        '
        'Button_Shortcut
        '
        Me.Button_Shortcut.BackColor = System.Drawing.Color.Transparent
        Me.Button_Shortcut.Location = New System.Drawing.Point(61, 250)
        Me.Button_Shortcut.Name = "Button_Shortcut"
        Me.Button_Shortcut.Size = New System.Drawing.Size(52, 36)
        Me.Button_Shortcut.TabIndex = 25
        Me.Button_Shortcut.TabStop = False
        '
        'Button_Select
        '
        Me.Button_Select.BackColor = System.Drawing.Color.Transparent
        Me.Button_Select.Location = New System.Drawing.Point(180, 407)
        Me.Button_Select.Name = "Button_Select"
        Me.Button_Select.Size = New System.Drawing.Size(40, 40)
        Me.Button_Select.TabIndex = 24
        Me.Button_Select.TabStop = False
        '
        'Button_Down
        '
        Me.Button_Down.BackColor = System.Drawing.Color.Transparent
        Me.Button_Down.Location = New System.Drawing.Point(396, 373)
        Me.Button_Down.Name = "Button_Down"
        Me.Button_Down.Size = New System.Drawing.Size(40, 40)
        Me.Button_Down.TabIndex = 23
        Me.Button_Down.TabStop = False
        '
        'Button_Right
        '
        Me.Button_Right.BackColor = System.Drawing.Color.Transparent
        Me.Button_Right.Location = New System.Drawing.Point(418, 331)
        Me.Button_Right.Name = "Button_Right"
        Me.Button_Right.Size = New System.Drawing.Size(40, 40)
        Me.Button_Right.TabIndex = 22
        Me.Button_Right.TabStop = False
        '
        'Button_Left
        '
        Me.Button_Left.BackColor = System.Drawing.Color.Transparent
        Me.Button_Left.Location = New System.Drawing.Point(373, 330)
        Me.Button_Left.Name = "Button_Left"
        Me.Button_Left.Size = New System.Drawing.Size(40, 40)
        Me.Button_Left.TabIndex = 21
        Me.Button_Left.TabStop = False
        '
        'Button_Up
        '
        Me.Button_Up.BackColor = System.Drawing.Color.Transparent
        Me.Button_Up.Location = New System.Drawing.Point(395, 286)
        Me.Button_Up.Name = "Button_Up"
        Me.Button_Up.Size = New System.Drawing.Size(40, 40)
        Me.Button_Up.TabIndex = 20
        Me.Button_Up.TabStop = False
        '
        'DisplayLine2
        '
        Me.DisplayLine2.AutoSize = True
        Me.DisplayLine2.BackColor = System.Drawing.Color.Transparent
        Me.DisplayLine2.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayLine2.ForeColor = System.Drawing.Color.Cyan
        Me.DisplayLine2.Location = New System.Drawing.Point(179, 83)
        Me.DisplayLine2.Name = "DisplayLine2"
        Me.DisplayLine2.Size = New System.Drawing.Size(0, 17)
        Me.DisplayLine2.TabIndex = 17
        '
        'DisplayLine1
        '
        Me.DisplayLine1.AutoSize = True
        Me.DisplayLine1.BackColor = System.Drawing.Color.Transparent
        Me.DisplayLine1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayLine1.ForeColor = System.Drawing.Color.Cyan
        Me.DisplayLine1.Location = New System.Drawing.Point(179, 65)
        Me.DisplayLine1.Name = "DisplayLine1"
        Me.DisplayLine1.Size = New System.Drawing.Size(0, 17)
        Me.DisplayLine1.TabIndex = 16
        '
        'DisplayLine2Underline
        '
        Me.DisplayLine2Underline.AutoSize = True
        Me.DisplayLine2Underline.BackColor = System.Drawing.Color.Transparent
        Me.DisplayLine2Underline.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayLine2Underline.ForeColor = System.Drawing.Color.Cyan
        Me.DisplayLine2Underline.Location = New System.Drawing.Point(179, 84)
        Me.DisplayLine2Underline.Name = "DisplayLine2Underline"
        Me.DisplayLine2Underline.Size = New System.Drawing.Size(0, 17)
        Me.DisplayLine2Underline.TabIndex = 19
        '
        'DisplayLine1Underline
        '
        Me.DisplayLine1Underline.AutoSize = True
        Me.DisplayLine1Underline.BackColor = System.Drawing.Color.Transparent
        Me.DisplayLine1Underline.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayLine1Underline.ForeColor = System.Drawing.Color.Cyan
        Me.DisplayLine1Underline.Location = New System.Drawing.Point(179, 66)
        Me.DisplayLine1Underline.Name = "DisplayLine1Underline"
        Me.DisplayLine1Underline.Size = New System.Drawing.Size(0, 17)
        Me.DisplayLine1Underline.TabIndex = 18
        '
        'Button_Timers
        '
        Me.Button_Timers.BackColor = System.Drawing.Color.Transparent
        Me.Button_Timers.Location = New System.Drawing.Point(268, 138)
        Me.Button_Timers.Name = "Button_Timers"
        Me.Button_Timers.Size = New System.Drawing.Size(52, 36)
        Me.Button_Timers.TabIndex = 13
        Me.Button_Timers.TabStop = False
        '
        'Button_Close
        '
        Me.Button_Close.BackColor = System.Drawing.Color.Transparent
        Me.Button_Close.Location = New System.Drawing.Point(145, 143)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(47, 36)
        Me.Button_Close.TabIndex = 11
        Me.Button_Close.TabStop = False
        '
        'Button_Open
        '
        Me.Button_Open.BackColor = System.Drawing.Color.Transparent
        Me.Button_Open.Location = New System.Drawing.Point(197, 143)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(41, 36)
        Me.Button_Open.TabIndex = 12
        Me.Button_Open.TabStop = False
        '
        'Button_7
        '
        Me.Button_7.BackColor = System.Drawing.Color.Transparent
        Me.Button_7.Location = New System.Drawing.Point(171, 372)
        Me.Button_7.Name = "Button_7"
        Me.Button_7.Size = New System.Drawing.Size(43, 43)
        Me.Button_7.TabIndex = 6
        Me.Button_7.TabStop = False
        '
        'Button_8
        '
        Me.Button_8.BackColor = System.Drawing.Color.Transparent
        Me.Button_8.Location = New System.Drawing.Point(219, 372)
        Me.Button_8.Name = "Button_8"
        Me.Button_8.Size = New System.Drawing.Size(64, 43)
        Me.Button_8.TabIndex = 7
        Me.Button_8.TabStop = False
        '
        'Button_4
        '
        Me.Button_4.BackColor = System.Drawing.Color.Transparent
        Me.Button_4.Location = New System.Drawing.Point(170, 305)
        Me.Button_4.Name = "Button_4"
        Me.Button_4.Size = New System.Drawing.Size(43, 61)
        Me.Button_4.TabIndex = 3
        Me.Button_4.TabStop = False
        '
        'Button_5
        '
        Me.Button_5.BackColor = System.Drawing.Color.Transparent
        Me.Button_5.Location = New System.Drawing.Point(219, 305)
        Me.Button_5.Name = "Button_5"
        Me.Button_5.Size = New System.Drawing.Size(64, 61)
        Me.Button_5.TabIndex = 4
        Me.Button_5.TabStop = False
        '
        'Button_1
        '
        Me.Button_1.BackColor = System.Drawing.Color.Transparent
        Me.Button_1.Location = New System.Drawing.Point(172, 255)
        Me.Button_1.Name = "Button_1"
        Me.Button_1.Size = New System.Drawing.Size(43, 44)
        Me.Button_1.TabIndex = 0
        Me.Button_1.TabStop = False
        '
        'Button_2
        '
        Me.Button_2.BackColor = System.Drawing.Color.Transparent
        Me.Button_2.Location = New System.Drawing.Point(219, 255)
        Me.Button_2.Name = "Button_2"
        Me.Button_2.Size = New System.Drawing.Size(64, 44)
        Me.Button_2.TabIndex = 1
        Me.Button_2.TabStop = False
        '
        'Button_9
        '
        Me.Button_9.BackColor = System.Drawing.Color.Transparent
        Me.Button_9.Location = New System.Drawing.Point(285, 372)
        Me.Button_9.Name = "Button_9"
        Me.Button_9.Size = New System.Drawing.Size(50, 43)
        Me.Button_9.TabIndex = 8
        Me.Button_9.TabStop = False
        '
        'Button_0
        '
        Me.Button_0.BackColor = System.Drawing.Color.Transparent
        Me.Button_0.Location = New System.Drawing.Point(219, 421)
        Me.Button_0.Name = "Button_0"
        Me.Button_0.Size = New System.Drawing.Size(64, 44)
        Me.Button_0.TabIndex = 9
        Me.Button_0.TabStop = False
        '
        'Button_6
        '
        Me.Button_6.BackColor = System.Drawing.Color.Transparent
        Me.Button_6.Location = New System.Drawing.Point(285, 305)
        Me.Button_6.Name = "Button_6"
        Me.Button_6.Size = New System.Drawing.Size(46, 61)
        Me.Button_6.TabIndex = 5
        Me.Button_6.TabStop = False
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Button_Cancel.Location = New System.Drawing.Point(289, 421)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(46, 44)
        Me.Button_Cancel.TabIndex = 10
        Me.Button_Cancel.TabStop = False
        '
        'Button_3
        '
        Me.Button_3.BackColor = System.Drawing.Color.Transparent
        Me.Button_3.Location = New System.Drawing.Point(285, 255)
        Me.Button_3.Name = "Button_3"
        Me.Button_3.Size = New System.Drawing.Size(50, 44)
        Me.Button_3.TabIndex = 2
        Me.Button_3.TabStop = False
        '
        'Button_Install
        '
        Me.Button_Install.BackColor = System.Drawing.Color.Transparent
        Me.Button_Install.Location = New System.Drawing.Point(376, 143)
        Me.Button_Install.Name = "Button_Install"
        Me.Button_Install.Size = New System.Drawing.Size(52, 36)
        Me.Button_Install.TabIndex = 15
        Me.Button_Install.TabStop = False
        '
        'Button_History
        '
        Me.Button_History.BackColor = System.Drawing.Color.Transparent
        Me.Button_History.Location = New System.Drawing.Point(304, 143)
        Me.Button_History.Name = "Button_History"
        Me.Button_History.Size = New System.Drawing.Size(52, 36)
        Me.Button_History.TabIndex = 14
        Me.Button_History.TabStop = False
        '
        'Simulator
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(977, 548)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.powerGroup)
        Me.Controls.Add(Me.valvesGroup)
        Me.Controls.Add(Me.inputsGroup)
        Me.Controls.Add(Me.Keypad)
        Me.Controls.Add(Me.MainMenu)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "Simulator"
        Me.Text = "EvriBex ALiEn 2 Simulator"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.inputsGroup.ResumeLayout(False)
        Me.inputsGroup.PerformLayout()
        CType(Me.sasquatchVelocityCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sasquatchVelocityValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tubingPressureValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sasquatchVelocitySlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tubingPressureSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batteryVoltageValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.solarVoltageSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.diffPressureValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.diffPressureSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.casingPressureValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.casingPressureSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linePressureValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.solarVoltageValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linePressureSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.batteryVoltageSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.valvesGroup.ResumeLayout(False)
        Me.valvesGroup.PerformLayout()
        Me.powerGroup.ResumeLayout(False)
        Me.powerGroup.PerformLayout()
        Me.Keypad.ResumeLayout(False)
        Me.Keypad.PerformLayout()
        CType(Me.Button_Delete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Shortcut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Select, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Timers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Cancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_Install, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_History, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
