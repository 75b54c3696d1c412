Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formSupportPassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formSupportPassword))
        Me.lblPasswordAlert = New System.Windows.Forms.Label()
        Me.Password = New System.Windows.Forms.TextBox()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPasswordAlert
        '
        Me.lblPasswordAlert.AutoSize = True
        Me.lblPasswordAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordAlert.ForeColor = System.Drawing.Color.Red
        Me.lblPasswordAlert.Location = New System.Drawing.Point(32, 20)
        Me.lblPasswordAlert.Name = "lblPasswordAlert"
        Me.lblPasswordAlert.Size = New System.Drawing.Size(282, 20)
        Me.lblPasswordAlert.TabIndex = 0
        Me.lblPasswordAlert.Text = "Please enter the password bellow!"
        Me.lblPasswordAlert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Password
        '
        Me.Password.Location = New System.Drawing.Point(57, 64)
        Me.Password.Name = "Password"
        Me.Password.Size = New System.Drawing.Size(233, 20)
        Me.Password.TabIndex = 1
        Me.Password.UseSystemPasswordChar = True
        '
        'btnSubmit
        '
        Me.btnSubmit.Location = New System.Drawing.Point(136, 102)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btnSubmit.TabIndex = 2
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'formSupportPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(353, 158)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.Password)
        Me.Controls.Add(Me.lblPasswordAlert)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formSupportPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acessing Support Files"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPasswordAlert As Label
    Friend WithEvents Password As TextBox
    Friend WithEvents btnSubmit As Button
End Class
