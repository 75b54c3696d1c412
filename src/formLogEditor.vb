''' <summary>
''' A Windows Forms form binds handlers to its get-log, reload and upload buttons, and each Handles
''' clause, not the method name, picks the event.
''' </summary>
Public Class formLogEditor
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnGetLog.Click

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnReload.Click

    End Sub

    Private Sub btnLogUpload_Click(sender As Object, e As EventArgs) Handles btnLogUpload.Click

    End Sub
End Class
