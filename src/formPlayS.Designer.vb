<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formPlayS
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.pnlOptionsGeneral = New System.Windows.Forms.Panel()
        Me.btnSlot3 = New System.Windows.Forms.Button()
        Me.btnSlot2 = New System.Windows.Forms.Button()
        Me.btnSlot1 = New System.Windows.Forms.Button()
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
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Location = New System.Drawing.Point(14, 155)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(283, 501)
        Me.Panel1.TabIndex = 31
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
        'pnlOptionsGeneral
        '
        Me.pnlOptionsGeneral.BackColor = System.Drawing.SystemColors.InfoText
        Me.pnlOptionsGeneral.BackgroundImage = My.Resources.Resources.Panel11
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSlot3)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSlot2)
        Me.pnlOptionsGeneral.Controls.Add(Me.btnSlot1)
        Me.pnlOptionsGeneral.Controls.Add(Me.Label1)
        Me.pnlOptionsGeneral.Location = New System.Drawing.Point(356, 155)
        Me.pnlOptionsGeneral.Name = "pnlOptionsGeneral"
        Me.pnlOptionsGeneral.Size = New System.Drawing.Size(960, 501)
        Me.pnlOptionsGeneral.TabIndex = 32
        '
        'btnSlot3
        '
        Me.btnSlot3.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSlot3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSlot3.ForeColor = System.Drawing.Color.Yellow
        Me.btnSlot3.Location = New System.Drawing.Point(53, 171)
        Me.btnSlot3.Name = "btnSlot3"
        Me.btnSlot3.Size = New System.Drawing.Size(400, 46)
        Me.btnSlot3.TabIndex = 3
        Me.btnSlot3.Text = "Slot 3"
        Me.btnSlot3.UseVisualStyleBackColor = False
        '
        'btnSlot2
        '
        Me.btnSlot2.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSlot2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSlot2.ForeColor = System.Drawing.Color.Yellow
        Me.btnSlot2.Location = New System.Drawing.Point(53, 109)
        Me.btnSlot2.Name = "btnSlot2"
        Me.btnSlot2.Size = New System.Drawing.Size(400, 46)
        Me.btnSlot2.TabIndex = 2
        Me.btnSlot2.Text = "Slot 2"
        Me.btnSlot2.UseVisualStyleBackColor = False
        '
        'btnSlot1
        '
        Me.btnSlot1.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSlot1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSlot1.ForeColor = System.Drawing.Color.Yellow
        Me.btnSlot1.Location = New System.Drawing.Point(53, 47)
        Me.btnSlot1.Name = "btnSlot1"
        Me.btnSlot1.Size = New System.Drawing.Size(400, 46)
        Me.btnSlot1.TabIndex = 1
        Me.btnSlot1.Text = "Slot 1"
        Me.btnSlot1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.Location = New System.Drawing.Point(47, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Choose a save slot to continue or start a new profile."
        '
        'formPlayS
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
        Me.Name = "formPlayS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Play"
        Me.Panel1.ResumeLayout(False)
        Me.pnlOptionsGeneral.ResumeLayout(False)
        Me.pnlOptionsGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnBack As Button
    Friend WithEvents pnlOptionsGeneral As Panel
    Friend WithEvents btnSlot1 As Button
    Friend WithEvents btnSlot2 As Button
    Friend WithEvents btnSlot3 As Button
    Friend WithEvents Label1 As Label
End Class
