<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class formModsWorldEditorAHPlane
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModsWorldEditorAHPlane))
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.txtSize = New System.Windows.Forms.TrackBar()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnLoadMDL = New System.Windows.Forms.Button()
        Me.btnSaveMDL = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPassable = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.txtSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(184, 232)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 454
        Me.Label32.Text = "3"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(459, 174)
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
        Me.Label29.Location = New System.Drawing.Point(459, 142)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 13)
        Me.Label29.TabIndex = 451
        Me.Label29.Text = "1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label27.Location = New System.Drawing.Point(117, 181)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(86, 18)
        Me.Label27.TabIndex = 449
        Me.Label27.Text = "Passable"
        '
        'txtItemName
        '
        Me.txtItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemName.Location = New System.Drawing.Point(207, 141)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(252, 26)
        Me.txtItemName.TabIndex = 448
        Me.txtItemName.Text = "Custom"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label26.Location = New System.Drawing.Point(97, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(106, 18)
        Me.Label26.TabIndex = 444
        Me.Label26.Text = "Item Name"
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
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblSize.Location = New System.Drawing.Point(459, 210)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(61, 16)
        Me.lblSize.TabIndex = 441
        Me.lblSize.Text = "Size = 1"
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.SystemColors.InfoText
        Me.txtSize.LargeChange = 25
        Me.txtSize.Location = New System.Drawing.Point(204, 204)
        Me.txtSize.Maximum = 200
        Me.txtSize.Minimum = 1
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(254, 45)
        Me.txtSize.TabIndex = 439
        Me.txtSize.TickFrequency = 5
        Me.txtSize.Value = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label24.Location = New System.Drawing.Point(106, 208)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(98, 18)
        Me.Label24.TabIndex = 440
        Me.Label24.Text = "Initial Size"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(199, 110)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(237, 29)
        Me.Label23.TabIndex = 438
        Me.Label23.Text = "Game Properties"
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
        Me.Label2.Size = New System.Drawing.Size(420, 45)
        Me.Label2.TabIndex = 401
        Me.Label2.Text = "World Editor Add Plane"
        '
        'txtPassable
        '
        Me.txtPassable.AllowDrop = True
        Me.txtPassable.AutoCompleteCustomSource.AddRange(New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.txtPassable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtPassable.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassable.FormattingEnabled = True
        Me.txtPassable.Items.AddRange(New Object() {"No", "Yes"})
        Me.txtPassable.Location = New System.Drawing.Point(207, 173)
        Me.txtPassable.MaxDropDownItems = 5
        Me.txtPassable.MaxLength = 50
        Me.txtPassable.Name = "txtPassable"
        Me.txtPassable.Size = New System.Drawing.Size(254, 26)
        Me.txtPassable.TabIndex = 469
        '
        'Timer1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer2
        '
        '
        'formModsWorldEditorAHPlane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1262, 630)
        Me.Controls.Add(Me.txtPassable)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnLoadMDL)
        Me.Controls.Add(Me.btnSaveMDL)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModsWorldEditorAHPlane"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        CType(Me.txtSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label32 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtItemName As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents lblID As Label
    Friend WithEvents lblFileName As Label
    Friend WithEvents lblSize As Label
    Friend WithEvents txtSize As TrackBar
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents btnLoadMDL As Button
    Friend WithEvents btnSaveMDL As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPassable As ComboBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Timer2 As Timer
End Class
