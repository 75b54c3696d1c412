''' <summary>
''' Windows Forms class backing the credits page, with a click handler wired to Label3.
''' </summary>
Public Class formCreditsPage

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub
End Class
