<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptions))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.btnMoreOptions = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOptionsGeneralActionTime = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnOptionsGeneralRestoreDefaults = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSaveGeneralOptions = New System.Windows.Forms.Button()
        Me.txtOptionsGeneralAgeValue = New System.Windows.Forms.ComboBox()
        Me.txtOptionsGeneralCurrencyValue = New System.Windows.Forms.ComboBox()
        Me.txtOptionsGeneralLanguageValue = New System.Windows.Forms.ComboBox()
        Me.txtOptionsGeneralTimeValue = New System.Windows.Forms.ComboBox()
        Me.txtOptionsGeneralDayNightCycle = New System.Windows.Forms.ComboBox()
        Me.txtOptionsGeneralShowTrees = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSun = New System.Windows.Forms.Label()
        Me.txtSunValue = New System.Windows.Forms.ComboBox()
        Me.lblWeather = New System.Windows.Forms.Label()
        Me.txtWeatherValue = New System.Windows.Forms.ComboBox()
        Me.lblSkyColor = New System.Windows.Forms.Label()
        Me.txtSkyColorValue = New System.Windows.Forms.ComboBox()
        Me.radioSkyEnabledNo = New System.Windows.Forms.RadioButton()
        Me.radioSkyEnabledYes = New System.Windows.Forms.RadioButton()
        Me.lblMaxClickDistanceValue = New System.Windows.Forms.Label()
        Me.txtOptionsGeneralClickDist = New System.Windows.Forms.TrackBar()
        Me.txtOptionsGeneralMSM = New System.Windows.Forms.ComboBox()
        Me.txtOptionsGeneralDifficulty = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.pnlOptionsGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtOptionsGeneralClickDist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InfoText
        Me.Panel1.BackgroundImage = My.Resources.Resources.Panel11
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnOptionsNetwork)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnOptionsControls)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnOptionsAudio)
        Me.Panel1.Controls.Add(Me.btnOptionsVideo)
        Me.Panel1.Controls.Add(Me.btnOptionsGeneral)
        Me.Panel1.Location = New System.Drawing.Point(16, 157)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(283, 493)
        Me.Panel1.TabIndex = 25
        '
        'btnOptionsNetwork
        '
        Me.btnOptionsNetwork.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsNetwork.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsNetwork.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsNetwork.Location = New System.Drawing.Point(14, 263)
        Me.btnOptionsNetwork.Name = "btnOptionsNetwork"
        Me.btnOptionsNetwork.Size = New System.Drawing.Size(254, 46)
        Me.btnOptionsNetwork.TabIndex = 5
        Me.btnOptionsNetwork.Text = "Network"
        Me.btnOptionsNetwork.UseVisualStyleBackColor = False
        Me.btnOptionsNetwork.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Yellow
        Me.Button1.Location = New System.Drawing.Point(14, 159)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(254, 46)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Movement Style"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnOptionsControls
        '
        Me.btnOptionsControls.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsControls.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsControls.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsControls.Location = New System.Drawing.Point(14, 211)
        Me.btnOptionsControls.Name = "btnOptionsControls"
        Me.btnOptionsControls.Size = New System.Drawing.Size(254, 46)
        Me.btnOptionsControls.TabIndex = 4
        Me.btnOptionsControls.Text = "Controls"
        Me.btnOptionsControls.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Yellow
        Me.btnBack.Location = New System.Drawing.Point(14, 440)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(254, 46)
        Me.btnBack.TabIndex = 6
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnOptionsAudio
        '
        Me.btnOptionsAudio.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsAudio.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsAudio.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsAudio.Location = New System.Drawing.Point(14, 107)
        Me.btnOptionsAudio.Name = "btnOptionsAudio"
        Me.btnOptionsAudio.Size = New System.Drawing.Size(254, 46)
        Me.btnOptionsAudio.TabIndex = 2
        Me.btnOptionsAudio.Text = "Audio"
        Me.btnOptionsAudio.UseVisualStyleBackColor = False
        '
        'btnOptionsVideo
        '
        Me.btnOptionsVideo.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsVideo.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideo.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsVideo.Location = New System.Drawing.Point(14, 55)
        Me.btnOptionsVideo.Name = "btnOptionsVideo"
        Me.btnOptionsVideo.Size = New System.Drawing.Size(254, 46)
        Me.btnOptionsVideo.TabIndex = 1
        Me.btnOptionsVideo.Text = "Video"
        Me.btnOptionsVideo.UseVisualStyleBackColor = False
        '
        'btnOptionsGeneral
        '
        Me.btnOptionsGeneral.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsGeneral.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneral.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btnOptionsGeneral.Location = New System.Drawing.Point(14, 3)
        Me.btnOptionsGeneral.Name = "btnOptionsGeneral"
        Me.btnOptionsGeneral.Size = New System.Drawing.Size(254, 46)
        Me.btnOptionsGeneral.TabIndex = 0
        Me.btnOptionsGeneral.Text = "General"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.btnMoreOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralActionTime)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label20)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsGeneralRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label19)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label18)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label17)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label16)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label15)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label14)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label13)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label12)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveGeneralOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralAgeValue)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralCurrencyValue)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralLanguageValue)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralTimeValue)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralDayNightCycle)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralShowTrees)
        Me.pnlOptionsGeneral.Controls.Add(Me.GroupBox1)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblMaxClickDistanceValue)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralClickDist)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralMSM)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsGeneralDifficulty)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label11)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label10)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label9)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label8)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label7)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label6)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label5)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(358, 157)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(960, 493)
        Me.pnlOptionsGeneral.TabIndex = 26
        '
        'btnMoreOptions
        '
        Me.btnMoreOptions.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnMoreOptions.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoreOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMoreOptions.Location = New System.Drawing.Point(343, 396)
        Me.btnMoreOptions.Name = "btnMoreOptions"
        Me.btnMoreOptions.Size = New System.Drawing.Size(244, 33)
        Me.btnMoreOptions.TabIndex = 27
        Me.btnMoreOptions.Text = "More Options"
        Me.btnMoreOptions.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(439, 377)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 16)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Determines the speed of in-game actions"
        '
        'txtOptionsGeneralActionTime
        '
        Me.txtOptionsGeneralActionTime.AllowDrop = True
        Me.txtOptionsGeneralActionTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralActionTime.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralActionTime.FormattingEnabled = True
        Me.txtOptionsGeneralActionTime.Items.AddRange(New Object() {"Quick", "Real-Time"})
        Me.txtOptionsGeneralActionTime.Location = New System.Drawing.Point(245, 367)
        Me.txtOptionsGeneralActionTime.MaxDropDownItems = 3
        Me.txtOptionsGeneralActionTime.MaxLength = 50
        Me.txtOptionsGeneralActionTime.Name = "txtOptionsGeneralActionTime"
        Me.txtOptionsGeneralActionTime.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralActionTime.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label20.Location = New System.Drawing.Point(3, 373)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 16)
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "Action Speed"
        '
        'btnOptionsGeneralRestoreDefaults
        '
        Me.btnOptionsGeneralRestoreDefaults.BackColor = System.Drawing.Color.Transparent
        Me.btnOptionsGeneralRestoreDefaults.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsGeneralRestoreDefaults.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneralRestoreDefaults.ForeColor = System.Drawing.Color.SandyBrown
        Me.btnOptionsGeneralRestoreDefaults.Location = New System.Drawing.Point(-5, 474)
        Me.btnOptionsGeneralRestoreDefaults.Name = "btnOptionsGeneralRestoreDefaults"
        Me.btnOptionsGeneralRestoreDefaults.Size = New System.Drawing.Size(354, 22)
        Me.btnOptionsGeneralRestoreDefaults.TabIndex = 23
        Me.btnOptionsGeneralRestoreDefaults.Text = "Restore / Save Defaults"
        Me.btnOptionsGeneralRestoreDefaults.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label19.Location = New System.Drawing.Point(439, 341)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(325, 16)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "Age for Training and Presentation purposes only"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label18.Location = New System.Drawing.Point(439, 304)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(159, 16)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "Currency used in game"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label17.Location = New System.Drawing.Point(439, 271)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(163, 16)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Language used in game"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label16.Location = New System.Drawing.Point(439, 237)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(181, 16)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "Clock style for 12/24 Hour"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label15.Location = New System.Drawing.Point(439, 201)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(258, 16)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "Cycle through the Night and Day time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label14.Location = New System.Drawing.Point(439, 166)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(193, 16)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "Show the trees in the game"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label13.Location = New System.Drawing.Point(439, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(362, 16)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "This will modify all movement speeds within the game"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label12.Location = New System.Drawing.Point(439, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 16)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Game difficulty"
        '
        'btnSaveGeneralOptions
        '
        Me.btnSaveGeneralOptions.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveGeneralOptions.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveGeneralOptions.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveGeneralOptions.Location = New System.Drawing.Point(593, 425)
        Me.btnSaveGeneralOptions.Name = "btnSaveGeneralOptions"
        Me.btnSaveGeneralOptions.Size = New System.Drawing.Size(364, 52)
        Me.btnSaveGeneralOptions.TabIndex = 22
        Me.btnSaveGeneralOptions.Text = "Save Changes"
        Me.btnSaveGeneralOptions.UseVisualStyleBackColor = False
        Me.btnSaveGeneralOptions.Visible = False
        '
        'txtOptionsGeneralAgeValue
        '
        Me.txtOptionsGeneralAgeValue.AllowDrop = True
        Me.txtOptionsGeneralAgeValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralAgeValue.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralAgeValue.FormattingEnabled = True
        Me.txtOptionsGeneralAgeValue.Items.AddRange(New Object() {"0 to 18 years", "19 to 45 years", "46 and up"})
        Me.txtOptionsGeneralAgeValue.Location = New System.Drawing.Point(245, 331)
        Me.txtOptionsGeneralAgeValue.MaxDropDownItems = 3
        Me.txtOptionsGeneralAgeValue.MaxLength = 50
        Me.txtOptionsGeneralAgeValue.Name = "txtOptionsGeneralAgeValue"
        Me.txtOptionsGeneralAgeValue.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralAgeValue.TabIndex = 20
        '
        'txtOptionsGeneralCurrencyValue
        '
        Me.txtOptionsGeneralCurrencyValue.AllowDrop = True
        Me.txtOptionsGeneralCurrencyValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralCurrencyValue.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralCurrencyValue.FormattingEnabled = True
        Me.txtOptionsGeneralCurrencyValue.Items.AddRange(New Object() {"US Dollar", "Euro", "Canadian Dollar", "British Pound", "Japanese Yen"})
        Me.txtOptionsGeneralCurrencyValue.Location = New System.Drawing.Point(246, 296)
        Me.txtOptionsGeneralCurrencyValue.MaxDropDownItems = 3
        Me.txtOptionsGeneralCurrencyValue.MaxLength = 50
        Me.txtOptionsGeneralCurrencyValue.Name = "txtOptionsGeneralCurrencyValue"
        Me.txtOptionsGeneralCurrencyValue.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralCurrencyValue.TabIndex = 19
        '
        'txtOptionsGeneralLanguageValue
        '
        Me.txtOptionsGeneralLanguageValue.AllowDrop = True
        Me.txtOptionsGeneralLanguageValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralLanguageValue.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralLanguageValue.FormattingEnabled = True
        Me.txtOptionsGeneralLanguageValue.Items.AddRange(New Object() {"English", "French", "German", "Japanese", "Spanish"})
        Me.txtOptionsGeneralLanguageValue.Location = New System.Drawing.Point(245, 261)
        Me.txtOptionsGeneralLanguageValue.MaxDropDownItems = 3
        Me.txtOptionsGeneralLanguageValue.MaxLength = 50
        Me.txtOptionsGeneralLanguageValue.Name = "txtOptionsGeneralLanguageValue"
        Me.txtOptionsGeneralLanguageValue.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralLanguageValue.TabIndex = 18
        '
        'txtOptionsGeneralTimeValue
        '
        Me.txtOptionsGeneralTimeValue.AllowDrop = True
        Me.txtOptionsGeneralTimeValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralTimeValue.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralTimeValue.FormattingEnabled = True
        Me.txtOptionsGeneralTimeValue.Items.AddRange(New Object() {"12 Hour", "24 Hour"})
        Me.txtOptionsGeneralTimeValue.Location = New System.Drawing.Point(245, 226)
        Me.txtOptionsGeneralTimeValue.MaxDropDownItems = 3
        Me.txtOptionsGeneralTimeValue.MaxLength = 50
        Me.txtOptionsGeneralTimeValue.Name = "txtOptionsGeneralTimeValue"
        Me.txtOptionsGeneralTimeValue.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralTimeValue.TabIndex = 17
        '
        'txtOptionsGeneralDayNightCycle
        '
        Me.txtOptionsGeneralDayNightCycle.AllowDrop = True
        Me.txtOptionsGeneralDayNightCycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralDayNightCycle.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralDayNightCycle.FormattingEnabled = True
        Me.txtOptionsGeneralDayNightCycle.Items.AddRange(New Object() {"Yes", "No"})
        Me.txtOptionsGeneralDayNightCycle.Location = New System.Drawing.Point(245, 191)
        Me.txtOptionsGeneralDayNightCycle.MaxDropDownItems = 3
        Me.txtOptionsGeneralDayNightCycle.MaxLength = 50
        Me.txtOptionsGeneralDayNightCycle.Name = "txtOptionsGeneralDayNightCycle"
        Me.txtOptionsGeneralDayNightCycle.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralDayNightCycle.TabIndex = 16
        '
        'txtOptionsGeneralShowTrees
        '
        Me.txtOptionsGeneralShowTrees.AllowDrop = True
        Me.txtOptionsGeneralShowTrees.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralShowTrees.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralShowTrees.FormattingEnabled = True
        Me.txtOptionsGeneralShowTrees.Items.AddRange(New Object() {"Yes", "No"})
        Me.txtOptionsGeneralShowTrees.Location = New System.Drawing.Point(245, 156)
        Me.txtOptionsGeneralShowTrees.MaxDropDownItems = 3
        Me.txtOptionsGeneralShowTrees.MaxLength = 50
        Me.txtOptionsGeneralShowTrees.Name = "txtOptionsGeneralShowTrees"
        Me.txtOptionsGeneralShowTrees.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralShowTrees.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSun)
        Me.GroupBox1.Controls.Add(Me.txtSunValue)
        Me.GroupBox1.Controls.Add(Me.lblWeather)
        Me.GroupBox1.Controls.Add(Me.txtWeatherValue)
        Me.GroupBox1.Controls.Add(Me.lblSkyColor)
        Me.GroupBox1.Controls.Add(Me.txtSkyColorValue)
        Me.GroupBox1.Controls.Add(Me.radioSkyEnabledNo)
        Me.GroupBox1.Controls.Add(Me.radioSkyEnabledYes)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(246, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(699, 34)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'lblSun
        '
        Me.lblSun.AutoSize = True
        Me.lblSun.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSun.ForeColor = System.Drawing.Color.BurlyWood
        Me.lblSun.Location = New System.Drawing.Point(516, 11)
        Me.lblSun.Name = "lblSun"
        Me.lblSun.Size = New System.Drawing.Size(23, 10)
        Me.lblSun.TabIndex = 37
        Me.lblSun.Text = "Sun"
        '
        'txtSunValue
        '
        Me.txtSunValue.AllowDrop = True
        Me.txtSunValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtSunValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSunValue.FormattingEnabled = True
        Me.txtSunValue.Items.AddRange(New Object() {"No", "Yes"})
        Me.txtSunValue.Location = New System.Drawing.Point(609, 8)
        Me.txtSunValue.MaxDropDownItems = 3
        Me.txtSunValue.MaxLength = 50
        Me.txtSunValue.Name = "txtSunValue"
        Me.txtSunValue.Size = New System.Drawing.Size(86, 24)
        Me.txtSunValue.TabIndex = 14
        '
        'lblWeather
        '
        Me.lblWeather.AutoSize = True
        Me.lblWeather.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeather.ForeColor = System.Drawing.Color.BurlyWood
        Me.lblWeather.Location = New System.Drawing.Point(313, 12)
        Me.lblWeather.Name = "lblWeather"
        Me.lblWeather.Size = New System.Drawing.Size(43, 10)
        Me.lblWeather.TabIndex = 35
        Me.lblWeather.Text = "Weather"
        '
        'txtWeatherValue
        '
        Me.txtWeatherValue.AllowDrop = True
        Me.txtWeatherValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtWeatherValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeatherValue.FormattingEnabled = True
        Me.txtWeatherValue.Items.AddRange(New Object() {"Auto", "Sunny", "Partly Cloudy", "Overcast", "Light Rain", "Heavy Rain", "Thunderstorm"})
        Me.txtWeatherValue.Location = New System.Drawing.Point(398, 8)
        Me.txtWeatherValue.MaxDropDownItems = 3
        Me.txtWeatherValue.MaxLength = 50
        Me.txtWeatherValue.Name = "txtWeatherValue"
        Me.txtWeatherValue.Size = New System.Drawing.Size(118, 24)
        Me.txtWeatherValue.TabIndex = 13
        '
        'lblSkyColor
        '
        Me.lblSkyColor.AutoSize = True
        Me.lblSkyColor.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyColor.ForeColor = System.Drawing.Color.BurlyWood
        Me.lblSkyColor.Location = New System.Drawing.Point(121, 12)
        Me.lblSkyColor.Name = "lblSkyColor"
        Me.lblSkyColor.Size = New System.Drawing.Size(49, 10)
        Me.lblSkyColor.TabIndex = 33
        Me.lblSkyColor.Text = "Sky Color"
        '
        'txtSkyColorValue
        '
        Me.txtSkyColorValue.AllowDrop = True
        Me.txtSkyColorValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtSkyColorValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSkyColorValue.FormattingEnabled = True
        Me.txtSkyColorValue.Items.AddRange(New Object() {"Auto", "Red", "Orange", "Yellow", "Green", "Blue", "Indigo", "Violet", "White", "Black"})
        Me.txtSkyColorValue.Location = New System.Drawing.Point(205, 8)
        Me.txtSkyColorValue.MaxDropDownItems = 3
        Me.txtSkyColorValue.MaxLength = 50
        Me.txtSkyColorValue.Name = "txtSkyColorValue"
        Me.txtSkyColorValue.Size = New System.Drawing.Size(109, 24)
        Me.txtSkyColorValue.TabIndex = 12
        '
        'radioSkyEnabledNo
        '
        Me.radioSkyEnabledNo.AutoSize = True
        Me.radioSkyEnabledNo.Checked = True
        Me.radioSkyEnabledNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioSkyEnabledNo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.radioSkyEnabledNo.Location = New System.Drawing.Point(67, 8)
        Me.radioSkyEnabledNo.Name = "radioSkyEnabledNo"
        Me.radioSkyEnabledNo.Size = New System.Drawing.Size(47, 24)
        Me.radioSkyEnabledNo.TabIndex = 11
        Me.radioSkyEnabledNo.TabStop = True
        Me.radioSkyEnabledNo.Text = "No"
        Me.radioSkyEnabledNo.UseVisualStyleBackColor = True
        '
        'radioSkyEnabledYes
        '
        Me.radioSkyEnabledYes.AutoSize = True
        Me.radioSkyEnabledYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioSkyEnabledYes.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.radioSkyEnabledYes.Location = New System.Drawing.Point(6, 8)
        Me.radioSkyEnabledYes.Name = "radioSkyEnabledYes"
        Me.radioSkyEnabledYes.Size = New System.Drawing.Size(55, 24)
        Me.radioSkyEnabledYes.TabIndex = 10
        Me.radioSkyEnabledYes.Text = "Yes"
        Me.radioSkyEnabledYes.UseVisualStyleBackColor = True
        '
        'lblMaxClickDistanceValue
        '
        Me.lblMaxClickDistanceValue.AutoSize = True
        Me.lblMaxClickDistanceValue.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxClickDistanceValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxClickDistanceValue.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMaxClickDistanceValue.Location = New System.Drawing.Point(704, 96)
        Me.lblMaxClickDistanceValue.Name = "lblMaxClickDistanceValue"
        Me.lblMaxClickDistanceValue.Size = New System.Drawing.Size(152, 16)
        Me.lblMaxClickDistanceValue.TabIndex = 28
        Me.lblMaxClickDistanceValue.Text = "10 meters ( 33 feet )"
        '
        'txtOptionsGeneralClickDist
        '
        Me.txtOptionsGeneralClickDist.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsGeneralClickDist.LargeChange = 10
        Me.txtOptionsGeneralClickDist.Location = New System.Drawing.Point(237, 87)
        Me.txtOptionsGeneralClickDist.Maximum = 10000
        Me.txtOptionsGeneralClickDist.Minimum = 1
        Me.txtOptionsGeneralClickDist.Name = "txtOptionsGeneralClickDist"
        Me.txtOptionsGeneralClickDist.Size = New System.Drawing.Size(461, 45)
        Me.txtOptionsGeneralClickDist.SmallChange = 10
        Me.txtOptionsGeneralClickDist.TabIndex = 9
        Me.txtOptionsGeneralClickDist.TickFrequency = 100
        Me.txtOptionsGeneralClickDist.Value = 10000
        '
        'txtOptionsGeneralMSM
        '
        Me.txtOptionsGeneralMSM.AllowDrop = True
        Me.txtOptionsGeneralMSM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralMSM.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralMSM.FormattingEnabled = True
        Me.txtOptionsGeneralMSM.Items.AddRange(New Object() {"1x", "2x", "3x", "4x", "5x", "6x", "7x", "8x", "9x", "10x", "11x", "12x", "13x", "14x", "15x", "16x", "17x", "18x", "19x", "20x"})
        Me.txtOptionsGeneralMSM.Location = New System.Drawing.Point(245, 54)
        Me.txtOptionsGeneralMSM.MaxDropDownItems = 10
        Me.txtOptionsGeneralMSM.MaxLength = 50
        Me.txtOptionsGeneralMSM.Name = "txtOptionsGeneralMSM"
        Me.txtOptionsGeneralMSM.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralMSM.TabIndex = 8
        '
        'txtOptionsGeneralDifficulty
        '
        Me.txtOptionsGeneralDifficulty.AllowDrop = True
        Me.txtOptionsGeneralDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsGeneralDifficulty.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsGeneralDifficulty.FormattingEnabled = True
        Me.txtOptionsGeneralDifficulty.Items.AddRange(New Object() {"Easy", "Medium", "Hard", "Expert", "Insane"})
        Me.txtOptionsGeneralDifficulty.Location = New System.Drawing.Point(245, 19)
        Me.txtOptionsGeneralDifficulty.MaxDropDownItems = 5
        Me.txtOptionsGeneralDifficulty.MaxLength = 50
        Me.txtOptionsGeneralDifficulty.Name = "txtOptionsGeneralDifficulty"
        Me.txtOptionsGeneralDifficulty.Size = New System.Drawing.Size(188, 26)
        Me.txtOptionsGeneralDifficulty.TabIndex = 7
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(-2, 409)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(959, 10)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label11.Location = New System.Drawing.Point(3, 336)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Age"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label10.Location = New System.Drawing.Point(3, 301)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Currency"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(3, 265)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Language"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label8.Location = New System.Drawing.Point(3, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Time"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(3, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Day / Night Cycle"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label6.Location = New System.Drawing.Point(3, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Show Trees"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(3, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Sky Enabled"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(3, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Max. Click Distance"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(0, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(196, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Movement Speed Modifier"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(2, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Difficulty"
        '
        'formOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.VB_Login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1378, 778)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlOptionsGeneral)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtOptionsGeneralClickDist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnBack As Button
    Friend WithEvents btnOptionsAudio As Button
    Friend WithEvents btnOptionsVideo As Button
    Friend WithEvents btnOptionsGeneral As Button
    Friend WithEvents pnlOptionsGeneral As Panel
    Friend WithEvents btnOptionsNetwork As Button
    Friend WithEvents btnOptionsControls As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents txtOptionsGeneralDifficulty As ComboBox
    Friend WithEvents txtOptionsGeneralMSM As ComboBox
    Friend WithEvents txtOptionsGeneralClickDist As TrackBar
    Friend WithEvents lblMaxClickDistanceValue As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents radioSkyEnabledYes As RadioButton
    Friend WithEvents radioSkyEnabledNo As RadioButton
    Friend WithEvents lblSkyColor As Label
    Friend WithEvents txtSkyColorValue As ComboBox
    Friend WithEvents lblWeather As Label
    Friend WithEvents txtWeatherValue As ComboBox
    Friend WithEvents lblSun As Label
    Friend WithEvents txtSunValue As ComboBox
    Friend WithEvents txtOptionsGeneralShowTrees As ComboBox
    Friend WithEvents txtOptionsGeneralDayNightCycle As ComboBox
    Friend WithEvents txtOptionsGeneralTimeValue As ComboBox
    Friend WithEvents txtOptionsGeneralLanguageValue As ComboBox
    Friend WithEvents txtOptionsGeneralCurrencyValue As ComboBox
    Friend WithEvents txtOptionsGeneralAgeValue As ComboBox
    Friend WithEvents btnSaveGeneralOptions As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents btnOptionsGeneralRestoreDefaults As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtOptionsGeneralActionTime As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents btnMoreOptions As Button
End Class
