''' <summary>
''' Checks how page loads are recorded and shown. Each finished load appends its address to the
''' history window's Lsthistory and to the side panel ListBox2, while private browsing clears both
''' and stops further appends. Tests write history.txt in the Start callback, before the window
''' opens, so that the lists begin with a known entry. Double-click and right-click are raised
''' through protected handlers with Raise, and SelectedIndex is set first because the handlers act
''' on the selected entry.
''' </summary>
Public Class HistoryTests

    <Fact>
    Public Sub RecordsPagesAsTheyLoadAndShowsThem()
        UI(Sub()
               Dim main = Start()
               main.txturl.Text = "http://studio.example/redapple"
               PressEnter(main.txturl)
               WaitForPage(main, "http://studio.example/redapple")
               ' The newest load is appended at the end of both lists, so Last is the page just
               ' reached.
               Assert.Equal("http://studio.example/redapple", Forms.history.Lsthistory.Items.Cast(Of String)().Last())
               Assert.Equal("http://studio.example/redapple", main.ListBox2.Items.Cast(Of String)().Last())

               main.HistoryToolStripMenuItem.PerformClick()
               Assert.True(Forms.history.Visible)
               Forms.history.Close()
               Assert.False(Forms.history.Visible)
               ' After closing, OpenHistoryToolStripMenuItem must show the window again, just as
               ' HistoryToolStripMenuItem did.
               main.OpenHistoryToolStripMenuItem.PerformClick()
               Assert.True(Forms.history.Visible)

               main.btnhistory.PerformClick()
               Assert.False(main.SplitContainer2.Panel2Collapsed)
               main.Button2.PerformClick()
               Assert.True(main.SplitContainer2.Panel2Collapsed)
           End Sub)
    End Sub

    <Fact>
    Public Sub HistoryPanelOpensAnEntryInANewTabAndAddsItToTheFavorites()
        UI(Sub()
               Dim main = Start(Sub() IO.File.WriteAllLines("C:\Red Apple\history.txt", {"http://studio.example/redapple-donate"}))
               main.btnhistory.PerformClick()
               ' With no entry chosen, a double-click opens nothing and the menu adds nothing.
               main.ListBox2.SelectedIndex = -1
               Raise(main.ListBox2, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               Assert.Equal(1, main.TabControl1.TabCount)
               main.ToolStripMenuItem2.PerformClick()
               Assert.Empty(main.ListBox1.Items)
               main.ListBox2.SelectedIndex = 0
               Raise(main.ListBox2, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               ' A selected entry opens in a second tab, which takes the loaded page's title.
               Assert.Equal(2, main.TabControl1.TabCount)
               WaitForPage(main, "http://studio.example/redapple-donate")
               Assert.Equal("Donate to Red Apple", main.TabControl1.SelectedTab.Text)

               main.ListBox2.SelectedIndex = 0
               ' A right-button press on the list shows ContextMenuStrip1. Its ToolStripMenuItem2
               ' then adds the selected entry to both the panel and the saved favorites.
               Raise(main.ListBox2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
               Assert.True(main.ContextMenuStrip1.Visible)
               main.ToolStripMenuItem2.PerformClick()
               Assert.Contains("http://studio.example/redapple-donate", main.ListBox1.Items.Cast(Of String)())
               Assert.Contains("http://studio.example/redapple-donate", Settings.favoritesite.Cast(Of String)())
           End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAllEmptiesTheHistory()
        UI(Sub()
               Dim main = Start(Sub() IO.File.WriteAllLines("C:\Red Apple\history.txt", {"http://studio.example/redapple"}))
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               main.HistoryToolStripMenuItem.PerformClick()
               ' Every entry the list holds is removed, the one from history.txt included.
               Forms.history.btndeleteall.PerformClick()
               Assert.Empty(Forms.history.Lsthistory.Items)
           End Sub)
    End Sub

    ''' <summary>
    ''' Private browsing deletes the history and records nothing more until the program closes.
    ''' </summary>
    <Fact>
    Public Sub PrivateBrowsingDeletesTheHistoryAndRecordsNothingMore()
        UI(Sub()
               Dim main = Start(Sub() IO.File.WriteAllLines("C:\Red Apple\history.txt", {"http://studio.example/redapple"}))
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               ' Turning private browsing on clears both history lists and disables its own menu
               ' item, so it can be turned on only once per run.
               Dim texts = Answering({"OK"}, Sub() main.EnablePrivateBrowsingToolStripMenuItem.PerformClick())
               Assert.StartsWith("Your History was successfully deleted.", texts(0))
               Assert.Empty(Forms.history.Lsthistory.Items)
               Assert.Empty(main.ListBox2.Items)
               Assert.False(main.EnablePrivateBrowsingToolStripMenuItem.Enabled)

               main.txturl.Text = "http://studio.example/redapple-donate"
               PressEnter(main.txturl)
               WaitForPage(main, "http://studio.example/redapple-donate")
               ' The click on btnadd ends on the home page. Neither this load nor the one before
               ' it is recorded.
               main.btnadd.PerformClick()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               Assert.Empty(Forms.history.Lsthistory.Items)
               Assert.Empty(main.ListBox2.Items)
           End Sub)
    End Sub

End Class
