Imports System.IO

Public Class OptionsTests

    <Fact>
    Public Sub SavesTheHomePageForHomeAndTheNextStart()
        UI(Sub()
               Dim main = Start()
               main.OptionsToolStripMenuItem.PerformClick()
               Dim options = Forms.Options1
               ' The options window opens showing the current home page setting.
               Assert.Equal("http://fenterio.wix.com/redapple#!starting-page/cnmj", options.TextBox1.Text)
               options.TextBox1.Text = "http://studio.example/redapple"
               options.Button1.PerformClick()
               ' Button1 saves the new address both to Settings.homepage and to home.txt, the file
               ' read on the next start.
               Assert.Equal("http://studio.example/redapple", Settings.homepage)
               Assert.Equal("http://studio.example/redapple", File.ReadAllText("C:\Red Apple\bin\Release\home.txt"))
               main.btnhome.PerformClick()
               WaitForPage(main, "http://studio.example/redapple")
           End Sub)
        ' A second UI run starts a new window. The home.txt written in its Start callback sets the
        ' page loaded at startup.
        UI(Sub()
               Dim main = Start(Sub() File.WriteAllText("C:\Red Apple\bin\Release\home.txt", "http://studio.example/redapple-donate"))
               WaitForPage(main, "http://studio.example/redapple-donate")
           End Sub)
    End Sub

    <Fact>
    Public Sub TheHistorySwitchStopsAndRestartsRecording()
        UI(Sub()
               Dim main = Start()
               WaitForPage(main, "http://fenterio.wix.com/redapple")
               main.OptionsToolStripMenuItem.PerformClick()
               ' Unchecking CheckBox1 stops recording at once, without any save. The count taken
               ' next is the baseline that the following load must not change.
               Forms.Options1.CheckBox1.Checked = False
               Dim recorded As Integer = Forms.history.Lsthistory.Items.Count
               main.addtabhis(main.TabControl1, "http://studio.example/redapple")
               WaitForPage(main, "http://studio.example/redapple")
               Assert.Equal(recorded, Forms.history.Lsthistory.Items.Count)
               Forms.Options1.CheckBox1.Checked = True
               main.addtabhis(main.TabControl1, "http://studio.example/redapple-donate")
               WaitForPage(main, "http://studio.example/redapple-donate")
               ' Checking the box again resumes recording, so the next load becomes the newest
               ' entry.
               Assert.Equal("http://studio.example/redapple-donate", Forms.history.Lsthistory.Items.Cast(Of String)().Last())
           End Sub)
    End Sub

End Class
