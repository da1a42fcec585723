''' <summary>
''' Declares the booksetform class with an empty body: no members and no event handlers.
''' </summary>
Public Class booksetform

End Class
