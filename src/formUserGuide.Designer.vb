<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formUserGuide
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formUserGuide))
        Me.webManual = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'webManual
        '
        Me.webManual.AllowWebBrowserDrop = False
        Me.webManual.Location = New System.Drawing.Point(-1, 1)
        Me.webManual.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webManual.Name = "webManual"
        Me.webManual.Size = New System.Drawing.Size(984, 964)
        Me.webManual.TabIndex = 6
        Me.webManual.Url = New System.Uri("https://www.product-help.example/log/Manual.htm", System.UriKind.Absolute)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'formUserGuide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 962)
        Me.Controls.Add(Me.webManual)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "formUserGuide"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Repair Simulator - Online User Manual"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents webManual As WebBrowser
    Friend WithEvents Timer1 As Timer
End Class
