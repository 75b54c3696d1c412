<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOptionsVideo1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptionsVideo1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.btnOptionsMovementStyle = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.btnMoreVideoOptions = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtOptionsShaders = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtOptionsVsync = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtOptionsTextureSize = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOptionsBoundingBox = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOptionsAntiAlias = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOptionsAlphaDepth = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOptionsAnisotropy = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOptionsMipMapping = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtOptionsAlphaType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOptionsAlphaRef = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOptionsAlphaSort = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnOptionsVideoRestoreDefaults = New System.Windows.Forms.Button()
        Me.btnSaveVideoOptions = New System.Windows.Forms.Button()
        Me.txtOptionsVideoAutoMaterial = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlOptionsGeneral.SuspendLayout()
        CType(Me.txtOptionsAlphaRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InfoText
        Me.Panel1.BackgroundImage = My.Resources.Resources.Panel11
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnOptionsNetwork)
        Me.Panel1.Controls.Add(Me.btnOptionsMovementStyle)
        Me.Panel1.Controls.Add(Me.btnOptionsControls)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnOptionsAudio)
        Me.Panel1.Controls.Add(Me.btnOptionsVideo)
        Me.Panel1.Controls.Add(Me.btnOptionsGeneral)
        Me.Panel1.Location = New System.Drawing.Point(24, 236)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 738)
        Me.Panel1.TabIndex = 29
        '
        'btnOptionsNetwork
        '
        Me.btnOptionsNetwork.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsNetwork.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsNetwork.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsNetwork.Location = New System.Drawing.Point(21, 394)
        Me.btnOptionsNetwork.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsNetwork.Name = "btnOptionsNetwork"
        Me.btnOptionsNetwork.Size = New System.Drawing.Size(381, 69)
        Me.btnOptionsNetwork.TabIndex = 4
        Me.btnOptionsNetwork.Text = "Network"
        Me.btnOptionsNetwork.UseVisualStyleBackColor = False
        Me.btnOptionsNetwork.Visible = False
        '
        'btnOptionsMovementStyle
        '
        Me.btnOptionsMovementStyle.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsMovementStyle.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsMovementStyle.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsMovementStyle.Location = New System.Drawing.Point(21, 238)
        Me.btnOptionsMovementStyle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsMovementStyle.Name = "btnOptionsMovementStyle"
        Me.btnOptionsMovementStyle.Size = New System.Drawing.Size(381, 69)
        Me.btnOptionsMovementStyle.TabIndex = 2
        Me.btnOptionsMovementStyle.Text = "Movement Style"
        Me.btnOptionsMovementStyle.UseVisualStyleBackColor = False
        '
        'btnOptionsControls
        '
        Me.btnOptionsControls.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsControls.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsControls.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsControls.Location = New System.Drawing.Point(21, 316)
        Me.btnOptionsControls.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsControls.Name = "btnOptionsControls"
        Me.btnOptionsControls.Size = New System.Drawing.Size(381, 69)
        Me.btnOptionsControls.TabIndex = 3
        Me.btnOptionsControls.Text = "Controls"
        Me.btnOptionsControls.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Yellow
        Me.btnBack.Location = New System.Drawing.Point(21, 660)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(381, 69)
        Me.btnBack.TabIndex = 5
        Me.btnBack.Text = "Main Menu"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnOptionsAudio
        '
        Me.btnOptionsAudio.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsAudio.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsAudio.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsAudio.Location = New System.Drawing.Point(21, 160)
        Me.btnOptionsAudio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsAudio.Name = "btnOptionsAudio"
        Me.btnOptionsAudio.Size = New System.Drawing.Size(381, 69)
        Me.btnOptionsAudio.TabIndex = 1
        Me.btnOptionsAudio.Text = "Audio"
        Me.btnOptionsAudio.UseVisualStyleBackColor = False
        '
        'btnOptionsVideo
        '
        Me.btnOptionsVideo.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsVideo.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideo.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btnOptionsVideo.Location = New System.Drawing.Point(21, 82)
        Me.btnOptionsVideo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsVideo.Name = "btnOptionsVideo"
        Me.btnOptionsVideo.Size = New System.Drawing.Size(381, 69)
        Me.btnOptionsVideo.TabIndex = 0
        Me.btnOptionsVideo.Text = "Video"
        Me.btnOptionsVideo.UseVisualStyleBackColor = False
        '
        'btnOptionsGeneral
        '
        Me.btnOptionsGeneral.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsGeneral.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneral.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsGeneral.Location = New System.Drawing.Point(21, 4)
        Me.btnOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsGeneral.Name = "btnOptionsGeneral"
        Me.btnOptionsGeneral.Size = New System.Drawing.Size(381, 69)
        Me.btnOptionsGeneral.TabIndex = 20
        Me.btnOptionsGeneral.Text = "General"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.btnMoreVideoOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label23)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsShaders)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label24)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label19)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsVsync)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label21)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label17)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsTextureSize)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label18)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label14)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsBoundingBox)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label15)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label12)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAntiAlias)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label13)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label10)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAlphaDepth)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label11)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label8)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAnisotropy)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label9)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMipMapping)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label22)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAlphaType)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label6)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAlphaRef)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label16)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label20)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label7)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAlphaSort)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label5)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsVideoRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveVideoOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsVideoAutoMaterial)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(537, 236)
        Me.pnlOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(1440, 740)
        Me.pnlOptionsGeneral.TabIndex = 30
        '
        'btnMoreVideoOptions
        '
        Me.btnMoreVideoOptions.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnMoreVideoOptions.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoreVideoOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMoreVideoOptions.Location = New System.Drawing.Point(514, 594)
        Me.btnMoreVideoOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnMoreVideoOptions.Name = "btnMoreVideoOptions"
        Me.btnMoreVideoOptions.Size = New System.Drawing.Size(366, 50)
        Me.btnMoreVideoOptions.TabIndex = 97
        Me.btnMoreVideoOptions.Text = "More Video Options"
        Me.btnMoreVideoOptions.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label23.Location = New System.Drawing.Point(602, 572)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(554, 25)
        Me.Label23.TabIndex = 121
        Me.Label23.Text = "Determines the Shader usage, will change frame rate"
        '
        'txtOptionsShaders
        '
        Me.txtOptionsShaders.AllowDrop = True
        Me.txtOptionsShaders.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsShaders.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsShaders.FormattingEnabled = True
        Me.txtOptionsShaders.Items.AddRange(New Object() {"Disabled", "Enabled", "Enabled w/ Reflections"})
        Me.txtOptionsShaders.Location = New System.Drawing.Point(237, 556)
        Me.txtOptionsShaders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsShaders.MaxDropDownItems = 2
        Me.txtOptionsShaders.MaxLength = 50
        Me.txtOptionsShaders.Name = "txtOptionsShaders"
        Me.txtOptionsShaders.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsShaders.TabIndex = 17
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label24.Location = New System.Drawing.Point(4, 572)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 25)
        Me.Label24.TabIndex = 120
        Me.Label24.Text = "Shaders"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label19.Location = New System.Drawing.Point(602, 524)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(716, 25)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "Increases frame rate in full screen, but could cause tearing if enabled"
        '
        'txtOptionsVsync
        '
        Me.txtOptionsVsync.AllowDrop = True
        Me.txtOptionsVsync.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsVsync.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsVsync.FormattingEnabled = True
        Me.txtOptionsVsync.Items.AddRange(New Object() {"Off", "On"})
        Me.txtOptionsVsync.Location = New System.Drawing.Point(237, 508)
        Me.txtOptionsVsync.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsVsync.MaxDropDownItems = 2
        Me.txtOptionsVsync.MaxLength = 50
        Me.txtOptionsVsync.Name = "txtOptionsVsync"
        Me.txtOptionsVsync.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsVsync.TabIndex = 16
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label21.Location = New System.Drawing.Point(4, 524)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 25)
        Me.Label21.TabIndex = 117
        Me.Label21.Text = "V-Sync"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label17.Location = New System.Drawing.Point(602, 476)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(576, 25)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "The maximum texture size, smaller = better frame rate"
        '
        'txtOptionsTextureSize
        '
        Me.txtOptionsTextureSize.AllowDrop = True
        Me.txtOptionsTextureSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsTextureSize.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsTextureSize.FormattingEnabled = True
        Me.txtOptionsTextureSize.Items.AddRange(New Object() {"8", "16", "32", "64", "128", "256", "512", "1024", "2048", "4096"})
        Me.txtOptionsTextureSize.Location = New System.Drawing.Point(237, 460)
        Me.txtOptionsTextureSize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsTextureSize.MaxDropDownItems = 2
        Me.txtOptionsTextureSize.MaxLength = 50
        Me.txtOptionsTextureSize.Name = "txtOptionsTextureSize"
        Me.txtOptionsTextureSize.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsTextureSize.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label18.Location = New System.Drawing.Point(4, 476)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(151, 25)
        Me.Label18.TabIndex = 114
        Me.Label18.Text = "Texture Size"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label14.Location = New System.Drawing.Point(602, 428)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(680, 25)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "For debugging purposes, shows bounding boxes around all models"
        '
        'txtOptionsBoundingBox
        '
        Me.txtOptionsBoundingBox.AllowDrop = True
        Me.txtOptionsBoundingBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsBoundingBox.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsBoundingBox.FormattingEnabled = True
        Me.txtOptionsBoundingBox.Items.AddRange(New Object() {"Off", "On (mode 1)", "On (mode 2)", "On (mode 1 and 2)"})
        Me.txtOptionsBoundingBox.Location = New System.Drawing.Point(237, 412)
        Me.txtOptionsBoundingBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsBoundingBox.MaxDropDownItems = 2
        Me.txtOptionsBoundingBox.MaxLength = 50
        Me.txtOptionsBoundingBox.Name = "txtOptionsBoundingBox"
        Me.txtOptionsBoundingBox.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsBoundingBox.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label15.Location = New System.Drawing.Point(4, 426)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(167, 25)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "Bounding Box"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label12.Location = New System.Drawing.Point(602, 380)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(703, 25)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "Blurs edges of polygons when enabled, helps with game smoothness"
        '
        'txtOptionsAntiAlias
        '
        Me.txtOptionsAntiAlias.AllowDrop = True
        Me.txtOptionsAntiAlias.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsAntiAlias.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsAntiAlias.FormattingEnabled = True
        Me.txtOptionsAntiAlias.Items.AddRange(New Object() {"Off", "Low", "Medium", "High"})
        Me.txtOptionsAntiAlias.Location = New System.Drawing.Point(237, 364)
        Me.txtOptionsAntiAlias.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsAntiAlias.MaxDropDownItems = 2
        Me.txtOptionsAntiAlias.MaxLength = 50
        Me.txtOptionsAntiAlias.Name = "txtOptionsAntiAlias"
        Me.txtOptionsAntiAlias.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsAntiAlias.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label13.Location = New System.Drawing.Point(4, 380)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 25)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "AntiAlias"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label10.Location = New System.Drawing.Point(602, 332)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 25)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Alpha Color Depth"
        '
        'txtOptionsAlphaDepth
        '
        Me.txtOptionsAlphaDepth.AllowDrop = True
        Me.txtOptionsAlphaDepth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsAlphaDepth.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsAlphaDepth.FormattingEnabled = True
        Me.txtOptionsAlphaDepth.Items.AddRange(New Object() {"4", "16", "24", "32"})
        Me.txtOptionsAlphaDepth.Location = New System.Drawing.Point(237, 316)
        Me.txtOptionsAlphaDepth.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsAlphaDepth.MaxDropDownItems = 2
        Me.txtOptionsAlphaDepth.MaxLength = 50
        Me.txtOptionsAlphaDepth.Name = "txtOptionsAlphaDepth"
        Me.txtOptionsAlphaDepth.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsAlphaDepth.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label11.Location = New System.Drawing.Point(4, 332)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 25)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "Alpha Depth"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label8.Location = New System.Drawing.Point(602, 284)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(525, 25)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Level of Anisotropy, enhances textures at an angle"
        '
        'txtOptionsAnisotropy
        '
        Me.txtOptionsAnisotropy.AllowDrop = True
        Me.txtOptionsAnisotropy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsAnisotropy.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsAnisotropy.FormattingEnabled = True
        Me.txtOptionsAnisotropy.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.txtOptionsAnisotropy.Location = New System.Drawing.Point(237, 268)
        Me.txtOptionsAnisotropy.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsAnisotropy.MaxDropDownItems = 2
        Me.txtOptionsAnisotropy.MaxLength = 50
        Me.txtOptionsAnisotropy.Name = "txtOptionsAnisotropy"
        Me.txtOptionsAnisotropy.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsAnisotropy.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(4, 284)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(175, 25)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "Anisotropy Lvl"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label3.Location = New System.Drawing.Point(602, 234)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(500, 25)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Used for blurring far surfaces, reducing aliasing "
        '
        'txtOptionsMipMapping
        '
        Me.txtOptionsMipMapping.AllowDrop = True
        Me.txtOptionsMipMapping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMipMapping.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMipMapping.FormattingEnabled = True
        Me.txtOptionsMipMapping.Items.AddRange(New Object() {"Deactivated", "Point MipMapping", "Linear MipMapping", "Anisotropic MipMapping"})
        Me.txtOptionsMipMapping.Location = New System.Drawing.Point(237, 219)
        Me.txtOptionsMipMapping.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsMipMapping.MaxDropDownItems = 2
        Me.txtOptionsMipMapping.MaxLength = 50
        Me.txtOptionsMipMapping.Name = "txtOptionsMipMapping"
        Me.txtOptionsMipMapping.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsMipMapping.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(4, 234)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 25)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "MipMapping"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label22.Location = New System.Drawing.Point(602, 186)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(672, 25)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "When enabled, the top left pixel is alpha, otherwise RGB 0:0:0 is"
        '
        'txtOptionsAlphaType
        '
        Me.txtOptionsAlphaType.AllowDrop = True
        Me.txtOptionsAlphaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsAlphaType.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsAlphaType.FormattingEnabled = True
        Me.txtOptionsAlphaType.Items.AddRange(New Object() {"Enabled", "Disabled"})
        Me.txtOptionsAlphaType.Location = New System.Drawing.Point(237, 171)
        Me.txtOptionsAlphaType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsAlphaType.MaxDropDownItems = 2
        Me.txtOptionsAlphaType.MaxLength = 50
        Me.txtOptionsAlphaType.Name = "txtOptionsAlphaType"
        Me.txtOptionsAlphaType.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsAlphaType.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label6.Location = New System.Drawing.Point(4, 186)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 25)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Alpha Type"
        '
        'txtOptionsAlphaRef
        '
        Me.txtOptionsAlphaRef.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsAlphaRef.LargeChange = 50
        Me.txtOptionsAlphaRef.Location = New System.Drawing.Point(226, 124)
        Me.txtOptionsAlphaRef.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsAlphaRef.Maximum = 255
        Me.txtOptionsAlphaRef.Name = "txtOptionsAlphaRef"
        Me.txtOptionsAlphaRef.Size = New System.Drawing.Size(600, 69)
        Me.txtOptionsAlphaRef.SmallChange = 10
        Me.txtOptionsAlphaRef.TabIndex = 8
        Me.txtOptionsAlphaRef.TickFrequency = 10
        Me.txtOptionsAlphaRef.Value = 127
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label16.Location = New System.Drawing.Point(836, 140)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(538, 25)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "0/255 - transparency threshold for overlay textures"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label20.Location = New System.Drawing.Point(4, 140)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 25)
        Me.Label20.TabIndex = 94
        Me.Label20.Text = "Alpha Ref"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label7.Location = New System.Drawing.Point(600, 92)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(507, 25)
        Me.Label7.TabIndex = 92
        Me.Label7.Text = "Determine how transparent objects are rendered"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(600, 40)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(818, 25)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "When enabled, models share textures in memory, otherwise each one is unique"
        '
        'txtOptionsAlphaSort
        '
        Me.txtOptionsAlphaSort.AllowDrop = True
        Me.txtOptionsAlphaSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsAlphaSort.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsAlphaSort.FormattingEnabled = True
        Me.txtOptionsAlphaSort.Items.AddRange(New Object() {"No Sorting", "Sort Back to Front", "Sort by XY", "Intransparent Front to Back", "Intransparent XY"})
        Me.txtOptionsAlphaSort.Location = New System.Drawing.Point(237, 76)
        Me.txtOptionsAlphaSort.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsAlphaSort.MaxDropDownItems = 5
        Me.txtOptionsAlphaSort.MaxLength = 50
        Me.txtOptionsAlphaSort.Name = "txtOptionsAlphaSort"
        Me.txtOptionsAlphaSort.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsAlphaSort.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(4, 92)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 25)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Alpha Sort"
        '
        'btnOptionsVideoRestoreDefaults
        '
        Me.btnOptionsVideoRestoreDefaults.BackColor = System.Drawing.Color.Transparent
        Me.btnOptionsVideoRestoreDefaults.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsVideoRestoreDefaults.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideoRestoreDefaults.ForeColor = System.Drawing.Color.SandyBrown
        Me.btnOptionsVideoRestoreDefaults.Location = New System.Drawing.Point(-8, 711)
        Me.btnOptionsVideoRestoreDefaults.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOptionsVideoRestoreDefaults.Name = "btnOptionsVideoRestoreDefaults"
        Me.btnOptionsVideoRestoreDefaults.Size = New System.Drawing.Size(747, 33)
        Me.btnOptionsVideoRestoreDefaults.TabIndex = 19
        Me.btnOptionsVideoRestoreDefaults.Text = "Restore / Save All Video Page 2 Defaults"
        Me.btnOptionsVideoRestoreDefaults.UseVisualStyleBackColor = False
        '
        'btnSaveVideoOptions
        '
        Me.btnSaveVideoOptions.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveVideoOptions.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveVideoOptions.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveVideoOptions.Location = New System.Drawing.Point(890, 638)
        Me.btnSaveVideoOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSaveVideoOptions.Name = "btnSaveVideoOptions"
        Me.btnSaveVideoOptions.Size = New System.Drawing.Size(546, 78)
        Me.btnSaveVideoOptions.TabIndex = 18
        Me.btnSaveVideoOptions.Text = "Save Changes"
        Me.btnSaveVideoOptions.UseVisualStyleBackColor = False
        Me.btnSaveVideoOptions.Visible = False
        '
        'txtOptionsVideoAutoMaterial
        '
        Me.txtOptionsVideoAutoMaterial.AllowDrop = True
        Me.txtOptionsVideoAutoMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsVideoAutoMaterial.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsVideoAutoMaterial.FormattingEnabled = True
        Me.txtOptionsVideoAutoMaterial.Items.AddRange(New Object() {"Enabled", "Disabled"})
        Me.txtOptionsVideoAutoMaterial.Location = New System.Drawing.Point(237, 28)
        Me.txtOptionsVideoAutoMaterial.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOptionsVideoAutoMaterial.MaxDropDownItems = 5
        Me.txtOptionsVideoAutoMaterial.MaxLength = 50
        Me.txtOptionsVideoAutoMaterial.Name = "txtOptionsVideoAutoMaterial"
        Me.txtOptionsVideoAutoMaterial.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsVideoAutoMaterial.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(-3, 614)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(1438, 15)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(4, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 25)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "AutoMaterial"
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'formOptionsVideo1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = My.Resources.Resources.VB_Login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(2067, 1167)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlOptionsGeneral)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "formOptionsVideo1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        CType(Me.txtOptionsAlphaRef, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtOptionsAlphaType As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtOptionsAlphaSort As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnOptionsVideoRestoreDefaults As Button
    Friend WithEvents btnSaveVideoOptions As Button
    Friend WithEvents txtOptionsVideoAutoMaterial As ComboBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtOptionsAlphaRef As TrackBar
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtOptionsMipMapping As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtOptionsAnisotropy As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtOptionsAlphaDepth As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtOptionsAntiAlias As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtOptionsTextureSize As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtOptionsBoundingBox As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txtOptionsVsync As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtOptionsShaders As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents btnMoreVideoOptions As Button
End Class
