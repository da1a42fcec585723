''' <summary>
''' Declares the servermessage class with an empty body, holding no fields or methods.
''' </summary>
Public Class servermessage

End Class
