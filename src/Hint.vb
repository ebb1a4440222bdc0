''' <summary>
''' Declares the Hint class with an empty body, adding no members or logic.
''' </summary>
Public Class Hint

End Class
