''' <summary>
''' Starts Timer1 on load so webLog refreshes once after the form appears; quitting reshows
''' formLogin and disposes this form.
''' </summary>
Public Class formSignup

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click

        formLogin.Show()
        Me.Dispose()

    End Sub

    Private Sub formSignup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        webLog.Refresh()
        ' Disabling here stops the timer after its first tick.
        Timer1.Enabled = False
    End Sub
End Class
