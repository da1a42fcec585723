''' <summary>
''' Drives the main window's address box, search box, navigation buttons and quick-link menu items
''' the way a user does, and checks where the browser ends up. Each test runs inside UI on a fresh
''' window from Start. It acts through PerformClick or PressEnter and calls WaitForPage before
''' asserting, since a page finishes loading only later. The history list's item count serves as a
''' load counter where the address alone cannot show that a page was loaded again.
''' </summary>
Public Class BrowsingTests

    <Fact>
    Public Sub GoesToTheTypedAddressThenBackForwardRefreshAndHome()
        UI(Sub()
               Dim main = Start()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               main.txturl.Text = "http://studio.example/redapple-extensions"
               ' A second Enter or click before the first is handled goes nowhere else.
               PressEnter(main.txturl)
               PressEnter(main.txturl)
               WaitForPage(main, "http://studio.example/redapple-extensions")
               Assert.Equal("Red Apple Extensions", main.TabControl1.SelectedTab.Text)
               Assert.Equal("http://studio.example/redapple-extensions", main.txturl.Text)

               main.btnback.PerformClick()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               Assert.Equal("Red Apple Start Page", main.TabControl1.SelectedTab.Text)
               main.btnforward.PerformClick()
               WaitForPage(main, "http://studio.example/redapple-extensions")
               ' A refresh leaves the address unchanged, so the only sign that it happened is one
               ' more history entry; the count is taken before the click.
               Dim loads As Integer = Forms.history.Lsthistory.Items.Count
               main.btnrefresh.PerformClick()
               WaitFor(Function() Forms.history.Lsthistory.Items.Count = loads + 1)
               Assert.Equal("http://studio.example/redapple-extensions", main.txturl.Text)
               main.btnhome.PerformClick()
               ' A repeated home click still settles on the home page. The address box then holds
               ' the full home setting, including the part after "#", while the wait uses the
               ' shorter address.
               main.btnhome.PerformClick()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               Assert.Equal("http://fenterio.wix.com/redapple#!starting-page/cnmj", main.txturl.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub SearchesWithTheChosenEngine()
        UI(Sub()
               Dim main = Start()
               ' Both boxes show at their designed widths, the search box on the strip itself.
               Assert.Equal(400, main.txturl.TextBox.Width)
               Assert.Equal(150, main.txtengine.TextBox.Width)
               Assert.Equal(ToolStripItemPlacement.Main, main.txtengine.Placement)
               main.txtengine.Text = "apples"
               Dim engines = {"http://www.bing.com/search?q=apples",
                              "https://www.google.com/search?q=apples",
                              "http://search.yahoo.com/search;_ylt=AuVQY0c_CKibmcEjSxCX2AabvZx4?p=apples",
                              "http://www.youtube.com/results?search_query=apples",
                              "http://www.ebay.com/sch/i.html?_trksid=p2050601.m570.l1313.TR11.TRC1.A0.Xtest&_nkw=apples",
                              "https://duckduckgo.com/?q=apples",
                              "http://en.wikipedia.org/wiki/apples"}
               ' Each index of cmbsearchengines must pick the engine whose address is at the same
               ' position in engines. The list order therefore follows the combo box's item order,
               ' and each entry shows the search text "apples" in that engine's own query form.
               For index As Integer = 0 To engines.Length - 1
                   main.cmbsearchengines.SelectedIndex = index
                   PressEnter(main.txtengine)
                   WaitForPage(main, engines(index))
                   Assert.Equal(engines(index), Browser(main).Url.ToString())
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub QuickLinksGoToTheirSites()
        UI(Sub()
               Dim main = Start()
               ' Each menu item is paired with the address its click must reach.
               Dim links As New Dictionary(Of ToolStripMenuItem, String) From {
                   {main.FacebookToolStripMenuItem, "https://www.facebook.com/"},
                   {main.CNNToolStripMenuItem, "http://cnn.com/"},
                   {main.NBAToolStripMenuItem, "http://nba.com/"}}
               For Each link In links
                   link.Key.PerformClick()
                   WaitForPage(main, link.Value)
               Next
           End Sub)
    End Sub

End Class
