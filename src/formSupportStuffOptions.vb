''' <summary>
''' Form that declares the Windows kernel32 Sleep call, which pauses the calling thread for a given
''' number of milliseconds.
''' </summary>
Public Class formSupportStuffOptions
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    Private Sub formSupportStuffOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
