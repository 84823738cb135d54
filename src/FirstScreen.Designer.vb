<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirstScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirstScreen))
        Me.PictureBoxInstall = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLaunch = New System.Windows.Forms.PictureBox()
        Me.LabelInstallNone = New System.Windows.Forms.Label()
        Me.LabelLaunchNone = New System.Windows.Forms.Label()
        Me.CheckBoxPrompt = New System.Windows.Forms.CheckBox()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PanelTheme1 = New System.Windows.Forms.Panel()
        Me.PictureBoxBlue = New System.Windows.Forms.PictureBox()
        Me.PanelTheme2 = New System.Windows.Forms.Panel()
        Me.PictureBoxYellow = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxGreen = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOrange = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxInstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLaunch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTheme1.SuspendLayout()
        CType(Me.PictureBoxBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTheme2.SuspendLayout()
        CType(Me.PictureBoxYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOrange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxInstall
        '
        Me.PictureBoxInstall.BackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PictureBoxInstall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxInstall.Image = CType(resources.GetObject("PictureBoxInstall.Image"), System.Drawing.Image)
        Me.PictureBoxInstall.Location = New System.Drawing.Point(12, 37)
        Me.PictureBoxInstall.Name = "PictureBoxInstall"
        Me.PictureBoxInstall.Size = New System.Drawing.Size(120, 120)
        Me.PictureBoxInstall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxInstall.TabIndex = 0
        Me.PictureBoxInstall.TabStop = False
        '
        'PictureBoxLaunch
        '
        Me.PictureBoxLaunch.BackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PictureBoxLaunch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxLaunch.Image = CType(resources.GetObject("PictureBoxLaunch.Image"), System.Drawing.Image)
        Me.PictureBoxLaunch.Location = New System.Drawing.Point(193, 37)
        Me.PictureBoxLaunch.Name = "PictureBoxLaunch"
        Me.PictureBoxLaunch.Size = New System.Drawing.Size(120, 120)
        Me.PictureBoxLaunch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLaunch.TabIndex = 1
        Me.PictureBoxLaunch.TabStop = False
        '
        'LabelInstallNone
        '
        Me.LabelInstallNone.AutoSize = True
        Me.LabelInstallNone.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInstallNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelInstallNone.Location = New System.Drawing.Point(33, 160)
        Me.LabelInstallNone.Name = "LabelInstallNone"
        Me.LabelInstallNone.Size = New System.Drawing.Size(72, 23)
        Me.LabelInstallNone.TabIndex = 4
        Me.LabelInstallNone.Text = "Install"
        '
        'LabelLaunchNone
        '
        Me.LabelLaunchNone.AutoSize = True
        Me.LabelLaunchNone.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLaunchNone.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelLaunchNone.Location = New System.Drawing.Point(213, 160)
        Me.LabelLaunchNone.Name = "LabelLaunchNone"
        Me.LabelLaunchNone.Size = New System.Drawing.Size(78, 23)
        Me.LabelLaunchNone.TabIndex = 5
        Me.LabelLaunchNone.Text = "Launch"
        '
        'CheckBoxPrompt
        '
        Me.CheckBoxPrompt.AutoSize = True
        Me.CheckBoxPrompt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.CheckBoxPrompt.Location = New System.Drawing.Point(12, 186)
        Me.CheckBoxPrompt.Name = "CheckBoxPrompt"
        Me.CheckBoxPrompt.Size = New System.Drawing.Size(116, 17)
        Me.CheckBoxPrompt.TabIndex = 7
        Me.CheckBoxPrompt.Text = "Don't ask me again"
        Me.CheckBoxPrompt.UseVisualStyleBackColor = True
        '
        'PanelMain
        '
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.Controls.Add(Me.PictureBoxClose)
        Me.PanelMain.Controls.Add(Me.LabelTitle)
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(325, 26)
        Me.PanelMain.TabIndex = 23
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxClose.Image = CType(resources.GetObject("PictureBoxClose.Image"), System.Drawing.Image)
        Me.PictureBoxClose.Location = New System.Drawing.Point(295, 5)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxClose.TabIndex = 20
        Me.PictureBoxClose.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelTitle.Location = New System.Drawing.Point(5, 2)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(126, 19)
        Me.LabelTitle.TabIndex = 19
        Me.LabelTitle.Text = "Choose FixMe!"
        '
        'PanelTheme1
        '
        Me.PanelTheme1.BackColor = System.Drawing.Color.White
        Me.PanelTheme1.Controls.Add(Me.PictureBoxBlue)
        Me.PanelTheme1.Location = New System.Drawing.Point(145, 37)
        Me.PanelTheme1.Name = "PanelTheme1"
        Me.PanelTheme1.Size = New System.Drawing.Size(35, 35)
        Me.PanelTheme1.TabIndex = 25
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
        'PanelTheme2
        '
        Me.PanelTheme2.BackColor = System.Drawing.Color.White
        Me.PanelTheme2.Controls.Add(Me.PictureBoxYellow)
        Me.PanelTheme2.Controls.Add(Me.PictureBoxRed)
        Me.PanelTheme2.Controls.Add(Me.PictureBoxGreen)
        Me.PanelTheme2.Controls.Add(Me.PictureBoxOrange)
        Me.PanelTheme2.Location = New System.Drawing.Point(145, 69)
        Me.PanelTheme2.Name = "PanelTheme2"
        Me.PanelTheme2.Size = New System.Drawing.Size(35, 125)
        Me.PanelTheme2.TabIndex = 24
        Me.PanelTheme2.Visible = False
        '
        'PictureBoxYellow
        '
        Me.PictureBoxYellow.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.PictureBoxYellow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxYellow.Location = New System.Drawing.Point(5, 95)
        Me.PictureBoxYellow.Name = "PictureBoxYellow"
        Me.PictureBoxYellow.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxYellow.TabIndex = 21
        Me.PictureBoxYellow.TabStop = False
        '
        'PictureBoxRed
        '
        Me.PictureBoxRed.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer))
        Me.PictureBoxRed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxRed.Location = New System.Drawing.Point(5, 65)
        Me.PictureBoxRed.Name = "PictureBoxRed"
        Me.PictureBoxRed.Size = New System.Drawing.Size(25, 25)
        Me.PictureBoxRed.TabIndex = 22
        Me.PictureBoxRed.TabStop = False
        '
        'PictureBoxGreen
        '
        Me.PictureBoxGreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.PictureBoxGreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxGreen.Location = New System.Drawing.Point(5, 35)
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
        'FirstScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(325, 210)
        Me.Controls.Add(Me.PanelTheme1)
        Me.Controls.Add(Me.CheckBoxPrompt)
        Me.Controls.Add(Me.PanelTheme2)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.LabelLaunchNone)
        Me.Controls.Add(Me.LabelInstallNone)
        Me.Controls.Add(Me.PictureBoxLaunch)
        Me.Controls.Add(Me.PictureBoxInstall)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FirstScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FixMe!"
        CType(Me.PictureBoxInstall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLaunch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTheme1.ResumeLayout(False)
        CType(Me.PictureBoxBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTheme2.ResumeLayout(False)
        CType(Me.PictureBoxYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOrange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxInstall As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLaunch As System.Windows.Forms.PictureBox
    Friend WithEvents LabelInstallNone As System.Windows.Forms.Label
    Friend WithEvents LabelLaunchNone As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPrompt As System.Windows.Forms.CheckBox
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelTheme1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBlue As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTheme2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxYellow As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGreen As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOrange As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
End Class
