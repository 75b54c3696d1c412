' Windows Forms class that binds its load event and two button clicks to handlers whose bodies are
' all empty, so none of these events changes any state.
Imports System.IO.Compression
Imports Start_Computer_Repair_Simulator.formSupportPassword
Public Class formLauncherVersionEditor
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnReloadLauncherVersion.Click
        
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this handler to btnEditLauncherVersion; the
    ''' suffix only keeps it distinct from Button1_Click.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles btnEditLauncherVersion.Click
        
    End Sub

    Private Sub formLauncherVersionEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
