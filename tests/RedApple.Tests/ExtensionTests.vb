Imports System.IO

Public Class ExtensionTests

    ''' <summary>
    ''' Prefix joined with each extension's relative exe path below. The exe files are written
    ''' empty, since only whether they exist is checked.
    ''' </summary>
    Private Const Extensions As String = "C:\Red Apple\bin\Release\Extensions\"

    ''' <summary>
    ''' A tile is checked when its extension's exe is at its fixed path, in both windows.
    ''' </summary>
    <Fact>
    Public Sub TilesShowWhichExtensionsAreInstalled()
        UI(Sub()
               Dim main = Start(Sub()
                                    File.WriteAllText(Extensions & "Weather\bin\Release\Weather.exe", "")
                                    File.WriteAllText(Extensions & "HTML Editor\bin\Release\HTML Editor.exe", "")
                                    File.WriteAllText(Extensions & "Simple Compiler.NET\bin\Release\Simple Compiler.exe", "")
                                End Sub)
               main.ExtensionsToolStripMenuItem.PerformClick()
               Dim window = Forms.Extensions
               ' Three exe files were written, and exactly tiles 1, 4 and 6 come out checked.
               Assert.Equal({True, False, False, True, False, True}, {window.TileItem1.Checked, window.TileItem2.Checked, window.TileItem3.Checked, window.TileItem4.Checked, window.TileItem5.Checked, window.TileItem6.Checked})
               Assert.True(window.Button3.Visible)
               ' Button1 moves to the community window and disposes of the first one. The second
               ' window must show the same checks, from the same files.
               window.Button1.PerformClick()
               Dim community = Forms.extensions2
               Assert.True(community.Visible)
               Assert.True(window.IsDisposed)
               Assert.Equal({True, False, False, True, False, True}, {community.TileItem1.Checked, community.TileItem2.Checked, community.TileItem3.Checked, community.TileItem4.Checked, community.TileItem5.Checked, community.TileItem6.Checked})
           End Sub)
    End Sub

    <Fact>
    Public Sub AnInstalledExtensionsTileStartsItsUninstallerAndAnotherDownloadsItsInstaller()
        UI(Sub()
               Dim main = Start(Sub() File.WriteAllText(Extensions & "Weather\bin\Release\Weather.exe", ""))
               main.ExtensionsToolStripMenuItem.PerformClick()
               Dim window = Forms.Extensions
               ' Mono cannot start the uninstaller's shortcut, which the program reports as cancelled.
               Dim texts = Answering({"OK"}, Sub() ClickTile(window.TileControl1, window.TileItem1))
               Assert.Equal("User Canceled Uninstallation of Weather Extension!", texts(0))
               Answering({}, Sub() ClickTile(window.TileControl1, window.TileItem2))
               ' The help button's event is raised through its protected handler, since no control
               ' stands for it; it opens the help window.
               Raise(window, "OnHelpButtonClicked", New ComponentModel.CancelEventArgs())
               Assert.True(Forms.ExtensionHelp.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub ExtensionPagesOpenInTheCurrentTab()
        UI(Sub()
               Dim main = Start()
               main.ExtensionsToolStripMenuItem.PerformClick()
               ' Button2 loads its page into the main window's current tab, which then takes the
               ' page title.
               Forms.Extensions.Button2.PerformClick()
               WaitForPage(main, "http://studio.example/redapple-extensions")
               Assert.Equal("Red Apple Extensions", main.TabControl1.SelectedTab.Text)
               Dim community = Forms.extensions2
               community.Show()
               ' The community window's tiles also navigate the main window, and tiles 8 and 9
               ' each reach a page of their own.
               ClickTile(community.TileControl1, community.TileItem8)
               WaitForPage(main, "http://studio.example/redapple#!faq-data/crcv")
               Assert.Equal("Red Apple FAQ", main.TabControl1.SelectedTab.Text)
               ClickTile(community.TileControl1, community.TileItem9)
               WaitForPage(main, "http://studio.example/redapple-extensions#!extensions/c1q0y")
           End Sub)
    End Sub

End Class
