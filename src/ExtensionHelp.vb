''' <summary>
''' Declares a class that defines no fields, methods or events of its own.
''' </summary>
Public Class ExtensionHelp

End Class
