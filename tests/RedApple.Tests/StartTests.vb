Public Class StartTests

    <Fact>
    Public Sub StartsWithTheHomePageInOneTabAndTheSearchEngines()
        UI(Sub()
               Dim main = Start()
               Assert.Equal(1, main.TabControl1.TabCount)
               Assert.IsType(Of Red_Apple.BrowserEngine)(main.TabControl1.SelectedTab.Tag)
               Assert.Equal({"Bing", "Google", "Yahoo", "Youtube", "Ebay", "DuckDuckGo", "Wikipedia"}, main.cmbsearchengines.Items.Cast(Of String)())
               Assert.Equal("Google", main.cmbsearchengines.SelectedItem)
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               Assert.Equal("http://fenterio.wix.com/redapple#!starting-page/cnmj", main.txturl.Text)
               Assert.Equal("Red Apple Start Page", main.TabControl1.SelectedTab.Text)
           End Sub)
    End Sub

End Class
