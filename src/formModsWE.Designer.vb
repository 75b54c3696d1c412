<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModsWE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModsWE))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnOptionsGeneral = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCellPhone = New System.Windows.Forms.Button()
        Me.btnITracks = New System.Windows.Forms.Button()
        Me.btnComputerCase = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button15)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnOptionsGeneral)
        Me.Panel1.Location = New System.Drawing.Point(14, 155)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(283, 501)
        Me.Panel1.TabIndex = 31
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Yellow
        Me.Button4.Location = New System.Drawing.Point(14, 159)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(254, 46)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Convert Level"
        Me.Button4.UseVisualStyleBackColor = False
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
        Me.Button14.ForeColor = System.Drawing.Color.DeepSkyBlue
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
        Me.btnOptionsGeneral.ForeColor = System.Drawing.Color.Yellow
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
        Me.pnlOptionsGeneral.Controls.Add(Me.Button6)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button5)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button2)
        Me.pnlOptionsGeneral.Controls.Add(Me.Button1)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label4)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label3)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label2)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnCellPhone)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnITracks)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnComputerCase)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(356, 155)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(960, 501)
        Me.pnlOptionsGeneral.TabIndex = 32
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Yellow
        Me.Button6.Location = New System.Drawing.Point(53, 235)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(214, 32)
        Me.Button6.TabIndex = 102
        Me.Button6.Text = "Add Outlets"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Yellow
        Me.Button5.Location = New System.Drawing.Point(53, 202)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(214, 32)
        Me.Button5.TabIndex = 101
        Me.Button5.Text = "Add Doors"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Yellow
        Me.Button3.Location = New System.Drawing.Point(53, 171)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(214, 32)
        Me.Button3.TabIndex = 100
        Me.Button3.Text = "Add Buildings"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Yellow
        Me.Button2.Location = New System.Drawing.Point(53, 140)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(214, 32)
        Me.Button2.TabIndex = 99
        Me.Button2.Text = "Add Trees/Plants"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Yellow
        Me.Button1.Location = New System.Drawing.Point(53, 109)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(214, 32)
        Me.Button1.TabIndex = 98
        Me.Button1.Text = "Add General"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Aquamarine
        Me.Label4.Location = New System.Drawing.Point(758, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 25)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Music"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Ivory
        Me.Label3.Location = New System.Drawing.Point(415, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 25)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "SoundFX"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(111, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 25)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Models"
        '
        'btnCellPhone
        '
        Me.btnCellPhone.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnCellPhone.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCellPhone.ForeColor = System.Drawing.Color.Aquamarine
        Me.btnCellPhone.Location = New System.Drawing.Point(695, 81)
        Me.btnCellPhone.Name = "btnCellPhone"
        Me.btnCellPhone.Size = New System.Drawing.Size(214, 32)
        Me.btnCellPhone.TabIndex = 85
        Me.btnCellPhone.Text = "Add Music"
        Me.btnCellPhone.UseVisualStyleBackColor = False
        '
        'btnITracks
        '
        Me.btnITracks.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnITracks.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITracks.ForeColor = System.Drawing.Color.Ivory
        Me.btnITracks.Location = New System.Drawing.Point(370, 81)
        Me.btnITracks.Name = "btnITracks"
        Me.btnITracks.Size = New System.Drawing.Size(214, 32)
        Me.btnITracks.TabIndex = 66
        Me.btnITracks.Text = "Add SoundFX"
        Me.btnITracks.UseVisualStyleBackColor = False
        '
        'btnComputerCase
        '
        Me.btnComputerCase.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnComputerCase.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComputerCase.ForeColor = System.Drawing.Color.Yellow
        Me.btnComputerCase.Location = New System.Drawing.Point(53, 79)
        Me.btnComputerCase.Name = "btnComputerCase"
        Me.btnComputerCase.Size = New System.Drawing.Size(214, 32)
        Me.btnComputerCase.TabIndex = 7
        Me.btnComputerCase.Text = "Add Plane"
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
        Me.Label1.Size = New System.Drawing.Size(657, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "You may import new models, soundfx, and music to be used within the world / scena" &
    "rios."
        '
        'formModsWE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = My.Resources.Resources.VB_Login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1374, 774)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlOptionsGeneral)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModsWE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnOptionsGeneral As Button
    Friend WithEvents pnlOptionsGeneral As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnITracks As Button
    Friend WithEvents btnComputerCase As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnCellPhone As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
End Class
