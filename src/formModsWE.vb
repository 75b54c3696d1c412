''' <summary>
''' Menu form for the world editor mod tools, where each button handler opens another form through
''' its default instance. Most handlers leave this menu open, so several tool windows can sit beside
''' it. The general-options and back handlers show their target and then dispose this form so it
''' leaves the screen. Several paint, load and click handlers have empty bodies.
''' </summary>
Public Class formModsWE


    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click
        formModsAHW.Show()
        ' Dispose after Show releases this menu once the replacement is visible; if it was reached
        ' through its default instance, naming formModsWE again later yields a new instance.
        Me.Dispose()
    End Sub

    Private Sub btnComputerCase_Click(sender As Object, e As EventArgs) Handles btnComputerCase.Click
        ' Show without Dispose keeps this menu open, as in the handlers below.
        formModsWorldEditorAHPlane.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        formModsWE_AHWgeneral.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        formModsWE_AHWplants.Show()  'AHW means Add Hardware
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        formModsWE_AHWbuilding.Show()
    End Sub

    Private Sub btnITracks_Click(sender As Object, e As EventArgs) Handles btnITracks.Click
        formModsWE_AHWsound.Show()
    End Sub

    Private Sub btnCellPhone_Click(sender As Object, e As EventArgs) Handles btnCellPhone.Click
        formModsWE_AHWmusic.Show()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Back goes to the login form and, as with general options, disposes this menu.
        formLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        formModConvertLevel.Show()
    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        formModsWE_AHWdoors.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        formModsWE_AHWoutlets.Show()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        formModUpdateLoadingGraphics.Show()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

    End Sub

    Private Sub butSync_Click(sender As Object, e As EventArgs)

    End Sub

    '---------------[Form load]-------------------------------------------------
    Private Sub formModsWE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
