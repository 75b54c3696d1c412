<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formLogEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formLogEditor))
        Me.Preview = New System.Windows.Forms.WebBrowser()
        Me.btnGetLog = New System.Windows.Forms.Button()
        Me.txtEditor = New System.Windows.Forms.RichTextBox()
        Me.btnReload = New System.Windows.Forms.Button()
        Me.btnLogUpload = New System.Windows.Forms.Button()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Preview
        '
        Me.Preview.Location = New System.Drawing.Point(624, 116)
        Me.Preview.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Preview.Name = "Preview"
        Me.Preview.Size = New System.Drawing.Size(600, 370)
        Me.Preview.TabIndex = 1
        Me.Preview.Url = New System.Uri("", System.UriKind.Relative)
        '
        'btnGetLog
        '
        Me.btnGetLog.Location = New System.Drawing.Point(318, 72)
        Me.btnGetLog.Name = "btnGetLog"
        Me.btnGetLog.Size = New System.Drawing.Size(202, 38)
        Me.btnGetLog.TabIndex = 2
        Me.btnGetLog.Text = "Get Log File"
        Me.btnGetLog.UseVisualStyleBackColor = True
        '
        'txtEditor
        '
        Me.txtEditor.Location = New System.Drawing.Point(12, 116)
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.Size = New System.Drawing.Size(600, 370)
        Me.txtEditor.TabIndex = 0
        Me.txtEditor.Text = ""
        '
        'btnReload
        '
        Me.btnReload.Location = New System.Drawing.Point(526, 72)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(202, 38)
        Me.btnReload.TabIndex = 3
        Me.btnReload.Text = "Reload Preview"
        Me.btnReload.UseVisualStyleBackColor = True
        '
        'btnLogUpload
        '
        Me.btnLogUpload.Location = New System.Drawing.Point(734, 72)
        Me.btnLogUpload.Name = "btnLogUpload"
        Me.btnLogUpload.Size = New System.Drawing.Size(202, 38)
        Me.btnLogUpload.TabIndex = 4
        Me.btnLogUpload.Text = "Submit Log File"
        Me.btnLogUpload.UseVisualStyleBackColor = True
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions.ForeColor = System.Drawing.Color.DarkGray
        Me.lblInstructions.Location = New System.Drawing.Point(511, 27)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(217, 20)
        Me.lblInstructions.TabIndex = 6
        Me.lblInstructions.Text = "Press ""Get Log File"" to begin!"
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.Location = New System.Drawing.Point(498, 9)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(244, 18)
        Me.lblWelcome.TabIndex = 5
        Me.lblWelcome.Text = "Welcome, to the Log file editor!"
        '
        'formLogEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1237, 498)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.lblWelcome)
        Me.Controls.Add(Me.btnLogUpload)
        Me.Controls.Add(Me.btnReload)
        Me.Controls.Add(Me.btnGetLog)
        Me.Controls.Add(Me.Preview)
        Me.Controls.Add(Me.txtEditor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formLogEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log File Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Preview As WebBrowser
    Friend WithEvents btnGetLog As Button
    Friend WithEvents txtEditor As RichTextBox
    Friend WithEvents btnReload As Button
    Friend WithEvents btnLogUpload As Button
    Friend WithEvents lblInstructions As Label
    Friend WithEvents lblWelcome As Label
End Class
