''' <summary>
''' A Windows Forms form binds handlers to its reload and edit buttons and its Load event through
''' Handles clauses, not through the method names.
''' </summary>
Public Class formGameVersionEditor
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnReloadGameVersion.Click

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles btnEditGameVersion.Click

    End Sub

    Private Sub formGameVersionEditor_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
