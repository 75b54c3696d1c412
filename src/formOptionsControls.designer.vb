Partial Class formOptionsControls
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formOptionsControls))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptionsNetwork = New System.Windows.Forms.Button()
        Me.btnOptionsMovementStyle = New System.Windows.Forms.Button()
        Me.btnOptionsControls = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsAudio = New System.Windows.Forms.Button()
        Me.btnOptionsVideo = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtControlsForward = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtControlsBackward = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtControlsStrafeLeft = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtControlsStrafeRight = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtControlsPanLeft = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtControlsPanRight = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtControlsTiltUp = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtControlsTiltDown = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtControlsCamUp = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtControlsCamDown = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtControlsCamZoomIn = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtControlsCamZoomOut = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtControlsHotkey = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtControlsActionMenu = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtControlsInventory = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtControlsWorkOrder = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtControlsSkills = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtControlsStats = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtControlsFinances = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtControlsStore = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtControlsToggleChat = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtControlsToggleInspect = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtControlsToggleBuildBreak = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtControlsDiagnostics = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtControlsDebug = New System.Windows.Forms.ComboBox()
        Me.btnOptionsVideoRestoreDefaults = New System.Windows.Forms.Button()
        Me.btnSaveChanges = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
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
        Me.btnOptionsControls.ForeColor = System.Drawing.Color.DeepSkyBlue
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
        Me.btnOptionsGeneral.TabIndex = 20
        Me.btnOptionsGeneral.Text = "General"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.Label26)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsForward)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsBackward)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsStrafeLeft)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label5)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsStrafeRight)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label27)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label6)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsPanLeft)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label7)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsPanRight)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label8)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsTiltUp)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label9)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsTiltDown)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label10)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsCamUp)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label11)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsCamDown)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label13)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsCamZoomIn)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label12)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsCamZoomOut)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label28)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsHotkey)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label25)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsActionMenu)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label29)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label24)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsInventory)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label18)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsWorkOrder)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label23)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsSkills)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label22)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsStats)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label15)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsFinances)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label21)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsStore)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label30)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label14)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsToggleChat)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label17)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsToggleInspect)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label16)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsToggleBuildBreak)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label20)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsDiagnostics)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label19)
        Me.pnlOptionsGeneral.Controls.Add(Me.txtControlsDebug)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnOptionsVideoRestoreDefaults)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSaveChanges)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(537, 242)
        Me.pnlOptionsGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(1440, 758)
        Me.pnlOptionsGeneral.TabIndex = 32
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label26.Location = New System.Drawing.Point(12, 24)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(122, 25)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "Movement"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(206, 25)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Camera Forward"
        '
        'txtControlsForward
        '
        Me.txtControlsForward.AllowDrop = True
        Me.txtControlsForward.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsForward.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsForward.FormattingEnabled = True
        Me.txtControlsForward.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsForward.Location = New System.Drawing.Point(262, 74)
        Me.txtControlsForward.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsForward.MaxDropDownItems = 10
        Me.txtControlsForward.MaxLength = 50
        Me.txtControlsForward.Name = "txtControlsForward"
        Me.txtControlsForward.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsForward.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(12, 138)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 25)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Camera Backward"
        '
        'txtControlsBackward
        '
        Me.txtControlsBackward.AllowDrop = True
        Me.txtControlsBackward.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsBackward.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsBackward.FormattingEnabled = True
        Me.txtControlsBackward.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsBackward.Location = New System.Drawing.Point(262, 134)
        Me.txtControlsBackward.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsBackward.MaxDropDownItems = 10
        Me.txtControlsBackward.MaxLength = 50
        Me.txtControlsBackward.Name = "txtControlsBackward"
        Me.txtControlsBackward.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsBackward.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label4.Location = New System.Drawing.Point(12, 198)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(262, 25)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Camera Strafe Left"
        '
        'txtControlsStrafeLeft
        '
        Me.txtControlsStrafeLeft.AllowDrop = True
        Me.txtControlsStrafeLeft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsStrafeLeft.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsStrafeLeft.FormattingEnabled = True
        Me.txtControlsStrafeLeft.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsStrafeLeft.Location = New System.Drawing.Point(262, 194)
        Me.txtControlsStrafeLeft.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsStrafeLeft.MaxDropDownItems = 10
        Me.txtControlsStrafeLeft.MaxLength = 50
        Me.txtControlsStrafeLeft.Name = "txtControlsStrafeLeft"
        Me.txtControlsStrafeLeft.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsStrafeLeft.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(12, 258)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(276, 25)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Camera Strafe Right"
        '
        'txtControlsStrafeRight
        '
        Me.txtControlsStrafeRight.AllowDrop = True
        Me.txtControlsStrafeRight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsStrafeRight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsStrafeRight.FormattingEnabled = True
        Me.txtControlsStrafeRight.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsStrafeRight.Location = New System.Drawing.Point(262, 254)
        Me.txtControlsStrafeRight.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsStrafeRight.MaxDropDownItems = 10
        Me.txtControlsStrafeRight.MaxLength = 50
        Me.txtControlsStrafeRight.Name = "txtControlsStrafeRight"
        Me.txtControlsStrafeRight.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsStrafeRight.TabIndex = 48
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label27.Location = New System.Drawing.Point(12, 324)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 25)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "Camera"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label6.Location = New System.Drawing.Point(12, 378)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(220, 25)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Camera Pan Left"
        '
        'txtControlsPanLeft
        '
        Me.txtControlsPanLeft.AllowDrop = True
        Me.txtControlsPanLeft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsPanLeft.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsPanLeft.FormattingEnabled = True
        Me.txtControlsPanLeft.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsPanLeft.Location = New System.Drawing.Point(262, 374)
        Me.txtControlsPanLeft.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsPanLeft.MaxDropDownItems = 10
        Me.txtControlsPanLeft.MaxLength = 50
        Me.txtControlsPanLeft.Name = "txtControlsPanLeft"
        Me.txtControlsPanLeft.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsPanLeft.TabIndex = 51
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(12, 438)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(234, 25)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Camera Pan Right"
        '
        'txtControlsPanRight
        '
        Me.txtControlsPanRight.AllowDrop = True
        Me.txtControlsPanRight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsPanRight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsPanRight.FormattingEnabled = True
        Me.txtControlsPanRight.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsPanRight.Location = New System.Drawing.Point(262, 434)
        Me.txtControlsPanRight.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsPanRight.MaxDropDownItems = 10
        Me.txtControlsPanRight.MaxLength = 50
        Me.txtControlsPanRight.Name = "txtControlsPanRight"
        Me.txtControlsPanRight.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsPanRight.TabIndex = 53
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label8.Location = New System.Drawing.Point(12, 498)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 25)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Camera Tilt Up"
        '
        'txtControlsTiltUp
        '
        Me.txtControlsTiltUp.AllowDrop = True
        Me.txtControlsTiltUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsTiltUp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsTiltUp.FormattingEnabled = True
        Me.txtControlsTiltUp.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsTiltUp.Location = New System.Drawing.Point(262, 494)
        Me.txtControlsTiltUp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsTiltUp.MaxDropDownItems = 10
        Me.txtControlsTiltUp.MaxLength = 50
        Me.txtControlsTiltUp.Name = "txtControlsTiltUp"
        Me.txtControlsTiltUp.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsTiltUp.TabIndex = 55
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(12, 558)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(234, 25)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "Camera Tilt Down"
        '
        'txtControlsTiltDown
        '
        Me.txtControlsTiltDown.AllowDrop = True
        Me.txtControlsTiltDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsTiltDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsTiltDown.FormattingEnabled = True
        Me.txtControlsTiltDown.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsTiltDown.Location = New System.Drawing.Point(262, 554)
        Me.txtControlsTiltDown.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsTiltDown.MaxDropDownItems = 10
        Me.txtControlsTiltDown.MaxLength = 50
        Me.txtControlsTiltDown.Name = "txtControlsTiltDown"
        Me.txtControlsTiltDown.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsTiltDown.TabIndex = 57
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label10.Location = New System.Drawing.Point(492, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(206, 25)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "Camera Move Up"
        '
        'txtControlsCamUp
        '
        Me.txtControlsCamUp.AllowDrop = True
        Me.txtControlsCamUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsCamUp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsCamUp.FormattingEnabled = True
        Me.txtControlsCamUp.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsCamUp.Location = New System.Drawing.Point(742, 14)
        Me.txtControlsCamUp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsCamUp.MaxDropDownItems = 10
        Me.txtControlsCamUp.MaxLength = 50
        Me.txtControlsCamUp.Name = "txtControlsCamUp"
        Me.txtControlsCamUp.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsCamUp.TabIndex = 59
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label11.Location = New System.Drawing.Point(492, 78)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(234, 25)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Camera Move Down"
        '
        'txtControlsCamDown
        '
        Me.txtControlsCamDown.AllowDrop = True
        Me.txtControlsCamDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsCamDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsCamDown.FormattingEnabled = True
        Me.txtControlsCamDown.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsCamDown.Location = New System.Drawing.Point(742, 74)
        Me.txtControlsCamDown.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsCamDown.MaxDropDownItems = 10
        Me.txtControlsCamDown.MaxLength = 50
        Me.txtControlsCamDown.Name = "txtControlsCamDown"
        Me.txtControlsCamDown.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsCamDown.TabIndex = 61
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label13.Location = New System.Drawing.Point(492, 138)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(206, 25)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "Camera Zoom In"
        '
        'txtControlsCamZoomIn
        '
        Me.txtControlsCamZoomIn.AllowDrop = True
        Me.txtControlsCamZoomIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsCamZoomIn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsCamZoomIn.FormattingEnabled = True
        Me.txtControlsCamZoomIn.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsCamZoomIn.Location = New System.Drawing.Point(742, 134)
        Me.txtControlsCamZoomIn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsCamZoomIn.MaxDropDownItems = 10
        Me.txtControlsCamZoomIn.MaxLength = 50
        Me.txtControlsCamZoomIn.Name = "txtControlsCamZoomIn"
        Me.txtControlsCamZoomIn.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsCamZoomIn.TabIndex = 63
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label12.Location = New System.Drawing.Point(492, 198)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(220, 25)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "Camera Zoom Out"
        '
        'txtControlsCamZoomOut
        '
        Me.txtControlsCamZoomOut.AllowDrop = True
        Me.txtControlsCamZoomOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsCamZoomOut.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsCamZoomOut.FormattingEnabled = True
        Me.txtControlsCamZoomOut.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsCamZoomOut.Location = New System.Drawing.Point(742, 194)
        Me.txtControlsCamZoomOut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsCamZoomOut.MaxDropDownItems = 10
        Me.txtControlsCamZoomOut.MaxLength = 50
        Me.txtControlsCamZoomOut.Name = "txtControlsCamZoomOut"
        Me.txtControlsCamZoomOut.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsCamZoomOut.TabIndex = 65
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label28.Location = New System.Drawing.Point(492, 264)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(108, 25)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "Actions"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(492, 318)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 25)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Interact"
        '
        'txtControlsHotkey
        '
        Me.txtControlsHotkey.AllowDrop = True
        Me.txtControlsHotkey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsHotkey.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsHotkey.FormattingEnabled = True
        Me.txtControlsHotkey.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsHotkey.Location = New System.Drawing.Point(742, 314)
        Me.txtControlsHotkey.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsHotkey.MaxDropDownItems = 10
        Me.txtControlsHotkey.MaxLength = 50
        Me.txtControlsHotkey.Name = "txtControlsHotkey"
        Me.txtControlsHotkey.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsHotkey.TabIndex = 68
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label25.Location = New System.Drawing.Point(492, 378)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(164, 25)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Action Menu"
        '
        'txtControlsActionMenu
        '
        Me.txtControlsActionMenu.AllowDrop = True
        Me.txtControlsActionMenu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsActionMenu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsActionMenu.FormattingEnabled = True
        Me.txtControlsActionMenu.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsActionMenu.Location = New System.Drawing.Point(742, 374)
        Me.txtControlsActionMenu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsActionMenu.MaxDropDownItems = 10
        Me.txtControlsActionMenu.MaxLength = 50
        Me.txtControlsActionMenu.Name = "txtControlsActionMenu"
        Me.txtControlsActionMenu.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsActionMenu.TabIndex = 70
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label29.Location = New System.Drawing.Point(492, 444)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 25)
        Me.Label29.TabIndex = 71
        Me.Label29.Text = "Menus"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label24.Location = New System.Drawing.Point(492, 498)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(136, 25)
        Me.Label24.TabIndex = 72
        Me.Label24.Text = "Inventory"
        '
        'txtControlsInventory
        '
        Me.txtControlsInventory.AllowDrop = True
        Me.txtControlsInventory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsInventory.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsInventory.FormattingEnabled = True
        Me.txtControlsInventory.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsInventory.Location = New System.Drawing.Point(742, 494)
        Me.txtControlsInventory.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsInventory.MaxDropDownItems = 10
        Me.txtControlsInventory.MaxLength = 50
        Me.txtControlsInventory.Name = "txtControlsInventory"
        Me.txtControlsInventory.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsInventory.TabIndex = 73
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label18.Location = New System.Drawing.Point(492, 558)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 25)
        Me.Label18.TabIndex = 74
        Me.Label18.Text = "Work Order"
        '
        'txtControlsWorkOrder
        '
        Me.txtControlsWorkOrder.AllowDrop = True
        Me.txtControlsWorkOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsWorkOrder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsWorkOrder.FormattingEnabled = True
        Me.txtControlsWorkOrder.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsWorkOrder.Location = New System.Drawing.Point(742, 554)
        Me.txtControlsWorkOrder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsWorkOrder.MaxDropDownItems = 10
        Me.txtControlsWorkOrder.MaxLength = 50
        Me.txtControlsWorkOrder.Name = "txtControlsWorkOrder"
        Me.txtControlsWorkOrder.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsWorkOrder.TabIndex = 75
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label23.Location = New System.Drawing.Point(972, 18)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 25)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "Skills"
        '
        'txtControlsSkills
        '
        Me.txtControlsSkills.AllowDrop = True
        Me.txtControlsSkills.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsSkills.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsSkills.FormattingEnabled = True
        Me.txtControlsSkills.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsSkills.Location = New System.Drawing.Point(1222, 14)
        Me.txtControlsSkills.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsSkills.MaxDropDownItems = 10
        Me.txtControlsSkills.MaxLength = 50
        Me.txtControlsSkills.Name = "txtControlsSkills"
        Me.txtControlsSkills.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsSkills.TabIndex = 77
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label22.Location = New System.Drawing.Point(972, 78)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 25)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "Statistics"
        '
        'txtControlsStats
        '
        Me.txtControlsStats.AllowDrop = True
        Me.txtControlsStats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsStats.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsStats.FormattingEnabled = True
        Me.txtControlsStats.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsStats.Location = New System.Drawing.Point(1222, 74)
        Me.txtControlsStats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsStats.MaxDropDownItems = 10
        Me.txtControlsStats.MaxLength = 50
        Me.txtControlsStats.Name = "txtControlsStats"
        Me.txtControlsStats.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsStats.TabIndex = 79
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label15.Location = New System.Drawing.Point(972, 138)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(122, 25)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "Finances"
        '
        'txtControlsFinances
        '
        Me.txtControlsFinances.AllowDrop = True
        Me.txtControlsFinances.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsFinances.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsFinances.FormattingEnabled = True
        Me.txtControlsFinances.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsFinances.Location = New System.Drawing.Point(1222, 134)
        Me.txtControlsFinances.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsFinances.MaxDropDownItems = 10
        Me.txtControlsFinances.MaxLength = 50
        Me.txtControlsFinances.Name = "txtControlsFinances"
        Me.txtControlsFinances.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsFinances.TabIndex = 81
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label21.Location = New System.Drawing.Point(972, 198)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 25)
        Me.Label21.TabIndex = 82
        Me.Label21.Text = "Store"
        '
        'txtControlsStore
        '
        Me.txtControlsStore.AllowDrop = True
        Me.txtControlsStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsStore.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsStore.FormattingEnabled = True
        Me.txtControlsStore.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsStore.Location = New System.Drawing.Point(1222, 194)
        Me.txtControlsStore.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsStore.MaxDropDownItems = 10
        Me.txtControlsStore.MaxLength = 50
        Me.txtControlsStore.Name = "txtControlsStore"
        Me.txtControlsStore.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsStore.TabIndex = 83
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label30.Location = New System.Drawing.Point(972, 264)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 25)
        Me.Label30.TabIndex = 84
        Me.Label30.Text = "Modes"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label14.Location = New System.Drawing.Point(972, 318)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(164, 25)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "Toggle Chat"
        '
        'txtControlsToggleChat
        '
        Me.txtControlsToggleChat.AllowDrop = True
        Me.txtControlsToggleChat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsToggleChat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsToggleChat.FormattingEnabled = True
        Me.txtControlsToggleChat.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsToggleChat.Location = New System.Drawing.Point(1222, 314)
        Me.txtControlsToggleChat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsToggleChat.MaxDropDownItems = 10
        Me.txtControlsToggleChat.MaxLength = 50
        Me.txtControlsToggleChat.Name = "txtControlsToggleChat"
        Me.txtControlsToggleChat.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsToggleChat.TabIndex = 86
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label17.Location = New System.Drawing.Point(972, 378)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(276, 25)
        Me.Label17.TabIndex = 87
        Me.Label17.Text = "Toggle Inspect Mode"
        '
        'txtControlsToggleInspect
        '
        Me.txtControlsToggleInspect.AllowDrop = True
        Me.txtControlsToggleInspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsToggleInspect.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsToggleInspect.FormattingEnabled = True
        Me.txtControlsToggleInspect.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsToggleInspect.Location = New System.Drawing.Point(1222, 374)
        Me.txtControlsToggleInspect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsToggleInspect.MaxDropDownItems = 10
        Me.txtControlsToggleInspect.MaxLength = 50
        Me.txtControlsToggleInspect.Name = "txtControlsToggleInspect"
        Me.txtControlsToggleInspect.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsToggleInspect.TabIndex = 88
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label16.Location = New System.Drawing.Point(972, 438)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(360, 25)
        Me.Label16.TabIndex = 89
        Me.Label16.Text = "Toggle Build / Break Mode"
        '
        'txtControlsToggleBuildBreak
        '
        Me.txtControlsToggleBuildBreak.AllowDrop = True
        Me.txtControlsToggleBuildBreak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsToggleBuildBreak.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsToggleBuildBreak.FormattingEnabled = True
        Me.txtControlsToggleBuildBreak.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsToggleBuildBreak.Location = New System.Drawing.Point(1222, 434)
        Me.txtControlsToggleBuildBreak.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsToggleBuildBreak.MaxDropDownItems = 10
        Me.txtControlsToggleBuildBreak.MaxLength = 50
        Me.txtControlsToggleBuildBreak.Name = "txtControlsToggleBuildBreak"
        Me.txtControlsToggleBuildBreak.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsToggleBuildBreak.TabIndex = 90
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label20.Location = New System.Drawing.Point(972, 498)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(164, 25)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "Diagnostics"
        '
        'txtControlsDiagnostics
        '
        Me.txtControlsDiagnostics.AllowDrop = True
        Me.txtControlsDiagnostics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsDiagnostics.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsDiagnostics.FormattingEnabled = True
        Me.txtControlsDiagnostics.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsDiagnostics.Location = New System.Drawing.Point(1222, 494)
        Me.txtControlsDiagnostics.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsDiagnostics.MaxDropDownItems = 10
        Me.txtControlsDiagnostics.MaxLength = 50
        Me.txtControlsDiagnostics.Name = "txtControlsDiagnostics"
        Me.txtControlsDiagnostics.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsDiagnostics.TabIndex = 92
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label19.Location = New System.Drawing.Point(972, 558)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 25)
        Me.Label19.TabIndex = 93
        Me.Label19.Text = "Debug"
        '
        'txtControlsDebug
        '
        Me.txtControlsDebug.AllowDrop = True
        Me.txtControlsDebug.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtControlsDebug.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlsDebug.FormattingEnabled = True
        Me.txtControlsDebug.Items.AddRange(New Object() {"---Unassigned---", "Left Mouse Button", "Right Mouse Button", "Middle Mouse Button", "Mouse Scroll Wheel", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Space", "Tab", "Enter", "Backspace", "Escape", "Left Shift", "Right Shift", "Left Ctrl", "Right Ctrl", "Left Alt", "Right Alt", "Caps Lock", "Insert", "Delete", "Page Up", "Page Down", "Up Arrow", "Down Arrow", "Left Arrow", "Right Arrow", "Home", "End", "Num Lock", "Scroll Lock", "Pause", "Print Screen", "Tilde", "Minus", "Equals", "Left Bracket", "Right Bracket", "Semicolon", "Apostrophe", "Comma", "Period", "Slash", "Backslash", "Numpad 0", "Numpad 1", "Numpad 2", "Numpad 3", "Numpad 4", "Numpad 5", "Numpad 6", "Numpad 7", "Numpad 8", "Numpad 9", "Numpad Plus", "Numpad Minus", "Numpad Multiply", "Numpad Divide", "Numpad Enter"})
        Me.txtControlsDebug.Location = New System.Drawing.Point(1222, 554)
        Me.txtControlsDebug.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtControlsDebug.MaxDropDownItems = 10
        Me.txtControlsDebug.MaxLength = 50
        Me.txtControlsDebug.Name = "txtControlsDebug"
        Me.txtControlsDebug.Size = New System.Drawing.Size(210, 33)
        Me.txtControlsDebug.TabIndex = 94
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
        Me.btnOptionsVideoRestoreDefaults.Size = New System.Drawing.Size(614, 34)
        Me.btnOptionsVideoRestoreDefaults.TabIndex = 19
        Me.btnOptionsVideoRestoreDefaults.Text = "Restore / Save Defaults"
        Me.btnOptionsVideoRestoreDefaults.UseVisualStyleBackColor = False
        '
        'btnSaveChanges
        '
        Me.btnSaveChanges.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSaveChanges.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveChanges.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnSaveChanges.Location = New System.Drawing.Point(792, 654)
        Me.btnSaveChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveChanges.Name = "btnSaveChanges"
        Me.btnSaveChanges.Size = New System.Drawing.Size(644, 80)
        Me.btnSaveChanges.TabIndex = 18
        Me.btnSaveChanges.Text = "Save Changes"
        Me.btnSaveChanges.UseVisualStyleBackColor = False
        Me.btnSaveChanges.Visible = False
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
        'formOptionsControls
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
        Me.Name = "formOptionsControls"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Options"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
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
    Friend WithEvents btnSaveChanges As Button
    Friend WithEvents txtControlsForward As ComboBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtControlsBackward As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtControlsCamZoomOut As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtControlsCamZoomIn As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtControlsCamDown As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtControlsCamUp As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtControlsTiltDown As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtControlsTiltUp As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtControlsPanRight As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtControlsPanLeft As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtControlsStrafeRight As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtControlsStrafeLeft As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtControlsDebug As ComboBox
    Friend WithEvents txtControlsToggleBuildBreak As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtControlsStore As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents txtControlsSkills As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtControlsInventory As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtControlsHotkey As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
End Class
