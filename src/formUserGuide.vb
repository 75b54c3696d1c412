''' <summary>
''' Loading the form starts a timer whose first tick refreshes the manual view once.
''' </summary>
Public Class formUserGuide
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        webManual.Refresh()
        ' Stopping the timer here keeps it to a single refresh.
        Timer1.Enabled = False
    End Sub
    Private Sub formUserGuide_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
End Class
