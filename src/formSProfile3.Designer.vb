<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formSProfile3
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formSProfile3))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.butPrototype = New System.Windows.Forms.Button()
        Me.btnWorldEditor = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRandom = New System.Windows.Forms.Button()
        Me.butComputerBuilder = New System.Windows.Forms.Button()
        Me.comboLevel = New System.Windows.Forms.ComboBox()
        Me.butStats = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsRestoreDefaults = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnSaveProfile = New System.Windows.Forms.Button()
        Me.btnOpenProfile = New System.Windows.Forms.Button()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.lblMoney = New System.Windows.Forms.Label()
        Me.lblTimePlayed = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.picProfile = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLocalName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnExportAccount = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        '
        'GroupBox3
        '
        Me.GroupBox3.BackgroundImage = My.Resources.Resources.Panel11
        Me.GroupBox3.Controls.Add(Me.butPrototype)
        Me.GroupBox3.Controls.Add(Me.btnWorldEditor)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(670, 299)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(291, 188)
        Me.GroupBox3.TabIndex = 112
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Utilities / Extras"
        Me.GroupBox3.Visible = False
        '
        'butPrototype
        '
        Me.butPrototype.BackColor = System.Drawing.SystemColors.ControlText
        Me.butPrototype.BackgroundImage = My.Resources.Resources.play
        Me.butPrototype.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butPrototype.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrototype.ForeColor = System.Drawing.Color.Yellow
        Me.butPrototype.Location = New System.Drawing.Point(18, 73)
        Me.butPrototype.Name = "butPrototype"
        Me.butPrototype.Size = New System.Drawing.Size(255, 43)
        Me.butPrototype.TabIndex = 79
        Me.butPrototype.Text = "CRS Prototype"
        Me.butPrototype.UseVisualStyleBackColor = False
        Me.butPrototype.Visible = False
        '
        'btnWorldEditor
        '
        Me.btnWorldEditor.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnWorldEditor.BackgroundImage = My.Resources.Resources.play
        Me.btnWorldEditor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWorldEditor.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWorldEditor.ForeColor = System.Drawing.Color.Yellow
        Me.btnWorldEditor.Location = New System.Drawing.Point(18, 25)
        Me.btnWorldEditor.Name = "btnWorldEditor"
        Me.btnWorldEditor.Size = New System.Drawing.Size(255, 43)
        Me.btnWorldEditor.TabIndex = 77
        Me.btnWorldEditor.Text = "World / Lab Editor"
        Me.btnWorldEditor.UseVisualStyleBackColor = False
        Me.btnWorldEditor.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.Panel11
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.btnRandom)
        Me.GroupBox1.Controls.Add(Me.butComputerBuilder)
        Me.GroupBox1.Controls.Add(Me.comboLevel)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(18, 298)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 189)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Game Play (Choose Level)"
        Me.GroupBox1.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label15.Location = New System.Drawing.Point(134, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 16)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "Level"
        Me.Label15.Visible = False
        '
        'btnRandom
        '
        Me.btnRandom.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnRandom.BackgroundImage = My.Resources.Resources.play
        Me.btnRandom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRandom.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRandom.ForeColor = System.Drawing.Color.Yellow
        Me.btnRandom.Location = New System.Drawing.Point(30, 73)
        Me.btnRandom.Name = "btnRandom"
        Me.btnRandom.Size = New System.Drawing.Size(255, 43)
        Me.btnRandom.TabIndex = 51
        Me.btnRandom.Text = "PC Repair"
        Me.btnRandom.UseVisualStyleBackColor = False
        Me.btnRandom.Visible = False
        '
        'butComputerBuilder
        '
        Me.butComputerBuilder.BackColor = System.Drawing.SystemColors.ControlText
        Me.butComputerBuilder.BackgroundImage = My.Resources.Resources.play
        Me.butComputerBuilder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butComputerBuilder.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butComputerBuilder.ForeColor = System.Drawing.Color.Yellow
        Me.butComputerBuilder.Location = New System.Drawing.Point(30, 122)
        Me.butComputerBuilder.Name = "butComputerBuilder"
        Me.butComputerBuilder.Size = New System.Drawing.Size(255, 43)
        Me.butComputerBuilder.TabIndex = 70
        Me.butComputerBuilder.Text = "PC Builder"
        Me.butComputerBuilder.UseVisualStyleBackColor = False
        Me.butComputerBuilder.Visible = False
        '
        'comboLevel
        '
        Me.comboLevel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboLevel.FormattingEnabled = True
        Me.comboLevel.Items.AddRange(New Object() {"Default"})
        Me.comboLevel.Location = New System.Drawing.Point(40, 41)
        Me.comboLevel.Name = "comboLevel"
        Me.comboLevel.Size = New System.Drawing.Size(236, 26)
        Me.comboLevel.TabIndex = 75
        Me.comboLevel.Visible = False
        '
        'butStats
        '
        Me.butStats.Location = New System.Drawing.Point(122, 4)
        Me.butStats.Name = "butStats"
        Me.butStats.Size = New System.Drawing.Size(75, 23)
        Me.butStats.TabIndex = 109
        Me.butStats.Text = "More Stats"
        Me.butStats.UseVisualStyleBackColor = True
        Me.butStats.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label12.Location = New System.Drawing.Point(360, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 16)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "0"
        Me.Label12.Visible = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnBack.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.SeaShell
        Me.btnBack.Location = New System.Drawing.Point(12, 229)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(155, 38)
        Me.btnBack.TabIndex = 97
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        Me.btnBack.Visible = False
        '
        'btnOptionsRestoreDefaults
        '
        Me.btnOptionsRestoreDefaults.BackColor = System.Drawing.Color.Red
        Me.btnOptionsRestoreDefaults.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsRestoreDefaults.ForeColor = System.Drawing.Color.MistyRose
        Me.btnOptionsRestoreDefaults.Location = New System.Drawing.Point(806, 229)
        Me.btnOptionsRestoreDefaults.Name = "btnOptionsRestoreDefaults"
        Me.btnOptionsRestoreDefaults.Size = New System.Drawing.Size(155, 38)
        Me.btnOptionsRestoreDefaults.TabIndex = 93
        Me.btnOptionsRestoreDefaults.Text = "Reset Profile"
        Me.btnOptionsRestoreDefaults.UseVisualStyleBackColor = False
        Me.btnOptionsRestoreDefaults.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label13.Location = New System.Drawing.Point(217, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 16)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "XP Bonus:"
        Me.Label13.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label10.Location = New System.Drawing.Point(360, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 16)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "0"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label11.Location = New System.Drawing.Point(215, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 16)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "Money Bonus:"
        Me.Label11.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label8.Location = New System.Drawing.Point(360, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 16)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "0"
        Me.Label8.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(215, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 16)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "Level Points:"
        Me.Label9.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label6.Location = New System.Drawing.Point(157, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 16)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "0"
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(13, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 16)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "Robot Coins:"
        Me.Label7.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(-1, 200)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(974, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 98
        Me.ProgressBar1.Value = 1
        Me.ProgressBar1.Visible = False
        '
        'btnSaveProfile
        '
        Me.btnSaveProfile.Location = New System.Drawing.Point(150, 176)
        Me.btnSaveProfile.Name = "btnSaveProfile"
        Me.btnSaveProfile.Size = New System.Drawing.Size(49, 23)
        Me.btnSaveProfile.TabIndex = 96
        Me.btnSaveProfile.Text = "Save"
        Me.btnSaveProfile.UseVisualStyleBackColor = True
        Me.btnSaveProfile.Visible = False
        '
        'btnOpenProfile
        '
        Me.btnOpenProfile.Location = New System.Drawing.Point(104, 176)
        Me.btnOpenProfile.Name = "btnOpenProfile"
        Me.btnOpenProfile.Size = New System.Drawing.Size(47, 23)
        Me.btnOpenProfile.TabIndex = 95
        Me.btnOpenProfile.Text = "Open"
        Me.btnOpenProfile.UseVisualStyleBackColor = True
        Me.btnOpenProfile.Visible = False
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.BackColor = System.Drawing.Color.Black
        Me.lblLevel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblLevel.Location = New System.Drawing.Point(360, 74)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(17, 16)
        Me.lblLevel.TabIndex = 92
        Me.lblLevel.Text = "1"
        Me.lblLevel.Visible = False
        '
        'lblMoney
        '
        Me.lblMoney.AutoSize = True
        Me.lblMoney.BackColor = System.Drawing.Color.Black
        Me.lblMoney.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoney.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMoney.Location = New System.Drawing.Point(360, 58)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.Size = New System.Drawing.Size(58, 16)
        Me.lblMoney.TabIndex = 91
        Me.lblMoney.Text = "$1,500"
        Me.lblMoney.Visible = False
        '
        'lblTimePlayed
        '
        Me.lblTimePlayed.AutoSize = True
        Me.lblTimePlayed.BackColor = System.Drawing.Color.Black
        Me.lblTimePlayed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimePlayed.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblTimePlayed.Location = New System.Drawing.Point(360, 42)
        Me.lblTimePlayed.Name = "lblTimePlayed"
        Me.lblTimePlayed.Size = New System.Drawing.Size(80, 16)
        Me.lblTimePlayed.TabIndex = 90
        Me.lblTimePlayed.Text = "0 minutes"
        Me.lblTimePlayed.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(216, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Level:"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(215, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Money:"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(215, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 16)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Time Played:"
        Me.Label1.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSave.Location = New System.Drawing.Point(410, 229)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(189, 52)
        Me.btnSave.TabIndex = 86
        Me.btnSave.Text = "Save Changes"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.BackColor = System.Drawing.Color.Black
        Me.lblProfileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProfileName.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblProfileName.ForeColor = System.Drawing.Color.Red
        Me.lblProfileName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProfileName.Location = New System.Drawing.Point(203, 4)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(299, 38)
        Me.lblProfileName.TabIndex = 83
        Me.lblProfileName.Text = "Profile 3 (NEW)"
        '
        'picProfile
        '
        Me.picProfile.BackgroundImage = My.Resources.Resources.default_profile
        Me.picProfile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picProfile.InitialImage = My.Resources.Resources.default_profile
        Me.picProfile.Location = New System.Drawing.Point(-1, -1)
        Me.picProfile.Name = "picProfile"
        Me.picProfile.Size = New System.Drawing.Size(200, 200)
        Me.picProfile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProfile.TabIndex = 94
        Me.picProfile.TabStop = False
        Me.picProfile.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(203, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(770, 199)
        Me.Panel1.TabIndex = 108
        Me.Panel1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label5.Location = New System.Drawing.Point(2, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 13)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "progress to next level"
        Me.Label5.Visible = False
        '
        'txtLocalName
        '
        Me.txtLocalName.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalName.Location = New System.Drawing.Point(410, 287)
        Me.txtLocalName.MaxLength = 15
        Me.txtLocalName.Name = "txtLocalName"
        Me.txtLocalName.Size = New System.Drawing.Size(284, 27)
        Me.txtLocalName.TabIndex = 85
        Me.txtLocalName.Text = "DefaultUser"
        Me.txtLocalName.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(202, 298)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 16)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "Account / Profile Name"
        Me.Label4.Visible = False
        '
        'btnExportAccount
        '
        Me.btnExportAccount.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnExportAccount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportAccount.ForeColor = System.Drawing.Color.SeaShell
        Me.btnExportAccount.Location = New System.Drawing.Point(173, 229)
        Me.btnExportAccount.Name = "btnExportAccount"
        Me.btnExportAccount.Size = New System.Drawing.Size(155, 38)
        Me.btnExportAccount.TabIndex = 113
        Me.btnExportAccount.Text = "Backup Account"
        Me.btnExportAccount.UseVisualStyleBackColor = False
        Me.btnExportAccount.Visible = False
        '
        'formSProfile3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.background2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(973, 662)
        Me.Controls.Add(Me.btnExportAccount)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.butStats)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnOptionsRestoreDefaults)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnSaveProfile)
        Me.Controls.Add(Me.btnOpenProfile)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblMoney)
        Me.Controls.Add(Me.lblTimePlayed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblProfileName)
        Me.Controls.Add(Me.picProfile)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtLocalName)
        Me.Controls.Add(Me.Label4)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formSProfile3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Profile 3"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Timer1 As Timer
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnWorldEditor As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents btnRandom As Button
    Friend WithEvents butComputerBuilder As Button
    Friend WithEvents comboLevel As ComboBox
    Friend WithEvents butStats As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents btnBack As Button
    Friend WithEvents btnOptionsRestoreDefaults As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents btnSaveProfile As Button
    Friend WithEvents btnOpenProfile As Button
    Friend WithEvents lblLevel As Label
    Friend WithEvents lblMoney As Label
    Friend WithEvents lblTimePlayed As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents lblProfileName As Label
    Friend WithEvents picProfile As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents txtLocalName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnExportAccount As Button
    Friend WithEvents butPrototype As Button
End Class
