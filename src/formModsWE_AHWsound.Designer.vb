<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModsWE_AHWsound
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModsWE_AHWsound))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnLoadMDL = New System.Windows.Forms.Button()
        Me.btnSaveMDL = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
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
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(459, 142)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 13)
        Me.Label29.TabIndex = 533
        Me.Label29.Text = "1"
        '
        'txtItemName
        '
        Me.txtItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemName.Location = New System.Drawing.Point(207, 141)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(252, 26)
        Me.txtItemName.TabIndex = 531
        Me.txtItemName.Text = "Custom"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label26.Location = New System.Drawing.Point(84, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 18)
        Me.Label26.TabIndex = 530
        Me.Label26.Text = "Sound Name"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.White
        Me.lblID.Location = New System.Drawing.Point(115, 75)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(89, 24)
        Me.lblID.TabIndex = 529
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
        Me.lblFileName.Size = New System.Drawing.Size(128, 16)
        Me.lblFileName.TabIndex = 528
        Me.lblFileName.Text = "No Sound Loaded!"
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
        Me.Label23.TabIndex = 524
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
        Me.btnLoadMDL.TabIndex = 522
        Me.btnLoadMDL.Text = "Load Sound from File"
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
        Me.btnSaveMDL.TabIndex = 523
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
        Me.Label2.Size = New System.Drawing.Size(487, 45)
        Me.Label2.TabIndex = 521
        Me.Label2.Text = "World Editor Add Sound FX"
        '
        'formModsWE_AHWsound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1262, 630)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnLoadMDL)
        Me.Controls.Add(Me.btnSaveMDL)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModsWE_AHWsound"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtItemName As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnLoadMDL As System.Windows.Forms.Button
    Friend WithEvents btnSaveMDL As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
