''' <summary>
''' Opens About and Help from the main menu and checks that each shows text beginning as served
''' through the proxy the tests set up. About's text is read from the message box that Answering
''' dismisses, and Help's from its window's text box.
''' </summary>
Public Class ServerTextTests

    <Fact>
    Public Sub AboutShowsTheTextFromTheServer()
        UI(Sub()
               Dim main = Start()
               Dim texts = Answering({"OK"}, Sub() main.AboutToolStripMenuItem.PerformClick())
               Assert.StartsWith("Red Apple is a tabbed web browser.", texts(0))
           End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheTextFromTheServer()
        UI(Sub()
               Dim main = Start()
               main.RedAppleHelpToolStripMenuItem.PerformClick()
               Assert.True(Forms.RAHelp.Visible)
               Assert.StartsWith("Red Apple Help", Forms.RAHelp.TextBox1.Text)
           End Sub)
    End Sub

End Class
