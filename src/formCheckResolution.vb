''' <summary>
''' Declares a form class with no members, events or logic of its own.
''' </summary>
Public Class formCheckResolution

End Class
