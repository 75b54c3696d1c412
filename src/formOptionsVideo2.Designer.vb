<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOptionsVideo2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptionsVideo2))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.btnOptionsMovementStyle = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOptionsOnScreenGui = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOptionsAspectRatio = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOptionsRenderDistance = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnOptionsVideoRestoreDefaults = New System.Windows.Forms.Button()
        Me.btnSaveVideoOptions = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlOptionsGeneral.SuspendLayout()
        CType(Me.txtOptionsRenderDistance, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Location = New System.Drawing.Point(24, 242)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 756)
        Me.Panel1.TabIndex = 31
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
        Me.btnOptionsGeneral.TabIndex = 20
        Me.btnOptionsGeneral.Text = "General"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsOnScreenGui)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label7)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsAspectRatio)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label5)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsRenderDistance)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label16)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label20)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsVideoRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveVideoOptions)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(537, 242)
        Me.pnlOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(1440, 758)
        Me.pnlOptionsGeneral.TabIndex = 32
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(640, 137)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(602, 25)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Places a movable panel on the screen to move the camera"
        '
        'txtOptionsOnScreenGui
        '
        Me.txtOptionsOnScreenGui.AllowDrop = True
        Me.txtOptionsOnScreenGui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsOnScreenGui.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsOnScreenGui.FormattingEnabled = True
        Me.txtOptionsOnScreenGui.Items.AddRange(New Object() {"Off", "On"})
        Me.txtOptionsOnScreenGui.Location = New System.Drawing.Point(278, 121)
        Me.txtOptionsOnScreenGui.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsOnScreenGui.MaxDropDownItems = 5
        Me.txtOptionsOnScreenGui.MaxLength = 50
        Me.txtOptionsOnScreenGui.Name = "txtOptionsOnScreenGui"
        Me.txtOptionsOnScreenGui.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsOnScreenGui.TabIndex = 96
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(4, 137)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 25)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Onscreen Control GUI"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label7.Location = New System.Drawing.Point(640, 82)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(567, 25)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "The video aspect ratio of your monitor (width / height)"
        '
        'txtOptionsAspectRatio
        '
        Me.txtOptionsAspectRatio.AllowDrop = True
        Me.txtOptionsAspectRatio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsAspectRatio.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsAspectRatio.FormattingEnabled = True
        Me.txtOptionsAspectRatio.Items.AddRange(New Object() {"Default", "4:3 (1.333)", "16:10 (1.6)", "16:9 (1.777)"})
        Me.txtOptionsAspectRatio.Location = New System.Drawing.Point(278, 66)
        Me.txtOptionsAspectRatio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsAspectRatio.MaxDropDownItems = 5
        Me.txtOptionsAspectRatio.MaxLength = 50
        Me.txtOptionsAspectRatio.Name = "txtOptionsAspectRatio"
        Me.txtOptionsAspectRatio.Size = New System.Drawing.Size(354, 37)
        Me.txtOptionsAspectRatio.TabIndex = 93
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(4, 82)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 25)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Aspect Ratio"
        '
        'txtOptionsRenderDistance
        '
        Me.txtOptionsRenderDistance.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtOptionsRenderDistance.LargeChange = 50
        Me.txtOptionsRenderDistance.Location = New System.Drawing.Point(266, 20)
        Me.txtOptionsRenderDistance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsRenderDistance.Maximum = 100
        Me.txtOptionsRenderDistance.Minimum = 1
        Me.txtOptionsRenderDistance.Name = "txtOptionsRenderDistance"
        Me.txtOptionsRenderDistance.Size = New System.Drawing.Size(600, 69)
        Me.txtOptionsRenderDistance.SmallChange = 10
        Me.txtOptionsRenderDistance.TabIndex = 8
        Me.txtOptionsRenderDistance.TickFrequency = 10
        Me.txtOptionsRenderDistance.Value = 50
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label16.Location = New System.Drawing.Point(874, 31)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(425, 25)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "Distance to render models (50% of FOV)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label20.Location = New System.Drawing.Point(6, 31)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(196, 25)
        Me.Label20.TabIndex = 94
        Me.Label20.Text = "Render Distance"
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
        Me.btnOptionsVideoRestoreDefaults.Size = New System.Drawing.Size(736, 34)
        Me.btnOptionsVideoRestoreDefaults.TabIndex = 19
        Me.btnOptionsVideoRestoreDefaults.Text = "Restore / Save All Video Page 3 Defaults"
        Me.btnOptionsVideoRestoreDefaults.UseVisualStyleBackColor = False
        '
        'btnSaveVideoOptions
        '
        Me.btnSaveVideoOptions.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveVideoOptions.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveVideoOptions.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveVideoOptions.Location = New System.Drawing.Point(792, 654)
        Me.btnSaveVideoOptions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveVideoOptions.Name = "btnSaveVideoOptions"
        Me.btnSaveVideoOptions.Size = New System.Drawing.Size(644, 80)
        Me.btnSaveVideoOptions.TabIndex = 18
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
        'formOptionsVideo2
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
        Me.Name = "formOptionsVideo2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        CType(Me.txtOptionsRenderDistance, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btnSaveVideoOptions As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents txtOptionsRenderDistance As TrackBar
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label7 As Label
    Friend WithEvents txtOptionsAspectRatio As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtOptionsOnScreenGui As ComboBox
    Friend WithEvents Label2 As Label
End Class
