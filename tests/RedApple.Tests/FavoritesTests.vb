''' <summary>
''' Exercises the favorites panel: adding the current page or a typed address, refusing an address
''' already listed, going to a chosen entry, and deleting one or all. Each add or delete is checked
''' in two places, the panel's ListBox1 and the saved Settings.favoritesite, which must hold the
''' same addresses in the same order. Message boxes are answered through Answering, and the texts it
''' returns let a test tell a success from a refusal.
''' </summary>
Public Class FavoritesTests

    <Fact>
    Public Sub AddsTheCurrentPageOnceAndGoesToAChosenFavorite()
        UI(Sub()
               Dim main = Start()
               ' btnfavorites uncovers the panel by un-collapsing Panel1; Button1 at the end
               ' collapses it again.
               main.btnfavorites.PerformClick()
               Assert.False(main.SplitContainer1.Panel1Collapsed)
               main.addtabhis(main.TabControl1, "http://studio.example/redapple")
               WaitForPage(main, "http://studio.example/redapple")
               Dim texts = Answering({"OK"}, Sub() main.AddCurrentToolStripMenuItem.PerformClick())
               Assert.StartsWith("Red Apple Successfully Saved http://studio.example/redapple to your favorites!", texts(0))
               Assert.Equal({"http://studio.example/redapple"}, main.ListBox1.Items.Cast(Of String)())
               Assert.Equal({"http://studio.example/redapple"}, Settings.favoritesite.Cast(Of String)())

               ' The same address again is refused.
               texts = Answering({"OK"}, Sub() main.AddCurrentToolStripMenuItem.PerformClick())
               Assert.StartsWith("Red Apple failed to add this favorite!", texts(0))
               ' The duplicate is compared against the addresses already listed, so the count
               ' stays at one.
               Assert.Equal(1, main.ListBox1.Items.Count)

               main.btnhome.PerformClick()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               ' Clearing the selection navigates nowhere: the program says so.
               texts = Answering({"OK"}, Sub() main.ListBox1.SelectedIndex = -1)
               Assert.StartsWith("Sorry but Red Apple can't naviagte to this URL!", texts(0))
               main.ListBox1.SelectedIndex = 0
               WaitForPage(main, "http://studio.example/redapple")

               main.Button1.PerformClick()
               Assert.True(main.SplitContainer1.Panel1Collapsed)
           End Sub)
    End Sub

    <Fact>
    Public Sub AddsAnAddressByHandButNotOneAlreadyListed()
        UI(Sub()
               ' Settings.favoritesite is filled before the window opens, so ListBox1 starts with
               ' that one address.
               Dim main = Start(Sub() Settings.favoritesite.Add("http://studio.example/redapple"))
               main.AddManualToolStripMenuItem.PerformClick()
               Dim add = Forms.addfav
               Assert.True(add.Visible)
               add.TextBox1.Text = "http://studio.example/redapple"
               Dim texts = Answering({"OK"}, Sub() add.Button1.PerformClick())
               Assert.StartsWith("Red Apple failed to add this favorite!", texts(0))
               Assert.Equal(1, main.ListBox1.Items.Count)
               add.TextBox1.Text = "http://studio.example/redapple-donate"
               ' A new address needs no answer. It is added after the existing one in both lists,
               ' and the add window disposes of itself.
               add.Button1.PerformClick()
               Assert.Equal({"http://studio.example/redapple", "http://studio.example/redapple-donate"}, main.ListBox1.Items.Cast(Of String)())
               Assert.Equal(2, Settings.favoritesite.Count)
               Assert.True(add.IsDisposed)
           End Sub)
    End Sub

    <Fact>
    Public Sub DeletesOneOrAllFavorites()
        UI(Sub()
               Dim main = Start(Sub()
                                    Settings.favoritesite.Add("http://studio.example/redapple")
                                    Settings.favoritesite.Add("http://studio.example/redapple-donate")
                                End Sub)
               main.ListBox1.SelectedIndex = 0
               WaitForPage(main, "http://studio.example/redapple")
               ' Adding the current page chooses it, the page the tab is on, and no other favorite.
               main.txturl.Text = "http://studio.example/redapple-extensions"
               PressEnter(main.txturl)
               WaitForPage(main, "http://studio.example/redapple-extensions")
               Answering({"OK"}, Sub() main.AddCurrentToolStripMenuItem.PerformClick())
               ' The page is appended as the third entry and selected at index 2, replacing the
               ' earlier selection at 0.
               Assert.Equal(2, main.ListBox1.SelectedIndex)
               ' Deleting the chosen favorite leaves no selection to go to: the program says so.
               Answering({"OK"}, Sub() main.DeleteToolStripMenuItem.PerformClick())
               ' Only the entry at index 2 goes; the other two keep their order in both the panel
               ' and the settings.
               Assert.Equal({"http://studio.example/redapple", "http://studio.example/redapple-donate"}, main.ListBox1.Items.Cast(Of String)())
               Assert.Equal({"http://studio.example/redapple", "http://studio.example/redapple-donate"}, Settings.favoritesite.Cast(Of String)())
               ' Delete all empties both stores at once and reports it in a single message.
               Dim texts = Answering({"OK"}, Sub() main.DeleteAllToolStripMenuItem.PerformClick())
               Assert.StartsWith("Red Apple Reset your Favorites!", texts(0))
               Assert.Empty(main.ListBox1.Items)
               Assert.Empty(Settings.favoritesite)
           End Sub)
    End Sub

End Class
