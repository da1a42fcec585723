''' <summary>
''' Declares the change class with an empty body, defining no fields, methods or handlers.
''' </summary>
Public Class change

End Class
