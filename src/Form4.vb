''' <summary>
''' Declares no members; the How To Play menu item shows its default instance.
''' </summary>
Public Class Form4

End Class
