Imports System.IO

Public Class ToolsTests

    ''' <summary>
    ''' The zoom is read as the body's inline style string, so the assertions compare the whole
    ''' text, such as "zoom: 150%".
    ''' </summary>
    Private Function Zoom(main As Red_Apple.Form1) As String
        Return Browser(main).Document.Body.Style
    End Function

    <Fact>
    Public Sub ZoomsTheCurrentPage()
        UI(Sub()
               Dim main = Start()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               ' The input box receives 150 as its text, and the returned prompt shows it asked
               ' for a percentage.
               Dim texts = Answering({"150"}, Sub() main.ZoomToolStripMenuItem.PerformClick())
               Assert.Contains("Enter the zoom level in percent.", texts(0))
               Assert.Equal("zoom: 150%", Zoom(main))
               ' Each button press is expected to move the zoom by 10: ToolStripButton1 takes 150
               ' to 160, and two presses of ToolStripButton2 take 160 to 150 and then 140.
               main.ToolStripButton1.PerformClick()
               Assert.Equal("zoom: 160%", Zoom(main))
               main.ToolStripButton2.PerformClick()
               main.ToolStripButton2.PerformClick()
               Assert.Equal("zoom: 140%", Zoom(main))
           End Sub)
    End Sub

    <Fact>
    Public Sub ZoomsTheTabOfAnOpenedFile()
        UI(Sub()
               Dim main = Start()
               ' The file is named .txt but holds HTML. The test expects it shown as a page, with
               ' its full path as both the tab text and the address.
               Dim page As String = Path.Combine(Environment.CurrentDirectory, "zoomed.txt")
               File.WriteAllText(page, "<html><head><title>Zoomed</title></head><body>Zoomed text</body></html>")
               ' The open dialog receives the full path as its file name, and Answering then
               ' clicks its Open button.
               Answering({page}, Sub() main.OpenToolStripMenuItem.PerformClick())
               Answering({"150"}, Sub() main.ZoomToolStripMenuItem.PerformClick())
               Assert.Equal("zoom: 150%", Zoom(main))
               Assert.Contains("Zoomed text", Browser(main).DocumentText)
               Assert.Equal(page, main.TabControl1.SelectedTab.Text)
               Assert.Equal(page, main.txturl.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub ThePadlockShowsForSecurePages()
        UI(Sub()
               Dim main = Start()
               ' Setting the address text alone, with no navigation, is enough to show the
               ' padlock, and setting it back to an http address hides it.
               main.txturl.Text = "https://duckduckgo.com/"
               Assert.True(main.PictureBox2.Visible)
               ' PictureBox has no public click method, so the protected OnClick is raised through
               ' reflection.
               Dim texts = Answering({"OK"}, Sub() Raise(main.PictureBox2, "OnClick", EventArgs.Empty))
               Assert.Contains("https://duckduckgo.com/ over a secure https connection", texts(0))
               main.txturl.Text = "http://studio.example/redapple"
               Assert.False(main.PictureBox2.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub TheStatusStripFollowsTheCurrentTab()
        UI(Sub()
               Dim main = Start()
               ' The server answers this address with a 404, and the status label shows it once
               ' the page completes.
               main.addtabhis(main.TabControl1, "http://studio.example/missing")
               WaitForPage(main, "http://studio.example/missing")
               WaitFor(Function() main.ToolStripLabel5.Text.Contains("404"))
               main.TabControl1.SelectedIndex = 0
               ' Switching back to the first tab is expected to put the status text back to Done,
               ' with the progress bar in block style.
               WaitFor(Function() main.ToolStripLabel5.Text = "Done")
               Assert.Equal(ProgressBarStyle.Blocks, main.ToolStripProgressBar1.Style)
           End Sub)
    End Sub

    <Fact>
    Public Sub TheTrayIconBringsTheWindowBack()
        UI(Sub()
               Dim main = Start()
               Assert.True(main.NotifyIcon1.Visible)
               main.Hide()
               ' A double-click on the tray icon is simulated through its protected OnDoubleClick,
               ' while the window is hidden.
               Raise(main.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
               Assert.True(main.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub OpensAPdfAndForARegisteredUserAMediaFile()
        UI(Sub()
               Dim main = Start()
               Dim pdf As String = Path.Combine(Environment.CurrentDirectory, "guide.pdf")
               ' Only the PDF header is written. The test checks just that the file opens in a new
               ' tab at its file address.
               File.WriteAllText(pdf, "%PDF-1.4")
               Answering({pdf}, Sub() main.ToolStripMenuItem4.PerformClick())
               Assert.Equal(2, main.TabControl1.TabCount)
               ' The browser reports local files as file URIs, so the path is converted with Uri
               ' before the prefix match.
               WaitForPage(main, New Uri(pdf).AbsoluteUri)
               ' With no serial and no trial active, the media item stays hidden after the PDF
               ' opens.
               Assert.False(main.MediaFileToolStripMenuItem.Available)
           End Sub)
        UI(Sub()
               Dim main = Start(Sub()
                                    File.WriteAllText("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER", "")
                                    Settings.serialshow = "off"
                                End Sub)
               Dim register = Forms.registerenter
               ' The registration window is shown explicitly, and its trial button then activates
               ' the trial, which makes the media menu item usable.
               register.Show()
               Answering({"OK", "OK"}, Sub() register.SimpleButton4.PerformClick())
               Dim media As String = Path.Combine(Environment.CurrentDirectory, "song.mp3")
               File.WriteAllText(media, "ID3")
               Answering({media}, Sub() main.MediaFileToolStripMenuItem.PerformClick())
               WaitForPage(main, New Uri(media).AbsoluteUri)
           End Sub)
    End Sub

    <Fact>
    Public Sub DonateOpensTheDonatePage()
        UI(Sub()
               Dim main = Start()
               main.DonateToolStripMenuItem.PerformClick()
               WaitForPage(main, "http://studio.example/redapple-donate")
               Assert.Equal("Donate to Red Apple", main.TabControl1.SelectedTab.Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' Printing and the properties dialog are parts Mono's WebBrowser lacks, and Mono cannot start a
    ''' program named by a drive path: the program's own code goes as far as asking for them.
    ''' </summary>
    <Fact>
    Public Sub PrintPropertiesNewWindowNetworkAndUpdatesGoAsFarAsMonoAllows()
        UI(Sub()
               ' The Network item is available once this file exists, while starting it fails
               ' because the name is a drive path.
               Dim main = Start(Sub() File.WriteAllText("C:\Red Apple\bin\Release\Logs\Network +\bin\Release\Network +.exe", ""))
               ' Assert.Throws catches each exception as it leaves PerformClick, so all six
               ' commands run in one UI body without failing it.
               Assert.Throws(Of NotImplementedException)(Sub() main.PrintToolStripMenuItem.PerformClick())
               Assert.Throws(Of NotImplementedException)(Sub() main.PrintPreviewToolStripMenuItem.PerformClick())
               Assert.Throws(Of NotImplementedException)(Sub() main.PropertiesToolStripMenuItem.PerformClick())
               ' Starting a process from a drive path raises Win32Exception here.
               Assert.Throws(Of ComponentModel.Win32Exception)(Sub() main.AddWindowToolStripMenuItem.PerformClick())
               Assert.Throws(Of ComponentModel.Win32Exception)(Sub() main.CheckForUpdatesToolStripMenuItem.PerformClick())
               Assert.True(main.NetworkToolStripMenuItem.Available)
               Assert.Throws(Of ComponentModel.Win32Exception)(Sub() main.NetworkToolStripMenuItem.PerformClick())
           End Sub)
    End Sub

End Class
