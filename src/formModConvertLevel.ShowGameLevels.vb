' Clicking Button1 opens formModConvertLevelShowLevels modelessly, so this form stays usable
' meanwhile.
Partial Public Class formModConvertLevel
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        formModConvertLevelShowLevels.Show()
    End Sub
End Class
