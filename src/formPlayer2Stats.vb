''' <summary>
''' "More Stats" window of save slot 2 (formSProfile2's butStats shows the default instance).
''' </summary>
Public Class formPlayer2Stats
    Inherits formPlayerStats

    Public Sub New()
        MyBase.New(2)
    End Sub
End Class
