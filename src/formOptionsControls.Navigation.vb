' Switches from the controls options screen to the login screen or another options screen. Each
' button handler shows its target form first and then disposes this form, so this screen is
' released rather than hidden and must be created again to come back.
Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()

        Dispose()
    End Sub

    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click
        formOptions.Show()

        Dispose()
    End Sub

    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnOptionsVideo.Click
        formOptionsVideo.Show()

        Dispose()
    End Sub

    Private Sub btnOptionsAudio_Click(sender As Object, e As EventArgs) Handles btnOptionsAudio.Click
        formOptionsAudio.Show()

        Dispose()
    End Sub

    Private Sub btnOptionsMovementStyle_Click(sender As Object, e As EventArgs) Handles btnOptionsMovementStyle.Click
        formOptionsMovement.Show()

        Dispose()
    End Sub

End Class
