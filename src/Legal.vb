''' <summary>
''' Declares the Legal class with an empty body: no fields, methods or handlers.
''' </summary>
Public Class Legal

End Class
