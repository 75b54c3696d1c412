''' <summary>
''' "More Stats" window of save slot 3 (formSProfile3's butStats shows the default instance).
''' </summary>
Public Class formPlayer3Stats
    Inherits formPlayerStats

    Public Sub New()
        MyBase.New(3)
    End Sub
End Class
