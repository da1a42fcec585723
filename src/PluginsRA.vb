''' <summary>
''' Declares the PluginsRA class with an empty body, holding no members or event handlers.
''' </summary>
Public Class PluginsRA

End Class
