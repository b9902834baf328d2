''' <summary>
''' Declares Form2 with no members, fields or behavior of its own.
''' </summary>
Public Class Form2

End Class
