<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModSilkscreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModSilkscreen))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.txtData1 = New System.Windows.Forms.TextBox()
        Me.txtData12 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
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
        'txtData1
        '
        Me.txtData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.Location = New System.Drawing.Point(375, 171)
        Me.txtData1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(376, 35)
        Me.txtData1.TabIndex = 809
        '
        'txtData12
        '
        Me.txtData12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData12.Location = New System.Drawing.Point(1311, 268)
        Me.txtData12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtData12.Name = "txtData12"
        Me.txtData12.Size = New System.Drawing.Size(376, 35)
        Me.txtData12.TabIndex = 808
        Me.txtData12.Text = "https://www.game-site.example"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label25.Location = New System.Drawing.Point(1186, 282)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(122, 29)
        Me.Label25.TabIndex = 807
        Me.Label25.Text = "Website"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(104, 886)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(1516, 25)
        Me.Label44.TabIndex = 806
        Me.Label44.Text = "Note:  Any external models/textures may need to be manually copied to ""game_folde" &
    "r/meshes/interactive/"", especially if the model does not appear"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(762, 171)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(20, 20)
        Me.Label34.TabIndex = 796
        Me.Label34.Text = "6"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(1220, 402)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 20)
        Me.Label33.TabIndex = 795
        Me.Label33.Text = "5"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(1220, 352)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 20)
        Me.Label32.TabIndex = 794
        Me.Label32.Text = "4"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(1689, 269)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 20)
        Me.Label31.TabIndex = 793
        Me.Label31.Text = "3"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(1689, 220)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 20)
        Me.Label30.TabIndex = 792
        Me.Label30.Text = "2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(1689, 171)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(20, 20)
        Me.Label29.TabIndex = 791
        Me.Label29.Text = "1"
        '
        'txtPartNumber
        '
        Me.txtPartNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartNumber.Location = New System.Drawing.Point(1311, 218)
        Me.txtPartNumber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPartNumber.Name = "txtPartNumber"
        Me.txtPartNumber.Size = New System.Drawing.Size(376, 35)
        Me.txtPartNumber.TabIndex = 790
        Me.txtPartNumber.Text = "loading"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label27.Location = New System.Drawing.Point(1122, 231)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(185, 29)
        Me.Label27.TabIndex = 789
        Me.Label27.Text = "Part Number"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManufacturer.Location = New System.Drawing.Point(1311, 169)
        Me.txtManufacturer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(376, 35)
        Me.txtManufacturer.TabIndex = 788
        Me.txtManufacturer.Text = "Custom"
        '
        'lblLevelValue
        '
        Me.lblLevelValue.AutoSize = True
        Me.lblLevelValue.BackColor = System.Drawing.Color.Transparent
        Me.lblLevelValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelValue.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblLevelValue.Location = New System.Drawing.Point(1689, 377)
        Me.lblLevelValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLevelValue.Name = "lblLevelValue"
        Me.lblLevelValue.Size = New System.Drawing.Size(84, 25)
        Me.lblLevelValue.TabIndex = 787
        Me.lblLevelValue.Text = "Level 1"
        '
        'txtLevel
        '
        Me.txtLevel.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtLevel.LargeChange = 1
        Me.txtLevel.Location = New System.Drawing.Point(1306, 368)
        Me.txtLevel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLevel.Maximum = 9
        Me.txtLevel.Minimum = 1
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(381, 69)
        Me.txtLevel.SmallChange = 1
        Me.txtLevel.TabIndex = 785
        Me.txtLevel.Value = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label28.Location = New System.Drawing.Point(1216, 374)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 29)
        Me.Label28.TabIndex = 786
        Me.Label28.Text = "Level"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label26.Location = New System.Drawing.Point(1112, 183)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(194, 29)
        Me.Label26.TabIndex = 784
        Me.Label26.Text = "Manufacturer"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.White
        Me.lblID.Location = New System.Drawing.Point(172, 115)
        Me.lblID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(139, 37)
        Me.lblID.TabIndex = 783
        Me.lblID.Text = "ID = N/A"
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblFileName.Location = New System.Drawing.Point(768, 831)
        Me.lblFileName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(191, 25)
        Me.lblFileName.TabIndex = 782
        Me.lblFileName.Text = "No Model Loaded!"
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblPrice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblPrice.Location = New System.Drawing.Point(1689, 328)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(38, 25)
        Me.lblPrice.TabIndex = 781
        Me.lblPrice.Text = "$1"
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtPrice.LargeChange = 25
        Me.txtPrice.Location = New System.Drawing.Point(1306, 318)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPrice.Maximum = 500
        Me.txtPrice.Minimum = 1
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(381, 69)
        Me.txtPrice.TabIndex = 779
        Me.txtPrice.TickFrequency = 25
        Me.txtPrice.Value = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label24.Location = New System.Drawing.Point(1220, 325)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(81, 29)
        Me.Label24.TabIndex = 780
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
        Me.Label23.Location = New System.Drawing.Point(1299, 122)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(356, 44)
        Me.Label23.TabIndex = 778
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
        Me.lblProfileName.Location = New System.Drawing.Point(368, 122)
        Me.lblProfileName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(419, 44)
        Me.lblProfileName.TabIndex = 777
        Me.lblProfileName.Text = "Common Properties"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label22.Location = New System.Drawing.Point(1358, 755)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(271, 25)
        Me.Label22.TabIndex = 776
        Me.Label22.Text = "Actual sizing within game"
        '
        'btnOpenIcon
        '
        Me.btnOpenIcon.Location = New System.Drawing.Point(1570, 715)
        Me.btnOpenIcon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenIcon.Name = "btnOpenIcon"
        Me.btnOpenIcon.Size = New System.Drawing.Size(70, 35)
        Me.btnOpenIcon.TabIndex = 775
        Me.btnOpenIcon.Text = "Open"
        Me.btnOpenIcon.UseVisualStyleBackColor = True
        '
        'picIcon
        '
        Me.picIcon.BackgroundImage = My.Resources.Resources.item_icon
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picIcon.InitialImage = My.Resources.Resources.default_profile
        Me.picIcon.Location = New System.Drawing.Point(1341, 443)
        Me.picIcon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(300, 308)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcon.TabIndex = 774
        Me.picIcon.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label7.Location = New System.Drawing.Point(289, 179)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 29)
        Me.Label7.TabIndex = 754
        Me.Label7.Text = "Item"
        '
        'btnLoadMDL
        '
        Me.btnLoadMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnLoadMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnLoadMDL.Location = New System.Drawing.Point(770, 755)
        Me.btnLoadMDL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoadMDL.Name = "btnLoadMDL"
        Me.btnLoadMDL.Size = New System.Drawing.Size(381, 71)
        Me.btnLoadMDL.TabIndex = 752
        Me.btnLoadMDL.Text = "Load Model from File"
        Me.btnLoadMDL.UseVisualStyleBackColor = False
        '
        'btnSaveMDL
        '
        Me.btnSaveMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnSaveMDL.Location = New System.Drawing.Point(1608, 900)
        Me.btnSaveMDL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveMDL.Name = "btnSaveMDL"
        Me.btnSaveMDL.Size = New System.Drawing.Size(267, 51)
        Me.btnSaveMDL.TabIndex = 753
        Me.btnSaveMDL.Text = "Save / Preview"
        Me.btnSaveMDL.UseVisualStyleBackColor = False
        Me.btnSaveMDL.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(165, 46)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(590, 102)
        Me.Label2.TabIndex = 751
        Me.Label2.Text = "Mission Items"
        '
        'formModSilkscreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1893, 969)
        Me.Controls.Add(Me.txtData1)
        Me.Controls.Add(Me.txtData12)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label44)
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
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnLoadMDL)
        Me.Controls.Add(Me.btnSaveMDL)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "formModSilkscreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        CType(Me.txtLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents txtData1 As TextBox
    Friend WithEvents txtData12 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label44 As Label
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
    Friend WithEvents Label7 As Label
    Friend WithEvents btnLoadMDL As Button
    Friend WithEvents btnSaveMDL As Button
    Friend WithEvents Label2 As Label
End Class
