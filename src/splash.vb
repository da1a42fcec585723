''' <summary>
''' Declares the splash class with an empty body: no fields, methods or handlers.
''' </summary>
Public Class splash

End Class
