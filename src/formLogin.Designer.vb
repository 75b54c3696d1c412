<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formLogin))
        Me.lblLoginMessage2 = New System.Windows.Forms.Label()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.timerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.btnUserManual = New System.Windows.Forms.Button()
        Me.btnMods = New System.Windows.Forms.Button()
        Me.btnSupport = New System.Windows.Forms.Button()
        Me.chkHelp = New System.Windows.Forms.CheckBox()
        Me.btnFixResolution = New System.Windows.Forms.Button()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.btnFixSlow = New System.Windows.Forms.Button()
        Me.butTutorial = New System.Windows.Forms.Button()
        Me.btnForum = New System.Windows.Forms.Button()
        Me.lblLauncherVersion = New System.Windows.Forms.Label()
        Me.txtResolution = New System.Windows.Forms.Label()
        Me.txtScreen = New System.Windows.Forms.Label()
        Me.txtResolutionMessage = New System.Windows.Forms.Label()
        Me.webLog = New System.Windows.Forms.WebBrowser()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnSoftwareFolder = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblMyAccount = New System.Windows.Forms.Label()
        Me.lblGameVersion = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.picPro = New System.Windows.Forms.Button()
        Me.picDemo = New System.Windows.Forms.Button()
        Me.btnSpanish = New System.Windows.Forms.Button()
        Me.btnFrench = New System.Windows.Forms.Button()
        Me.btnJapanese = New System.Windows.Forms.Button()
        Me.btnGerman = New System.Windows.Forms.Button()
        Me.btnEnglish = New System.Windows.Forms.Button()
        Me.btnSingePlayer = New System.Windows.Forms.Button()
        Me.cmdFactoryReset = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLoginMessage2
        '
        Me.lblLoginMessage2.AutoSize = True
        Me.lblLoginMessage2.BackColor = System.Drawing.Color.Black
        Me.lblLoginMessage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginMessage2.ForeColor = System.Drawing.Color.Red
        Me.lblLoginMessage2.Location = New System.Drawing.Point(1107, 634)
        Me.lblLoginMessage2.Name = "lblLoginMessage2"
        Me.lblLoginMessage2.Size = New System.Drawing.Size(267, 24)
        Me.lblLoginMessage2.TabIndex = 0
        Me.lblLoginMessage2.Text = "launcher-vendor.example"
        '
        'btnOptions
        '
        Me.btnOptions.BackColor = System.Drawing.Color.Black
        Me.btnOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptions.ForeColor = System.Drawing.Color.Yellow
        Me.btnOptions.Location = New System.Drawing.Point(12, 182)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(175, 34)
        Me.btnOptions.TabIndex = 2
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = False
        '
        'timerRefresh
        '
        '
        'btnQuit
        '
        Me.btnQuit.BackColor = System.Drawing.Color.Black
        Me.btnQuit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnQuit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.Red
        Me.btnQuit.Location = New System.Drawing.Point(12, 542)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(175, 34)
        Me.btnQuit.TabIndex = 3
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = False
        '
        'btnUserManual
        '
        Me.btnUserManual.BackColor = System.Drawing.Color.Black
        Me.btnUserManual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnUserManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUserManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUserManual.ForeColor = System.Drawing.Color.Yellow
        Me.btnUserManual.Location = New System.Drawing.Point(12, 262)
        Me.btnUserManual.Name = "btnUserManual"
        Me.btnUserManual.Size = New System.Drawing.Size(175, 34)
        Me.btnUserManual.TabIndex = 4
        Me.btnUserManual.Text = "User Manual"
        Me.btnUserManual.UseVisualStyleBackColor = False
        '
        'btnMods
        '
        Me.btnMods.BackColor = System.Drawing.Color.Black
        Me.btnMods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMods.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMods.ForeColor = System.Drawing.Color.Yellow
        Me.btnMods.Location = New System.Drawing.Point(12, 382)
        Me.btnMods.Name = "btnMods"
        Me.btnMods.Size = New System.Drawing.Size(175, 34)
        Me.btnMods.TabIndex = 6
        Me.btnMods.Text = "Mods"
        Me.btnMods.UseVisualStyleBackColor = False
        Me.btnMods.Visible = False
        '
        'btnSupport
        '
        Me.btnSupport.BackColor = System.Drawing.Color.Black
        Me.btnSupport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSupport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSupport.ForeColor = System.Drawing.Color.Yellow
        Me.btnSupport.Location = New System.Drawing.Point(12, 222)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(175, 34)
        Me.btnSupport.TabIndex = 7
        Me.btnSupport.Text = "Support"
        Me.btnSupport.UseVisualStyleBackColor = False
        '
        'chkHelp
        '
        Me.chkHelp.AutoSize = True
        Me.chkHelp.Location = New System.Drawing.Point(790, 65)
        Me.chkHelp.Name = "chkHelp"
        Me.chkHelp.Size = New System.Drawing.Size(83, 17)
        Me.chkHelp.TabIndex = 8
        Me.chkHelp.Text = "More / Help"
        Me.chkHelp.UseVisualStyleBackColor = True
        '
        'btnFixResolution
        '
        Me.btnFixResolution.BackColor = System.Drawing.Color.Black
        Me.btnFixResolution.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnFixResolution.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFixResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFixResolution.ForeColor = System.Drawing.Color.Yellow
        Me.btnFixResolution.Location = New System.Drawing.Point(790, 88)
        Me.btnFixResolution.Name = "btnFixResolution"
        Me.btnFixResolution.Size = New System.Drawing.Size(93, 25)
        Me.btnFixResolution.TabIndex = 9
        Me.btnFixResolution.Text = "Fix Resolution"
        Me.btnFixResolution.UseVisualStyleBackColor = False
        Me.btnFixResolution.Visible = False
        '
        'Timer4
        '
        '
        'btnFixSlow
        '
        Me.btnFixSlow.BackColor = System.Drawing.Color.Black
        Me.btnFixSlow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnFixSlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFixSlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFixSlow.ForeColor = System.Drawing.Color.Yellow
        Me.btnFixSlow.Location = New System.Drawing.Point(1087, 88)
        Me.btnFixSlow.Name = "btnFixSlow"
        Me.btnFixSlow.Size = New System.Drawing.Size(93, 25)
        Me.btnFixSlow.TabIndex = 15
        Me.btnFixSlow.Text = "Speed Up"
        Me.btnFixSlow.UseVisualStyleBackColor = False
        Me.btnFixSlow.Visible = False
        '
        'butTutorial
        '
        Me.butTutorial.BackColor = System.Drawing.Color.Black
        Me.butTutorial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.butTutorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTutorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTutorial.ForeColor = System.Drawing.Color.Yellow
        Me.butTutorial.Location = New System.Drawing.Point(12, 342)
        Me.butTutorial.Name = "butTutorial"
        Me.butTutorial.Size = New System.Drawing.Size(175, 34)
        Me.butTutorial.TabIndex = 16
        Me.butTutorial.Text = "Tutorial"
        Me.butTutorial.UseVisualStyleBackColor = False
        '
        'btnForum
        '
        Me.btnForum.BackColor = System.Drawing.Color.Black
        Me.btnForum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnForum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnForum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnForum.ForeColor = System.Drawing.Color.Yellow
        Me.btnForum.Location = New System.Drawing.Point(12, 302)
        Me.btnForum.Name = "btnForum"
        Me.btnForum.Size = New System.Drawing.Size(175, 34)
        Me.btnForum.TabIndex = 17
        Me.btnForum.Text = "Forum"
        Me.btnForum.UseVisualStyleBackColor = False
        '
        'lblLauncherVersion
        '
        Me.lblLauncherVersion.AutoSize = True
        Me.lblLauncherVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLauncherVersion.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblLauncherVersion.Location = New System.Drawing.Point(787, 9)
        Me.lblLauncherVersion.Name = "lblLauncherVersion"
        Me.lblLauncherVersion.Size = New System.Drawing.Size(93, 13)
        Me.lblLauncherVersion.TabIndex = 19
        Me.lblLauncherVersion.Text = "Launcher Version:"
        '
        'txtResolution
        '
        Me.txtResolution.AutoSize = True
        Me.txtResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResolution.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtResolution.Location = New System.Drawing.Point(786, 23)
        Me.txtResolution.Name = "txtResolution"
        Me.txtResolution.Size = New System.Drawing.Size(60, 13)
        Me.txtResolution.TabIndex = 20
        Me.txtResolution.Text = "Resolution:"
        '
        'txtScreen
        '
        Me.txtScreen.AutoSize = True
        Me.txtScreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScreen.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtScreen.Location = New System.Drawing.Point(787, 36)
        Me.txtScreen.Name = "txtScreen"
        Me.txtScreen.Size = New System.Drawing.Size(71, 13)
        Me.txtScreen.TabIndex = 21
        Me.txtScreen.Text = "Screen Mode"
        Me.txtScreen.Visible = False
        '
        'txtResolutionMessage
        '
        Me.txtResolutionMessage.AutoSize = True
        Me.txtResolutionMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResolutionMessage.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtResolutionMessage.Location = New System.Drawing.Point(787, 49)
        Me.txtResolutionMessage.Name = "txtResolutionMessage"
        Me.txtResolutionMessage.Size = New System.Drawing.Size(106, 13)
        Me.txtResolutionMessage.TabIndex = 24
        Me.txtResolutionMessage.Text = "Resolution Message:"
        '
        'webLog
        '
        Me.webLog.AllowWebBrowserDrop = False
        Me.webLog.Location = New System.Drawing.Point(246, 171)
        Me.webLog.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLog.Name = "webLog"
        Me.webLog.Size = New System.Drawing.Size(1091, 358)
        Me.webLog.TabIndex = 25
        Me.webLog.Url = New System.Uri("https://launcher-vendor.example/log/log.html", System.UriKind.Absolute)
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblLicense.Location = New System.Drawing.Point(107, 634)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(95, 20)
        Me.lblLicense.TabIndex = 27
        Me.lblLicense.Text = "Licensed to:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(1107, 590)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 20)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Purchase a License Here"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Black
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Location = New System.Drawing.Point(1225, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(175, 33)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "Import License (file)"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnSoftwareFolder
        '
        Me.btnSoftwareFolder.BackColor = System.Drawing.Color.Black
        Me.btnSoftwareFolder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSoftwareFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSoftwareFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSoftwareFolder.ForeColor = System.Drawing.Color.Yellow
        Me.btnSoftwareFolder.Location = New System.Drawing.Point(889, 88)
        Me.btnSoftwareFolder.Name = "btnSoftwareFolder"
        Me.btnSoftwareFolder.Size = New System.Drawing.Size(93, 25)
        Me.btnSoftwareFolder.TabIndex = 31
        Me.btnSoftwareFolder.Text = "Software Folder"
        Me.btnSoftwareFolder.UseVisualStyleBackColor = False
        Me.btnSoftwareFolder.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Black
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Yellow
        Me.Button3.Location = New System.Drawing.Point(111, 604)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 27)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "Manage CDKeys"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'lblMyAccount
        '
        Me.lblMyAccount.AutoSize = True
        Me.lblMyAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyAccount.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMyAccount.Location = New System.Drawing.Point(1107, 610)
        Me.lblMyAccount.Name = "lblMyAccount"
        Me.lblMyAccount.Size = New System.Drawing.Size(208, 20)
        Me.lblMyAccount.TabIndex = 33
        Me.lblMyAccount.Text = "Create / Access My Account"
        '
        'lblGameVersion
        '
        Me.lblGameVersion.AutoSize = True
        Me.lblGameVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameVersion.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblGameVersion.Location = New System.Drawing.Point(976, 9)
        Me.lblGameVersion.Name = "lblGameVersion"
        Me.lblGameVersion.Size = New System.Drawing.Size(76, 13)
        Me.lblGameVersion.TabIndex = 34
        Me.lblGameVersion.Text = "Game Version:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Black
        Me.Button1.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.LOGO_HORIZONTAL_HIRES2
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(-11, -3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(757, 145)
        Me.Button1.TabIndex = 26
        Me.Button1.UseVisualStyleBackColor = False
        '
        'picPro
        '
        Me.picPro.BackColor = System.Drawing.Color.Transparent
        Me.picPro.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.pro
        Me.picPro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picPro.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picPro.ForeColor = System.Drawing.Color.Black
        Me.picPro.Location = New System.Drawing.Point(12, 585)
        Me.picPro.Name = "picPro"
        Me.picPro.Size = New System.Drawing.Size(67, 62)
        Me.picPro.TabIndex = 23
        Me.picPro.UseVisualStyleBackColor = False
        '
        'picDemo
        '
        Me.picDemo.BackColor = System.Drawing.Color.Black
        Me.picDemo.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.demo
        Me.picDemo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picDemo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDemo.ForeColor = System.Drawing.Color.Black
        Me.picDemo.Location = New System.Drawing.Point(12, 585)
        Me.picDemo.Name = "picDemo"
        Me.picDemo.Size = New System.Drawing.Size(67, 62)
        Me.picDemo.TabIndex = 22
        Me.picDemo.UseVisualStyleBackColor = False
        '
        'btnSpanish
        '
        Me.btnSpanish.BackColor = System.Drawing.Color.Black
        Me.btnSpanish.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.SP
        Me.btnSpanish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpanish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpanish.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpanish.ForeColor = System.Drawing.Color.Black
        Me.btnSpanish.Location = New System.Drawing.Point(1319, 74)
        Me.btnSpanish.Name = "btnSpanish"
        Me.btnSpanish.Size = New System.Drawing.Size(49, 26)
        Me.btnSpanish.TabIndex = 14
        Me.btnSpanish.UseVisualStyleBackColor = False
        '
        'btnFrench
        '
        Me.btnFrench.BackColor = System.Drawing.Color.Black
        Me.btnFrench.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.FR
        Me.btnFrench.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFrench.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFrench.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFrench.ForeColor = System.Drawing.Color.Black
        Me.btnFrench.Location = New System.Drawing.Point(1255, 74)
        Me.btnFrench.Name = "btnFrench"
        Me.btnFrench.Size = New System.Drawing.Size(49, 26)
        Me.btnFrench.TabIndex = 13
        Me.btnFrench.UseVisualStyleBackColor = False
        '
        'btnJapanese
        '
        Me.btnJapanese.BackColor = System.Drawing.Color.Black
        Me.btnJapanese.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.JP
        Me.btnJapanese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnJapanese.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJapanese.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJapanese.ForeColor = System.Drawing.Color.Black
        Me.btnJapanese.Location = New System.Drawing.Point(1351, 42)
        Me.btnJapanese.Name = "btnJapanese"
        Me.btnJapanese.Size = New System.Drawing.Size(49, 26)
        Me.btnJapanese.TabIndex = 12
        Me.btnJapanese.UseVisualStyleBackColor = False
        '
        'btnGerman
        '
        Me.btnGerman.BackColor = System.Drawing.Color.Black
        Me.btnGerman.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.DE
        Me.btnGerman.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGerman.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGerman.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGerman.ForeColor = System.Drawing.Color.Black
        Me.btnGerman.Location = New System.Drawing.Point(1288, 41)
        Me.btnGerman.Name = "btnGerman"
        Me.btnGerman.Size = New System.Drawing.Size(49, 26)
        Me.btnGerman.TabIndex = 11
        Me.btnGerman.UseVisualStyleBackColor = False
        '
        'btnEnglish
        '
        Me.btnEnglish.BackColor = System.Drawing.Color.Black
        Me.btnEnglish.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.US
        Me.btnEnglish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEnglish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnglish.ForeColor = System.Drawing.Color.Black
        Me.btnEnglish.Location = New System.Drawing.Point(1225, 42)
        Me.btnEnglish.Name = "btnEnglish"
        Me.btnEnglish.Size = New System.Drawing.Size(49, 26)
        Me.btnEnglish.TabIndex = 10
        Me.btnEnglish.UseVisualStyleBackColor = False
        '
        'btnSingePlayer
        '
        Me.btnSingePlayer.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.play1
        Me.btnSingePlayer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSingePlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSingePlayer.ForeColor = System.Drawing.Color.Chartreuse
        Me.btnSingePlayer.Location = New System.Drawing.Point(12, 125)
        Me.btnSingePlayer.Name = "btnSingePlayer"
        Me.btnSingePlayer.Size = New System.Drawing.Size(175, 51)
        Me.btnSingePlayer.TabIndex = 1
        Me.btnSingePlayer.Text = "Play"
        Me.btnSingePlayer.UseVisualStyleBackColor = True
        '
        'cmdFactoryReset
        '
        Me.cmdFactoryReset.BackColor = System.Drawing.Color.Black
        Me.cmdFactoryReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdFactoryReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFactoryReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFactoryReset.ForeColor = System.Drawing.Color.Yellow
        Me.cmdFactoryReset.Location = New System.Drawing.Point(988, 88)
        Me.cmdFactoryReset.Name = "cmdFactoryReset"
        Me.cmdFactoryReset.Size = New System.Drawing.Size(93, 25)
        Me.cmdFactoryReset.TabIndex = 37
        Me.cmdFactoryReset.Text = "Factory Reset"
        Me.cmdFactoryReset.UseVisualStyleBackColor = False
        Me.cmdFactoryReset.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumSpringGreen
        Me.Label2.Location = New System.Drawing.Point(283, 556)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1011, 29)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "This game is very detailed, if you are stuck, watch the Tutorials or visit the on" &
    "line communities."
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Black
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(740, -3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(674, 145)
        Me.Button4.TabIndex = 40
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Black
        Me.Button6.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.CS_RGB_CLEARHEAD
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(503, 576)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(420, 80)
        Me.Button6.TabIndex = 42
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Black
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Yellow
        Me.Button5.Location = New System.Drawing.Point(12, 422)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(175, 34)
        Me.Button5.TabIndex = 43
        Me.Button5.Text = "EULA"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Black
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Yellow
        Me.Button7.Location = New System.Drawing.Point(12, 462)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(175, 34)
        Me.Button7.TabIndex = 44
        Me.Button7.Text = "Trademarks"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Black
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Yellow
        Me.Button8.Location = New System.Drawing.Point(12, 502)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(175, 34)
        Me.Button8.TabIndex = 45
        Me.Button8.Text = "Game Help"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Black
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Lime
        Me.Button9.Location = New System.Drawing.Point(1225, 127)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(189, 34)
        Me.Button9.TabIndex = 46
        Me.Button9.Text = "Check for Updates"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'formLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.VB_Login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1412, 659)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.cmdFactoryReset)
        Me.Controls.Add(Me.lblGameVersion)
        Me.Controls.Add(Me.lblMyAccount)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnSoftwareFolder)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.txtResolutionMessage)
        Me.Controls.Add(Me.picPro)
        Me.Controls.Add(Me.picDemo)
        Me.Controls.Add(Me.txtScreen)
        Me.Controls.Add(Me.txtResolution)
        Me.Controls.Add(Me.lblLauncherVersion)
        Me.Controls.Add(Me.btnForum)
        Me.Controls.Add(Me.butTutorial)
        Me.Controls.Add(Me.btnFixSlow)
        Me.Controls.Add(Me.btnSpanish)
        Me.Controls.Add(Me.btnFrench)
        Me.Controls.Add(Me.btnJapanese)
        Me.Controls.Add(Me.btnGerman)
        Me.Controls.Add(Me.btnEnglish)
        Me.Controls.Add(Me.btnFixResolution)
        Me.Controls.Add(Me.chkHelp)
        Me.Controls.Add(Me.btnSupport)
        Me.Controls.Add(Me.btnMods)
        Me.Controls.Add(Me.btnUserManual)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnSingePlayer)
        Me.Controls.Add(Me.lblLoginMessage2)
        Me.Controls.Add(Me.webLog)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "formLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator Game Launcher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblLoginMessage2 As Label
    Friend WithEvents btnSingePlayer As Button
    Friend WithEvents btnOptions As Button
    Friend WithEvents timerRefresh As Timer
    Friend WithEvents btnQuit As Button
    Friend WithEvents btnUserManual As Button
    Friend WithEvents btnMods As Button
    Friend WithEvents btnSupport As Button
    Friend WithEvents chkHelp As CheckBox
    Friend WithEvents btnFixResolution As Button
    Friend WithEvents Timer4 As Timer
    Friend WithEvents btnEnglish As Button
    Friend WithEvents btnGerman As Button
    Friend WithEvents btnJapanese As Button
    Friend WithEvents btnFrench As Button
    Friend WithEvents btnSpanish As Button
    Friend WithEvents btnFixSlow As Button
    Friend WithEvents butTutorial As Button
    Friend WithEvents btnForum As Button
    Friend WithEvents lblLauncherVersion As Label
    Friend WithEvents txtResolution As Label
    Friend WithEvents txtScreen As Label
    Friend WithEvents picDemo As Button
    Friend WithEvents picPro As Button
    Friend WithEvents txtResolutionMessage As Label
    Friend WithEvents webLog As WebBrowser
    Friend WithEvents Button1 As Button
    Friend WithEvents lblLicense As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnSoftwareFolder As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents lblMyAccount As Label
    Friend WithEvents lblGameVersion As Label
    Friend WithEvents cmdFactoryReset As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
End Class
