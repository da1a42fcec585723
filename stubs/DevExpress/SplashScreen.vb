' Stand-in for the DevExpress control library, which no registry here serves: a splash screen is
' a borderless form in the middle of the screen.
Imports System.Windows.Forms

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreen
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub

        ''' <summary>Takes a command sent to the splash screen; this one does nothing with it.</summary>
        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub

    End Class

End Namespace
