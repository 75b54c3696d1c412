''' <summary>
''' "More Stats" window of save slot 1 (formSProfile1's butStats shows the default instance).
''' </summary>
Public Class formPlayer1Stats
    Inherits formPlayerStats

    Public Sub New()
        MyBase.New(1)
    End Sub
End Class
