Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.LabelSecondTitle = New System.Windows.Forms.Label()
        Me.LabelOSDetectedNone = New System.Windows.Forms.Label()
        Me.LabelRamInstalledNone = New System.Windows.Forms.Label()
        Me.ButtonMain = New System.Windows.Forms.Button()
        Me.LabelServicesNone = New System.Windows.Forms.Label()
        Me.LabelRegistrySettingsNone = New System.Windows.Forms.Label()
        Me.LabelOSDetected = New System.Windows.Forms.Label()
        Me.LabelRamInstalled = New System.Windows.Forms.Label()
        Me.LabelRegisrtySettings = New System.Windows.Forms.Label()
        Me.LabelServices = New System.Windows.Forms.Label()
        Me.LabelFinalRestart = New System.Windows.Forms.Label()
        Me.LabelFinalRestartNone = New System.Windows.Forms.Label()
        Me.LabelSite = New System.Windows.Forms.Label()
        Me.PictureBoxSettings = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMainIcon = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox()
        Me.PanelUpMove = New System.Windows.Forms.Panel()
        Me.LabelTitel = New System.Windows.Forms.Label()
        Me.PictureBoxHide = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSeparateWhite = New System.Windows.Forms.PictureBox()
        Me.ButtonTest = New System.Windows.Forms.Button()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelRam = New System.Windows.Forms.Label()
        Me.LabelCPU1 = New System.Windows.Forms.Label()
        Me.LabelCPUTemp = New System.Windows.Forms.Label()
        Me.LabelCPU2 = New System.Windows.Forms.Label()
        Me.Usage = New System.Windows.Forms.Timer(Me.components)
        Me.CPU1Counter = New System.Diagnostics.PerformanceCounter()
        Me.CPU2Counter = New System.Diagnostics.PerformanceCounter()
        Me.RAMCounter = New System.Diagnostics.PerformanceCounter()
        Me.LabelOSArchitectureNone = New System.Windows.Forms.Label()
        Me.LabelCPU2Perc = New System.Windows.Forms.Label()
        Me.LabelRamPerc = New System.Windows.Forms.Label()
        Me.LabelCPU1Perc = New System.Windows.Forms.Label()
        Me.LabelCPUTempPerc = New System.Windows.Forms.Label()
        Me.LabelOSArchitecture = New System.Windows.Forms.Label()
        Me.LowUsage = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStripTrayIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.LabelProcessesInMemoryNone = New System.Windows.Forms.Label()
        Me.LabelProcessesInMemory = New System.Windows.Forms.Label()
        Me.PanelAd = New System.Windows.Forms.Panel()
        Me.PanelMainScreen = New System.Windows.Forms.Panel()
        Me.VerProgressBarRam = New FixMe__1._0._0._0.MyVerticalProgessBar()
        Me.VerProgressBarCPUTemp = New FixMe__1._0._0._0.MyVerticalProgessBar()
        Me.VerProgressBarCPU2 = New FixMe__1._0._0._0.MyVerticalProgessBar()
        Me.VerProgressBarCPU1 = New FixMe__1._0._0._0.MyVerticalProgessBar()
        CType(Me.PictureBoxSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMainIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUpMove.SuspendLayout()
        CType(Me.PictureBoxHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSeparateWhite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPU1Counter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPU2Counter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAMCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripTrayIcon.SuspendLayout()
        Me.PanelMainScreen.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelSecondTitle
        '
        Me.LabelSecondTitle.AutoSize = True
        Me.LabelSecondTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelSecondTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSecondTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelSecondTitle.Location = New System.Drawing.Point(335, 35)
        Me.LabelSecondTitle.Name = "LabelSecondTitle"
        Me.LabelSecondTitle.Size = New System.Drawing.Size(62, 19)
        Me.LabelSecondTitle.TabIndex = 2
        Me.LabelSecondTitle.Text = "FixMe!"
        '
        'LabelOSDetectedNone
        '
        Me.LabelOSDetectedNone.AutoSize = True
        Me.LabelOSDetectedNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelOSDetectedNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOSDetectedNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelOSDetectedNone.Location = New System.Drawing.Point(230, 80)
        Me.LabelOSDetectedNone.Name = "LabelOSDetectedNone"
        Me.LabelOSDetectedNone.Size = New System.Drawing.Size(98, 16)
        Me.LabelOSDetectedNone.TabIndex = 3
        Me.LabelOSDetectedNone.Text = "OS Detected: "
        '
        'LabelRamInstalledNone
        '
        Me.LabelRamInstalledNone.AutoSize = True
        Me.LabelRamInstalledNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelRamInstalledNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRamInstalledNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRamInstalledNone.Location = New System.Drawing.Point(230, 110)
        Me.LabelRamInstalledNone.Name = "LabelRamInstalledNone"
        Me.LabelRamInstalledNone.Size = New System.Drawing.Size(107, 16)
        Me.LabelRamInstalledNone.TabIndex = 4
        Me.LabelRamInstalledNone.Text = "RAM Installed: "
        '
        'ButtonMain
        '
        Me.ButtonMain.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonMain.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ButtonMain.Location = New System.Drawing.Point(403, 353)
        Me.ButtonMain.Name = "ButtonMain"
        Me.ButtonMain.Size = New System.Drawing.Size(105, 45)
        Me.ButtonMain.TabIndex = 5
        Me.ButtonMain.Text = "Scan"
        Me.ButtonMain.UseVisualStyleBackColor = False
        '
        'LabelServicesNone
        '
        Me.LabelServicesNone.AutoSize = True
        Me.LabelServicesNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelServicesNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelServicesNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelServicesNone.Location = New System.Drawing.Point(230, 258)
        Me.LabelServicesNone.Name = "LabelServicesNone"
        Me.LabelServicesNone.Size = New System.Drawing.Size(59, 14)
        Me.LabelServicesNone.TabIndex = 7
        Me.LabelServicesNone.Text = "Services: "
        '
        'LabelRegistrySettingsNone
        '
        Me.LabelRegistrySettingsNone.AutoSize = True
        Me.LabelRegistrySettingsNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelRegistrySettingsNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegistrySettingsNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRegistrySettingsNone.Location = New System.Drawing.Point(230, 228)
        Me.LabelRegistrySettingsNone.Name = "LabelRegistrySettingsNone"
        Me.LabelRegistrySettingsNone.Size = New System.Drawing.Size(107, 14)
        Me.LabelRegistrySettingsNone.TabIndex = 6
        Me.LabelRegistrySettingsNone.Text = "Registry Settings: "
        '
        'LabelOSDetected
        '
        Me.LabelOSDetected.BackColor = System.Drawing.Color.Transparent
        Me.LabelOSDetected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelOSDetected.Location = New System.Drawing.Point(400, 76)
        Me.LabelOSDetected.Name = "LabelOSDetected"
        Me.LabelOSDetected.Size = New System.Drawing.Size(110, 35)
        Me.LabelOSDetected.TabIndex = 8
        Me.LabelOSDetected.Text = "Microsoft Windows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bla Bla Bla"
        '
        'LabelRamInstalled
        '
        Me.LabelRamInstalled.AutoSize = True
        Me.LabelRamInstalled.BackColor = System.Drawing.Color.Transparent
        Me.LabelRamInstalled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelRamInstalled.Location = New System.Drawing.Point(400, 112)
        Me.LabelRamInstalled.Name = "LabelRamInstalled"
        Me.LabelRamInstalled.Size = New System.Drawing.Size(38, 13)
        Me.LabelRamInstalled.TabIndex = 9
        Me.LabelRamInstalled.Text = "Label7"
        '
        'LabelRegisrtySettings
        '
        Me.LabelRegisrtySettings.AutoSize = True
        Me.LabelRegisrtySettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.LabelRegisrtySettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRegisrtySettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegisrtySettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelRegisrtySettings.Location = New System.Drawing.Point(400, 229)
        Me.LabelRegisrtySettings.Name = "LabelRegisrtySettings"
        Me.LabelRegisrtySettings.Size = New System.Drawing.Size(0, 13)
        Me.LabelRegisrtySettings.TabIndex = 10
        '
        'LabelServices
        '
        Me.LabelServices.AutoSize = True
        Me.LabelServices.BackColor = System.Drawing.Color.Transparent
        Me.LabelServices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelServices.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelServices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelServices.Location = New System.Drawing.Point(400, 259)
        Me.LabelServices.Name = "LabelServices"
        Me.LabelServices.Size = New System.Drawing.Size(0, 13)
        Me.LabelServices.TabIndex = 11
        '
        'LabelFinalRestart
        '
        Me.LabelFinalRestart.AutoSize = True
        Me.LabelFinalRestart.BackColor = System.Drawing.Color.Transparent
        Me.LabelFinalRestart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelFinalRestart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelFinalRestart.Location = New System.Drawing.Point(400, 290)
        Me.LabelFinalRestart.Name = "LabelFinalRestart"
        Me.LabelFinalRestart.Size = New System.Drawing.Size(103, 13)
        Me.LabelFinalRestart.TabIndex = 13
        Me.LabelFinalRestart.Text = "NO (click to change)"
        '
        'LabelFinalRestartNone
        '
        Me.LabelFinalRestartNone.AutoSize = True
        Me.LabelFinalRestartNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelFinalRestartNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFinalRestartNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelFinalRestartNone.Location = New System.Drawing.Point(230, 289)
        Me.LabelFinalRestartNone.Name = "LabelFinalRestartNone"
        Me.LabelFinalRestartNone.Size = New System.Drawing.Size(81, 14)
        Me.LabelFinalRestartNone.TabIndex = 12
        Me.LabelFinalRestartNone.Text = "Final Restart: "
        '
        'LabelSite
        '
        Me.LabelSite.AutoSize = True
        Me.LabelSite.BackColor = System.Drawing.Color.Transparent
        Me.LabelSite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSite.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelSite.Location = New System.Drawing.Point(230, 385)
        Me.LabelSite.Name = "LabelSite"
        Me.LabelSite.Size = New System.Drawing.Size(69, 13)
        Me.LabelSite.TabIndex = 14
        Me.LabelSite.Text = "Visit our site!"
        '
        'PictureBoxSettings
        '
        Me.PictureBoxSettings.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSettings.Image = CType(resources.GetObject("PictureBoxSettings.Image"), System.Drawing.Image)
        Me.PictureBoxSettings.Location = New System.Drawing.Point(480, 25)
        Me.PictureBoxSettings.Name = "PictureBoxSettings"
        Me.PictureBoxSettings.Size = New System.Drawing.Size(40, 40)
        Me.PictureBoxSettings.TabIndex = 1
        Me.PictureBoxSettings.TabStop = False
        '
        'PictureBoxMainIcon
        '
        Me.PictureBoxMainIcon.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxMainIcon.Image = CType(resources.GetObject("PictureBoxMainIcon.Image"), System.Drawing.Image)
        Me.PictureBoxMainIcon.Location = New System.Drawing.Point(30, 35)
        Me.PictureBoxMainIcon.Name = "PictureBoxMainIcon"
        Me.PictureBoxMainIcon.Size = New System.Drawing.Size(125, 125)
        Me.PictureBoxMainIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMainIcon.TabIndex = 0
        Me.PictureBoxMainIcon.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(10, 235)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxClose.Image = CType(resources.GetObject("PictureBoxClose.Image"), System.Drawing.Image)
        Me.PictureBoxClose.Location = New System.Drawing.Point(495, 5)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxClose.TabIndex = 16
        Me.PictureBoxClose.TabStop = False
        '
        'PanelUpMove
        '
        Me.PanelUpMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PanelUpMove.BackgroundImage = CType(resources.GetObject("PanelUpMove.BackgroundImage"), System.Drawing.Image)
        Me.PanelUpMove.Controls.Add(Me.LabelTitel)
        Me.PanelUpMove.Controls.Add(Me.PictureBoxHide)
        Me.PanelUpMove.Controls.Add(Me.PictureBoxClose)
        Me.PanelUpMove.Location = New System.Drawing.Point(0, 0)
        Me.PanelUpMove.Name = "PanelUpMove"
        Me.PanelUpMove.Size = New System.Drawing.Size(520, 26)
        Me.PanelUpMove.TabIndex = 17
        '
        'LabelTitel
        '
        Me.LabelTitel.AutoSize = True
        Me.LabelTitel.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelTitel.Location = New System.Drawing.Point(6, 2)
        Me.LabelTitel.Name = "LabelTitel"
        Me.LabelTitel.Size = New System.Drawing.Size(62, 19)
        Me.LabelTitel.TabIndex = 19
        Me.LabelTitel.Text = "FixMe!"
        '
        'PictureBoxHide
        '
        Me.PictureBoxHide.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxHide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxHide.Image = CType(resources.GetObject("PictureBoxHide.Image"), System.Drawing.Image)
        Me.PictureBoxHide.Location = New System.Drawing.Point(473, 5)
        Me.PictureBoxHide.Name = "PictureBoxHide"
        Me.PictureBoxHide.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxHide.TabIndex = 18
        Me.PictureBoxHide.TabStop = False
        '
        'PictureBoxSeparateWhite
        '
        Me.PictureBoxSeparateWhite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxSeparateWhite.Location = New System.Drawing.Point(205, 35)
        Me.PictureBoxSeparateWhite.Name = "PictureBoxSeparateWhite"
        Me.PictureBoxSeparateWhite.Size = New System.Drawing.Size(5, 363)
        Me.PictureBoxSeparateWhite.TabIndex = 18
        Me.PictureBoxSeparateWhite.TabStop = False
        '
        'ButtonTest
        '
        Me.ButtonTest.BackColor = System.Drawing.Color.White
        Me.ButtonTest.Location = New System.Drawing.Point(437, 32)
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.Size = New System.Drawing.Size(37, 22)
        Me.ButtonTest.TabIndex = 19
        Me.ButtonTest.Text = "Prova Attenzione"
        Me.ButtonTest.UseVisualStyleBackColor = False
        Me.ButtonTest.Visible = False
        '
        'LabelRam
        '
        Me.LabelRam.AutoSize = True
        Me.LabelRam.BackColor = System.Drawing.Color.Transparent
        Me.LabelRam.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRam.Location = New System.Drawing.Point(157, 192)
        Me.LabelRam.Name = "LabelRam"
        Me.LabelRam.Size = New System.Drawing.Size(29, 13)
        Me.LabelRam.TabIndex = 28
        Me.LabelRam.Text = "RAM"
        '
        'LabelCPU1
        '
        Me.LabelCPU1.AutoSize = True
        Me.LabelCPU1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCPU1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCPU1.Location = New System.Drawing.Point(7, 192)
        Me.LabelCPU1.Name = "LabelCPU1"
        Me.LabelCPU1.Size = New System.Drawing.Size(36, 13)
        Me.LabelCPU1.TabIndex = 26
        Me.LabelCPU1.Text = "CPU 1"
        '
        'LabelCPUTemp
        '
        Me.LabelCPUTemp.AutoSize = True
        Me.LabelCPUTemp.BackColor = System.Drawing.Color.Transparent
        Me.LabelCPUTemp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCPUTemp.Location = New System.Drawing.Point(107, 179)
        Me.LabelCPUTemp.Name = "LabelCPUTemp"
        Me.LabelCPUTemp.Size = New System.Drawing.Size(33, 26)
        Me.LabelCPUTemp.TabIndex = 27
        Me.LabelCPUTemp.Text = "CPU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Temp"
        '
        'LabelCPU2
        '
        Me.LabelCPU2.AutoSize = True
        Me.LabelCPU2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCPU2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCPU2.Location = New System.Drawing.Point(57, 192)
        Me.LabelCPU2.Name = "LabelCPU2"
        Me.LabelCPU2.Size = New System.Drawing.Size(36, 13)
        Me.LabelCPU2.TabIndex = 29
        Me.LabelCPU2.Text = "CPU 2"
        '
        'Usage
        '
        Me.Usage.Enabled = True
        Me.Usage.Interval = 500
        '
        'CPU1Counter
        '
        Me.CPU1Counter.CategoryName = "Processor"
        Me.CPU1Counter.CounterName = "% Processor Time"
        Me.CPU1Counter.InstanceName = "0"
        '
        'CPU2Counter
        '
        Me.CPU2Counter.CategoryName = "Processor"
        Me.CPU2Counter.CounterName = "% Processor Time"
        Me.CPU2Counter.InstanceName = "1"
        '
        'RAMCounter
        '
        Me.RAMCounter.CategoryName = "Memory"
        Me.RAMCounter.CounterName = "% Committed Bytes In Use"
        '
        'LabelOSArchitectureNone
        '
        Me.LabelOSArchitectureNone.AutoSize = True
        Me.LabelOSArchitectureNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelOSArchitectureNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOSArchitectureNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelOSArchitectureNone.Location = New System.Drawing.Point(230, 140)
        Me.LabelOSArchitectureNone.Name = "LabelOSArchitectureNone"
        Me.LabelOSArchitectureNone.Size = New System.Drawing.Size(117, 16)
        Me.LabelOSArchitectureNone.TabIndex = 30
        Me.LabelOSArchitectureNone.Text = "OS Architecture:"
        '
        'LabelCPU2Perc
        '
        Me.LabelCPU2Perc.AutoSize = True
        Me.LabelCPU2Perc.BackColor = System.Drawing.Color.Transparent
        Me.LabelCPU2Perc.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCPU2Perc.Location = New System.Drawing.Point(57, 385)
        Me.LabelCPU2Perc.Name = "LabelCPU2Perc"
        Me.LabelCPU2Perc.Size = New System.Drawing.Size(30, 13)
        Me.LabelCPU2Perc.TabIndex = 34
        Me.LabelCPU2Perc.Text = "00%"
        '
        'LabelRamPerc
        '
        Me.LabelRamPerc.AutoSize = True
        Me.LabelRamPerc.BackColor = System.Drawing.Color.Transparent
        Me.LabelRamPerc.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRamPerc.Location = New System.Drawing.Point(157, 385)
        Me.LabelRamPerc.Name = "LabelRamPerc"
        Me.LabelRamPerc.Size = New System.Drawing.Size(30, 13)
        Me.LabelRamPerc.TabIndex = 33
        Me.LabelRamPerc.Text = "00%"
        '
        'LabelCPU1Perc
        '
        Me.LabelCPU1Perc.AutoSize = True
        Me.LabelCPU1Perc.BackColor = System.Drawing.Color.Transparent
        Me.LabelCPU1Perc.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCPU1Perc.Location = New System.Drawing.Point(7, 385)
        Me.LabelCPU1Perc.Name = "LabelCPU1Perc"
        Me.LabelCPU1Perc.Size = New System.Drawing.Size(30, 13)
        Me.LabelCPU1Perc.TabIndex = 31
        Me.LabelCPU1Perc.Text = "00%"
        '
        'LabelCPUTempPerc
        '
        Me.LabelCPUTempPerc.AutoSize = True
        Me.LabelCPUTempPerc.BackColor = System.Drawing.Color.Transparent
        Me.LabelCPUTempPerc.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCPUTempPerc.Location = New System.Drawing.Point(107, 385)
        Me.LabelCPUTempPerc.Name = "LabelCPUTempPerc"
        Me.LabelCPUTempPerc.Size = New System.Drawing.Size(30, 13)
        Me.LabelCPUTempPerc.TabIndex = 32
        Me.LabelCPUTempPerc.Text = "00%"
        '
        'LabelOSArchitecture
        '
        Me.LabelOSArchitecture.AutoSize = True
        Me.LabelOSArchitecture.BackColor = System.Drawing.Color.Transparent
        Me.LabelOSArchitecture.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelOSArchitecture.Location = New System.Drawing.Point(400, 142)
        Me.LabelOSArchitecture.Name = "LabelOSArchitecture"
        Me.LabelOSArchitecture.Size = New System.Drawing.Size(44, 13)
        Me.LabelOSArchitecture.TabIndex = 35
        Me.LabelOSArchitecture.Text = "Label22"
        '
        'LowUsage
        '
        Me.LowUsage.Enabled = True
        Me.LowUsage.Interval = 1000
        '
        'ContextMenuStripTrayIcon
        '
        Me.ContextMenuStripTrayIcon.BackColor = System.Drawing.Color.White
        Me.ContextMenuStripTrayIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.ContextMenuStripTrayIcon.Name = "ContextMenuStrip1"
        Me.ContextMenuStripTrayIcon.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStripTrayIcon.Size = New System.Drawing.Size(112, 48)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'IconTray
        '
        Me.IconTray.ContextMenuStrip = Me.ContextMenuStripTrayIcon
        Me.IconTray.Icon = CType(resources.GetObject("IconTray.Icon"), System.Drawing.Icon)
        Me.IconTray.Text = "FixMe!"
        Me.IconTray.Visible = True
        '
        'LabelProcessesInMemoryNone
        '
        Me.LabelProcessesInMemoryNone.AutoSize = True
        Me.LabelProcessesInMemoryNone.BackColor = System.Drawing.Color.Transparent
        Me.LabelProcessesInMemoryNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProcessesInMemoryNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelProcessesInMemoryNone.Location = New System.Drawing.Point(230, 170)
        Me.LabelProcessesInMemoryNone.Name = "LabelProcessesInMemoryNone"
        Me.LabelProcessesInMemoryNone.Size = New System.Drawing.Size(150, 16)
        Me.LabelProcessesInMemoryNone.TabIndex = 36
        Me.LabelProcessesInMemoryNone.Text = "Processes in memory:"
        '
        'LabelProcessesInMemory
        '
        Me.LabelProcessesInMemory.AutoSize = True
        Me.LabelProcessesInMemory.BackColor = System.Drawing.Color.Transparent
        Me.LabelProcessesInMemory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelProcessesInMemory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProcessesInMemory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelProcessesInMemory.Location = New System.Drawing.Point(400, 172)
        Me.LabelProcessesInMemory.Name = "LabelProcessesInMemory"
        Me.LabelProcessesInMemory.Size = New System.Drawing.Size(44, 13)
        Me.LabelProcessesInMemory.TabIndex = 37
        Me.LabelProcessesInMemory.Text = "Label24"
        '
        'PanelAd
        '
        Me.PanelAd.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PanelAd.Location = New System.Drawing.Point(0, 440)
        Me.PanelAd.Name = "PanelAd"
        Me.PanelAd.Size = New System.Drawing.Size(520, 130)
        Me.PanelAd.TabIndex = 38
        Me.PanelAd.Visible = False
        '
        'PanelMainScreen
        '
        Me.PanelMainScreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PanelMainScreen.Controls.Add(Me.ButtonMain)
        Me.PanelMainScreen.Controls.Add(Me.ButtonTest)
        Me.PanelMainScreen.Controls.Add(Me.LabelProcessesInMemory)
        Me.PanelMainScreen.Controls.Add(Me.LabelSite)
        Me.PanelMainScreen.Controls.Add(Me.LabelOSArchitecture)
        Me.PanelMainScreen.Controls.Add(Me.LabelProcessesInMemoryNone)
        Me.PanelMainScreen.Controls.Add(Me.LabelCPU2Perc)
        Me.PanelMainScreen.Controls.Add(Me.LabelOSDetectedNone)
        Me.PanelMainScreen.Controls.Add(Me.PictureBoxMainIcon)
        Me.PanelMainScreen.Controls.Add(Me.LabelRegisrtySettings)
        Me.PanelMainScreen.Controls.Add(Me.LabelServices)
        Me.PanelMainScreen.Controls.Add(Me.LabelRamPerc)
        Me.PanelMainScreen.Controls.Add(Me.LabelRamInstalledNone)
        Me.PanelMainScreen.Controls.Add(Me.LabelCPU1Perc)
        Me.PanelMainScreen.Controls.Add(Me.LabelRegistrySettingsNone)
        Me.PanelMainScreen.Controls.Add(Me.LabelFinalRestart)
        Me.PanelMainScreen.Controls.Add(Me.LabelRamInstalled)
        Me.PanelMainScreen.Controls.Add(Me.LabelCPUTempPerc)
        Me.PanelMainScreen.Controls.Add(Me.LabelServicesNone)
        Me.PanelMainScreen.Controls.Add(Me.LabelCPU2)
        Me.PanelMainScreen.Controls.Add(Me.LabelOSDetected)
        Me.PanelMainScreen.Controls.Add(Me.LabelFinalRestartNone)
        Me.PanelMainScreen.Controls.Add(Me.LabelRam)
        Me.PanelMainScreen.Controls.Add(Me.LabelSecondTitle)
        Me.PanelMainScreen.Controls.Add(Me.LabelOSArchitectureNone)
        Me.PanelMainScreen.Controls.Add(Me.PictureBoxSettings)
        Me.PanelMainScreen.Controls.Add(Me.LabelCPU1)
        Me.PanelMainScreen.Controls.Add(Me.LabelCPUTemp)
        Me.PanelMainScreen.Location = New System.Drawing.Point(0, 0)
        Me.PanelMainScreen.Name = "PanelMainScreen"
        Me.PanelMainScreen.Size = New System.Drawing.Size(520, 410)
        Me.PanelMainScreen.TabIndex = 39
        '
        'VerProgressBarRam
        '
        Me.VerProgressBarRam.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.VerProgressBarRam.Location = New System.Drawing.Point(160, 208)
        Me.VerProgressBarRam.Name = "VerProgressBarRam"
        Me.VerProgressBarRam.Size = New System.Drawing.Size(25, 174)
        Me.VerProgressBarRam.TabIndex = 25
        '
        'VerProgressBarCPUTemp
        '
        Me.VerProgressBarCPUTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.VerProgressBarCPUTemp.Location = New System.Drawing.Point(110, 208)
        Me.VerProgressBarCPUTemp.Name = "VerProgressBarCPUTemp"
        Me.VerProgressBarCPUTemp.Size = New System.Drawing.Size(25, 174)
        Me.VerProgressBarCPUTemp.TabIndex = 24
        '
        'VerProgressBarCPU2
        '
        Me.VerProgressBarCPU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.VerProgressBarCPU2.Location = New System.Drawing.Point(60, 208)
        Me.VerProgressBarCPU2.Name = "VerProgressBarCPU2"
        Me.VerProgressBarCPU2.Size = New System.Drawing.Size(25, 174)
        Me.VerProgressBarCPU2.TabIndex = 23
        '
        'VerProgressBarCPU1
        '
        Me.VerProgressBarCPU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.VerProgressBarCPU1.Location = New System.Drawing.Point(10, 208)
        Me.VerProgressBarCPU1.Name = "VerProgressBarCPU1"
        Me.VerProgressBarCPU1.Size = New System.Drawing.Size(25, 174)
        Me.VerProgressBarCPU1.TabIndex = 22
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Fuchsia
        Me.ClientSize = New System.Drawing.Size(520, 570)
        Me.Controls.Add(Me.PanelAd)
        Me.Controls.Add(Me.VerProgressBarRam)
        Me.Controls.Add(Me.VerProgressBarCPUTemp)
        Me.Controls.Add(Me.VerProgressBarCPU2)
        Me.Controls.Add(Me.VerProgressBarCPU1)
        Me.Controls.Add(Me.PictureBoxSeparateWhite)
        Me.Controls.Add(Me.PanelUpMove)
        Me.Controls.Add(Me.PanelMainScreen)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FixMe!"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.PictureBoxSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMainIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUpMove.ResumeLayout(False)
        Me.PanelUpMove.PerformLayout()
        CType(Me.PictureBoxHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSeparateWhite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPU1Counter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPU2Counter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAMCounter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripTrayIcon.ResumeLayout(False)
        Me.PanelMainScreen.ResumeLayout(False)
        Me.PanelMainScreen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
