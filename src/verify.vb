''' <summary>
''' Declares the verify class with an empty body, defining no members or event handlers.
''' </summary>
Public Class verify

End Class
