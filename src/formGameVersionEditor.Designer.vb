<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formGameVersionEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formGameVersionEditor))
        Me.txtLauncherVersionEdition = New System.Windows.Forms.TextBox()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.lblInstruction2 = New System.Windows.Forms.Label()
        Me.btnEditGameVersion = New System.Windows.Forms.Button()
        Me.btnReloadGameVersion = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.lblInstructions1 = New System.Windows.Forms.Label()
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtLauncherVersionEdition
        '
        Me.txtLauncherVersionEdition.Location = New System.Drawing.Point(183, 151)
        Me.txtLauncherVersionEdition.Name = "txtLauncherVersionEdition"
        Me.txtLauncherVersionEdition.Size = New System.Drawing.Size(100, 20)
        Me.txtLauncherVersionEdition.TabIndex = 18
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(12, 151)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(165, 20)
        Me.lblInfo2.TabIndex = 17
        Me.lblInfo2.Text = "Edit Game Version:"
        '
        'lblInstruction2
        '
        Me.lblInstruction2.AutoSize = True
        Me.lblInstruction2.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstruction2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction2.ForeColor = System.Drawing.Color.Red
        Me.lblInstruction2.Location = New System.Drawing.Point(40, 48)
        Me.lblInstruction2.Name = "lblInstruction2"
        Me.lblInstruction2.Size = New System.Drawing.Size(220, 15)
        Me.lblInstruction2.TabIndex = 16
        Me.lblInstruction2.Text = "Press ""Get Game Version"" FIRST!"
        '
        'btnEditGameVersion
        '
        Me.btnEditGameVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditGameVersion.Location = New System.Drawing.Point(74, 184)
        Me.btnEditGameVersion.Name = "btnEditGameVersion"
        Me.btnEditGameVersion.Size = New System.Drawing.Size(137, 37)
        Me.btnEditGameVersion.TabIndex = 15
        Me.btnEditGameVersion.Text = "Edit Game Version"
        Me.btnEditGameVersion.UseVisualStyleBackColor = True
        '
        'btnReloadGameVersion
        '
        Me.btnReloadGameVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReloadGameVersion.Location = New System.Drawing.Point(74, 98)
        Me.btnReloadGameVersion.Name = "btnReloadGameVersion"
        Me.btnReloadGameVersion.Size = New System.Drawing.Size(137, 37)
        Me.btnReloadGameVersion.TabIndex = 14
        Me.btnReloadGameVersion.Text = "Get Game Version"
        Me.btnReloadGameVersion.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(5, 75)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(193, 20)
        Me.lblInfo.TabIndex = 13
        Me.lblInfo.Text = "Current Game Version:"
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentVersion.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentVersion.Location = New System.Drawing.Point(204, 75)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(28, 18)
        Me.lblCurrentVersion.TabIndex = 12
        Me.lblCurrentVersion.Text = "n/a"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblInstructions1
        '
        Me.lblInstructions1.AutoSize = True
        Me.lblInstructions1.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstructions1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions1.ForeColor = System.Drawing.Color.DarkGray
        Me.lblInstructions1.Location = New System.Drawing.Point(61, 28)
        Me.lblInstructions1.Name = "lblInstructions1"
        Me.lblInstructions1.Size = New System.Drawing.Size(167, 20)
        Me.lblInstructions1.TabIndex = 11
        Me.lblInstructions1.Text = "Edit the version below!"
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.Location = New System.Drawing.Point(83, 10)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(128, 18)
        Me.lblWelcome.TabIndex = 10
        Me.lblWelcome.Text = "Welcome, Staff!"
        '
        'formGameVersionEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(296, 233)
        Me.Controls.Add(Me.txtLauncherVersionEdition)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.lblInstruction2)
        Me.Controls.Add(Me.btnEditGameVersion)
        Me.Controls.Add(Me.btnReloadGameVersion)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblCurrentVersion)
        Me.Controls.Add(Me.lblInstructions1)
        Me.Controls.Add(Me.lblWelcome)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formGameVersionEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game Version Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtLauncherVersionEdition As TextBox
    Friend WithEvents lblInfo2 As Label
    Friend WithEvents lblInstruction2 As Label
    Friend WithEvents btnEditGameVersion As Button
    Friend WithEvents btnReloadGameVersion As Button
    Friend WithEvents lblInfo As Label
    Friend WithEvents lblCurrentVersion As Label
    Friend WithEvents lblInstructions1 As Label
    Friend WithEvents lblWelcome As Label
End Class
