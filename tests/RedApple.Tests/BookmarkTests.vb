Imports System.IO

Public Class BookmarkTests

    <Fact>
    Public Sub BookmarksThePageOnTheBarAndItsButtonGoesThere()
        UI(Sub()
               Dim main = Start()
               ' Loads the page with addtabhis, so that the bookmark has a page title and address
               ' to take.
               main.addtabhis(main.TabControl1, "http://studio.example/redapple")
               WaitForPage(main, "http://studio.example/redapple")
               main.BookmarkPageToolStripMenuItem.PerformClick()
               Assert.True(main.ToolStrip3.Visible)
               ' lstname ends up holding a single name, so the bar held no button before and the
               ' new one is item 0; its text is the page title, not the address.
               Dim bookmark = main.ToolStrip3.Items(0)
               Assert.Equal("Red Apple FAQ", bookmark.Text)
               ' What closing saves, so that the bar comes back on the next start.
               Assert.Equal({"Red Apple FAQ"}, main.lstname.Items.Cast(Of String)())
               Assert.Equal({"http://studio.example/redapple"}, main.lsturl.Items.Cast(Of String)())
               ' Going home first makes the later wait prove that the bookmark button itself
               ' navigated.
               main.btnhome.PerformClick()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               bookmark.PerformClick()
               WaitForPage(main, "http://studio.example/redapple")
           End Sub)
    End Sub

    ''' <summary>
    ''' Each button built from favoritename.txt goes to the address on the same line of favoriteurl.txt.
    ''' </summary>
    <Fact>
    Public Sub SavedBookmarksComeBackAndGoToTheirAddresses()
        UI(Sub()
               Dim main = Start(Sub()
                                    File.WriteAllLines("C:\Red Apple\favoritename.txt", {"FAQ", "Donate"})
                                    File.WriteAllLines("C:\Red Apple\favoriteurl.txt", {"http://studio.example/redapple", "http://studio.example/redapple-donate"})
                                End Sub)
               ' Buttons come in file order, one per line, so index 1 is the second line's name
               ' and goes to the second line's address.
               Assert.Equal({"FAQ", "Donate"}, main.ToolStrip3.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
               main.ToolStrip3.Items(1).PerformClick()
               WaitForPage(main, "http://studio.example/redapple-donate")
               main.ToolStrip3.Items(0).PerformClick()
               WaitForPage(main, "http://studio.example/redapple")
               ' The tab takes its title from the loaded page, not from the bookmark text "FAQ".
               Assert.Equal("Red Apple FAQ", main.TabControl1.SelectedTab.Text)
           End Sub)
    End Sub

End Class
