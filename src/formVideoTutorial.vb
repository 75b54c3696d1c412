''' <summary>
''' Form that handles webLog's DocumentCompleted event, which is raised once a page finishes
''' loading.
''' </summary>
Public Class formVideoTutorial
    Private Sub webLog_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles webLog.DocumentCompleted

    End Sub
End Class
