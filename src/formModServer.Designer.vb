<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModServer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModServer))
        Me.txtData12 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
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
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtData8 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtData7 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtData6 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtData12
        '
        Me.txtData12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData12.Location = New System.Drawing.Point(876, 176)
        Me.txtData12.Name = "txtData12"
        Me.txtData12.Size = New System.Drawing.Size(252, 26)
        Me.txtData12.TabIndex = 400
        Me.txtData12.Text = "https://www.somewhere.com"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label25.Location = New System.Drawing.Point(793, 185)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 18)
        Me.Label25.TabIndex = 399
        Me.Label25.Text = "Website"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(71, 578)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(990, 16)
        Me.Label44.TabIndex = 398
        Me.Label44.Text = "Note:  Any external models/textures may need to be manually copied to ""game_folde" &
    "r/meshes/interactive/"", especially if the model does not appear"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DimGray
        Me.Label41.Location = New System.Drawing.Point(510, 334)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(21, 13)
        Me.Label41.TabIndex = 395
        Me.Label41.Text = "13"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DimGray
        Me.Label40.Location = New System.Drawing.Point(510, 305)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(21, 13)
        Me.Label40.TabIndex = 394
        Me.Label40.Text = "12"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(510, 270)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(21, 13)
        Me.Label39.TabIndex = 393
        Me.Label39.Text = "11"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(510, 241)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 13)
        Me.Label38.TabIndex = 392
        Me.Label38.Text = "10"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.Location = New System.Drawing.Point(510, 209)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 13)
        Me.Label37.TabIndex = 391
        Me.Label37.Text = "9"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(510, 177)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 13)
        Me.Label36.TabIndex = 390
        Me.Label36.Text = "8"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(510, 145)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 13)
        Me.Label35.TabIndex = 389
        Me.Label35.Text = "7"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(510, 113)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 13)
        Me.Label34.TabIndex = 388
        Me.Label34.Text = "6"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(815, 263)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 13)
        Me.Label33.TabIndex = 387
        Me.Label33.Text = "5"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(815, 231)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 386
        Me.Label32.Text = "4"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(1128, 177)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 13)
        Me.Label31.TabIndex = 385
        Me.Label31.Text = "3"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(1128, 145)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 13)
        Me.Label30.TabIndex = 384
        Me.Label30.Text = "2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(1128, 113)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 13)
        Me.Label29.TabIndex = 383
        Me.Label29.Text = "1"
        '
        'txtPartNumber
        '
        Me.txtPartNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartNumber.Location = New System.Drawing.Point(876, 144)
        Me.txtPartNumber.Name = "txtPartNumber"
        Me.txtPartNumber.Size = New System.Drawing.Size(252, 26)
        Me.txtPartNumber.TabIndex = 382
        Me.txtPartNumber.Text = "loading"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label27.Location = New System.Drawing.Point(750, 152)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 18)
        Me.Label27.TabIndex = 381
        Me.Label27.Text = "Part Number"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManufacturer.Location = New System.Drawing.Point(876, 112)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(252, 26)
        Me.txtManufacturer.TabIndex = 380
        Me.txtManufacturer.Text = "Custom"
        '
        'lblLevelValue
        '
        Me.lblLevelValue.AutoSize = True
        Me.lblLevelValue.BackColor = System.Drawing.Color.Transparent
        Me.lblLevelValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelValue.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblLevelValue.Location = New System.Drawing.Point(1128, 247)
        Me.lblLevelValue.Name = "lblLevelValue"
        Me.lblLevelValue.Size = New System.Drawing.Size(55, 16)
        Me.lblLevelValue.TabIndex = 379
        Me.lblLevelValue.Text = "Level 1"
        '
        'txtLevel
        '
        Me.txtLevel.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtLevel.LargeChange = 1
        Me.txtLevel.Location = New System.Drawing.Point(873, 241)
        Me.txtLevel.Maximum = 9
        Me.txtLevel.Minimum = 1
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(254, 45)
        Me.txtLevel.SmallChange = 1
        Me.txtLevel.TabIndex = 377
        Me.txtLevel.Value = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label28.Location = New System.Drawing.Point(813, 245)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 18)
        Me.Label28.TabIndex = 378
        Me.Label28.Text = "Level"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label26.Location = New System.Drawing.Point(743, 121)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 18)
        Me.Label26.TabIndex = 376
        Me.Label26.Text = "Manufacturer"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.White
        Me.lblID.Location = New System.Drawing.Point(117, 77)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(89, 24)
        Me.lblID.TabIndex = 375
        Me.lblID.Text = "ID = N/A"
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblFileName.Location = New System.Drawing.Point(514, 542)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(125, 16)
        Me.lblFileName.TabIndex = 374
        Me.lblFileName.Text = "No Model Loaded!"
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblPrice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblPrice.Location = New System.Drawing.Point(1128, 215)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(24, 16)
        Me.lblPrice.TabIndex = 373
        Me.lblPrice.Text = "$1"
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtPrice.LargeChange = 25
        Me.txtPrice.Location = New System.Drawing.Point(873, 209)
        Me.txtPrice.Maximum = 20000
        Me.txtPrice.Minimum = 1
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(254, 45)
        Me.txtPrice.TabIndex = 371
        Me.txtPrice.TickFrequency = 1000
        Me.txtPrice.Value = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label24.Location = New System.Drawing.Point(815, 213)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 18)
        Me.Label24.TabIndex = 372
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
        Me.Label23.Location = New System.Drawing.Point(868, 81)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(237, 29)
        Me.Label23.TabIndex = 370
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
        Me.lblProfileName.Location = New System.Drawing.Point(247, 81)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(277, 29)
        Me.lblProfileName.TabIndex = 369
        Me.lblProfileName.Text = "Common Properties"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label22.Location = New System.Drawing.Point(907, 493)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 16)
        Me.Label22.TabIndex = 368
        Me.Label22.Text = "Actual sizing within game"
        '
        'btnOpenIcon
        '
        Me.btnOpenIcon.Location = New System.Drawing.Point(1049, 467)
        Me.btnOpenIcon.Name = "btnOpenIcon"
        Me.btnOpenIcon.Size = New System.Drawing.Size(47, 23)
        Me.btnOpenIcon.TabIndex = 367
        Me.btnOpenIcon.Text = "Open"
        Me.btnOpenIcon.UseVisualStyleBackColor = True
        '
        'picIcon
        '
        Me.picIcon.BackgroundImage = My.Resources.Resources.item_icon
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picIcon.InitialImage = My.Resources.Resources.default_profile
        Me.picIcon.Location = New System.Drawing.Point(896, 290)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(200, 200)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcon.TabIndex = 366
        Me.picIcon.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label20.Location = New System.Drawing.Point(512, 347)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(168, 16)
        Me.Label20.TabIndex = 359
        Me.Label20.Text = "Amount of RAM installed"
        '
        'txtData8
        '
        Me.txtData8.AllowDrop = True
        Me.txtData8.AutoCompleteCustomSource.AddRange(New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.txtData8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData8.FormattingEnabled = True
        Me.txtData8.Items.AddRange(New Object() {"512GB", "256GB", "128GB", "64GB", "32GB", "16GB", "8GB", "4GB", "2GB", "1GB", "512KB", "256KB", "128KB"})
        Me.txtData8.Location = New System.Drawing.Point(252, 337)
        Me.txtData8.MaxDropDownItems = 5
        Me.txtData8.MaxLength = 50
        Me.txtData8.Name = "txtData8"
        Me.txtData8.Size = New System.Drawing.Size(254, 26)
        Me.txtData8.TabIndex = 357
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label21.Location = New System.Drawing.Point(200, 345)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 18)
        Me.Label21.TabIndex = 358
        Me.Label21.Text = "RAM"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label14.Location = New System.Drawing.Point(512, 315)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(185, 16)
        Me.Label14.TabIndex = 356
        Me.Label14.Text = "Network Interface Support"
        '
        'txtData7
        '
        Me.txtData7.AllowDrop = True
        Me.txtData7.AutoCompleteCustomSource.AddRange(New String() {"Blu-ray Burner", "Blu-ray DVD Burner", "Blu-ray DVD Drive", "DVD Burner", "CD Burner", "CD/DVD Burner"})
        Me.txtData7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData7.FormattingEnabled = True
        Me.txtData7.Items.AddRange(New Object() {"(x1) RJ45 10/100", "(x2) RJ45 10/100", "(x1) RJ45 10/100/1000", "(x2) RJ45 10/100/1000", "(x1) Fiber 10/100/1000", "(x2) Fiber 10/100/1000"})
        Me.txtData7.Location = New System.Drawing.Point(252, 305)
        Me.txtData7.MaxDropDownItems = 5
        Me.txtData7.MaxLength = 50
        Me.txtData7.Name = "txtData7"
        Me.txtData7.Size = New System.Drawing.Size(254, 26)
        Me.txtData7.TabIndex = 354
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label15.Location = New System.Drawing.Point(165, 313)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 18)
        Me.Label15.TabIndex = 355
        Me.Label15.Text = "Network"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label12.Location = New System.Drawing.Point(512, 283)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 16)
        Me.Label12.TabIndex = 353
        Me.Label12.Text = "Inputs and Outputs"
        '
        'txtData6
        '
        Me.txtData6.AllowDrop = True
        Me.txtData6.AutoCompleteCustomSource.AddRange(New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.txtData6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData6.FormattingEnabled = True
        Me.txtData6.Items.AddRange(New Object() {"PS2", "PS2/RS232", "PS2/RS232/Parralel", "PS2/USB", "PS2/USB/RS232", "USB", "USB/SATA", "USB/SATA/PS2"})
        Me.txtData6.Location = New System.Drawing.Point(252, 273)
        Me.txtData6.MaxDropDownItems = 5
        Me.txtData6.MaxLength = 50
        Me.txtData6.Name = "txtData6"
        Me.txtData6.Size = New System.Drawing.Size(254, 26)
        Me.txtData6.TabIndex = 351
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label13.Location = New System.Drawing.Point(149, 281)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 18)
        Me.Label13.TabIndex = 352
        Me.Label13.Text = "Interfaces"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label10.Location = New System.Drawing.Point(512, 251)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(181, 16)
        Me.Label10.TabIndex = 350
        Me.Label10.Text = "Video Types being fed out"
        '
        'txtData5
        '
        Me.txtData5.AllowDrop = True
        Me.txtData5.AutoCompleteCustomSource.AddRange(New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.txtData5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData5.FormattingEnabled = True
        Me.txtData5.Items.AddRange(New Object() {"Headless", "EGA", "CGA", "Component", "Composite", "S-Video", "VGA", "DVI-I", "DVI-D", "VGA/DVI", "HDMI", "HDMI/DVI", "HDMI/DVI/VGA", "DisplayPort(TM)", "DisplayPort(TM)/DVI", "DisplayPort(TM)/HDMI", "DisplayPort(TM)/DVI/HDMI"})
        Me.txtData5.Location = New System.Drawing.Point(252, 241)
        Me.txtData5.MaxDropDownItems = 5
        Me.txtData5.MaxLength = 50
        Me.txtData5.Name = "txtData5"
        Me.txtData5.Size = New System.Drawing.Size(254, 26)
        Me.txtData5.TabIndex = 348
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label11.Location = New System.Drawing.Point(155, 249)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 18)
        Me.Label11.TabIndex = 349
        Me.Label11.Text = "Video Out"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label8.Location = New System.Drawing.Point(512, 219)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(231, 16)
        Me.Label8.TabIndex = 347
        Me.Label8.Text = "Support of hard drive redundancy"
        '
        'txtData4
        '
        Me.txtData4.AllowDrop = True
        Me.txtData4.AutoCompleteCustomSource.AddRange(New String() {"2-Tone", "White", "Black", "Grey", "Red", "Orange", "Yellow", "Green", "Blue", "Purple", "Pink", "Gold", "Silver", "Gunmetal", "Titanium"})
        Me.txtData4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData4.FormattingEnabled = True
        Me.txtData4.Items.AddRange(New Object() {"Yes", "No"})
        Me.txtData4.Location = New System.Drawing.Point(252, 209)
        Me.txtData4.MaxDropDownItems = 5
        Me.txtData4.MaxLength = 50
        Me.txtData4.Name = "txtData4"
        Me.txtData4.Size = New System.Drawing.Size(254, 26)
        Me.txtData4.TabIndex = 345
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label9.Location = New System.Drawing.Point(120, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(129, 18)
        Me.Label9.TabIndex = 346
        Me.Label9.Text = "RAID Support"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label4.Location = New System.Drawing.Point(512, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 16)
        Me.Label4.TabIndex = 344
        Me.Label4.Text = "Size of Hard Drive"
        '
        'txtData3
        '
        Me.txtData3.AllowDrop = True
        Me.txtData3.AutoCompleteCustomSource.AddRange(New String() {"2-Tone", "White", "Black", "Grey", "Red", "Orange", "Yellow", "Green", "Blue", "Purple", "Pink", "Gold", "Silver", "Gunmetal", "Titanium"})
        Me.txtData3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData3.FormattingEnabled = True
        Me.txtData3.Items.AddRange(New Object() {"1GB", "2GB", "4GB", "8GB", "16GB", "32GB", "64GB", "128GB", "20GB", "40GB", "72GB", "80GB", "100GB", "120GB", "160GB", "180GB", "200GB", "250GB", "300GB", "320GB", "400GB", "450GB", "480GB", "500GB", "600GB", "640GB", "750GB", "800GB", "900GB", "1TB", "1.2TB", "1.5TB", "1.6TB", "1.8TB", "2TB", "2.5TB", "3TB", "4TB", "5TB", "6TB", "8TB", "10TB"})
        Me.txtData3.Location = New System.Drawing.Point(252, 177)
        Me.txtData3.MaxDropDownItems = 5
        Me.txtData3.MaxLength = 50
        Me.txtData3.Name = "txtData3"
        Me.txtData3.Size = New System.Drawing.Size(254, 26)
        Me.txtData3.TabIndex = 342
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label5.Location = New System.Drawing.Point(148, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 18)
        Me.Label5.TabIndex = 343
        Me.Label5.Text = "Hard Drive"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(512, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 16)
        Me.Label1.TabIndex = 341
        Me.Label1.Text = "Processor Type"
        '
        'txtData2
        '
        Me.txtData2.AllowDrop = True
        Me.txtData2.AutoCompleteCustomSource.AddRange(New String() {"Core i7 Extreme", "Core i7", "Core i5", "Core i3", "Pentium 4/Celeron", "Core X series", "Xeon/i7/i5/i3", "Xeon/Core i7", "Xeon", "Xeon Dual-Core", "Core i7/i5/i3 mobile", "Atom", "Core 2 Duo", "Core 2 Quad", "Ryzen/Athlon/A-Series", "FX/Phenom II/Athlon II", "Athlon 64/Sempron", "Athlon/Sempron"})
        Me.txtData2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData2.FormattingEnabled = True
        Me.txtData2.Items.AddRange(New Object() {"Coor e7 Xtreme", "Coor e7", "Coor e5", "Coor e3", "Plentium/Selleron", "Zeon", "Zeon Dual", "Coor e7/e5/e3 mobile", "Addom", "Coor 2 Dual", "Coor 2 Quad"})
        Me.txtData2.Location = New System.Drawing.Point(252, 145)
        Me.txtData2.MaxDropDownItems = 5
        Me.txtData2.MaxLength = 50
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(254, 26)
        Me.txtData2.TabIndex = 339
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label3.Location = New System.Drawing.Point(153, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 18)
        Me.Label3.TabIndex = 340
        Me.Label3.Text = "Processor"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label6.Location = New System.Drawing.Point(512, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 16)
        Me.Label6.TabIndex = 338
        Me.Label6.Text = "The size in Rack Units"
        '
        'txtData1
        '
        Me.txtData1.AllowDrop = True
        Me.txtData1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtData1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.FormattingEnabled = True
        Me.txtData1.Items.AddRange(New Object() {"1RU", "2RU", "3RU", "4RU", "5RU", "6RU", "7RU", "8RU", "9RU", "10RU", "11RU"})
        Me.txtData1.Location = New System.Drawing.Point(252, 113)
        Me.txtData1.MaxDropDownItems = 5
        Me.txtData1.MaxLength = 50
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(254, 26)
        Me.txtData1.TabIndex = 336
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(203, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 18)
        Me.Label7.TabIndex = 337
        Me.Label7.Text = "Size"
        '
        'btnLoadMDL
        '
        Me.btnLoadMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnLoadMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnLoadMDL.Location = New System.Drawing.Point(515, 493)
        Me.btnLoadMDL.Name = "btnLoadMDL"
        Me.btnLoadMDL.Size = New System.Drawing.Size(254, 46)
        Me.btnLoadMDL.TabIndex = 334
        Me.btnLoadMDL.Text = "Load Model from File"
        Me.btnLoadMDL.UseVisualStyleBackColor = False
        '
        'btnSaveMDL
        '
        Me.btnSaveMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnSaveMDL.Location = New System.Drawing.Point(1074, 587)
        Me.btnSaveMDL.Name = "btnSaveMDL"
        Me.btnSaveMDL.Size = New System.Drawing.Size(178, 33)
        Me.btnSaveMDL.TabIndex = 335
        Me.btnSaveMDL.Text = "Save / Preview"
        Me.btnSaveMDL.UseVisualStyleBackColor = False
        Me.btnSaveMDL.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(112, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 45)
        Me.Label2.TabIndex = 333
        Me.Label2.Text = "Servers"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'formModServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1266, 634)
        Me.Controls.Add(Me.txtData12)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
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
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtData8)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtData7)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtData6)
        Me.Controls.Add(Me.Label13)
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
        Me.Name = "formModServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtData12 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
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
    Friend WithEvents Label20 As Label
    Friend WithEvents txtData8 As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtData7 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtData6 As ComboBox
    Friend WithEvents Label13 As Label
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
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
End Class
