' Splash screen form: ProcessCommand passes every command unchanged to the DevExpress base, the
' enum declares one command identifier, and Load does nothing.
Imports DevExpress.XtraSplashScreen

Public Class splashRA

#Region "Overrides"

    Public Overrides Sub ProcessCommand(ByVal cmd As [Enum], ByVal arg As Object)
        MyBase.ProcessCommand(cmd, arg)
    End Sub

#End Region


    Enum SplashScreenCommand
        SomeCommandId
    End Enum

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub splashRA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
