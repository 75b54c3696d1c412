<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formLauncherVersionEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formLauncherVersionEditor))
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.lblInstructions1 = New System.Windows.Forms.Label()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnReloadLauncherVersion = New System.Windows.Forms.Button()
        Me.btnEditLauncherVersion = New System.Windows.Forms.Button()
        Me.lblInstruction2 = New System.Windows.Forms.Label()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.txtLauncherVersionEdition = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.Location = New System.Drawing.Point(83, 9)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(128, 18)
        Me.lblWelcome.TabIndex = 1
        Me.lblWelcome.Text = "Welcome, Staff!"
        '
        'lblInstructions1
        '
        Me.lblInstructions1.AutoSize = True
        Me.lblInstructions1.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstructions1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions1.ForeColor = System.Drawing.Color.DarkGray
        Me.lblInstructions1.Location = New System.Drawing.Point(61, 27)
        Me.lblInstructions1.Name = "lblInstructions1"
        Me.lblInstructions1.Size = New System.Drawing.Size(167, 20)
        Me.lblInstructions1.TabIndex = 2
        Me.lblInstructions1.Text = "Edit the version below!"
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentVersion.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentVersion.Location = New System.Drawing.Point(222, 74)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(28, 18)
        Me.lblCurrentVersion.TabIndex = 3
        Me.lblCurrentVersion.Text = "n/a"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(5, 74)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(220, 20)
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "Current Launcher Version:"
        '
        'btnReloadLauncherVersion
        '
        Me.btnReloadLauncherVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReloadLauncherVersion.Location = New System.Drawing.Point(86, 97)
        Me.btnReloadLauncherVersion.Name = "btnReloadLauncherVersion"
        Me.btnReloadLauncherVersion.Size = New System.Drawing.Size(137, 37)
        Me.btnReloadLauncherVersion.TabIndex = 5
        Me.btnReloadLauncherVersion.Text = "Get Launcher Version"
        Me.btnReloadLauncherVersion.UseVisualStyleBackColor = True
        '
        'btnEditLauncherVersion
        '
        Me.btnEditLauncherVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditLauncherVersion.Location = New System.Drawing.Point(86, 184)
        Me.btnEditLauncherVersion.Name = "btnEditLauncherVersion"
        Me.btnEditLauncherVersion.Size = New System.Drawing.Size(137, 37)
        Me.btnEditLauncherVersion.TabIndex = 6
        Me.btnEditLauncherVersion.Text = "Edit Launcher Version"
        Me.btnEditLauncherVersion.UseVisualStyleBackColor = True
        '
        'lblInstruction2
        '
        Me.lblInstruction2.AutoSize = True
        Me.lblInstruction2.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstruction2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction2.ForeColor = System.Drawing.Color.Red
        Me.lblInstruction2.Location = New System.Drawing.Point(25, 47)
        Me.lblInstruction2.Name = "lblInstruction2"
        Me.lblInstruction2.Size = New System.Drawing.Size(242, 15)
        Me.lblInstruction2.TabIndex = 7
        Me.lblInstruction2.Text = "Press ""Get Launcher Version"" FIRST!"
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(12, 150)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(192, 20)
        Me.lblInfo2.TabIndex = 8
        Me.lblInfo2.Text = "Edit Launcher Version:"
        '
        'txtLauncherVersionEdition
        '
        Me.txtLauncherVersionEdition.Location = New System.Drawing.Point(204, 150)
        Me.txtLauncherVersionEdition.Name = "txtLauncherVersionEdition"
        Me.txtLauncherVersionEdition.Size = New System.Drawing.Size(100, 20)
        Me.txtLauncherVersionEdition.TabIndex = 9
        '
        'formLauncherVersionEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 233)
        Me.Controls.Add(Me.txtLauncherVersionEdition)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.lblInstruction2)
        Me.Controls.Add(Me.btnEditLauncherVersion)
        Me.Controls.Add(Me.btnReloadLauncherVersion)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblCurrentVersion)
        Me.Controls.Add(Me.lblInstructions1)
        Me.Controls.Add(Me.lblWelcome)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formLauncherVersionEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Launcher Version Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblWelcome As Label
    Friend WithEvents lblInstructions1 As Label
    Friend WithEvents lblCurrentVersion As Label
    Friend WithEvents lblInfo As Label
    Friend WithEvents btnReloadLauncherVersion As Button
    Friend WithEvents btnEditLauncherVersion As Button
    Friend WithEvents lblInstruction2 As Label
    Friend WithEvents lblInfo2 As Label
    Friend WithEvents txtLauncherVersionEdition As TextBox
End Class
