<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formAgreement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formAgreement))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.chkIagree = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkIP = New System.Windows.Forms.CheckBox()
        Me.chkEmail = New System.Windows.Forms.CheckBox()
        Me.chkCDKEY = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnEnglish = New System.Windows.Forms.Button()
        Me.btnGerman = New System.Windows.Forms.Button()
        Me.btnJapanese = New System.Windows.Forms.Button()
        Me.btnFrench = New System.Windows.Forms.Button()
        Me.btnSpanish = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 47)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(360, 517)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'chkIagree
        '
        Me.chkIagree.AutoSize = True
        Me.chkIagree.Location = New System.Drawing.Point(12, 586)
        Me.chkIagree.Name = "chkIagree"
        Me.chkIagree.Size = New System.Drawing.Size(281, 17)
        Me.chkIagree.TabIndex = 2
        Me.chkIagree.Text = "I acknowledge, understand, and agree to these terms."
        Me.chkIagree.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 568)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "By checking this box, you agree and understand these terms"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(84, 722)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(192, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "I Disagree, Get Me Out!"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(8, 616)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "May we also process / store the following?"
        '
        'chkIP
        '
        Me.chkIP.AutoSize = True
        Me.chkIP.Location = New System.Drawing.Point(12, 639)
        Me.chkIP.Name = "chkIP"
        Me.chkIP.Size = New System.Drawing.Size(221, 17)
        Me.chkIP.TabIndex = 6
        Me.chkIP.Text = "I am allowing you to record my IP address"
        Me.chkIP.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(12, 662)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(236, 17)
        Me.chkEmail.TabIndex = 7
        Me.chkEmail.Text = "I am allowing you to record my Email address"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'chkCDKEY
        '
        Me.chkCDKEY.AutoSize = True
        Me.chkCDKEY.Location = New System.Drawing.Point(12, 685)
        Me.chkCDKEY.Name = "chkCDKEY"
        Me.chkCDKEY.Size = New System.Drawing.Size(207, 17)
        Me.chkCDKEY.TabIndex = 8
        Me.chkCDKEY.Text = "I am allowing you to record my CDKEY"
        Me.chkCDKEY.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Select Langauge"
        '
        'btnEnglish
        '
        Me.btnEnglish.BackgroundImage = My.Resources.Resources.US
        Me.btnEnglish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEnglish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnglish.Location = New System.Drawing.Point(158, 14)
        Me.btnEnglish.Name = "btnEnglish"
        Me.btnEnglish.Size = New System.Drawing.Size(34, 20)
        Me.btnEnglish.TabIndex = 15
        Me.btnEnglish.UseVisualStyleBackColor = True
        '
        'btnGerman
        '
        Me.btnGerman.BackgroundImage = My.Resources.Resources.DE
        Me.btnGerman.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGerman.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGerman.Location = New System.Drawing.Point(198, 14)
        Me.btnGerman.Name = "btnGerman"
        Me.btnGerman.Size = New System.Drawing.Size(34, 20)
        Me.btnGerman.TabIndex = 16
        Me.btnGerman.UseVisualStyleBackColor = True
        '
        'btnJapanese
        '
        Me.btnJapanese.BackgroundImage = My.Resources.Resources.JP
        Me.btnJapanese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnJapanese.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJapanese.Location = New System.Drawing.Point(238, 14)
        Me.btnJapanese.Name = "btnJapanese"
        Me.btnJapanese.Size = New System.Drawing.Size(34, 20)
        Me.btnJapanese.TabIndex = 17
        Me.btnJapanese.UseVisualStyleBackColor = True
        '
        'btnFrench
        '
        Me.btnFrench.BackgroundImage = My.Resources.Resources.FR
        Me.btnFrench.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFrench.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFrench.Location = New System.Drawing.Point(278, 14)
        Me.btnFrench.Name = "btnFrench"
        Me.btnFrench.Size = New System.Drawing.Size(34, 20)
        Me.btnFrench.TabIndex = 18
        Me.btnFrench.UseVisualStyleBackColor = True
        '
        'btnSpanish
        '
        Me.btnSpanish.BackgroundImage = My.Resources.Resources.SP
        Me.btnSpanish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpanish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpanish.Location = New System.Drawing.Point(318, 14)
        Me.btnSpanish.Name = "btnSpanish"
        Me.btnSpanish.Size = New System.Drawing.Size(34, 20)
        Me.btnSpanish.TabIndex = 19
        Me.btnSpanish.UseVisualStyleBackColor = True
        '
        'formAgreement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 751)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSpanish)
        Me.Controls.Add(Me.btnFrench)
        Me.Controls.Add(Me.btnJapanese)
        Me.Controls.Add(Me.btnGerman)
        Me.Controls.Add(Me.btnEnglish)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkCDKEY)
        Me.Controls.Add(Me.chkEmail)
        Me.Controls.Add(Me.chkIP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkIagree)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formAgreement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - End User License Agreement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents chkIagree As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label2 As Label
    Friend WithEvents chkIP As CheckBox
    Friend WithEvents chkEmail As CheckBox
    Friend WithEvents chkCDKEY As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnEnglish As Button
    Friend WithEvents btnGerman As Button
    Friend WithEvents btnJapanese As Button
    Friend WithEvents btnFrench As Button
    Friend WithEvents btnSpanish As Button
End Class
