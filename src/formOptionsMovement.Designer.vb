<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOptionsMovement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptionsMovement))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.txtOptionsMovementType6 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOptionsMovementType5 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOptionsMovementType4 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOptionsMovementType3 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOptionsMovementType2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOptionsGeneralRestoreDefaults = New System.Windows.Forms.Button()
        Me.btnSaveChanges = New System.Windows.Forms.Button()
        Me.txtOptionsMovementType1 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlOptionsGeneral.SuspendLayout()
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
        Me.Panel1.Location = New System.Drawing.Point(24, 242)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 756)
        Me.Panel1.TabIndex = 27
        '
        'btnOptionsNetwork
        '
        Me.btnOptionsNetwork.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsNetwork.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsNetwork.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsNetwork.Location = New System.Drawing.Point(21, 405)
        Me.btnOptionsNetwork.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsNetwork.Name = "btnOptionsNetwork"
        Me.btnOptionsNetwork.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsNetwork.TabIndex = 2
        Me.btnOptionsNetwork.Text = "Network"
        Me.btnOptionsNetwork.UseVisualStyleBackColor = False
        Me.btnOptionsNetwork.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Button1.Location = New System.Drawing.Point(21, 245)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(381, 71)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Movement Style"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnOptionsControls
        '
        Me.btnOptionsControls.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsControls.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsControls.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsControls.Location = New System.Drawing.Point(21, 325)
        Me.btnOptionsControls.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsControls.Name = "btnOptionsControls"
        Me.btnOptionsControls.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsControls.TabIndex = 1
        Me.btnOptionsControls.Text = "Controls"
        Me.btnOptionsControls.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Yellow
        Me.btnBack.Location = New System.Drawing.Point(21, 677)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(381, 71)
        Me.btnBack.TabIndex = 3
        Me.btnBack.Text = "Main Menu"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnOptionsAudio
        '
        Me.btnOptionsAudio.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsAudio.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsAudio.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsAudio.Location = New System.Drawing.Point(21, 165)
        Me.btnOptionsAudio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsAudio.Name = "btnOptionsAudio"
        Me.btnOptionsAudio.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsAudio.TabIndex = 12
        Me.btnOptionsAudio.Text = "Audio"
        Me.btnOptionsAudio.UseVisualStyleBackColor = False
        '
        'btnOptionsVideo
        '
        Me.btnOptionsVideo.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsVideo.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVideo.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsVideo.Location = New System.Drawing.Point(21, 85)
        Me.btnOptionsVideo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsVideo.Name = "btnOptionsVideo"
        Me.btnOptionsVideo.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsVideo.TabIndex = 11
        Me.btnOptionsVideo.Text = "Video"
        Me.btnOptionsVideo.UseVisualStyleBackColor = False
        '
        'btnOptionsGeneral
        '
        Me.btnOptionsGeneral.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsGeneral.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneral.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptionsGeneral.Location = New System.Drawing.Point(21, 5)
        Me.btnOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsGeneral.Name = "btnOptionsGeneral"
        Me.btnOptionsGeneral.Size = New System.Drawing.Size(381, 71)
        Me.btnOptionsGeneral.TabIndex = 10
        Me.btnOptionsGeneral.Text = "General"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMovementType6)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label6)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMovementType5)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label5)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMovementType4)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMovementType3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMovementType2)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsGeneralRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveChanges)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtOptionsMovementType1)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(537, 242)
        Me.pnlOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(1440, 758)
        Me.pnlOptionsGeneral.TabIndex = 28
        '
        'txtOptionsMovementType6
        '
        Me.txtOptionsMovementType6.AllowDrop = True
        Me.txtOptionsMovementType6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMovementType6.Enabled = False
        Me.txtOptionsMovementType6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMovementType6.FormattingEnabled = True
        Me.txtOptionsMovementType6.Items.AddRange(New Object() {"Mouse Clicks", "WASD Keys", "WASD + Arrow Keys", "Custom (hotkeys)"})
        Me.txtOptionsMovementType6.Location = New System.Drawing.Point(1034, 252)
        Me.txtOptionsMovementType6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMovementType6.MaxDropDownItems = 5
        Me.txtOptionsMovementType6.MaxLength = 50
        Me.txtOptionsMovementType6.Name = "txtOptionsMovementType6"
        Me.txtOptionsMovementType6.Size = New System.Drawing.Size(378, 33)
        Me.txtOptionsMovementType6.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(4, 263)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(636, 22)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "When you play games, how do you typically move the player?"
        '
        'txtOptionsMovementType5
        '
        Me.txtOptionsMovementType5.AllowDrop = True
        Me.txtOptionsMovementType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMovementType5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMovementType5.FormattingEnabled = True
        Me.txtOptionsMovementType5.Items.AddRange(New Object() {"Yes", "No"})
        Me.txtOptionsMovementType5.Location = New System.Drawing.Point(1034, 206)
        Me.txtOptionsMovementType5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMovementType5.MaxDropDownItems = 5
        Me.txtOptionsMovementType5.MaxLength = 50
        Me.txtOptionsMovementType5.Name = "txtOptionsMovementType5"
        Me.txtOptionsMovementType5.Size = New System.Drawing.Size(378, 33)
        Me.txtOptionsMovementType5.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(4, 217)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(682, 22)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Do you want the camera to lock on to objects by clicking on them?"
        '
        'txtOptionsMovementType4
        '
        Me.txtOptionsMovementType4.AllowDrop = True
        Me.txtOptionsMovementType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMovementType4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMovementType4.FormattingEnabled = True
        Me.txtOptionsMovementType4.Items.AddRange(New Object() {"Yes", "No"})
        Me.txtOptionsMovementType4.Location = New System.Drawing.Point(1034, 160)
        Me.txtOptionsMovementType4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMovementType4.MaxDropDownItems = 5
        Me.txtOptionsMovementType4.MaxLength = 50
        Me.txtOptionsMovementType4.Name = "txtOptionsMovementType4"
        Me.txtOptionsMovementType4.Size = New System.Drawing.Size(378, 33)
        Me.txtOptionsMovementType4.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(4, 175)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(274, 22)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Are you an AutoCad User?"
        '
        'txtOptionsMovementType3
        '
        Me.txtOptionsMovementType3.AllowDrop = True
        Me.txtOptionsMovementType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMovementType3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMovementType3.FormattingEnabled = True
        Me.txtOptionsMovementType3.Items.AddRange(New Object() {"Yes", "No"})
        Me.txtOptionsMovementType3.Location = New System.Drawing.Point(1034, 114)
        Me.txtOptionsMovementType3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMovementType3.MaxDropDownItems = 5
        Me.txtOptionsMovementType3.MaxLength = 50
        Me.txtOptionsMovementType3.Name = "txtOptionsMovementType3"
        Me.txtOptionsMovementType3.Size = New System.Drawing.Size(378, 33)
        Me.txtOptionsMovementType3.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(4, 129)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(400, 22)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Are you a First Person Shooter player?"
        '
        'txtOptionsMovementType2
        '
        Me.txtOptionsMovementType2.AllowDrop = True
        Me.txtOptionsMovementType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMovementType2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMovementType2.FormattingEnabled = True
        Me.txtOptionsMovementType2.Items.AddRange(New Object() {"Mouse Click + Move", "WASD Keys", "WASD + Arrow Keys", "Custom (hotkeys)"})
        Me.txtOptionsMovementType2.Location = New System.Drawing.Point(1034, 68)
        Me.txtOptionsMovementType2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMovementType2.MaxDropDownItems = 5
        Me.txtOptionsMovementType2.MaxLength = 50
        Me.txtOptionsMovementType2.Name = "txtOptionsMovementType2"
        Me.txtOptionsMovementType2.Size = New System.Drawing.Size(378, 33)
        Me.txtOptionsMovementType2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(4, 83)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(546, 22)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "How would you like to turn and tilt the camera view?"
        '
        'btnOptionsGeneralRestoreDefaults
        '
        Me.btnOptionsGeneralRestoreDefaults.BackColor = System.Drawing.Color.Transparent
        Me.btnOptionsGeneralRestoreDefaults.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsGeneralRestoreDefaults.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneralRestoreDefaults.ForeColor = System.Drawing.Color.SandyBrown
        Me.btnOptionsGeneralRestoreDefaults.Location = New System.Drawing.Point(-8, 729)
        Me.btnOptionsGeneralRestoreDefaults.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOptionsGeneralRestoreDefaults.Name = "btnOptionsGeneralRestoreDefaults"
        Me.btnOptionsGeneralRestoreDefaults.Size = New System.Drawing.Size(614, 34)
        Me.btnOptionsGeneralRestoreDefaults.TabIndex = 9
        Me.btnOptionsGeneralRestoreDefaults.Text = "Restore / Save Defaults"
        Me.btnOptionsGeneralRestoreDefaults.UseVisualStyleBackColor = False
        '
        'btnSaveChanges
        '
        Me.btnSaveChanges.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveChanges.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveChanges.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveChanges.Location = New System.Drawing.Point(837, 654)
        Me.btnSaveChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveChanges.Name = "btnSaveChanges"
        Me.btnSaveChanges.Size = New System.Drawing.Size(598, 80)
        Me.btnSaveChanges.TabIndex = 8
        Me.btnSaveChanges.Text = "Save Changes"
        Me.btnSaveChanges.UseVisualStyleBackColor = False
        Me.btnSaveChanges.Visible = False
        '
        'txtOptionsMovementType1
        '
        Me.txtOptionsMovementType1.AllowDrop = True
        Me.txtOptionsMovementType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOptionsMovementType1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionsMovementType1.FormattingEnabled = True
        Me.txtOptionsMovementType1.Items.AddRange(New Object() {"Free-Form (keys)", "Locked Down Preset (targets)"})
        Me.txtOptionsMovementType1.Location = New System.Drawing.Point(1034, 22)
        Me.txtOptionsMovementType1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOptionsMovementType1.MaxDropDownItems = 5
        Me.txtOptionsMovementType1.MaxLength = 50
        Me.txtOptionsMovementType1.Name = "txtOptionsMovementType1"
        Me.txtOptionsMovementType1.Size = New System.Drawing.Size(378, 33)
        Me.txtOptionsMovementType1.TabIndex = 4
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
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(4, 34)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(893, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Would you like to freemove using keys, or would you like to use a locked down pre" & _
    "set view?"
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'formOptionsMovement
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
        Me.Name = "formOptionsMovement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOptionsNetwork As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnOptionsControls As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnOptionsAudio As System.Windows.Forms.Button
    Friend WithEvents btnOptionsVideo As System.Windows.Forms.Button
    Friend WithEvents btnOptionsGeneral As System.Windows.Forms.Button
    Friend WithEvents pnlOptionsGeneral As System.Windows.Forms.Panel
    Friend WithEvents btnOptionsGeneralRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents btnSaveChanges As System.Windows.Forms.Button
    Friend WithEvents txtOptionsMovementType1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsMovementType6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsMovementType5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsMovementType4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsMovementType3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsMovementType2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
