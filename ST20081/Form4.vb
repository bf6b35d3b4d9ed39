''' <summary>
''' Form4 declares no members, fields or event handlers in this class body.
''' </summary>
Public Class Form4

End Class
