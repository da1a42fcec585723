' Stand-in for the DotNetBar control library (DevComponents.DotNetBar), which no registry here
' serves. The program only places a StyleManager component on its main window.
Namespace DevComponents.DotNetBar

    Public Class StyleManager
        Inherits System.ComponentModel.Component

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
