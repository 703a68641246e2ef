''' <summary>
''' Form class with no members of its own.
''' </summary>
Public Class Form2

End Class
