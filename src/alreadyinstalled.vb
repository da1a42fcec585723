''' <summary>
''' Declares the alreadyinstalled class with an empty body, holding no fields or methods.
''' </summary>
Public Class alreadyinstalled

End Class
