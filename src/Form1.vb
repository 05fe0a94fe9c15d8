''' <summary>
''' Declares a class with an empty body, so it has no members here.
''' </summary>
Public Class Form1

End Class
