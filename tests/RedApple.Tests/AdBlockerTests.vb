Imports System.IO

Public Class AdBlockerTests

    Private Const Logs As String = "C:\Red Apple\bin\Release\Logs\"

    <Fact>
    Public Sub InstallsTheBasicDownloads()
        UI(Sub()
               Dim main = Start()
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim installer = Forms.addadblcoker
               Assert.True(installer.Visible)
               installer.TabControl1.SelectedIndex = 1
               Dim texts = Answering({"OK"}, Sub()
                                                 installer.Button2.PerformClick()
                                                 WaitFor(Function() installer.IsDisposed)
                                             End Sub)
               Assert.Equal("Ad-Blocker (Basic) was successfully installed!", texts(0))
               WaitFor(Function() File.Exists(Logs & "ADB.txt") AndAlso File.Exists(Logs & "Adblock.dll") AndAlso File.Exists(Logs & "blacklist.xml"))
               Assert.Contains("ads.example", File.ReadAllText(Logs & "ADB.txt"))
           End Sub)
    End Sub

    <Fact>
    Public Sub InstallsTheAdvancedDownloads()
        UI(Sub()
               Dim main = Start()
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim installer = Forms.addadblcoker
               installer.Button1.PerformClick()
               WaitFor(Function() installer.IsDisposed)
               Assert.True(Forms.verify.Visible)
               For Each download In {"ADB.txt", "blacklist.xml", "Interop.MSHTML.dll", "Interop.SHDocVw.dll", "Adblock.dll"}
                   WaitFor(Function() File.Exists(Logs & download))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub ListWindowShowsTheListAndItsHelpAndPlugins()
        UI(Sub()
               Dim main = Start(Sub()
                                    Directory.CreateDirectory(Logs)
                                    File.WriteAllText(Logs & "ADB.txt", "ads.example")
                                End Sub)
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim list = Forms.adblocker
               Assert.True(list.Visible)
               Assert.Equal("ads.example", list.TextBox1.Text)
               Dim texts = Answering({"OK"}, Sub() list.Button2.PerformClick())
               Assert.StartsWith("Red Apple may block websites that are safe", texts(0))
               list.Button3.PerformClick()
               Assert.True(Forms.PluginsRA.Visible)
               Assert.False(list.Visible)
               Assert.False(list.IsDisposed)
           End Sub)
    End Sub

    ''' <summary>
    ''' The setting is kept as 0 (off) or 1 (on): any other value loads as on and is stored as 1.
    ''' </summary>
    <Fact>
    Public Sub SavesTheSettingAsZeroOrOne()
        UI(Sub()
               Dim main = Start(Sub()
                                    Directory.CreateDirectory(Logs)
                                    File.WriteAllText(Logs & "ADB.txt", "ads.example")
                                    Settings.blocked = 5
                                End Sub)
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim list = Forms.adblocker
               Assert.Equal(1, Settings.blocked)
               Assert.True(list.CheckBox1.Checked)
               list.CheckBox1.Checked = False
               list.Button1.PerformClick()
               Assert.Equal(0, Settings.blocked)
               list.CheckBox1.Checked = True
               list.Button1.PerformClick()
               Assert.Equal(1, Settings.blocked)
           End Sub)
        UI(Sub()
               Dim main = Start(Sub()
                                    Directory.CreateDirectory(Logs)
                                    File.WriteAllText(Logs & "ADB.txt", "ads.example")
                                    Settings.blocked = 0
                                End Sub)
               main.ADBlockerToolStripMenuItem.PerformClick()
               Assert.False(Forms.adblocker.CheckBox1.Checked)
           End Sub)
    End Sub

End Class
