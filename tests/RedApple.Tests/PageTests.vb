Imports System.IO

Public Class PageTests

    <Fact>
    Public Sub ShowsThePageSourceFromTheButtonAndTheDeveloperConsole()
        UI(Sub()
               Dim main = Start()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               ' btnHTMLview shows the loaded page's source in FastColoredTextBox1 by
               ' un-collapsing Panel2 of SplitContainer3; the developer console item then
               ' collapses it.
               main.btnHTMLview.PerformClick()
               Assert.False(main.SplitContainer3.Panel2Collapsed)
               Assert.Contains("<title>Red Apple Start Page</title>", main.FastColoredTextBox1.Text)
               main.DeveloperConsoleToolStripMenuItem.PerformClick()
               Assert.True(main.SplitContainer3.Panel2Collapsed)
               ' Only the address box changes here, with no navigation. The source view then fails
               ' for that address and names it in its message.
               main.txturl.Text = "http://studio.example/missing"
               Dim texts = Answering({"OK"}, Sub() main.btnHTMLview.PerformClick())
               Assert.StartsWith("Red Apple can not display HTML Source of (http://studio.example/missing)", texts(0))
           End Sub)
    End Sub

    <Fact>
    Public Sub OpensAFileInANewTab()
        UI(Sub()
               Dim main = Start()
               Dim page As String = Path.Combine(Environment.CurrentDirectory, "notes.txt")
               File.WriteAllText(page, "<html><head><title>Notes</title></head><body>My notes</body></html>")
               ' The answer is the file path chosen in the open dialog. The file opens in a second
               ' tab titled with its full path, and the address box shows the same path.
               Answering({page}, Sub() main.OpenToolStripMenuItem.PerformClick())
               Assert.Equal(2, main.TabControl1.TabCount)
               Assert.Equal(page, main.TabControl1.SelectedTab.Text)
               Assert.Equal(page, main.txturl.Text)
               Assert.Contains("My notes", Browser(main).DocumentText)
           End Sub)
    End Sub

    ' A modal dialog disables and enables the window: no tab reloads, so the opened file stays and
    ' the history gets nothing.
    <Fact>
    Public Sub ADialogLeavesTheTabsAsTheyAre()
        UI(Sub()
               Dim main = Start()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               Dim page As String = Path.Combine(Environment.CurrentDirectory, "notes.txt")
               File.WriteAllText(page, "<html><head><title>Notes</title></head><body>My notes</body></html>")
               Answering({page}, Sub() main.OpenToolStripMenuItem.PerformClick())
               ' Gives pending window work time to run, so that any late reload would show before
               ' the count is taken.
               Pump(300)
               Dim loads As Integer = Forms.history.Lsthistory.Items.Count
               Answering({"OK"}, Sub() main.AboutToolStripMenuItem.PerformClick())
               Pump(300)
               Assert.Contains("My notes", Browser(main).DocumentText)
               Assert.Equal(loads, Forms.history.Lsthistory.Items.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub SavesThePageAsTextOrHtml()
        UI(Sub()
               Dim main = Start()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               ' The answers go to the dialogs in the order they appear: the Yes/No question
               ' chooses text or HTML, then OK, then the file name. The file lands in the fixed
               ' Saved Source HTML folder under that name.
               Dim texts = Answering({"Yes", "OK", "start.txt"}, Sub() main.SaveHTMLToolStripMenuItem.PerformClick())
               Assert.StartsWith("Do you want to continue saving http://fenterio.wix.com/redapple#!starting-page/cnmj as a text file?", texts(0))
               Assert.Contains("<title>Red Apple Start Page</title>", File.ReadAllText("C:\Red Apple\Red Apple Stable\Saved Source HTML\start.txt"))
               Answering({"No", "OK", "start.html"}, Sub() main.SaveHTMLToolStripMenuItem.PerformClick())
               Assert.Contains("<title>Red Apple Start Page</title>", File.ReadAllText("C:\Red Apple\Red Apple Stable\Saved Source HTML\start.html"))
           End Sub)
    End Sub

End Class
