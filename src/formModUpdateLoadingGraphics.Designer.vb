<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModUpdateLoadingGraphics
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModUpdateLoadingGraphics))
        Me.picBoxViewer = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnNextImageView = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblImageNumber = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.btnSaveProfile = New System.Windows.Forms.Button()
        Me.btnOpenProfile = New System.Windows.Forms.Button()
        Me.picNewGraphic = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.picBoxViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNewGraphic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBoxViewer
        '
        Me.picBoxViewer.Location = New System.Drawing.Point(259, 124)
        Me.picBoxViewer.Name = "picBoxViewer"
        Me.picBoxViewer.Size = New System.Drawing.Size(500, 350)
        Me.picBoxViewer.TabIndex = 0
        Me.picBoxViewer.TabStop = False
        '
        'Timer1
        '
        '
        'btnNextImageView
        '
        Me.btnNextImageView.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnNextImageView.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextImageView.ForeColor = System.Drawing.Color.Yellow
        Me.btnNextImageView.Location = New System.Drawing.Point(76, 192)
        Me.btnNextImageView.Name = "btnNextImageView"
        Me.btnNextImageView.Size = New System.Drawing.Size(177, 46)
        Me.btnNextImageView.TabIndex = 540
        Me.btnNextImageView.Text = "Next"
        Me.btnNextImageView.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Yellow
        Me.Button1.Location = New System.Drawing.Point(76, 124)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 46)
        Me.Button1.TabIndex = 541
        Me.Button1.Text = "Previous"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lblImageNumber
        '
        Me.lblImageNumber.AutoSize = True
        Me.lblImageNumber.BackColor = System.Drawing.Color.Black
        Me.lblImageNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblImageNumber.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageNumber.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblImageNumber.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblImageNumber.Location = New System.Drawing.Point(371, 477)
        Me.lblImageNumber.Name = "lblImageNumber"
        Me.lblImageNumber.Size = New System.Drawing.Size(270, 29)
        Me.lblImageNumber.TabIndex = 542
        Me.lblImageNumber.Text = "Showing Image #1"
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblSize.Location = New System.Drawing.Point(583, 455)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(176, 16)
        Me.lblSize.TabIndex = 545
        Me.lblSize.Text = "Resolution 500x350 pixels"
        '
        'btnSaveProfile
        '
        Me.btnSaveProfile.Location = New System.Drawing.Point(1015, 393)
        Me.btnSaveProfile.Name = "btnSaveProfile"
        Me.btnSaveProfile.Size = New System.Drawing.Size(49, 23)
        Me.btnSaveProfile.TabIndex = 548
        Me.btnSaveProfile.Text = "Save"
        Me.btnSaveProfile.UseVisualStyleBackColor = True
        '
        'btnOpenProfile
        '
        Me.btnOpenProfile.Location = New System.Drawing.Point(943, 393)
        Me.btnOpenProfile.Name = "btnOpenProfile"
        Me.btnOpenProfile.Size = New System.Drawing.Size(47, 23)
        Me.btnOpenProfile.TabIndex = 547
        Me.btnOpenProfile.Text = "Open"
        Me.btnOpenProfile.UseVisualStyleBackColor = True
        '
        'picNewGraphic
        '
        Me.picNewGraphic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picNewGraphic.InitialImage = My.Resources.Resources.default_profile
        Me.picNewGraphic.Location = New System.Drawing.Point(852, 192)
        Me.picNewGraphic.Name = "picNewGraphic"
        Me.picNewGraphic.Size = New System.Drawing.Size(303, 195)
        Me.picNewGraphic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNewGraphic.TabIndex = 546
        Me.picNewGraphic.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.Location = New System.Drawing.Point(368, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 45)
        Me.Label2.TabIndex = 549
        Me.Label2.Text = "Current Graphic"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(821, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 45)
        Me.Label1.TabIndex = 550
        Me.Label1.Text = "New Graphic Import"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label3.Location = New System.Drawing.Point(317, 575)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(566, 16)
        Me.Label3.TabIndex = 551
        Me.Label3.Text = "When you Open a new file, then save it, it will write over what is currently show" &
    "ing"
        '
        'formModUpdateLoadingGraphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1266, 634)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSaveProfile)
        Me.Controls.Add(Me.btnOpenProfile)
        Me.Controls.Add(Me.picNewGraphic)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblImageNumber)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnNextImageView)
        Me.Controls.Add(Me.picBoxViewer)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModUpdateLoadingGraphics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        CType(Me.picBoxViewer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNewGraphic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picBoxViewer As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnNextImageView As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents lblImageNumber As Label
    Friend WithEvents lblSize As Label
    Friend WithEvents btnSaveProfile As Button
    Friend WithEvents btnOpenProfile As Button
    Friend WithEvents picNewGraphic As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label3 As Label
End Class
