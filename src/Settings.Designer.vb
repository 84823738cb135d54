<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ComboBoxPCSetUp = New System.Windows.Forms.ComboBox
        Me.CheckBoxPrinter = New System.Windows.Forms.CheckBox
        Me.CheckBoxAero = New System.Windows.Forms.CheckBox
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.LabelPCSetupNone = New System.Windows.Forms.Label
        Me.LabelMoreNone = New System.Windows.Forms.Label
        Me.LabelProgramVersionNone = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelUpdatesNone = New System.Windows.Forms.Label
        Me.LabelSupportNone = New System.Windows.Forms.Label
        Me.ButtonUpdates = New System.Windows.Forms.Button
        Me.LabelSupportClick = New System.Windows.Forms.Label
        Me.PictureBoxSupport = New System.Windows.Forms.PictureBox
        Me.PictureBoxUpdate = New System.Windows.Forms.PictureBox
        Me.PictureBoxProgramVersion = New System.Windows.Forms.PictureBox
        Me.PictureBoxMore = New System.Windows.Forms.PictureBox
        Me.PictureBoxPCSetUp = New System.Windows.Forms.PictureBox
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox
        Me.PictureBoxBlue = New System.Windows.Forms.PictureBox
        Me.PanelPictureTheme2 = New System.Windows.Forms.Panel
        Me.PictureBoxYellow = New System.Windows.Forms.PictureBox
        Me.PictureBoxrRed = New System.Windows.Forms.PictureBox
        Me.PictureBoxGreen = New System.Windows.Forms.PictureBox
        Me.PictureBoxOrange = New System.Windows.Forms.PictureBox
        Me.PanelPictureTheme1 = New System.Windows.Forms.Panel
        Me.CheckBoxInstallPortable = New System.Windows.Forms.CheckBox
        Me.LabelThemeNone = New System.Windows.Forms.Label
        Me.LabelInstallPortableNone = New System.Windows.Forms.Label
        Me.LabelLanguageNone = New System.Windows.Forms.Label
        Me.LabelTemperatureNone = New System.Windows.Forms.Label
        Me.LabelLicenceNone = New System.Windows.Forms.Label
        Me.TextBoxLicence = New System.Windows.Forms.TextBox
        Me.LabelFreeOrPay = New System.Windows.Forms.Label
        Me.PanelLanguage1 = New System.Windows.Forms.Panel
        Me.PictureBoxUSA = New System.Windows.Forms.PictureBox
        Me.PanelLanguage2 = New System.Windows.Forms.Panel
        Me.PictureBoxGER = New System.Windows.Forms.PictureBox
        Me.PictureBoxITA = New System.Windows.Forms.PictureBox
        Me.CheckBoxPromptTemperature = New System.Windows.Forms.CheckBox
        Me.ComboBoxTemperature = New System.Windows.Forms.ComboBox
        Me.PictureBoxSeparateWhite = New System.Windows.Forms.PictureBox
        Me.PictureBoxLicence = New System.Windows.Forms.PictureBox
        Me.PictureBoxTemperature = New System.Windows.Forms.PictureBox
        Me.PictureBoxLanguage = New System.Windows.Forms.PictureBox
        Me.PictureBoxInstallPortable = New System.Windows.Forms.PictureBox
        Me.PictureBoxTheme = New System.Windows.Forms.PictureBox
        Me.ButtonActive = New System.Windows.Forms.Button
        CType(Me.PictureBoxSupport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxProgramVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPCSetUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPictureTheme2.SuspendLayout()
        CType(Me.PictureBoxYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxrRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPictureTheme1.SuspendLayout()
        Me.PanelLanguage1.SuspendLayout()
        CType(Me.PictureBoxUSA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLanguage2.SuspendLayout()
        CType(Me.PictureBoxGER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxITA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSeparateWhite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLicence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxInstallPortable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTheme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBoxPCSetUp
        '
        Me.ComboBoxPCSetUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ComboBoxPCSetUp.FormattingEnabled = True
        Me.ComboBoxPCSetUp.Items.AddRange(New Object() {"Top Performance", "Windows Default"})
        Me.ComboBoxPCSetUp.Location = New System.Drawing.Point(79, 60)
        Me.ComboBoxPCSetUp.Name = "ComboBoxPCSetUp"
        Me.ComboBoxPCSetUp.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxPCSetUp.TabIndex = 0
        Me.ComboBoxPCSetUp.Text = "Top Performance"
        '
        'CheckBoxPrinter
        '
        Me.CheckBoxPrinter.AutoSize = True
        Me.CheckBoxPrinter.Checked = True
        Me.CheckBoxPrinter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPrinter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.CheckBoxPrinter.Location = New System.Drawing.Point(79, 125)
        Me.CheckBoxPrinter.Name = "CheckBoxPrinter"
        Me.CheckBoxPrinter.Size = New System.Drawing.Size(121, 17)
        Me.CheckBoxPrinter.TabIndex = 1
        Me.CheckBoxPrinter.Text = "I don't use a printer"
        Me.CheckBoxPrinter.UseVisualStyleBackColor = True
        '
        'CheckBoxAero
        '
        Me.CheckBoxAero.AutoSize = True
        Me.CheckBoxAero.Checked = True
        Me.CheckBoxAero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.CheckBoxAero.Location = New System.Drawing.Point(79, 145)
        Me.CheckBoxAero.Name = "CheckBoxAero"
        Me.CheckBoxAero.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxAero.TabIndex = 2
        Me.CheckBoxAero.Text = "I don't use Aero"
        Me.CheckBoxAero.UseVisualStyleBackColor = True
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelTitle.Location = New System.Drawing.Point(5, 2)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(76, 19)
        Me.LabelTitle.TabIndex = 3
        Me.LabelTitle.Text = "Settings"
        '
        'LabelPCSetupNone
        '
        Me.LabelPCSetupNone.AutoSize = True
        Me.LabelPCSetupNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPCSetupNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelPCSetupNone.Location = New System.Drawing.Point(76, 40)
        Me.LabelPCSetupNone.Name = "LabelPCSetupNone"
        Me.LabelPCSetupNone.Size = New System.Drawing.Size(71, 16)
        Me.LabelPCSetupNone.TabIndex = 4
        Me.LabelPCSetupNone.Text = "PC Setup:"
        '
        'LabelMoreNone
        '
        Me.LabelMoreNone.AutoSize = True
        Me.LabelMoreNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMoreNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelMoreNone.Location = New System.Drawing.Point(76, 106)
        Me.LabelMoreNone.Name = "LabelMoreNone"
        Me.LabelMoreNone.Size = New System.Drawing.Size(50, 16)
        Me.LabelMoreNone.TabIndex = 5
        Me.LabelMoreNone.Text = "More: "
        '
        'LabelProgramVersionNone
        '
        Me.LabelProgramVersionNone.AutoSize = True
        Me.LabelProgramVersionNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProgramVersionNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelProgramVersionNone.Location = New System.Drawing.Point(76, 172)
        Me.LabelProgramVersionNone.Name = "LabelProgramVersionNone"
        Me.LabelProgramVersionNone.Size = New System.Drawing.Size(120, 16)
        Me.LabelProgramVersionNone.TabIndex = 6
        Me.LabelProgramVersionNone.Text = "Program version:"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelVersion.Location = New System.Drawing.Point(76, 197)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(47, 14)
        Me.LabelVersion.TabIndex = 7
        Me.LabelVersion.Text = "1.5.0.0"
        '
        'LabelUpdatesNone
        '
        Me.LabelUpdatesNone.AutoSize = True
        Me.LabelUpdatesNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUpdatesNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelUpdatesNone.Location = New System.Drawing.Point(76, 238)
        Me.LabelUpdatesNone.Name = "LabelUpdatesNone"
        Me.LabelUpdatesNone.Size = New System.Drawing.Size(66, 16)
        Me.LabelUpdatesNone.TabIndex = 13
        Me.LabelUpdatesNone.Text = "Updates:"
        '
        'LabelSupportNone
        '
        Me.LabelSupportNone.AutoSize = True
        Me.LabelSupportNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupportNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelSupportNone.Location = New System.Drawing.Point(76, 304)
        Me.LabelSupportNone.Name = "LabelSupportNone"
        Me.LabelSupportNone.Size = New System.Drawing.Size(69, 16)
        Me.LabelSupportNone.TabIndex = 14
        Me.LabelSupportNone.Text = "Support: "
        '
        'ButtonUpdates
        '
        Me.ButtonUpdates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ButtonUpdates.Location = New System.Drawing.Point(78, 260)
        Me.ButtonUpdates.Name = "ButtonUpdates"
        Me.ButtonUpdates.Size = New System.Drawing.Size(75, 23)
        Me.ButtonUpdates.TabIndex = 15
        Me.ButtonUpdates.Text = "Check"
        Me.ButtonUpdates.UseVisualStyleBackColor = True
        '
        'LabelSupportClick
        '
        Me.LabelSupportClick.AutoSize = True
        Me.LabelSupportClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSupportClick.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupportClick.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelSupportClick.Location = New System.Drawing.Point(76, 330)
        Me.LabelSupportClick.Name = "LabelSupportClick"
        Me.LabelSupportClick.Size = New System.Drawing.Size(132, 14)
        Me.LabelSupportClick.TabIndex = 16
        Me.LabelSupportClick.Text = "Visit our support page!"
        '
        'PictureBoxSupport
        '
        Me.PictureBoxSupport.Image = CType(resources.GetObject("PictureBoxSupport.Image"), System.Drawing.Image)
        Me.PictureBoxSupport.Location = New System.Drawing.Point(10, 304)
        Me.PictureBoxSupport.Name = "PictureBoxSupport"
        Me.PictureBoxSupport.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxSupport.TabIndex = 12
        Me.PictureBoxSupport.TabStop = False
        '
        'PictureBoxUpdate
        '
        Me.PictureBoxUpdate.Image = CType(resources.GetObject("PictureBoxUpdate.Image"), System.Drawing.Image)
        Me.PictureBoxUpdate.Location = New System.Drawing.Point(10, 238)
        Me.PictureBoxUpdate.Name = "PictureBoxUpdate"
        Me.PictureBoxUpdate.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxUpdate.TabIndex = 11
        Me.PictureBoxUpdate.TabStop = False
        '
        'PictureBoxProgramVersion
        '
        Me.PictureBoxProgramVersion.Image = CType(resources.GetObject("PictureBoxProgramVersion.Image"), System.Drawing.Image)
        Me.PictureBoxProgramVersion.Location = New System.Drawing.Point(10, 172)
        Me.PictureBoxProgramVersion.Name = "PictureBoxProgramVersion"
        Me.PictureBoxProgramVersion.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxProgramVersion.TabIndex = 10
        Me.PictureBoxProgramVersion.TabStop = False
        '
        'PictureBoxMore
        '
        Me.PictureBoxMore.Image = CType(resources.GetObject("PictureBoxMore.Image"), System.Drawing.Image)
        Me.PictureBoxMore.Location = New System.Drawing.Point(10, 106)
        Me.PictureBoxMore.Name = "PictureBoxMore"
        Me.PictureBoxMore.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxMore.TabIndex = 9
        Me.PictureBoxMore.TabStop = False
        '
        'PictureBoxPCSetUp
        '
        Me.PictureBoxPCSetUp.Image = CType(resources.GetObject("PictureBoxPCSetUp.Image"), System.Drawing.Image)
        Me.PictureBoxPCSetUp.Location = New System.Drawing.Point(10, 40)
        Me.PictureBoxPCSetUp.Name = "PictureBoxPCSetUp"
        Me.PictureBoxPCSetUp.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxPCSetUp.TabIndex = 8
        Me.PictureBoxPCSetUp.TabStop = False
        '
        'PanelMain
        '
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.Controls.Add(Me.PictureBoxClose)
        Me.PanelMain.Controls.Add(Me.LabelTitle)
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(545, 26)
        Me.PanelMain.TabIndex = 18
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxClose.Image = CType(resources.GetObject("PictureBoxClose.Image"), System.Drawing.Image)
        Me.PictureBoxClose.Location = New System.Drawing.Point(515, 5)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxClose.TabIndex = 16
        Me.PictureBoxClose.TabStop = False
        '
        'PictureBoxBlue
        '
        Me.PictureBoxBlue.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PictureBoxBlue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxBlue.Location = New System.Drawing.Point(5, 5)
        Me.PictureBoxBlue.Name = "PictureBoxBlue"
        Me.PictureBoxBlue.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxBlue.TabIndex = 19
        Me.PictureBoxBlue.TabStop = False
        '
        'PanelPictureTheme2
        '
        Me.PanelPictureTheme2.BackColor = System.Drawing.Color.White
        Me.PanelPictureTheme2.Controls.Add(Me.PictureBoxYellow)
        Me.PanelPictureTheme2.Controls.Add(Me.PictureBoxrRed)
        Me.PanelPictureTheme2.Controls.Add(Me.PictureBoxGreen)
        Me.PanelPictureTheme2.Controls.Add(Me.PictureBoxOrange)
        Me.PanelPictureTheme2.Location = New System.Drawing.Point(347, 60)
        Me.PanelPictureTheme2.Name = "PanelPictureTheme2"
        Me.PanelPictureTheme2.Size = New System.Drawing.Size(130, 35)
        Me.PanelPictureTheme2.TabIndex = 20
        Me.PanelPictureTheme2.Visible = False
        '
        'PictureBoxYellow
        '
        Me.PictureBoxYellow.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.PictureBoxYellow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxYellow.Location = New System.Drawing.Point(98, 5)
        Me.PictureBoxYellow.Name = "PictureBoxYellow"
        Me.PictureBoxYellow.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxYellow.TabIndex = 21
        Me.PictureBoxYellow.TabStop = False
        '
        'PictureBoxrRed
        '
        Me.PictureBoxrRed.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer))
        Me.PictureBoxrRed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxrRed.Location = New System.Drawing.Point(67, 5)
        Me.PictureBoxrRed.Name = "PictureBoxrRed"
        Me.PictureBoxrRed.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxrRed.TabIndex = 22
        Me.PictureBoxrRed.TabStop = False
        '
        'PictureBoxGreen
        '
        Me.PictureBoxGreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.PictureBoxGreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxGreen.Location = New System.Drawing.Point(36, 5)
        Me.PictureBoxGreen.Name = "PictureBoxGreen"
        Me.PictureBoxGreen.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxGreen.TabIndex = 21
        Me.PictureBoxGreen.TabStop = False
        '
        'PictureBoxOrange
        '
        Me.PictureBoxOrange.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.PictureBoxOrange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxOrange.Location = New System.Drawing.Point(5, 5)
        Me.PictureBoxOrange.Name = "PictureBoxOrange"
        Me.PictureBoxOrange.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxOrange.TabIndex = 20
        Me.PictureBoxOrange.TabStop = False
        '
        'PanelPictureTheme1
        '
        Me.PanelPictureTheme1.BackColor = System.Drawing.Color.White
        Me.PanelPictureTheme1.Controls.Add(Me.PictureBoxBlue)
        Me.PanelPictureTheme1.Location = New System.Drawing.Point(312, 60)
        Me.PanelPictureTheme1.Name = "PanelPictureTheme1"
        Me.PanelPictureTheme1.Size = New System.Drawing.Size(35, 35)
        Me.PanelPictureTheme1.TabIndex = 21
        '
        'CheckBoxInstallPortable
        '
        Me.CheckBoxInstallPortable.AutoSize = True
        Me.CheckBoxInstallPortable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.CheckBoxInstallPortable.Location = New System.Drawing.Point(312, 125)
        Me.CheckBoxInstallPortable.Name = "CheckBoxInstallPortable"
        Me.CheckBoxInstallPortable.Size = New System.Drawing.Size(186, 30)
        Me.CheckBoxInstallPortable.TabIndex = 22
        Me.CheckBoxInstallPortable.Text = "Prompt the ability to change from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed or portable version"
        Me.CheckBoxInstallPortable.UseVisualStyleBackColor = True
        '
        'LabelThemeNone
        '
        Me.LabelThemeNone.AutoSize = True
        Me.LabelThemeNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelThemeNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelThemeNone.Location = New System.Drawing.Point(309, 40)
        Me.LabelThemeNone.Name = "LabelThemeNone"
        Me.LabelThemeNone.Size = New System.Drawing.Size(55, 16)
        Me.LabelThemeNone.TabIndex = 23
        Me.LabelThemeNone.Text = "Theme:"
        '
        'LabelInstallPortableNone
        '
        Me.LabelInstallPortableNone.AutoSize = True
        Me.LabelInstallPortableNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInstallPortableNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelInstallPortableNone.Location = New System.Drawing.Point(309, 106)
        Me.LabelInstallPortableNone.Name = "LabelInstallPortableNone"
        Me.LabelInstallPortableNone.Size = New System.Drawing.Size(187, 16)
        Me.LabelInstallPortableNone.TabIndex = 24
        Me.LabelInstallPortableNone.Text = "Install/Portable at startup:"
        '
        'LabelLanguageNone
        '
        Me.LabelLanguageNone.AutoSize = True
        Me.LabelLanguageNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLanguageNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelLanguageNone.Location = New System.Drawing.Point(309, 172)
        Me.LabelLanguageNone.Name = "LabelLanguageNone"
        Me.LabelLanguageNone.Size = New System.Drawing.Size(76, 16)
        Me.LabelLanguageNone.TabIndex = 25
        Me.LabelLanguageNone.Text = "Language:"
        '
        'LabelTemperatureNone
        '
        Me.LabelTemperatureNone.AutoSize = True
        Me.LabelTemperatureNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTemperatureNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelTemperatureNone.Location = New System.Drawing.Point(309, 238)
        Me.LabelTemperatureNone.Name = "LabelTemperatureNone"
        Me.LabelTemperatureNone.Size = New System.Drawing.Size(117, 16)
        Me.LabelTemperatureNone.TabIndex = 26
        Me.LabelTemperatureNone.Text = "PC Temperature:"
        '
        'LabelLicenceNone
        '
        Me.LabelLicenceNone.AutoSize = True
        Me.LabelLicenceNone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicenceNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelLicenceNone.Location = New System.Drawing.Point(309, 304)
        Me.LabelLicenceNone.Name = "LabelLicenceNone"
        Me.LabelLicenceNone.Size = New System.Drawing.Size(105, 16)
        Me.LabelLicenceNone.TabIndex = 27
        Me.LabelLicenceNone.Text = "FixMe! Licence:"
        '
        'TextBoxLicence
        '
        Me.TextBoxLicence.Location = New System.Drawing.Point(312, 323)
        Me.TextBoxLicence.Name = "TextBoxLicence"
        Me.TextBoxLicence.Size = New System.Drawing.Size(145, 21)
        Me.TextBoxLicence.TabIndex = 28
        Me.TextBoxLicence.Text = "0000-0000-0000-0000-0000"
        '
        'LabelFreeOrPay
        '
        Me.LabelFreeOrPay.AutoSize = True
        Me.LabelFreeOrPay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFreeOrPay.ForeColor = System.Drawing.Color.Black
        Me.LabelFreeOrPay.Location = New System.Drawing.Point(490, 304)
        Me.LabelFreeOrPay.Name = "LabelFreeOrPay"
        Me.LabelFreeOrPay.Size = New System.Drawing.Size(37, 16)
        Me.LabelFreeOrPay.TabIndex = 29
        Me.LabelFreeOrPay.Text = "FREE"
        '
        'PanelLanguage1
        '
        Me.PanelLanguage1.BackColor = System.Drawing.Color.White
        Me.PanelLanguage1.Controls.Add(Me.PictureBoxUSA)
        Me.PanelLanguage1.Location = New System.Drawing.Point(312, 192)
        Me.PanelLanguage1.Name = "PanelLanguage1"
        Me.PanelLanguage1.Size = New System.Drawing.Size(50, 35)
        Me.PanelLanguage1.TabIndex = 31
        '
        'PictureBoxUSA
        '
        Me.PictureBoxUSA.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PictureBoxUSA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxUSA.Enabled = False
        Me.PictureBoxUSA.Image = CType(resources.GetObject("PictureBoxUSA.Image"), System.Drawing.Image)
        Me.PictureBoxUSA.Location = New System.Drawing.Point(5, 5)
        Me.PictureBoxUSA.Name = "PictureBoxUSA"
        Me.PictureBoxUSA.Size = New System.Drawing.Size(40, 25)
        Me.PictureBoxUSA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxUSA.TabIndex = 19
        Me.PictureBoxUSA.TabStop = False
        '
        'PanelLanguage2
        '
        Me.PanelLanguage2.BackColor = System.Drawing.Color.White
        Me.PanelLanguage2.Controls.Add(Me.PictureBoxGER)
        Me.PanelLanguage2.Controls.Add(Me.PictureBoxITA)
        Me.PanelLanguage2.Location = New System.Drawing.Point(362, 192)
        Me.PanelLanguage2.Name = "PanelLanguage2"
        Me.PanelLanguage2.Size = New System.Drawing.Size(98, 35)
        Me.PanelLanguage2.TabIndex = 30
        Me.PanelLanguage2.Visible = False
        '
        'PictureBoxGER
        '
        Me.PictureBoxGER.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PictureBoxGER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxGER.Image = CType(resources.GetObject("PictureBoxGER.Image"), System.Drawing.Image)
        Me.PictureBoxGER.Location = New System.Drawing.Point(52, 5)
        Me.PictureBoxGER.Name = "PictureBoxGER"
        Me.PictureBoxGER.Size = New System.Drawing.Size(40, 25)
        Me.PictureBoxGER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxGER.TabIndex = 21
        Me.PictureBoxGER.TabStop = False
        '
        'PictureBoxITA
        '
        Me.PictureBoxITA.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.PictureBoxITA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxITA.Image = CType(resources.GetObject("PictureBoxITA.Image"), System.Drawing.Image)
        Me.PictureBoxITA.Location = New System.Drawing.Point(6, 5)
        Me.PictureBoxITA.Name = "PictureBoxITA"
        Me.PictureBoxITA.Size = New System.Drawing.Size(40, 25)
        Me.PictureBoxITA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxITA.TabIndex = 20
        Me.PictureBoxITA.TabStop = False
        '
        'CheckBoxPromptTemperature
        '
        Me.CheckBoxPromptTemperature.AutoSize = True
        Me.CheckBoxPromptTemperature.Checked = True
        Me.CheckBoxPromptTemperature.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPromptTemperature.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.CheckBoxPromptTemperature.Location = New System.Drawing.Point(312, 260)
        Me.CheckBoxPromptTemperature.Name = "CheckBoxPromptTemperature"
        Me.CheckBoxPromptTemperature.Size = New System.Drawing.Size(130, 30)
        Me.CheckBoxPromptTemperature.TabIndex = 32
        Me.CheckBoxPromptTemperature.Text = "Prompt alarm when it " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is more than:"
        Me.CheckBoxPromptTemperature.UseVisualStyleBackColor = True
        '
        'ComboBoxTemperature
        '
        Me.ComboBoxTemperature.FormattingEnabled = True
        Me.ComboBoxTemperature.Items.AddRange(New Object() {"55°", "60°", "65°", "70°", "75°", "80°", "85°"})
        Me.ComboBoxTemperature.Location = New System.Drawing.Point(472, 265)
        Me.ComboBoxTemperature.Name = "ComboBoxTemperature"
        Me.ComboBoxTemperature.Size = New System.Drawing.Size(55, 21)
        Me.ComboBoxTemperature.TabIndex = 33
        Me.ComboBoxTemperature.Text = "65°"
        '
        'PictureBoxSeparateWhite
        '
        Me.PictureBoxSeparateWhite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxSeparateWhite.Location = New System.Drawing.Point(225, 40)
        Me.PictureBoxSeparateWhite.Name = "PictureBoxSeparateWhite"
        Me.PictureBoxSeparateWhite.Size = New System.Drawing.Size(5, 324)
        Me.PictureBoxSeparateWhite.TabIndex = 34
        Me.PictureBoxSeparateWhite.TabStop = False
        '
        'PictureBoxLicence
        '
        Me.PictureBoxLicence.Image = CType(resources.GetObject("PictureBoxLicence.Image"), System.Drawing.Image)
        Me.PictureBoxLicence.Location = New System.Drawing.Point(243, 304)
        Me.PictureBoxLicence.Name = "PictureBoxLicence"
        Me.PictureBoxLicence.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxLicence.TabIndex = 39
        Me.PictureBoxLicence.TabStop = False
        '
        'PictureBoxTemperature
        '
        Me.PictureBoxTemperature.Image = CType(resources.GetObject("PictureBoxTemperature.Image"), System.Drawing.Image)
        Me.PictureBoxTemperature.Location = New System.Drawing.Point(243, 238)
        Me.PictureBoxTemperature.Name = "PictureBoxTemperature"
        Me.PictureBoxTemperature.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxTemperature.TabIndex = 38
        Me.PictureBoxTemperature.TabStop = False
        '
        'PictureBoxLanguage
        '
        Me.PictureBoxLanguage.Image = CType(resources.GetObject("PictureBoxLanguage.Image"), System.Drawing.Image)
        Me.PictureBoxLanguage.Location = New System.Drawing.Point(243, 172)
        Me.PictureBoxLanguage.Name = "PictureBoxLanguage"
        Me.PictureBoxLanguage.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxLanguage.TabIndex = 37
        Me.PictureBoxLanguage.TabStop = False
        '
        'PictureBoxInstallPortable
        '
        Me.PictureBoxInstallPortable.Image = CType(resources.GetObject("PictureBoxInstallPortable.Image"), System.Drawing.Image)
        Me.PictureBoxInstallPortable.Location = New System.Drawing.Point(243, 106)
        Me.PictureBoxInstallPortable.Name = "PictureBoxInstallPortable"
        Me.PictureBoxInstallPortable.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxInstallPortable.TabIndex = 36
        Me.PictureBoxInstallPortable.TabStop = False
        '
        'PictureBoxTheme
        '
        Me.PictureBoxTheme.Image = CType(resources.GetObject("PictureBoxTheme.Image"), System.Drawing.Image)
        Me.PictureBoxTheme.Location = New System.Drawing.Point(243, 40)
        Me.PictureBoxTheme.Name = "PictureBoxTheme"
        Me.PictureBoxTheme.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxTheme.TabIndex = 35
        Me.PictureBoxTheme.TabStop = False
        '
        'ButtonActive
        '
        Me.ButtonActive.Enabled = False
        Me.ButtonActive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ButtonActive.Location = New System.Drawing.Point(472, 321)
        Me.ButtonActive.Name = "ButtonActive"
        Me.ButtonActive.Size = New System.Drawing.Size(55, 23)
        Me.ButtonActive.TabIndex = 40
        Me.ButtonActive.Text = "Active"
        Me.ButtonActive.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(545, 370)
        Me.Controls.Add(Me.ButtonActive)
        Me.Controls.Add(Me.PictureBoxLicence)
        Me.Controls.Add(Me.PictureBoxTemperature)
        Me.Controls.Add(Me.PictureBoxLanguage)
        Me.Controls.Add(Me.PictureBoxInstallPortable)
        Me.Controls.Add(Me.PictureBoxTheme)
        Me.Controls.Add(Me.PictureBoxSeparateWhite)
        Me.Controls.Add(Me.ComboBoxTemperature)
        Me.Controls.Add(Me.CheckBoxPromptTemperature)
        Me.Controls.Add(Me.PanelLanguage1)
        Me.Controls.Add(Me.PanelLanguage2)
        Me.Controls.Add(Me.LabelFreeOrPay)
        Me.Controls.Add(Me.TextBoxLicence)
        Me.Controls.Add(Me.LabelLicenceNone)
        Me.Controls.Add(Me.LabelTemperatureNone)
        Me.Controls.Add(Me.LabelLanguageNone)
        Me.Controls.Add(Me.LabelInstallPortableNone)
        Me.Controls.Add(Me.LabelThemeNone)
        Me.Controls.Add(Me.CheckBoxInstallPortable)
        Me.Controls.Add(Me.PanelPictureTheme1)
        Me.Controls.Add(Me.PanelPictureTheme2)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.LabelSupportClick)
        Me.Controls.Add(Me.ButtonUpdates)
        Me.Controls.Add(Me.LabelSupportNone)
        Me.Controls.Add(Me.LabelUpdatesNone)
        Me.Controls.Add(Me.PictureBoxSupport)
        Me.Controls.Add(Me.PictureBoxUpdate)
        Me.Controls.Add(Me.PictureBoxProgramVersion)
        Me.Controls.Add(Me.PictureBoxMore)
        Me.Controls.Add(Me.PictureBoxPCSetUp)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelProgramVersionNone)
        Me.Controls.Add(Me.LabelMoreNone)
        Me.Controls.Add(Me.LabelPCSetupNone)
        Me.Controls.Add(Me.CheckBoxAero)
        Me.Controls.Add(Me.CheckBoxPrinter)
        Me.Controls.Add(Me.ComboBoxPCSetUp)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FixMe! Settings"
        CType(Me.PictureBoxSupport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxProgramVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPCSetUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPictureTheme2.ResumeLayout(False)
        CType(Me.PictureBoxYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxrRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOrange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPictureTheme1.ResumeLayout(False)
        Me.PanelLanguage1.ResumeLayout(False)
        CType(Me.PictureBoxUSA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLanguage2.ResumeLayout(False)
        CType(Me.PictureBoxGER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxITA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSeparateWhite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLicence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxInstallPortable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTheme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxPCSetUp As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxPrinter As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAero As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelPCSetupNone As System.Windows.Forms.Label
    Friend WithEvents LabelMoreNone As System.Windows.Forms.Label
    Friend WithEvents LabelProgramVersionNone As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBoxPCSetUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMore As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxProgramVersion As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxUpdate As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSupport As System.Windows.Forms.PictureBox
    Friend WithEvents LabelUpdatesNone As System.Windows.Forms.Label
    Friend WithEvents LabelSupportNone As System.Windows.Forms.Label
    Friend WithEvents ButtonUpdates As System.Windows.Forms.Button
    Friend WithEvents LabelSupportClick As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBlue As System.Windows.Forms.PictureBox
    Friend WithEvents PanelPictureTheme2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxYellow As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxrRed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGreen As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOrange As System.Windows.Forms.PictureBox
    Friend WithEvents PanelPictureTheme1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxInstallPortable As System.Windows.Forms.CheckBox
    Friend WithEvents LabelThemeNone As System.Windows.Forms.Label
    Friend WithEvents LabelInstallPortableNone As System.Windows.Forms.Label
    Friend WithEvents LabelLanguageNone As System.Windows.Forms.Label
    Friend WithEvents LabelTemperatureNone As System.Windows.Forms.Label
    Friend WithEvents LabelLicenceNone As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicence As System.Windows.Forms.TextBox
    Friend WithEvents LabelFreeOrPay As System.Windows.Forms.Label
    Friend WithEvents PanelLanguage1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxUSA As System.Windows.Forms.PictureBox
    Friend WithEvents PanelLanguage2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxPromptTemperature As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxTemperature As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxSeparateWhite As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLicence As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTemperature As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLanguage As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInstallPortable As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTheme As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGER As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxITA As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonActive As System.Windows.Forms.Button
End Class
