''' <summary>
''' Declares a class with an empty body, so it holds no state or behavior.
''' </summary>
Public Class CheckUpdate

End Class
