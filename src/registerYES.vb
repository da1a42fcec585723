''' <summary>
''' Declares the registerYES class with an empty body: no members or handlers.
''' </summary>
Public Class registerYES

End Class
