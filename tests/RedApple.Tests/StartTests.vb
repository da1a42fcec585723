Imports System.IO
Imports System.Security.Cryptography.X509Certificates

Public Class StartTests

    <Fact>
    Public Sub StartsWithTheHomePageInOneTabAndTheSearchEngines()
        UI(Sub()
               ' The certificate is removed from the machine-wide root store before Form1 loads.
               ' The later check that it is still absent therefore shows that loading does not put
               ' it there.
               Dim main = Start(Sub() Trust(StoreName.AuthRoot, StoreLocation.LocalMachine, False))
               ' The publisher's certificate is trusted for this user, as the publisher alone.
               Assert.True(Trust(StoreName.TrustedPublisher, StoreLocation.CurrentUser))
               Assert.False(Trust(StoreName.AuthRoot, StoreLocation.LocalMachine))
               Assert.Equal(1, main.TabControl1.TabCount)
               Assert.IsType(Of Red_Apple.BrowserEngine)(main.TabControl1.SelectedTab.Tag)
               ' The items are compared as an ordered sequence, so a reordering fails just as a
               ' missing engine does.
               Assert.Equal({"Bing", "Google", "Yahoo", "Youtube", "Ebay", "DuckDuckGo", "Wikipedia"}, main.cmbsearchengines.Items.Cast(Of String)())
               Assert.Equal("Google", main.cmbsearchengines.SelectedItem)
               ' The wait matches by prefix only, and the line after it then compares the full
               ' address, including its fragment.
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               Assert.Equal("http://fenterio.wix.com/redapple#!starting-page/cnmj", main.txturl.Text)
               Assert.Equal("Red Apple Start Page", main.TabControl1.SelectedTab.Text)
               ' A first start shows the tips window and asks for bookmarks.
               Assert.True(Forms.message.Visible)
               Assert.True(Forms.booksetform.Visible)
               ' The fresh folder holds no favourites files, so the bookmarks bar stays hidden.
               Assert.False(main.ToolStrip3.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub LoadsWhatTheUserSavedAndAppliesTheStyle()
        UI(Sub()
               Dim main = Start(Sub()
                                    ' These fixed paths become plain file names in the new working
                                    ' folder, which is where the program reads them on load.
                                    File.WriteAllLines("C:\Red Apple\history.txt", {"http://studio.example/redapple"})
                                    File.WriteAllLines("C:\Red Apple\favoriteurl.txt", {"http://studio.example/redapple-donate"})
                                    File.WriteAllLines("C:\Red Apple\favoritename.txt", {"Donate"})
                                    File.WriteAllText("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER", "")
                                    ' ResetSettings replaced this collection with an empty one, so
                                    ' the list box ends up holding exactly this one address.
                                    Settings.favoritesite.Add("http://studio.example/redapple-extensions")
                                    Settings.stylesetting = "black"
                                    ' With onoff at Off the tips window stays closed on start. The
                                    ' tips tests show that ticking its check box stores this
                                    ' value.
                                    Settings.onoff = "Off"
                                End Sub)
               Assert.Contains("http://studio.example/redapple", Forms.history.Lsthistory.Items.Cast(Of String)())
               ' One saved history line fills both the history window's list and the main window's
               ' list.
               Assert.Contains("http://studio.example/redapple", main.ListBox2.Items.Cast(Of String)())
               Assert.Equal({"http://studio.example/redapple-extensions"}, main.ListBox1.Items.Cast(Of String)())
               ' The first bookmark button takes its text from the favourites name file, and the
               ' matching line of the address file goes with it.
               Assert.Equal("Donate", main.ToolStrip3.Items(0).Text)
               Assert.True(main.ToolStrip3.Visible)
               Assert.False(Forms.booksetform.Visible)
               Assert.False(Forms.message.Visible)
               ' An empty registration file means no serial: the program asks for one.
               Assert.True(Forms.registerenter.Visible)
               ' The manager is a non-public instance property, so it is read through reflection.
               ' The stored style "black" is expected to select the Office 2010 black palette.
               Dim manager = CType(GetType(Red_Apple.Form1).GetProperty("KryptonManager", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(main), ComponentFactory.Krypton.Toolkit.KryptonManager)
               Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black, manager.GlobalPaletteMode)
           End Sub)
    End Sub

    <Fact>
    Public Sub MenusFollowWhatIsInstalled()
        UI(Sub()
               Dim main = Start(Sub()
                                    ' The Logs entry is also made as a folder, apart from the two
                                    ' files whose single names carry it. The extension manager
                                    ' file is empty, so its mere presence is what the menu
                                    ' follows.
                                    Directory.CreateDirectory("C:\Red Apple\bin\Release\Logs")
                                    File.WriteAllText("C:\Red Apple\bin\Release\Logs\ADB.txt", "ads.example")
                                    File.WriteAllText("C:\Red Apple\bin\Release\Extensions\Manager\bin\Release\Extension Manager.exe", "")
                                End Sub)
               Assert.True(main.ADBlockerToolStripMenuItem.Checked)
               Assert.True(main.ExtensionsToolStripMenuItem.Checked)
           End Sub)
        ' A second body starts in a new folder that holds neither file, so both menu items come up
        ' unchecked.
        UI(Sub()
               Dim main = Start()
               Assert.False(main.ADBlockerToolStripMenuItem.Checked)
               Assert.False(main.ExtensionsToolStripMenuItem.Checked)
           End Sub)
    End Sub

    ''' <summary>
    ''' Whether the store holds the publisher's certificate; keep False first takes it out.
    ''' </summary>
    Private Shared Function Trust(name As StoreName, location As StoreLocation, Optional keep As Boolean = True) As Boolean
        ' The certificate is loaded from the source folder that FindRoot located, which is the
        ' same file Begin copies beside the program.
        Dim publisher As New X509Certificate2(Path.Combine(Root, "src", "FenteRioVerified.cer"))
        Dim store As New X509Store(name, location)
        ' A read-only open is enough to check membership, and ReadWrite is needed only when keep
        ' is False and the certificate is taken out first.
        store.Open(If(keep, OpenFlags.ReadOnly, OpenFlags.ReadWrite))
        If Not keep Then store.Remove(publisher)
        ' Assigning to the function name sets the result without returning, so the store is still
        ' closed on the next line.
        Trust = store.Certificates.Contains(publisher)
        store.Close()
    End Function

End Class
