<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formModConvertLevel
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
        Me.txtPlayer = New System.Windows.Forms.ComboBox()
        Me.txtLevelEditorMap = New System.Windows.Forms.ComboBox()
        Me.txtGameLevelOutput = New System.Windows.Forms.ComboBox()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.lblLevelNames = New System.Windows.Forms.Label()
        Me.picPointer = New System.Windows.Forms.PictureBox()
        Me.btnSaveMDL = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.picPointer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPlayer
        '
        Me.txtPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtPlayer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlayer.FormattingEnabled = True
        Me.txtPlayer.Items.AddRange(New Object() {"Player 1", "Player 2", "Player 3"})
        Me.txtPlayer.Location = New System.Drawing.Point(32, 48)
        Me.txtPlayer.Name = "txtPlayer"
        Me.txtPlayer.Size = New System.Drawing.Size(254, 26)
        Me.txtPlayer.TabIndex = 0
        '
        'txtLevelEditorMap
        '
        Me.txtLevelEditorMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtLevelEditorMap.Enabled = False
        Me.txtLevelEditorMap.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLevelEditorMap.FormattingEnabled = True
        Me.txtLevelEditorMap.Items.AddRange(New Object() {"Map #1", "Map #2", "Map #3", "Map #4", "Map #5", "Map #6", "Map #7", "Map #8", "Map #9", "Map #10"})
        Me.txtLevelEditorMap.Location = New System.Drawing.Point(32, 154)
        Me.txtLevelEditorMap.Name = "txtLevelEditorMap"
        Me.txtLevelEditorMap.Size = New System.Drawing.Size(254, 26)
        Me.txtLevelEditorMap.TabIndex = 1
        '
        'txtGameLevelOutput
        '
        Me.txtGameLevelOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtGameLevelOutput.Enabled = False
        Me.txtGameLevelOutput.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameLevelOutput.FormattingEnabled = True
        Me.txtGameLevelOutput.Items.AddRange(New Object() {"Level 1", "Level 2", "Level 3", "Level 4", "Level 5", "Level 6", "Level 7", "Level 8", "Level 9", "Level 10", "Level 11", "Level 12", "Level 13", "Level 14", "Level 15", "Level 16", "Level 17", "Level 18", "Level 19", "Level 20", "Level 21", "Level 22", "Level 23", "Level 24", "Level 25"})
        Me.txtGameLevelOutput.Location = New System.Drawing.Point(32, 260)
        Me.txtGameLevelOutput.Name = "txtGameLevelOutput"
        Me.txtGameLevelOutput.Size = New System.Drawing.Size(254, 26)
        Me.txtGameLevelOutput.TabIndex = 2
        '
        'btnConvert
        '
        Me.btnConvert.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnConvert.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.ForeColor = System.Drawing.Color.Yellow
        Me.btnConvert.Location = New System.Drawing.Point(32, 335)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(254, 33)
        Me.btnConvert.TabIndex = 3
        Me.btnConvert.Text = "Convert"
        Me.btnConvert.UseVisualStyleBackColor = False
        Me.btnConvert.Visible = False
        '
        'lblLevelNames
        '
        Me.lblLevelNames.AutoSize = True
        Me.lblLevelNames.BackColor = System.Drawing.Color.Coral
        Me.lblLevelNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelNames.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblLevelNames.Location = New System.Drawing.Point(356, 154)
        Me.lblLevelNames.Name = "lblLevelNames"
        Me.lblLevelNames.Size = New System.Drawing.Size(185, 20)
        Me.lblLevelNames.TabIndex = 4
        Me.lblLevelNames.Text = "No Profile Loaded Yet"
        '
        'picPointer
        '
        Me.picPointer.BackColor = System.Drawing.Color.Transparent
        Me.picPointer.Image = My.Resources.Resources.play
        Me.picPointer.Location = New System.Drawing.Point(330, 154)
        Me.picPointer.Name = "picPointer"
        Me.picPointer.Size = New System.Drawing.Size(20, 20)
        Me.picPointer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPointer.TabIndex = 5
        Me.picPointer.TabStop = False
        '
        'btnSaveMDL
        '
        Me.btnSaveMDL.BackColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveMDL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveMDL.ForeColor = System.Drawing.Color.Yellow
        Me.btnSaveMDL.Location = New System.Drawing.Point(602, 405)
        Me.btnSaveMDL.Name = "btnSaveMDL"
        Me.btnSaveMDL.Size = New System.Drawing.Size(178, 33)
        Me.btnSaveMDL.TabIndex = 7
        Me.btnSaveMDL.Text = "Close"
        Me.btnSaveMDL.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Yellow
        Me.Button1.Location = New System.Drawing.Point(32, 405)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(254, 33)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Show Game Levels"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'formModConvertLevel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BackgroundImage = Global.Start_Computer_Repair_Simulator.My.Resources.Resources.Panel1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSaveMDL)
        Me.Controls.Add(Me.picPointer)
        Me.Controls.Add(Me.lblLevelNames)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.txtGameLevelOutput)
        Me.Controls.Add(Me.txtLevelEditorMap)
        Me.Controls.Add(Me.txtPlayer)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "formModConvertLevel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Mods"
        CType(Me.picPointer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSaveMDL As Button
    Friend WithEvents Button1 As Button
End Class
