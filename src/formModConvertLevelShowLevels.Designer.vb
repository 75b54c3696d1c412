<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModConvertLevelShowLevels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formModConvertLevelShowLevels))
        Me.btnSaveMDL = New System.Windows.Forms.Button()
        Me.lblLevelNames = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblLevelNames1 = New System.Windows.Forms.Label()
        Me.lblLevelNames2 = New System.Windows.Forms.Label()
        Me.lblLevelNames3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSaveMDL
        '
        Me.btnSaveMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnSaveMDL.Location = New System.Drawing.Point(1072, 585)
        Me.btnSaveMDL.Name = "btnSaveMDL"
        Me.btnSaveMDL.Size = New System.Drawing.Size(178, 33)
        Me.btnSaveMDL.TabIndex = 524
        Me.btnSaveMDL.Text = "Close"
        Me.btnSaveMDL.UseVisualStyleBackColor = False
        '
        'lblLevelNames
        '
        Me.lblLevelNames.AutoSize = True
        Me.lblLevelNames.BackColor = System.Drawing.Color.Coral
        Me.lblLevelNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelNames.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblLevelNames.Location = New System.Drawing.Point(64, 48)
        Me.lblLevelNames.Name = "lblLevelNames"
        Me.lblLevelNames.Size = New System.Drawing.Size(185, 20)
        Me.lblLevelNames.TabIndex = 541
        Me.lblLevelNames.Text = "No Profile Loaded Yet"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'lblLevelNames1
        '
        Me.lblLevelNames1.AutoSize = True
        Me.lblLevelNames1.BackColor = System.Drawing.Color.Coral
        Me.lblLevelNames1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelNames1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblLevelNames1.Location = New System.Drawing.Point(332, 48)
        Me.lblLevelNames1.Name = "lblLevelNames1"
        Me.lblLevelNames1.Size = New System.Drawing.Size(185, 20)
        Me.lblLevelNames1.TabIndex = 542
        Me.lblLevelNames1.Text = "No Profile Loaded Yet"
        '
        'lblLevelNames2
        '
        Me.lblLevelNames2.AutoSize = True
        Me.lblLevelNames2.BackColor = System.Drawing.Color.Coral
        Me.lblLevelNames2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelNames2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblLevelNames2.Location = New System.Drawing.Point(611, 48)
        Me.lblLevelNames2.Name = "lblLevelNames2"
        Me.lblLevelNames2.Size = New System.Drawing.Size(185, 20)
        Me.lblLevelNames2.TabIndex = 543
        Me.lblLevelNames2.Text = "No Profile Loaded Yet"
        '
        'lblLevelNames3
        '
        Me.lblLevelNames3.AutoSize = True
        Me.lblLevelNames3.BackColor = System.Drawing.Color.Coral
        Me.lblLevelNames3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelNames3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblLevelNames3.Location = New System.Drawing.Point(893, 48)
        Me.lblLevelNames3.Name = "lblLevelNames3"
        Me.lblLevelNames3.Size = New System.Drawing.Size(185, 20)
        Me.lblLevelNames3.TabIndex = 544
        Me.lblLevelNames3.Text = "No Profile Loaded Yet"
        '
        'formModConvertLevelShowLevels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1262, 630)
        Me.Controls.Add(Me.lblLevelNames3)
        Me.Controls.Add(Me.lblLevelNames2)
        Me.Controls.Add(Me.lblLevelNames1)
        Me.Controls.Add(Me.lblLevelNames)
        Me.Controls.Add(Me.btnSaveMDL)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formModConvertLevelShowLevels"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSaveMDL As Button
    Friend WithEvents lblLevelNames As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblLevelNames1 As Label
    Friend WithEvents lblLevelNames2 As Label
    Friend WithEvents lblLevelNames3 As Label
End Class
