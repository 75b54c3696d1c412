<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formPlayerStats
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formPlayerStats))
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTimePlayed = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblXP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblLevelPoints = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblRobotCoins = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblMoney = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblMoneyBonus = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblXPBonus = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lstSkills = New System.Windows.Forms.ListBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileName.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblProfileName.Location = New System.Drawing.Point(12, 12)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(80, 27)
        Me.lblProfileName.TabIndex = 0
        Me.lblProfileName.Text = "Profile"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Time Played:"
        '
        'lblTimePlayed
        '
        Me.lblTimePlayed.AutoSize = True
        Me.lblTimePlayed.Location = New System.Drawing.Point(130, 60)
        Me.lblTimePlayed.Name = "lblTimePlayed"
        Me.lblTimePlayed.Size = New System.Drawing.Size(50, 13)
        Me.lblTimePlayed.TabIndex = 2
        Me.lblTimePlayed.Text = "0 minutes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Level:"
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Location = New System.Drawing.Point(130, 85)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(13, 13)
        Me.lblLevel.TabIndex = 4
        Me.lblLevel.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "XP:"
        '
        'lblXP
        '
        Me.lblXP.AutoSize = True
        Me.lblXP.Location = New System.Drawing.Point(130, 110)
        Me.lblXP.Name = "lblXP"
        Me.lblXP.Size = New System.Drawing.Size(13, 13)
        Me.lblXP.TabIndex = 6
        Me.lblXP.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Level Points:"
        '
        'lblLevelPoints
        '
        Me.lblLevelPoints.AutoSize = True
        Me.lblLevelPoints.Location = New System.Drawing.Point(130, 135)
        Me.lblLevelPoints.Name = "lblLevelPoints"
        Me.lblLevelPoints.Size = New System.Drawing.Size(13, 13)
        Me.lblLevelPoints.TabIndex = 8
        Me.lblLevelPoints.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Robot Coins:"
        '
        'lblRobotCoins
        '
        Me.lblRobotCoins.AutoSize = True
        Me.lblRobotCoins.Location = New System.Drawing.Point(130, 160)
        Me.lblRobotCoins.Name = "lblRobotCoins"
        Me.lblRobotCoins.Size = New System.Drawing.Size(13, 13)
        Me.lblRobotCoins.TabIndex = 10
        Me.lblRobotCoins.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Money:"
        '
        'lblMoney
        '
        Me.lblMoney.AutoSize = True
        Me.lblMoney.Location = New System.Drawing.Point(130, 185)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.Size = New System.Drawing.Size(40, 13)
        Me.lblMoney.TabIndex = 12
        Me.lblMoney.Text = "$1,500"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Money Bonus:"
        '
        'lblMoneyBonus
        '
        Me.lblMoneyBonus.AutoSize = True
        Me.lblMoneyBonus.Location = New System.Drawing.Point(130, 210)
        Me.lblMoneyBonus.Name = "lblMoneyBonus"
        Me.lblMoneyBonus.Size = New System.Drawing.Size(19, 13)
        Me.lblMoneyBonus.TabIndex = 14
        Me.lblMoneyBonus.Text = "+0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "XP Bonus:"
        '
        'lblXPBonus
        '
        Me.lblXPBonus.AutoSize = True
        Me.lblXPBonus.Location = New System.Drawing.Point(130, 235)
        Me.lblXPBonus.Name = "lblXPBonus"
        Me.lblXPBonus.Size = New System.Drawing.Size(19, 13)
        Me.lblXPBonus.TabIndex = 16
        Me.lblXPBonus.Text = "+0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(290, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Skills:"
        '
        'lstSkills
        '
        Me.lstSkills.FormattingEnabled = True
        Me.lstSkills.Location = New System.Drawing.Point(290, 80)
        Me.lstSkills.Name = "lstSkills"
        Me.lstSkills.Size = New System.Drawing.Size(200, 264)
        Me.lstSkills.TabIndex = 18
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(214, 365)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'formPlayerStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(503, 403)
        Me.Controls.Add(Me.lblProfileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTimePlayed)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblXP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblLevelPoints)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblRobotCoins)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblMoney)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblMoneyBonus)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblXPBonus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lstSkills)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formPlayerStats"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Player Stats"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProfileName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblTimePlayed As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblLevel As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblXP As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblLevelPoints As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblRobotCoins As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lblMoney As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblMoneyBonus As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblXPBonus As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lstSkills As ListBox
    Friend WithEvents btnClose As Button
End Class
