<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formVideoTutorial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formVideoTutorial))
        Me.webLog = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'webLog
        '
        Me.webLog.AllowWebBrowserDrop = False
        Me.webLog.Location = New System.Drawing.Point(-1, 0)
        Me.webLog.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLog.Name = "webLog"
        Me.webLog.Size = New System.Drawing.Size(1053, 661)
        Me.webLog.TabIndex = 6
        Me.webLog.Url = New System.Uri("https://www.tutorial-host.example/video-tutorial", System.UriKind.Absolute)
        '
        'formVideoTutorial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.background2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1052, 662)
        Me.Controls.Add(Me.webLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formVideoTutorial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Online Video Tutorial"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents webLog As WebBrowser
End Class
