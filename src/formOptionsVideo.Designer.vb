<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOptionsVideo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptionsVideo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.btnOptionsMovementStyle = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.txtOptionsColorDepth = New System.Windows.Forms.ComboBox()
        Me.txtOptionsVideoAlpha = New System.Windows.Forms.TrackBar()
        Me.txtOptionsCamAspect = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnMoreVideoOptions = New System.Windows.Forms.Button()
        Me.lblParticleCount = New System.Windows.Forms.Label()
        Me.txtOptionsMaxParticles = New System.Windows.Forms.TrackBar()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtOptionsShadowStencil = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtOptionsCameraFOV = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblShadowDistance = New System.Windows.Forms.Label()
        Me.txtOptionsShadowRange = New System.Windows.Forms.TrackBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOptionsShadowLOD = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOptionsShadows = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtOptionsFPS = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblMaxAlpha = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblMaxGamma = New System.Windows.Forms.Label()
        Me.txtOptionsVideoGamma = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOptionsVideoScreen = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOptionsVideoResY = New System.Windows.Forms.TextBox()
        Me.txtOptionsVideoResX = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnOptionsVideoRestoreDefaults = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSaveVideoOptions = New System.Windows.Forms.Button()
        Me.txtOptionsVideoResolution = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlOptionsGeneral.SuspendLayout()
        CType(Me.txtOptionsVideoAlpha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsMaxParticles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsShadowRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionsVideoGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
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
        Me.Panel1.TabIndex = 27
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
        Me.btnOptionsMovementStyle.Location = New System.Drawing.Point(21, 245)
        Me.btnOptionsMovementStyle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsMovementStyle.Name = "btnOptionsMovementStyle"
        Me.btnOptionsMovementStyle.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsMovementStyle.TabIndex = 2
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
        Me.btnOptionsControls.TabIndex = 3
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
        Me.btnBack.TabIndex = 5
        Me.btnBack.Text = "Main Menu"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnOptionsAudio
        '
        Me.btnOptionsAudio.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsAudio.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsAudio.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsAudio.Location = New System.Drawing.Point(21, 165)
        Me.btnOptionsAudio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsAudio.Name = "btnOptionsAudio"
        Me.btnOptionsAudio.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsAudio.TabIndex = 1
        Me.btnOptionsAudio.Text = "Audio"
        Me.btnOptionsAudio.UseVisualStyleBackColor = False
        '
        'btnOptionsVideo
        '
        Me.btnOptionsVideo.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsVideo.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideo.ForeColor = System.Drawing.Color.DeepSkyBlue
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
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsColorDepth)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsVideoAlpha)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsCamAspect)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label16)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnMoreVideoOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblParticleCount)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMaxParticles)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label21)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label18)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsShadowStencil)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label19)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsCameraFOV)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label14)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label17)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblShadowDistance)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsShadowRange)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label15)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label13)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label11)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsShadowLOD)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label10)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsShadows)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label9)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsFPS)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label8)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label6)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblMaxAlpha)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label7)
        Me.pnlOptionsGeneral.Controls.Add(Me.lblMaxGamma)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsVideoGamma)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsVideoScreen)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label5)
        Me.pnlOptionsGeneral.Controls.Add(Me.GroupBox1)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsVideoRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label12)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveVideoOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsVideoResolution)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(537, 242)
        Me.pnlOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(1440, 758)
        Me.pnlOptionsGeneral.TabIndex = 28
        '
        'txtOptionsColorDepth
        '
        Me.txtOptionsColorDepth.AllowDrop = True
        Me.txtOptionsColorDepth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsColorDepth.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsColorDepth.FormattingEnabled = True
        Me.txtOptionsColorDepth.Items.AddRange(New Object() {"16", "32"})
        Me.txtOptionsColorDepth.Location = New System.Drawing.Point(243, 222)
        Me.txtOptionsColorDepth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsColorDepth.MaxDropDownItems = 2
        Me.txtOptionsColorDepth.MaxLength = 50
        Me.txtOptionsColorDepth.Name = "txtOptionsColorDepth"
        Me.txtOptionsColorDepth.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsColorDepth.TabIndex = 12
        '
        'txtOptionsVideoAlpha
        '
        Me.txtOptionsVideoAlpha.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsVideoAlpha.Location = New System.Drawing.Point(234, 175)
        Me.txtOptionsVideoAlpha.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsVideoAlpha.Maximum = 100
        Me.txtOptionsVideoAlpha.Minimum = 1
        Me.txtOptionsVideoAlpha.Name = "txtOptionsVideoAlpha"
        Me.txtOptionsVideoAlpha.Size = New System.Drawing.Size(692, 69)
        Me.txtOptionsVideoAlpha.TabIndex = 65
        Me.txtOptionsVideoAlpha.TickFrequency = 10
        Me.txtOptionsVideoAlpha.Value = 11
        '
        'txtOptionsCamAspect
        '
        Me.txtOptionsCamAspect.AllowDrop = True
        Me.txtOptionsCamAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsCamAspect.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsCamAspect.FormattingEnabled = True
        Me.txtOptionsCamAspect.Items.AddRange(New Object() {"No", "Yes"})
        Me.txtOptionsCamAspect.Location = New System.Drawing.Point(1170, 34)
        Me.txtOptionsCamAspect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsCamAspect.MaxDropDownItems = 5
        Me.txtOptionsCamAspect.MaxLength = 50
        Me.txtOptionsCamAspect.Name = "txtOptionsCamAspect"
        Me.txtOptionsCamAspect.Size = New System.Drawing.Size(136, 37)
        Me.txtOptionsCamAspect.TabIndex = 91
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label16.Location = New System.Drawing.Point(958, 42)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 25)
        Me.Label16.TabIndex = 92
        Me.Label16.Text = "Cam Aspect"
        '
        'btnMoreVideoOptions
        '
        Me.btnMoreVideoOptions.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnMoreVideoOptions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoreVideoOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMoreVideoOptions.Location = New System.Drawing.Point(514, 609)
        Me.btnMoreVideoOptions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMoreVideoOptions.Name = "btnMoreVideoOptions"
        Me.btnMoreVideoOptions.Size = New System.Drawing.Size(366, 51)
        Me.btnMoreVideoOptions.TabIndex = 20
        Me.btnMoreVideoOptions.Text = "More Video Options"
        Me.btnMoreVideoOptions.UseVisualStyleBackColor = False
        '
        'lblParticleCount
        '
        Me.lblParticleCount.AutoSize = True
        Me.lblParticleCount.BackColor = System.Drawing.Color.Transparent
        Me.lblParticleCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParticleCount.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblParticleCount.Location = New System.Drawing.Point(933, 574)
        Me.lblParticleCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParticleCount.Name = "lblParticleCount"
        Me.lblParticleCount.Size = New System.Drawing.Size(154, 25)
        Me.lblParticleCount.TabIndex = 90
        Me.lblParticleCount.Text = "1000 Particles"
        '
        'txtOptionsMaxParticles
        '
        Me.txtOptionsMaxParticles.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsMaxParticles.LargeChange = 50
        Me.txtOptionsMaxParticles.Location = New System.Drawing.Point(232, 560)
        Me.txtOptionsMaxParticles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMaxParticles.Maximum = 50000
        Me.txtOptionsMaxParticles.Name = "txtOptionsMaxParticles"
        Me.txtOptionsMaxParticles.Size = New System.Drawing.Size(692, 69)
        Me.txtOptionsMaxParticles.TabIndex = 19
        Me.txtOptionsMaxParticles.TickFrequency = 2500
        Me.txtOptionsMaxParticles.Value = 1000
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label21.Location = New System.Drawing.Point(6, 574)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(162, 25)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "Max Particles"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label18.Location = New System.Drawing.Point(534, 531)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(279, 25)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "Shadow rendering method"
        '
        'txtOptionsShadowStencil
        '
        Me.txtOptionsShadowStencil.AllowDrop = True
        Me.txtOptionsShadowStencil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsShadowStencil.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsShadowStencil.FormattingEnabled = True
        Me.txtOptionsShadowStencil.Items.AddRange(New Object() {"Decal", "Z-Pass", "Z-Fail", "Accelerated Z-Pass", "Accelerated Z-Fail"})
        Me.txtOptionsShadowStencil.Location = New System.Drawing.Point(243, 515)
        Me.txtOptionsShadowStencil.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsShadowStencil.MaxDropDownItems = 5
        Me.txtOptionsShadowStencil.MaxLength = 50
        Me.txtOptionsShadowStencil.Name = "txtOptionsShadowStencil"
        Me.txtOptionsShadowStencil.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsShadowStencil.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label19.Location = New System.Drawing.Point(8, 526)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 25)
        Me.Label19.TabIndex = 85
        Me.Label19.Text = "Shadow Stencil"
        '
        'txtOptionsCameraFOV
        '
        Me.txtOptionsCameraFOV.AllowDrop = True
        Me.txtOptionsCameraFOV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsCameraFOV.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsCameraFOV.FormattingEnabled = True
        Me.txtOptionsCameraFOV.Items.AddRange(New Object() {"100", "250", "500", "1000", "1500", "2000", "3000", "4000", "5000", "6000", "7000", "8000", "9000", "10000", "11000", "12000", "13000", "14000", "15000", "16000", "17000", "18000", "19000", "20000", "25000", "50000"})
        Me.txtOptionsCameraFOV.Location = New System.Drawing.Point(243, 269)
        Me.txtOptionsCameraFOV.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsCameraFOV.MaxDropDownItems = 5
        Me.txtOptionsCameraFOV.MaxLength = 50
        Me.txtOptionsCameraFOV.Name = "txtOptionsCameraFOV"
        Me.txtOptionsCameraFOV.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsCameraFOV.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label14.Location = New System.Drawing.Point(4, 274)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 25)
        Me.Label14.TabIndex = 83
        Me.Label14.Text = "Camera FOV"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label17.Location = New System.Drawing.Point(534, 285)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(569, 25)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "Cuts off distant objects to increase FPS or performance"
        '
        'lblShadowDistance
        '
        Me.lblShadowDistance.AutoSize = True
        Me.lblShadowDistance.BackColor = System.Drawing.Color.Transparent
        Me.lblShadowDistance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShadowDistance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblShadowDistance.Location = New System.Drawing.Point(933, 475)
        Me.lblShadowDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblShadowDistance.Name = "lblShadowDistance"
        Me.lblShadowDistance.Size = New System.Drawing.Size(220, 25)
        Me.lblShadowDistance.TabIndex = 81
        Me.lblShadowDistance.Text = "25% of Camera FOV"
        '
        'txtOptionsShadowRange
        '
        Me.txtOptionsShadowRange.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsShadowRange.LargeChange = 50
        Me.txtOptionsShadowRange.Location = New System.Drawing.Point(232, 462)
        Me.txtOptionsShadowRange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsShadowRange.Maximum = 2000
        Me.txtOptionsShadowRange.Name = "txtOptionsShadowRange"
        Me.txtOptionsShadowRange.Size = New System.Drawing.Size(692, 69)
        Me.txtOptionsShadowRange.TabIndex = 17
        Me.txtOptionsShadowRange.TickFrequency = 10
        Me.txtOptionsShadowRange.Value = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label15.Location = New System.Drawing.Point(4, 469)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(178, 25)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "Shadow Range"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label13.Location = New System.Drawing.Point(534, 432)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(262, 25)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Shadow model reference"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label11.Location = New System.Drawing.Point(534, 385)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(258, 25)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "Turn shadows on and off"
        '
        'txtOptionsShadowLOD
        '
        Me.txtOptionsShadowLOD.AllowDrop = True
        Me.txtOptionsShadowLOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsShadowLOD.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsShadowLOD.FormattingEnabled = True
        Me.txtOptionsShadowLOD.Items.AddRange(New Object() {"Best Quality", "Best Performance"})
        Me.txtOptionsShadowLOD.Location = New System.Drawing.Point(243, 417)
        Me.txtOptionsShadowLOD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsShadowLOD.MaxDropDownItems = 5
        Me.txtOptionsShadowLOD.MaxLength = 50
        Me.txtOptionsShadowLOD.Name = "txtOptionsShadowLOD"
        Me.txtOptionsShadowLOD.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsShadowLOD.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label10.Location = New System.Drawing.Point(6, 425)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 25)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "Shadow LOD"
        '
        'txtOptionsShadows
        '
        Me.txtOptionsShadows.AllowDrop = True
        Me.txtOptionsShadows.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsShadows.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsShadows.FormattingEnabled = True
        Me.txtOptionsShadows.Items.AddRange(New Object() {"On", "Off"})
        Me.txtOptionsShadows.Location = New System.Drawing.Point(243, 368)
        Me.txtOptionsShadows.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsShadows.MaxDropDownItems = 5
        Me.txtOptionsShadows.MaxLength = 50
        Me.txtOptionsShadows.Name = "txtOptionsShadows"
        Me.txtOptionsShadows.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsShadows.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(4, 374)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 25)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "Shadows"
        '
        'txtOptionsFPS
        '
        Me.txtOptionsFPS.AllowDrop = True
        Me.txtOptionsFPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsFPS.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsFPS.FormattingEnabled = True
        Me.txtOptionsFPS.Items.AddRange(New Object() {"60", "50", "40", "30", "20", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1"})
        Me.txtOptionsFPS.Location = New System.Drawing.Point(243, 318)
        Me.txtOptionsFPS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsFPS.MaxDropDownItems = 5
        Me.txtOptionsFPS.MaxLength = 50
        Me.txtOptionsFPS.Name = "txtOptionsFPS"
        Me.txtOptionsFPS.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsFPS.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label8.Location = New System.Drawing.Point(4, 326)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 25)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "FPS Max"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label6.Location = New System.Drawing.Point(4, 229)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 25)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Color Depth"
        '
        'lblMaxAlpha
        '
        Me.lblMaxAlpha.AutoSize = True
        Me.lblMaxAlpha.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxAlpha.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxAlpha.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMaxAlpha.Location = New System.Drawing.Point(934, 189)
        Me.lblMaxAlpha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMaxAlpha.Name = "lblMaxAlpha"
        Me.lblMaxAlpha.Size = New System.Drawing.Size(498, 25)
        Me.lblMaxAlpha.TabIndex = 66
        Me.lblMaxAlpha.Text = "100% alpha.  Makes engine window transparent"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(4, 175)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 25)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "Engine Alpha"
        '
        'lblMaxGamma
        '
        Me.lblMaxGamma.AutoSize = True
        Me.lblMaxGamma.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxGamma.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxGamma.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMaxGamma.Location = New System.Drawing.Point(934, 142)
        Me.lblMaxGamma.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMaxGamma.Name = "lblMaxGamma"
        Me.lblMaxGamma.Size = New System.Drawing.Size(264, 25)
        Me.lblMaxGamma.TabIndex = 63
        Me.lblMaxGamma.Text = "100% of original Gamma"
        '
        'txtOptionsVideoGamma
        '
        Me.txtOptionsVideoGamma.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsVideoGamma.LargeChange = 50
        Me.txtOptionsVideoGamma.Location = New System.Drawing.Point(234, 128)
        Me.txtOptionsVideoGamma.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsVideoGamma.Maximum = 150
        Me.txtOptionsVideoGamma.Minimum = 50
        Me.txtOptionsVideoGamma.Name = "txtOptionsVideoGamma"
        Me.txtOptionsVideoGamma.Size = New System.Drawing.Size(692, 69)
        Me.txtOptionsVideoGamma.TabIndex = 10
        Me.txtOptionsVideoGamma.TickFrequency = 10
        Me.txtOptionsVideoGamma.Value = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(4, 134)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 25)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Gamma"
        '
        'txtOptionsVideoScreen
        '
        Me.txtOptionsVideoScreen.AllowDrop = True
        Me.txtOptionsVideoScreen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsVideoScreen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsVideoScreen.FormattingEnabled = True
        Me.txtOptionsVideoScreen.Items.AddRange(New Object() {"No Video Output", "Window", "Full Screen"})
        Me.txtOptionsVideoScreen.Location = New System.Drawing.Point(243, 78)
        Me.txtOptionsVideoScreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsVideoScreen.MaxDropDownItems = 5
        Me.txtOptionsVideoScreen.MaxLength = 50
        Me.txtOptionsVideoScreen.Name = "txtOptionsVideoScreen"
        Me.txtOptionsVideoScreen.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsVideoScreen.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(4, 86)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 25)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Screen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtOptionsVideoResY)
        Me.GroupBox1.Controls.Add(Me.txtOptionsVideoResX)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(543, 9)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(369, 60)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(228, 29)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 29)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "X"
        '
        'txtOptionsVideoResY
        '
        Me.txtOptionsVideoResY.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsVideoResY.Location = New System.Drawing.Point(267, 14)
        Me.txtOptionsVideoResY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsVideoResY.MaxLength = 4
        Me.txtOptionsVideoResY.Name = "txtOptionsVideoResY"
        Me.txtOptionsVideoResY.Size = New System.Drawing.Size(91, 37)
        Me.txtOptionsVideoResY.TabIndex = 8
        Me.txtOptionsVideoResY.Text = "1080"
        '
        'txtOptionsVideoResX
        '
        Me.txtOptionsVideoResX.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsVideoResX.Location = New System.Drawing.Point(129, 14)
        Me.txtOptionsVideoResX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsVideoResX.MaxLength = 4
        Me.txtOptionsVideoResX.Name = "txtOptionsVideoResX"
        Me.txtOptionsVideoResX.Size = New System.Drawing.Size(91, 37)
        Me.txtOptionsVideoResX.TabIndex = 7
        Me.txtOptionsVideoResX.Text = "1920"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(9, 28)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 20)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Custom"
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
        Me.btnOptionsVideoRestoreDefaults.Size = New System.Drawing.Size(693, 34)
        Me.btnOptionsVideoRestoreDefaults.TabIndex = 22
        Me.btnOptionsVideoRestoreDefaults.Text = "Restore / Save All Video Page 1 Defaults"
        Me.btnOptionsVideoRestoreDefaults.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label12.Location = New System.Drawing.Point(534, 334)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(311, 25)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Maximum Frames per Second"
        '
        'btnSaveVideoOptions
        '
        Me.btnSaveVideoOptions.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveVideoOptions.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveVideoOptions.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveVideoOptions.Location = New System.Drawing.Point(890, 654)
        Me.btnSaveVideoOptions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveVideoOptions.Name = "btnSaveVideoOptions"
        Me.btnSaveVideoOptions.Size = New System.Drawing.Size(546, 80)
        Me.btnSaveVideoOptions.TabIndex = 21
        Me.btnSaveVideoOptions.Text = "Save Changes"
        Me.btnSaveVideoOptions.UseVisualStyleBackColor = False
        Me.btnSaveVideoOptions.Visible = False
        '
        'txtOptionsVideoResolution
        '
        Me.txtOptionsVideoResolution.AllowDrop = True
        Me.txtOptionsVideoResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsVideoResolution.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsVideoResolution.FormattingEnabled = True
        Me.txtOptionsVideoResolution.Items.AddRange(New Object() {"640x480", "800x600", "1024x768", "1280x960", "1280x1024", "1400x1050", "1600x1200", "848x480", "960x600", "1088x612", "1280x720", "1366x768", "1600x900", "1920x1080", "640x400", "960x600", "1280x768", "1280x800", "1600x1024", "1680x1050", "1920x1200", "Custom"})
        Me.txtOptionsVideoResolution.Location = New System.Drawing.Point(243, 29)
        Me.txtOptionsVideoResolution.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsVideoResolution.MaxDropDownItems = 5
        Me.txtOptionsVideoResolution.MaxLength = 50
        Me.txtOptionsVideoResolution.Name = "txtOptionsVideoResolution"
        Me.txtOptionsVideoResolution.Size = New System.Drawing.Size(280, 37)
        Me.txtOptionsVideoResolution.TabIndex = 6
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(4, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 25)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Resolution"
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'formOptionsVideo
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
        Me.Name = "formOptionsVideo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        CType(Me.txtOptionsVideoAlpha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsMaxParticles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsShadowRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionsVideoGamma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents btnOptionsVideoRestoreDefaults As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents btnSaveVideoOptions As Button
    Friend WithEvents txtOptionsVideoResolution As ComboBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtOptionsVideoResY As TextBox
    Friend WithEvents txtOptionsVideoResX As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtOptionsVideoScreen As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lblMaxGamma As Label
    Friend WithEvents txtOptionsVideoGamma As TrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents lblMaxAlpha As Label
    Friend WithEvents txtOptionsVideoAlpha As TrackBar
    Friend WithEvents Label7 As Label
    Friend WithEvents txtOptionsCameraFOV As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lblShadowDistance As Label
    Friend WithEvents txtOptionsShadowRange As TrackBar
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtOptionsShadowLOD As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtOptionsShadows As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtOptionsFPS As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents btnMoreVideoOptions As Button
    Friend WithEvents lblParticleCount As Label
    Friend WithEvents txtOptionsMaxParticles As TrackBar
    Friend WithEvents Label21 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtOptionsShadowStencil As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtOptionsColorDepth As ComboBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtOptionsCamAspect As ComboBox
    Friend WithEvents Label16 As Label
End Class
