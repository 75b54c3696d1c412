''' <summary>
''' Form whose load event and the clicks on lblPasswordAlert and btnSubmit each reach a handler with
''' an empty body, so none of them changes any state.
''' </summary>
Public Class formSupportPassword
    Private Sub formSupportPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles lblPasswordAlert.Click

    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        
    End Sub
End Class
