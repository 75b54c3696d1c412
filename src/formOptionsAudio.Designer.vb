<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOptionsAudio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptionsAudio))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.btnOptionsMovementStyle = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.txtOptionsButtonVolume = New System.Windows.Forms.TrackBar()
        Me.lblButtonVolume = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOptionsCDVolume = New System.Windows.Forms.TrackBar()
        Me.lblCDV = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOptionsSoundVolume = New System.Windows.Forms.TrackBar()
        Me.lblSndV = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOptionsMusicVolume = New System.Windows.Forms.TrackBar()
        Me.lblMusicV = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblMV = New System.Windows.Forms.Label()
        Me.txtOptionsMasterVolume = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOptionsVideoRestoreDefaults = New System.Windows.Forms.Button()
        Me.btnSaveVideoOptions = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlOptionsGeneral.SuspendLayout()
        CType(Me.txtOptionsButtonVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsCDVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsSoundVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsMusicVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsMasterVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InfoText
        Me.Panel1.BackgroundImage = My.Resources.Resources.Panel11
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnOptionsNetwork)
        Me.Panel1.Controls.Add(Me.btnOptionsMovementStyle)
        Me.Panel1.Controls.Add(Me.btnOptionsControls)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnOptionsAudio)
        Me.Panel1.Controls.Add(Me.btnOptionsVideo)
        Me.Panel1.Controls.Add(Me.btnOptionsGeneral)
        Me.Panel1.Location = New System.Drawing.Point(24, 242)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 756)
        Me.Panel1.TabIndex = 29
        '
        'btnOptionsNetwork
        '
        Me.btnOptionsNetwork.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsNetwork.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsNetwork.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsNetwork.Location = New System.Drawing.Point(21, 405)
        Me.btnOptionsNetwork.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsNetwork.Name = "btnOptionsNetwork"
        Me.btnOptionsNetwork.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsNetwork.TabIndex = 3
        Me.btnOptionsNetwork.Text = "Network"
        Me.btnOptionsNetwork.UseVisualStyleBackColor = False
        Me.btnOptionsNetwork.Visible = False
        '
        'btnOptionsMovementStyle
        '
        Me.btnOptionsMovementStyle.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsMovementStyle.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsMovementStyle.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsMovementStyle.Location = New System.Drawing.Point(21, 245)
        Me.btnOptionsMovementStyle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsMovementStyle.Name = "btnOptionsMovementStyle"
        Me.btnOptionsMovementStyle.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsMovementStyle.TabIndex = 1
        Me.btnOptionsMovementStyle.Text = "Movement Style"
        Me.btnOptionsMovementStyle.UseVisualStyleBackColor = False
        '
        'btnOptionsControls
        '
        Me.btnOptionsControls.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsControls.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsControls.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsControls.Location = New System.Drawing.Point(21, 325)
        Me.btnOptionsControls.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsControls.Name = "btnOptionsControls"
        Me.btnOptionsControls.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsControls.TabIndex = 2
        Me.btnOptionsControls.Text = "Controls"
        Me.btnOptionsControls.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Yellow
        Me.btnBack.Location = New System.Drawing.Point(21, 677)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(381, 71)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "Main Menu"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnOptionsAudio
        '
        Me.btnOptionsAudio.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsAudio.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsAudio.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btnOptionsAudio.Location = New System.Drawing.Point(21, 165)
        Me.btnOptionsAudio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsAudio.Name = "btnOptionsAudio"
        Me.btnOptionsAudio.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsAudio.TabIndex = 0
        Me.btnOptionsAudio.Text = "Audio"
        Me.btnOptionsAudio.UseVisualStyleBackColor = False
        '
        'btnOptionsVideo
        '
        Me.btnOptionsVideo.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsVideo.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideo.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsVideo.Location = New System.Drawing.Point(21, 85)
        Me.btnOptionsVideo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsVideo.Name = "btnOptionsVideo"
        Me.btnOptionsVideo.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsVideo.TabIndex = 0
        Me.btnOptionsVideo.Text = "Video"
        Me.btnOptionsVideo.UseVisualStyleBackColor = False
        '
        'btnOptionsGeneral
        '
        Me.btnOptionsGeneral.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsGeneral.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneral.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsGeneral.Location = New System.Drawing.Point(21, 5)
        Me.btnOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsGeneral.Name = "btnOptionsGeneral"
        Me.btnOptionsGeneral.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsGeneral.TabIndex = 23
        Me.btnOptionsGeneral.Text = "General"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsButtonVolume)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblButtonVolume)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsCDVolume)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblCDV)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label8)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsSoundVolume)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblSndV)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMusicVolume)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblMusicV)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label7)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblMV)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMasterVolume)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsVideoRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveVideoOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(537, 242)
        Me.pnlOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(1440, 758)
        Me.pnlOptionsGeneral.TabIndex = 30
        '
        'txtOptionsButtonVolume
        '
        Me.txtOptionsButtonVolume.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsButtonVolume.LargeChange = 50
        Me.txtOptionsButtonVolume.Location = New System.Drawing.Point(272, 234)
        Me.txtOptionsButtonVolume.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsButtonVolume.Maximum = 100
        Me.txtOptionsButtonVolume.Name = "txtOptionsButtonVolume"
        Me.txtOptionsButtonVolume.Size = New System.Drawing.Size(648, 69)
        Me.txtOptionsButtonVolume.SmallChange = 10
        Me.txtOptionsButtonVolume.TabIndex = 9
        Me.txtOptionsButtonVolume.TickFrequency = 10
        Me.txtOptionsButtonVolume.Value = 50
        '
        'lblButtonVolume
        '
        Me.lblButtonVolume.AutoSize = True
        Me.lblButtonVolume.BackColor = System.Drawing.Color.Transparent
        Me.lblButtonVolume.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblButtonVolume.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblButtonVolume.Location = New System.Drawing.Point(928, 248)
        Me.lblButtonVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblButtonVolume.Name = "lblButtonVolume"
        Me.lblButtonVolume.Size = New System.Drawing.Size(368, 25)
        Me.lblButtonVolume.TabIndex = 75
        Me.lblButtonVolume.Text = "50%, volume for buttons and clicks"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(4, 248)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 25)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Click Volume"
        '
        'txtOptionsCDVolume
        '
        Me.txtOptionsCDVolume.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsCDVolume.LargeChange = 50
        Me.txtOptionsCDVolume.Location = New System.Drawing.Point(272, 183)
        Me.txtOptionsCDVolume.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsCDVolume.Maximum = 100
        Me.txtOptionsCDVolume.Name = "txtOptionsCDVolume"
        Me.txtOptionsCDVolume.Size = New System.Drawing.Size(648, 69)
        Me.txtOptionsCDVolume.SmallChange = 10
        Me.txtOptionsCDVolume.TabIndex = 8
        Me.txtOptionsCDVolume.TickFrequency = 10
        Me.txtOptionsCDVolume.Value = 50
        '
        'lblCDV
        '
        Me.lblCDV.AutoSize = True
        Me.lblCDV.BackColor = System.Drawing.Color.Transparent
        Me.lblCDV.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDV.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblCDV.Location = New System.Drawing.Point(928, 197)
        Me.lblCDV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCDV.Name = "lblCDV"
        Me.lblCDV.Size = New System.Drawing.Size(341, 25)
        Me.lblCDV.TabIndex = 72
        Me.lblCDV.Text = "50%, volume for CD-ROM media"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label8.Location = New System.Drawing.Point(4, 197)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 25)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "CD Volume"
        '
        'txtOptionsSoundVolume
        '
        Me.txtOptionsSoundVolume.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsSoundVolume.LargeChange = 50
        Me.txtOptionsSoundVolume.Location = New System.Drawing.Point(273, 132)
        Me.txtOptionsSoundVolume.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsSoundVolume.Maximum = 100
        Me.txtOptionsSoundVolume.Name = "txtOptionsSoundVolume"
        Me.txtOptionsSoundVolume.Size = New System.Drawing.Size(648, 69)
        Me.txtOptionsSoundVolume.SmallChange = 10
        Me.txtOptionsSoundVolume.TabIndex = 7
        Me.txtOptionsSoundVolume.TickFrequency = 10
        Me.txtOptionsSoundVolume.Value = 50
        '
        'lblSndV
        '
        Me.lblSndV.AutoSize = True
        Me.lblSndV.BackColor = System.Drawing.Color.Transparent
        Me.lblSndV.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSndV.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblSndV.Location = New System.Drawing.Point(930, 146)
        Me.lblSndV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSndV.Name = "lblSndV"
        Me.lblSndV.Size = New System.Drawing.Size(342, 25)
        Me.lblSndV.TabIndex = 69
        Me.lblSndV.Text = "50%, volume for soundFX media"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(4, 146)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(173, 25)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "SndFX Volume"
        '
        'txtOptionsMusicVolume
        '
        Me.txtOptionsMusicVolume.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsMusicVolume.LargeChange = 50
        Me.txtOptionsMusicVolume.Location = New System.Drawing.Point(272, 83)
        Me.txtOptionsMusicVolume.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMusicVolume.Maximum = 100
        Me.txtOptionsMusicVolume.Name = "txtOptionsMusicVolume"
        Me.txtOptionsMusicVolume.Size = New System.Drawing.Size(648, 69)
        Me.txtOptionsMusicVolume.SmallChange = 10
        Me.txtOptionsMusicVolume.TabIndex = 6
        Me.txtOptionsMusicVolume.TickFrequency = 10
        Me.txtOptionsMusicVolume.Value = 50
        '
        'lblMusicV
        '
        Me.lblMusicV.AutoSize = True
        Me.lblMusicV.BackColor = System.Drawing.Color.Transparent
        Me.lblMusicV.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusicV.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMusicV.Location = New System.Drawing.Point(928, 97)
        Me.lblMusicV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMusicV.Name = "lblMusicV"
        Me.lblMusicV.Size = New System.Drawing.Size(313, 25)
        Me.lblMusicV.TabIndex = 66
        Me.lblMusicV.Text = "50%, volume for music media"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(4, 97)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 25)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "Music Volume"
        '
        'lblMV
        '
        Me.lblMV.AutoSize = True
        Me.lblMV.BackColor = System.Drawing.Color.Transparent
        Me.lblMV.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMV.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMV.Location = New System.Drawing.Point(928, 49)
        Me.lblMV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMV.Name = "lblMV"
        Me.lblMV.Size = New System.Drawing.Size(455, 25)
        Me.lblMV.TabIndex = 63
        Me.lblMV.Text = "-1% (untouched), controls mixer audio card"
        '
        'txtOptionsMasterVolume
        '
        Me.txtOptionsMasterVolume.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsMasterVolume.LargeChange = 50
        Me.txtOptionsMasterVolume.Location = New System.Drawing.Point(272, 35)
        Me.txtOptionsMasterVolume.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMasterVolume.Maximum = 100
        Me.txtOptionsMasterVolume.Minimum = -1
        Me.txtOptionsMasterVolume.Name = "txtOptionsMasterVolume"
        Me.txtOptionsMasterVolume.Size = New System.Drawing.Size(648, 69)
        Me.txtOptionsMasterVolume.SmallChange = 10
        Me.txtOptionsMasterVolume.TabIndex = 5
        Me.txtOptionsMasterVolume.TickFrequency = 10
        Me.txtOptionsMasterVolume.Value = -1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(4, 37)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 25)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Master Volume"
        '
        'btnOptionsVideoRestoreDefaults
        '
        Me.btnOptionsVideoRestoreDefaults.BackColor = System.Drawing.Color.Transparent
        Me.btnOptionsVideoRestoreDefaults.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsVideoRestoreDefaults.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideoRestoreDefaults.ForeColor = System.Drawing.Color.SandyBrown
        Me.btnOptionsVideoRestoreDefaults.Location = New System.Drawing.Point(-8, 729)
        Me.btnOptionsVideoRestoreDefaults.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsVideoRestoreDefaults.Name = "btnOptionsVideoRestoreDefaults"
        Me.btnOptionsVideoRestoreDefaults.Size = New System.Drawing.Size(688, 34)
        Me.btnOptionsVideoRestoreDefaults.TabIndex = 11
        Me.btnOptionsVideoRestoreDefaults.Text = "Restore / Save Audio Defaults"
        Me.btnOptionsVideoRestoreDefaults.UseVisualStyleBackColor = False
        '
        'btnSaveVideoOptions
        '
        Me.btnSaveVideoOptions.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveVideoOptions.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveVideoOptions.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveVideoOptions.Location = New System.Drawing.Point(782, 654)
        Me.btnSaveVideoOptions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveVideoOptions.Name = "btnSaveVideoOptions"
        Me.btnSaveVideoOptions.Size = New System.Drawing.Size(654, 80)
        Me.btnSaveVideoOptions.TabIndex = 10
        Me.btnSaveVideoOptions.Text = "Save Changes"
        Me.btnSaveVideoOptions.UseVisualStyleBackColor = False
        Me.btnSaveVideoOptions.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(-3, 629)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(1438, 15)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'formOptionsAudio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.VB_Login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(2067, 1197)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlOptionsGeneral)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "formOptionsAudio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        CType(Me.txtOptionsButtonVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsCDVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsSoundVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsMusicVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsMasterVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnOptionsNetwork As Button
    Friend WithEvents btnOptionsMovementStyle As Button
    Friend WithEvents btnOptionsControls As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnOptionsAudio As Button
    Friend WithEvents btnOptionsVideo As Button
    Friend WithEvents btnOptionsGeneral As Button
    Friend WithEvents pnlOptionsGeneral As Panel
    Friend WithEvents txtOptionsMusicVolume As TrackBar
    Friend WithEvents lblMusicV As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblMV As Label
    Friend WithEvents txtOptionsMasterVolume As TrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents btnOptionsVideoRestoreDefaults As Button
    Friend WithEvents btnSaveVideoOptions As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents txtOptionsSoundVolume As TrackBar
    Friend WithEvents lblSndV As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtOptionsCDVolume As TrackBar
    Friend WithEvents lblCDV As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtOptionsButtonVolume As TrackBar
    Friend WithEvents lblButtonVolume As Label
    Friend WithEvents Label3 As Label
End Class
