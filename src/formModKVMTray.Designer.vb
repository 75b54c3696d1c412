<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModKVMTray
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModKVMTray))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.txtData12 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPartNumber = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtManufacturer = New System.Windows.Forms.TextBox()
        Me.lblLevelValue = New System.Windows.Forms.Label()
        Me.txtLevel = New System.Windows.Forms.TrackBar()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TrackBar()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnOpenIcon = New System.Windows.Forms.Button()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtData5 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtData4 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtData3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtData2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtData1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnLoadMDL = New System.Windows.Forms.Button()
        Me.btnSaveMDL = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'txtData12
        '
        Me.txtData12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData12.Location = New System.Drawing.Point(874, 174)
        Me.txtData12.Name = "txtData12"
        Me.txtData12.Size = New System.Drawing.Size(252, 26)
        Me.txtData12.TabIndex = 468
        Me.txtData12.Text = "https://www.somewhere.com"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label25.Location = New System.Drawing.Point(791, 183)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 18)
        Me.Label25.TabIndex = 467
        Me.Label25.Text = "Website"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(69, 576)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(990, 16)
        Me.Label44.TabIndex = 466
        Me.Label44.Text = "Note:  Any external models/textures may need to be manually copied to ""game_fold" &
    "er/meshes/interactive/"", especially if the model does not appear"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(508, 239)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 13)
        Me.Label38.TabIndex = 460
        Me.Label38.Text = "10"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.Location = New System.Drawing.Point(508, 207)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 13)
        Me.Label37.TabIndex = 459
        Me.Label37.Text = "9"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(508, 175)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 13)
        Me.Label36.TabIndex = 458
        Me.Label36.Text = "8"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(508, 143)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 13)
        Me.Label35.TabIndex = 457
        Me.Label35.Text = "7"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(508, 111)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 13)
        Me.Label34.TabIndex = 456
        Me.Label34.Text = "6"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(813, 261)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 13)
        Me.Label33.TabIndex = 455
        Me.Label33.Text = "5"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(813, 229)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 454
        Me.Label32.Text = "4"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(1126, 175)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 13)
        Me.Label31.TabIndex = 453
        Me.Label31.Text = "3"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(1126, 143)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 13)
        Me.Label30.TabIndex = 452
        Me.Label30.Text = "2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(1126, 111)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 13)
        Me.Label29.TabIndex = 451
        Me.Label29.Text = "1"
        '
        'txtPartNumber
        '
        Me.txtPartNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartNumber.Location = New System.Drawing.Point(874, 142)
        Me.txtPartNumber.Name = "txtPartNumber"
        Me.txtPartNumber.Size = New System.Drawing.Size(252, 26)
        Me.txtPartNumber.TabIndex = 450
        Me.txtPartNumber.Text = "loading"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label27.Location = New System.Drawing.Point(748, 150)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 18)
        Me.Label27.TabIndex = 449
        Me.Label27.Text = "Part Number"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManufacturer.Location = New System.Drawing.Point(874, 110)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(252, 26)
        Me.txtManufacturer.TabIndex = 448
        Me.txtManufacturer.Text = "Custom"
        '
        'lblLevelValue
        '
        Me.lblLevelValue.AutoSize = True
        Me.lblLevelValue.BackColor = System.Drawing.Color.Transparent
        Me.lblLevelValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelValue.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblLevelValue.Location = New System.Drawing.Point(1126, 245)
        Me.lblLevelValue.Name = "lblLevelValue"
        Me.lblLevelValue.Size = New System.Drawing.Size(55, 16)
        Me.lblLevelValue.TabIndex = 447
        Me.lblLevelValue.Text = "Level 1"
        '
        'txtLevel
        '
        Me.txtLevel.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtLevel.LargeChange = 1
        Me.txtLevel.Location = New System.Drawing.Point(871, 239)
        Me.txtLevel.Maximum = 9
        Me.txtLevel.Minimum = 1
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(254, 45)
        Me.txtLevel.SmallChange = 1
        Me.txtLevel.TabIndex = 445
        Me.txtLevel.Value = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label28.Location = New System.Drawing.Point(811, 243)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 18)
        Me.Label28.TabIndex = 446
        Me.Label28.Text = "Level"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label26.Location = New System.Drawing.Point(741, 119)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 18)
        Me.Label26.TabIndex = 444
        Me.Label26.Text = "Manufacturer"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.White
        Me.lblID.Location = New System.Drawing.Point(115, 75)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(89, 24)
        Me.lblID.TabIndex = 443
        Me.lblID.Text = "ID = N/A"
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblFileName.Location = New System.Drawing.Point(512, 540)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(125, 16)
        Me.lblFileName.TabIndex = 442
        Me.lblFileName.Text = "No Model Loaded!"
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblPrice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblPrice.Location = New System.Drawing.Point(1126, 213)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(24, 16)
        Me.lblPrice.TabIndex = 441
        Me.lblPrice.Text = "$1"
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtPrice.LargeChange = 25
        Me.txtPrice.Location = New System.Drawing.Point(871, 207)
        Me.txtPrice.Maximum = 5000
        Me.txtPrice.Minimum = 1
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(254, 45)
        Me.txtPrice.TabIndex = 439
        Me.txtPrice.TickFrequency = 250
        Me.txtPrice.Value = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label24.Location = New System.Drawing.Point(813, 211)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 18)
        Me.Label24.TabIndex = 440
        Me.Label24.Text = "Price"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(866, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(237, 29)
        Me.Label23.TabIndex = 438
        Me.Label23.Text = "Game Properties"
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.BackColor = System.Drawing.Color.Black
        Me.lblProfileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProfileName.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileName.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblProfileName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProfileName.Location = New System.Drawing.Point(245, 79)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(277, 29)
        Me.lblProfileName.TabIndex = 437
        Me.lblProfileName.Text = "Common Properties"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label22.Location = New System.Drawing.Point(905, 491)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 16)
        Me.Label22.TabIndex = 436
        Me.Label22.Text = "Actual sizing within game"
        '
        'btnOpenIcon
        '
        Me.btnOpenIcon.Location = New System.Drawing.Point(1047, 465)
        Me.btnOpenIcon.Name = "btnOpenIcon"
        Me.btnOpenIcon.Size = New System.Drawing.Size(47, 23)
        Me.btnOpenIcon.TabIndex = 435
        Me.btnOpenIcon.Text = "Open"
        Me.btnOpenIcon.UseVisualStyleBackColor = True
        '
        'picIcon
        '
        Me.picIcon.BackgroundImage = My.Resources.Resources.item_icon
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picIcon.InitialImage = My.Resources.Resources.default_profile
        Me.picIcon.Location = New System.Drawing.Point(894, 288)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(200, 200)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcon.TabIndex = 434
        Me.picIcon.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label10.Location = New System.Drawing.Point(510, 249)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(208, 16)
        Me.Label10.TabIndex = 418
        Me.Label10.Text = "How many rack units are used"
        '
        'txtData5
        '
        Me.txtData5.AllowDrop = True
        Me.txtData5.AutoCompleteCustomSource.AddRange(New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.txtData5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData5.FormattingEnabled = True
        Me.txtData5.Items.AddRange(New Object() {"N/A", "1RU", "2RU", "3RU", "4RU"})
        Me.txtData5.Location = New System.Drawing.Point(250, 239)
        Me.txtData5.MaxDropDownItems = 5
        Me.txtData5.MaxLength = 50
        Me.txtData5.Name = "txtData5"
        Me.txtData5.Size = New System.Drawing.Size(254, 26)
        Me.txtData5.TabIndex = 416
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label11.Location = New System.Drawing.Point(148, 247)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 18)
        Me.Label11.TabIndex = 417
        Me.Label11.Text = "Rack Units"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label8.Location = New System.Drawing.Point(510, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(211, 16)
        Me.Label8.TabIndex = 415
        Me.Label8.Text = "The Keyboard/Mouse interface"
        '
        'txtData4
        '
        Me.txtData4.AllowDrop = True
        Me.txtData4.AutoCompleteCustomSource.AddRange(New String() {"2-Tone", "White", "Black", "Grey", "Red", "Orange", "Yellow", "Green", "Blue", "Purple", "Pink", "Gold", "Silver", "Gunmetal", "Titanium"})
        Me.txtData4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData4.FormattingEnabled = True
        Me.txtData4.Items.AddRange(New Object() {"KVM Module", "PS/2", "USB"})
        Me.txtData4.Location = New System.Drawing.Point(250, 207)
        Me.txtData4.MaxDropDownItems = 5
        Me.txtData4.MaxLength = 50
        Me.txtData4.Name = "txtData4"
        Me.txtData4.Size = New System.Drawing.Size(254, 26)
        Me.txtData4.TabIndex = 413
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(125, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 18)
        Me.Label9.TabIndex = 414
        Me.Label9.Text = "KM Interface"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label4.Location = New System.Drawing.Point(510, 185)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 16)
        Me.Label4.TabIndex = 412
        Me.Label4.Text = "The type of video that is supported"
        '
        'txtData3
        '
        Me.txtData3.AllowDrop = True
        Me.txtData3.AutoCompleteCustomSource.AddRange(New String() {"2-Tone", "White", "Black", "Grey", "Red", "Orange", "Yellow", "Green", "Blue", "Purple", "Pink", "Gold", "Silver", "Gunmetal", "Titanium"})
        Me.txtData3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData3.FormattingEnabled = True
        Me.txtData3.Items.AddRange(New Object() {"KVM Module", "VGA", "DVI-I", "DVI-D", "HDMI", "DisplayPort(TM)"})
        Me.txtData3.Location = New System.Drawing.Point(250, 175)
        Me.txtData3.MaxDropDownItems = 5
        Me.txtData3.MaxLength = 50
        Me.txtData3.Name = "txtData3"
        Me.txtData3.Size = New System.Drawing.Size(254, 26)
        Me.txtData3.TabIndex = 410
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(116, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 18)
        Me.Label5.TabIndex = 411
        Me.Label5.Text = "Video Support"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(510, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 16)
        Me.Label1.TabIndex = 409
        Me.Label1.Text = "The number of supported cpus"
        '
        'txtData2
        '
        Me.txtData2.AllowDrop = True
        Me.txtData2.AutoCompleteCustomSource.AddRange(New String() {"Aluminum", "Steel", "Aluminum / Tempered Glass", "Steel / Tempered Glass", "Aluminum / Plastic", "Steel / Plastic", "Aluminum / Steel"})
        Me.txtData2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData2.FormattingEnabled = True
        Me.txtData2.Items.AddRange(New Object() {"KVM Module", "1-Port", "2-Port", "4-Port", "8-Port", "16-Port"})
        Me.txtData2.Location = New System.Drawing.Point(250, 143)
        Me.txtData2.MaxDropDownItems = 5
        Me.txtData2.MaxLength = 50
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(254, 26)
        Me.txtData2.TabIndex = 407
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(151, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 18)
        Me.Label3.TabIndex = 408
        Me.Label3.Text = "CPU Ports"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label6.Location = New System.Drawing.Point(510, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 16)
        Me.Label6.TabIndex = 406
        Me.Label6.Text = "The type of KVM Tray"
        '
        'txtData1
        '
        Me.txtData1.AllowDrop = True
        Me.txtData1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.FormattingEnabled = True
        Me.txtData1.Items.AddRange(New Object() {"15"" Tray", "17"" Tray", "19"" Tray"})
        Me.txtData1.Location = New System.Drawing.Point(250, 111)
        Me.txtData1.MaxDropDownItems = 5
        Me.txtData1.MaxLength = 50
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(254, 26)
        Me.txtData1.TabIndex = 404
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(195, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 18)
        Me.Label7.TabIndex = 405
        Me.Label7.Text = "Type"
        '
        'btnLoadMDL
        '
        Me.btnLoadMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnLoadMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnLoadMDL.Location = New System.Drawing.Point(513, 491)
        Me.btnLoadMDL.Name = "btnLoadMDL"
        Me.btnLoadMDL.Size = New System.Drawing.Size(254, 46)
        Me.btnLoadMDL.TabIndex = 402
        Me.btnLoadMDL.Text = "Load Model from File"
        Me.btnLoadMDL.UseVisualStyleBackColor = False
        '
        'btnSaveMDL
        '
        Me.btnSaveMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnSaveMDL.Location = New System.Drawing.Point(1072, 585)
        Me.btnSaveMDL.Name = "btnSaveMDL"
        Me.btnSaveMDL.Size = New System.Drawing.Size(178, 33)
        Me.btnSaveMDL.TabIndex = 403
        Me.btnSaveMDL.Text = "Save / Preview"
        Me.btnSaveMDL.UseVisualStyleBackColor = False
        Me.btnSaveMDL.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(110, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(211, 45)
        Me.Label2.TabIndex = 401
        Me.Label2.Text = "KVM Trays"
        '
        'formModKVMTray
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1262, 630)
        Me.Controls.Add(Me.txtData12)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtPartNumber)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtManufacturer)
        Me.Controls.Add(Me.lblLevelValue)
        Me.Controls.Add(Me.txtLevel)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblProfileName)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.btnOpenIcon)
        Me.Controls.Add(Me.picIcon)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtData5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtData4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtData3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtData2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtData1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnLoadMDL)
        Me.Controls.Add(Me.btnSaveMDL)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModKVMTray"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

  Friend WithEvents OpenFileDialog1 As OpenFileDialog
  Friend WithEvents OpenFileDialog2 As OpenFileDialog
  Friend WithEvents Timer1 As Timer
  Friend WithEvents Timer2 As Timer
  Friend WithEvents txtData12 As TextBox
  Friend WithEvents Label25 As Label
  Friend WithEvents Label44 As Label
  Friend WithEvents Label38 As Label
  Friend WithEvents Label37 As Label
  Friend WithEvents Label36 As Label
  Friend WithEvents Label35 As Label
  Friend WithEvents Label34 As Label
  Friend WithEvents Label33 As Label
  Friend WithEvents Label32 As Label
  Friend WithEvents Label31 As Label
  Friend WithEvents Label30 As Label
  Friend WithEvents Label29 As Label
  Friend WithEvents txtPartNumber As TextBox
  Friend WithEvents Label27 As Label
  Friend WithEvents txtManufacturer As TextBox
  Friend WithEvents lblLevelValue As Label
  Friend WithEvents txtLevel As TrackBar
  Friend WithEvents Label28 As Label
  Friend WithEvents Label26 As Label
  Friend WithEvents lblID As Label
  Friend WithEvents lblFileName As Label
  Friend WithEvents lblPrice As Label
  Friend WithEvents txtPrice As TrackBar
  Friend WithEvents Label24 As Label
  Friend WithEvents Label23 As Label
  Friend WithEvents lblProfileName As Label
  Friend WithEvents Label22 As Label
  Friend WithEvents btnOpenIcon As Button
  Friend WithEvents picIcon As PictureBox
  Friend WithEvents Label10 As Label
  Friend WithEvents txtData5 As ComboBox
  Friend WithEvents Label11 As Label
  Friend WithEvents Label8 As Label
  Friend WithEvents txtData4 As ComboBox
  Friend WithEvents Label9 As Label
  Friend WithEvents Label4 As Label
  Friend WithEvents txtData3 As ComboBox
  Friend WithEvents Label5 As Label
  Friend WithEvents Label1 As Label
  Friend WithEvents txtData2 As ComboBox
  Friend WithEvents Label3 As Label
  Friend WithEvents Label6 As Label
  Friend WithEvents txtData1 As ComboBox
  Friend WithEvents Label7 As Label
  Friend WithEvents btnLoadMDL As Button
  Friend WithEvents btnSaveMDL As Button
  Friend WithEvents Label2 As Label
End Class
