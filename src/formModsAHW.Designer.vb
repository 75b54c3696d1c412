<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModsAHW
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModsAHW))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnCellPhone = New System.Windows.Forms.Button()
        Me.btnComputerPCIcards = New System.Windows.Forms.Button()
        Me.btnKeyboard = New System.Windows.Forms.Button()
        Me.btnMediaConverter = New System.Windows.Forms.Button()
        Me.btnKVMTray = New System.Windows.Forms.Button()
        Me.btnFiberOptic = New System.Windows.Forms.Button()
        Me.btnCATxCable = New System.Windows.Forms.Button()
        Me.btnDisplays = New System.Windows.Forms.Button()
        Me.btnKVM = New System.Windows.Forms.Button()
        Me.btnITpdu = New System.Windows.Forms.Button()
        Me.btnNetworkSwitch = New System.Windows.Forms.Button()
        Me.btnITServer = New System.Windows.Forms.Button()
        Me.btnUPSunit = New System.Windows.Forms.Button()
        Me.btnITracks = New System.Windows.Forms.Button()
        Me.btnComputerComplete = New System.Windows.Forms.Button()
        Me.btnLaptopFull = New System.Windows.Forms.Button()
        Me.btnComputerScrewsBolts = New System.Windows.Forms.Button()
        Me.btnComputerWaterCooling = New System.Windows.Forms.Button()
        Me.btnComputerCPUAirCooling = New System.Windows.Forms.Button()
        Me.btnComputerCDDVD = New System.Windows.Forms.Button()
        Me.btnComputerHarddrive = New System.Windows.Forms.Button()
        Me.btnComputerVideoCard = New System.Windows.Forms.Button()
        Me.btnComputerPowerSupply = New System.Windows.Forms.Button()
        Me.btnComputerRam = New System.Windows.Forms.Button()
        Me.btnComputerCPU = New System.Windows.Forms.Button()
        Me.btnComputerMotherboard = New System.Windows.Forms.Button()
        Me.btnComputerCase = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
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
        Me.Panel1.Controls.Add(Me.Button16)
        Me.Panel1.Controls.Add(Me.Button15)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnOptionsGeneral)
        Me.Panel1.Location = New System.Drawing.Point(16, 157)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(283, 501)
        Me.Panel1.TabIndex = 29
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button16.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Yellow
        Me.Button16.Location = New System.Drawing.Point(14, 158)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(254, 46)
        Me.Button16.TabIndex = 31
        Me.Button16.Text = "Convert Level"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button15.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Yellow
        Me.Button15.Location = New System.Drawing.Point(14, 107)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(254, 46)
        Me.Button15.TabIndex = 8
        Me.Button15.Text = "Loading Screens"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button14.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Yellow
        Me.Button14.Location = New System.Drawing.Point(14, 55)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(254, 46)
        Me.Button14.TabIndex = 7
        Me.Button14.Text = "World Editor"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Yellow
        Me.btnBack.Location = New System.Drawing.Point(14, 440)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(254, 46)
        Me.btnBack.TabIndex = 6
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnOptionsGeneral
        '
        Me.btnOptionsGeneral.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnOptionsGeneral.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsGeneral.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btnOptionsGeneral.Location = New System.Drawing.Point(14, 3)
        Me.btnOptionsGeneral.Name = "btnOptionsGeneral"
        Me.btnOptionsGeneral.Size = New System.Drawing.Size(254, 46)
        Me.btnOptionsGeneral.TabIndex = 0
        Me.btnOptionsGeneral.Text = "Add Hardware"
        Me.btnOptionsGeneral.UseVisualStyleBackColor = False
        '
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button2)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button1)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button13)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button5)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button6)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button7)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button8)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button9)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button10)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button11)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button12)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button4)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnCellPhone)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerPCIcards)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnKeyboard)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnMediaConverter)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnKVMTray)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnFiberOptic)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnCATxCable)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnDisplays)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnKVM)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnITpdu)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnNetworkSwitch)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnITServer)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnUPSunit)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnITracks)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerComplete)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnLaptopFull)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerScrewsBolts)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerWaterCooling)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerCPUAirCooling)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerCDDVD)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerHarddrive)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerVideoCard)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerPowerSupply)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerRam)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerCPU)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerMotherboard)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerCase)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(358, 157)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(960, 501)
        Me.pnlOptionsGeneral.TabIndex = 30
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Yellow
        Me.Button3.Location = New System.Drawing.Point(245, 175)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(214, 32)
        Me.Button3.TabIndex = 101
        Me.Button3.Text = "Software"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Yellow
        Me.Button2.Location = New System.Drawing.Point(245, 208)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(214, 32)
        Me.Button2.TabIndex = 100
        Me.Button2.Text = "Tools and Gadgets"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Ivory
        Me.Button1.Location = New System.Drawing.Point(492, 428)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(214, 32)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "Audio and Video"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Yellow
        Me.Button13.Location = New System.Drawing.Point(14, 364)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(214, 32)
        Me.Button13.TabIndex = 98
        Me.Button13.Text = "Case Side Panel"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Aquamarine
        Me.Label4.Location = New System.Drawing.Point(751, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 25)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Manufacturer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Ivory
        Me.Label3.Location = New System.Drawing.Point(521, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 25)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Commercial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(163, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 25)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Residential"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button5.Location = New System.Drawing.Point(730, 363)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(214, 32)
        Me.Button5.TabIndex = 94
        Me.Button5.Text = "Accessories"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button6.Location = New System.Drawing.Point(730, 331)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(214, 32)
        Me.Button6.TabIndex = 93
        Me.Button6.Text = "Rack Mounting"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button7.Location = New System.Drawing.Point(730, 299)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(214, 32)
        Me.Button7.TabIndex = 92
        Me.Button7.Text = "Cables"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button8.Location = New System.Drawing.Point(730, 267)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(214, 32)
        Me.Button8.TabIndex = 91
        Me.Button8.Text = "Mission Items"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button9.Location = New System.Drawing.Point(730, 143)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(214, 32)
        Me.Button9.TabIndex = 90
        Me.Button9.Text = "Power Supply"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button10.Location = New System.Drawing.Point(730, 236)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(214, 32)
        Me.Button10.TabIndex = 89
        Me.Button10.Text = "Certs and Compliances"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button11.Location = New System.Drawing.Point(730, 205)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(214, 32)
        Me.Button11.TabIndex = 88
        Me.Button11.Text = "Components"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button12.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Aquamarine
        Me.Button12.Location = New System.Drawing.Point(730, 174)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(214, 32)
        Me.Button12.TabIndex = 87
        Me.Button12.Text = "PCBs"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Yellow
        Me.Button4.Location = New System.Drawing.Point(245, 143)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(214, 32)
        Me.Button4.TabIndex = 86
        Me.Button4.Text = "Furniture"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'btnCellPhone
        '
        Me.btnCellPhone.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnCellPhone.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCellPhone.ForeColor = System.Drawing.Color.Aquamarine
        Me.btnCellPhone.Location = New System.Drawing.Point(730, 112)
        Me.btnCellPhone.Name = "btnCellPhone"
        Me.btnCellPhone.Size = New System.Drawing.Size(214, 32)
        Me.btnCellPhone.TabIndex = 85
        Me.btnCellPhone.Text = "Custom Chassis"
        Me.btnCellPhone.UseVisualStyleBackColor = False
        '
        'btnComputerPCIcards
        '
        Me.btnComputerPCIcards.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerPCIcards.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerPCIcards.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerPCIcards.Location = New System.Drawing.Point(14, 426)
        Me.btnComputerPCIcards.Name = "btnComputerPCIcards"
        Me.btnComputerPCIcards.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerPCIcards.TabIndex = 84
        Me.btnComputerPCIcards.Text = "PCI™ Cards"
        Me.btnComputerPCIcards.UseVisualStyleBackColor = False
        '
        'btnKeyboard
        '
        Me.btnKeyboard.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnKeyboard.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKeyboard.ForeColor = System.Drawing.Color.Yellow
        Me.btnKeyboard.Location = New System.Drawing.Point(245, 111)
        Me.btnKeyboard.Name = "btnKeyboard"
        Me.btnKeyboard.Size = New System.Drawing.Size(214, 32)
        Me.btnKeyboard.TabIndex = 82
        Me.btnKeyboard.Text = "Keyboard / Mouse"
        Me.btnKeyboard.UseVisualStyleBackColor = False
        '
        'btnMediaConverter
        '
        Me.btnMediaConverter.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnMediaConverter.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMediaConverter.ForeColor = System.Drawing.Color.Ivory
        Me.btnMediaConverter.Location = New System.Drawing.Point(492, 396)
        Me.btnMediaConverter.Name = "btnMediaConverter"
        Me.btnMediaConverter.Size = New System.Drawing.Size(214, 32)
        Me.btnMediaConverter.TabIndex = 76
        Me.btnMediaConverter.Text = "Media Converter"
        Me.btnMediaConverter.UseVisualStyleBackColor = False
        '
        'btnKVMTray
        '
        Me.btnKVMTray.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnKVMTray.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKVMTray.ForeColor = System.Drawing.Color.Ivory
        Me.btnKVMTray.Location = New System.Drawing.Point(492, 364)
        Me.btnKVMTray.Name = "btnKVMTray"
        Me.btnKVMTray.Size = New System.Drawing.Size(214, 32)
        Me.btnKVMTray.TabIndex = 75
        Me.btnKVMTray.Text = "KVM Tray"
        Me.btnKVMTray.UseVisualStyleBackColor = False
        '
        'btnFiberOptic
        '
        Me.btnFiberOptic.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnFiberOptic.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiberOptic.ForeColor = System.Drawing.Color.Ivory
        Me.btnFiberOptic.Location = New System.Drawing.Point(492, 332)
        Me.btnFiberOptic.Name = "btnFiberOptic"
        Me.btnFiberOptic.Size = New System.Drawing.Size(214, 32)
        Me.btnFiberOptic.TabIndex = 74
        Me.btnFiberOptic.Text = "Fiber Cable"
        Me.btnFiberOptic.UseVisualStyleBackColor = False
        '
        'btnCATxCable
        '
        Me.btnCATxCable.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnCATxCable.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCATxCable.ForeColor = System.Drawing.Color.Ivory
        Me.btnCATxCable.Location = New System.Drawing.Point(492, 300)
        Me.btnCATxCable.Name = "btnCATxCable"
        Me.btnCATxCable.Size = New System.Drawing.Size(214, 32)
        Me.btnCATxCable.TabIndex = 73
        Me.btnCATxCable.Text = "CATx Cable"
        Me.btnCATxCable.UseVisualStyleBackColor = False
        '
        'btnDisplays
        '
        Me.btnDisplays.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnDisplays.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisplays.ForeColor = System.Drawing.Color.Ivory
        Me.btnDisplays.Location = New System.Drawing.Point(492, 268)
        Me.btnDisplays.Name = "btnDisplays"
        Me.btnDisplays.Size = New System.Drawing.Size(214, 32)
        Me.btnDisplays.TabIndex = 72
        Me.btnDisplays.Text = "Displays"
        Me.btnDisplays.UseVisualStyleBackColor = False
        '
        'btnKVM
        '
        Me.btnKVM.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnKVM.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKVM.ForeColor = System.Drawing.Color.Ivory
        Me.btnKVM.Location = New System.Drawing.Point(492, 236)
        Me.btnKVM.Name = "btnKVM"
        Me.btnKVM.Size = New System.Drawing.Size(214, 32)
        Me.btnKVM.TabIndex = 71
        Me.btnKVM.Text = "KVM Switch"
        Me.btnKVM.UseVisualStyleBackColor = False
        '
        'btnITpdu
        '
        Me.btnITpdu.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnITpdu.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITpdu.ForeColor = System.Drawing.Color.Ivory
        Me.btnITpdu.Location = New System.Drawing.Point(492, 112)
        Me.btnITpdu.Name = "btnITpdu"
        Me.btnITpdu.Size = New System.Drawing.Size(214, 32)
        Me.btnITpdu.TabIndex = 70
        Me.btnITpdu.Text = "Power Distribution Unit"
        Me.btnITpdu.UseVisualStyleBackColor = False
        '
        'btnNetworkSwitch
        '
        Me.btnNetworkSwitch.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnNetworkSwitch.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNetworkSwitch.ForeColor = System.Drawing.Color.Ivory
        Me.btnNetworkSwitch.Location = New System.Drawing.Point(492, 205)
        Me.btnNetworkSwitch.Name = "btnNetworkSwitch"
        Me.btnNetworkSwitch.Size = New System.Drawing.Size(214, 32)
        Me.btnNetworkSwitch.TabIndex = 69
        Me.btnNetworkSwitch.Text = "Network Switch"
        Me.btnNetworkSwitch.UseVisualStyleBackColor = False
        '
        'btnITServer
        '
        Me.btnITServer.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnITServer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITServer.ForeColor = System.Drawing.Color.Ivory
        Me.btnITServer.Location = New System.Drawing.Point(492, 174)
        Me.btnITServer.Name = "btnITServer"
        Me.btnITServer.Size = New System.Drawing.Size(214, 32)
        Me.btnITServer.TabIndex = 68
        Me.btnITServer.Text = "Server"
        Me.btnITServer.UseVisualStyleBackColor = False
        '
        'btnUPSunit
        '
        Me.btnUPSunit.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnUPSunit.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUPSunit.ForeColor = System.Drawing.Color.Ivory
        Me.btnUPSunit.Location = New System.Drawing.Point(492, 143)
        Me.btnUPSunit.Name = "btnUPSunit"
        Me.btnUPSunit.Size = New System.Drawing.Size(214, 32)
        Me.btnUPSunit.TabIndex = 67
        Me.btnUPSunit.Text = "UPS Unit"
        Me.btnUPSunit.UseVisualStyleBackColor = False
        '
        'btnITracks
        '
        Me.btnITracks.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnITracks.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITracks.ForeColor = System.Drawing.Color.Ivory
        Me.btnITracks.Location = New System.Drawing.Point(492, 81)
        Me.btnITracks.Name = "btnITracks"
        Me.btnITracks.Size = New System.Drawing.Size(214, 32)
        Me.btnITracks.TabIndex = 66
        Me.btnITracks.Text = "Data Rack / Cabinet"
        Me.btnITracks.UseVisualStyleBackColor = False
        '
        'btnComputerComplete
        '
        Me.btnComputerComplete.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerComplete.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerComplete.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerComplete.Location = New System.Drawing.Point(245, 49)
        Me.btnComputerComplete.Name = "btnComputerComplete"
        Me.btnComputerComplete.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerComplete.TabIndex = 65
        Me.btnComputerComplete.Text = "Computer (complete)"
        Me.btnComputerComplete.UseVisualStyleBackColor = False
        '
        'btnLaptopFull
        '
        Me.btnLaptopFull.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnLaptopFull.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLaptopFull.ForeColor = System.Drawing.Color.Yellow
        Me.btnLaptopFull.Location = New System.Drawing.Point(245, 80)
        Me.btnLaptopFull.Name = "btnLaptopFull"
        Me.btnLaptopFull.Size = New System.Drawing.Size(214, 32)
        Me.btnLaptopFull.TabIndex = 63
        Me.btnLaptopFull.Text = "Laptop (complete)"
        Me.btnLaptopFull.UseVisualStyleBackColor = False
        '
        'btnComputerScrewsBolts
        '
        Me.btnComputerScrewsBolts.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerScrewsBolts.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerScrewsBolts.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerScrewsBolts.Location = New System.Drawing.Point(14, 395)
        Me.btnComputerScrewsBolts.Name = "btnComputerScrewsBolts"
        Me.btnComputerScrewsBolts.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerScrewsBolts.TabIndex = 62
        Me.btnComputerScrewsBolts.Text = "Hardware"
        Me.btnComputerScrewsBolts.UseVisualStyleBackColor = False
        '
        'btnComputerWaterCooling
        '
        Me.btnComputerWaterCooling.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerWaterCooling.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerWaterCooling.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerWaterCooling.Location = New System.Drawing.Point(14, 333)
        Me.btnComputerWaterCooling.Name = "btnComputerWaterCooling"
        Me.btnComputerWaterCooling.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerWaterCooling.TabIndex = 60
        Me.btnComputerWaterCooling.Text = "Water Cooling"
        Me.btnComputerWaterCooling.UseVisualStyleBackColor = False
        '
        'btnComputerCPUAirCooling
        '
        Me.btnComputerCPUAirCooling.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerCPUAirCooling.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerCPUAirCooling.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerCPUAirCooling.Location = New System.Drawing.Point(14, 301)
        Me.btnComputerCPUAirCooling.Name = "btnComputerCPUAirCooling"
        Me.btnComputerCPUAirCooling.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerCPUAirCooling.TabIndex = 59
        Me.btnComputerCPUAirCooling.Text = "Air Cooling"
        Me.btnComputerCPUAirCooling.UseVisualStyleBackColor = False
        '
        'btnComputerCDDVD
        '
        Me.btnComputerCDDVD.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerCDDVD.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerCDDVD.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerCDDVD.Location = New System.Drawing.Point(14, 269)
        Me.btnComputerCDDVD.Name = "btnComputerCDDVD"
        Me.btnComputerCDDVD.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerCDDVD.TabIndex = 55
        Me.btnComputerCDDVD.Text = "CD / DVD"
        Me.btnComputerCDDVD.UseVisualStyleBackColor = False
        '
        'btnComputerHarddrive
        '
        Me.btnComputerHarddrive.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerHarddrive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerHarddrive.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerHarddrive.Location = New System.Drawing.Point(14, 237)
        Me.btnComputerHarddrive.Name = "btnComputerHarddrive"
        Me.btnComputerHarddrive.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerHarddrive.TabIndex = 54
        Me.btnComputerHarddrive.Text = "Hard Drive"
        Me.btnComputerHarddrive.UseVisualStyleBackColor = False
        '
        'btnComputerVideoCard
        '
        Me.btnComputerVideoCard.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerVideoCard.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerVideoCard.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerVideoCard.Location = New System.Drawing.Point(14, 205)
        Me.btnComputerVideoCard.Name = "btnComputerVideoCard"
        Me.btnComputerVideoCard.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerVideoCard.TabIndex = 53
        Me.btnComputerVideoCard.Text = "Video Card"
        Me.btnComputerVideoCard.UseVisualStyleBackColor = False
        '
        'btnComputerPowerSupply
        '
        Me.btnComputerPowerSupply.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerPowerSupply.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerPowerSupply.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerPowerSupply.Location = New System.Drawing.Point(14, 81)
        Me.btnComputerPowerSupply.Name = "btnComputerPowerSupply"
        Me.btnComputerPowerSupply.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerPowerSupply.TabIndex = 52
        Me.btnComputerPowerSupply.Text = "Desktop Power Supply"
        Me.btnComputerPowerSupply.UseVisualStyleBackColor = False
        '
        'btnComputerRam
        '
        Me.btnComputerRam.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerRam.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerRam.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerRam.Location = New System.Drawing.Point(14, 174)
        Me.btnComputerRam.Name = "btnComputerRam"
        Me.btnComputerRam.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerRam.TabIndex = 51
        Me.btnComputerRam.Text = "Memory (RAM)"
        Me.btnComputerRam.UseVisualStyleBackColor = False
        '
        'btnComputerCPU
        '
        Me.btnComputerCPU.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerCPU.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerCPU.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerCPU.Location = New System.Drawing.Point(14, 143)
        Me.btnComputerCPU.Name = "btnComputerCPU"
        Me.btnComputerCPU.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerCPU.TabIndex = 50
        Me.btnComputerCPU.Text = "CPU"
        Me.btnComputerCPU.UseVisualStyleBackColor = False
        '
        'btnComputerMotherboard
        '
        Me.btnComputerMotherboard.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerMotherboard.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerMotherboard.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerMotherboard.Location = New System.Drawing.Point(14, 112)
        Me.btnComputerMotherboard.Name = "btnComputerMotherboard"
        Me.btnComputerMotherboard.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerMotherboard.TabIndex = 49
        Me.btnComputerMotherboard.Text = "Motherboard"
        Me.btnComputerMotherboard.UseVisualStyleBackColor = False
        '
        'btnComputerCase
        '
        Me.btnComputerCase.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerCase.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerCase.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerCase.Location = New System.Drawing.Point(14, 50)
        Me.btnComputerCase.Name = "btnComputerCase"
        Me.btnComputerCase.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerCase.TabIndex = 7
        Me.btnComputerCase.Text = "Computer Case"
        Me.btnComputerCase.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(47, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(847, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "You may import new hardware to the Computer Repair Simulator engine / database. " &
    " Please select the device type."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'formModsAHW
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModsAHW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnBack As Button
    Friend WithEvents btnOptionsGeneral As Button
    Friend WithEvents pnlOptionsGeneral As Panel
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnComputerCase As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btnComputerCDDVD As Button
    Friend WithEvents btnComputerHarddrive As Button
    Friend WithEvents btnComputerVideoCard As Button
    Friend WithEvents btnComputerPowerSupply As Button
    Friend WithEvents btnComputerRam As Button
    Friend WithEvents btnComputerCPU As Button
    Friend WithEvents btnComputerMotherboard As Button
    Friend WithEvents btnComputerPCIcards As Button
    Friend WithEvents btnKeyboard As Button
    Friend WithEvents btnMediaConverter As Button
    Friend WithEvents btnKVMTray As Button
    Friend WithEvents btnFiberOptic As Button
    Friend WithEvents btnCATxCable As Button
    Friend WithEvents btnDisplays As Button
    Friend WithEvents btnKVM As Button
    Friend WithEvents btnITpdu As Button
    Friend WithEvents btnNetworkSwitch As Button
    Friend WithEvents btnITServer As Button
    Friend WithEvents btnUPSunit As Button
    Friend WithEvents btnITracks As Button
    Friend WithEvents btnComputerComplete As Button
    Friend WithEvents btnLaptopFull As Button
    Friend WithEvents btnComputerScrewsBolts As Button
    Friend WithEvents btnComputerWaterCooling As Button
    Friend WithEvents btnComputerCPUAirCooling As Button
    Friend WithEvents btnCellPhone As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
End Class
