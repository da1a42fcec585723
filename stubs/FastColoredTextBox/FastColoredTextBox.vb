' Stand-in for the FastColoredTextBox control library (FastColoredTextBoxNS), which no registry
' here serves: a multi-line, scrolling text box without syntax colouring.
Namespace FastColoredTextBoxNS

    Public Class FastColoredTextBox
        Inherits System.Windows.Forms.TextBox

        Public Sub New()
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            WordWrap = False
        End Sub
    End Class

End Namespace
