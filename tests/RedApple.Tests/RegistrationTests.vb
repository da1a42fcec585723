Imports System.IO

Public Class RegistrationTests

    ''' <summary>
    ''' On this platform the fixed Windows path is one plain file name in the working folder that
    ''' Start makes current, so each test gets its own registration file.
    ''' </summary>
    Private Const Register As String = "C:\Red Apple\bin\Release\Logs\RAreg.REGISTER"

    ''' <summary>
    ''' Runs before Form1 loads, through prepare. It leaves the registration file empty, so there is
    ''' no serial, and sets the trial count. It then returns the registration window held by the
    ''' default form instance, which the tests expect to be showing already.
    ''' </summary>
    Private Function StartUnregistered(Optional trials As Integer = 3) As Red_Apple.registerenter
        Start(Sub()
                  ' The name is relative, so this file lands in the fresh folder that Start made
                  ' current just before it called prepare.
                  File.WriteAllText(Register, "")
                  Settings.trialnumber = trials
              End Sub)
        Return Forms.registerenter
    End Function

    ''' <summary>
    ''' The licence server lists no serial: one of 84 characters is refused as not matching, a shorter
    ''' one as too short, and the product stays deactivated.
    ''' </summary>
    <Fact>
    Public Sub RefusesSerialsTheLicenceServerDoesNotList()
        UI(Sub()
               Dim register = StartUnregistered()
               Assert.True(register.Visible)
               Assert.Equal("Deactivated", register.LabelControl3.Text)
               ' The window keeps its designed size (a window manager holds it to its MaximumSize),
               ' the Activate button inside it.
               Assert.Equal(New Size(744, 242), register.ClientSize)
               Assert.True(register.ClientRectangle.Contains(register.SimpleButton1.Bounds))
               ' 83 characters is one short of the 84 used next, so the two clicks fall on either
               ' side of the length check: the first is refused for length, the second for not
               ' matching.
               register.TextBox2.Text = New String("A"c, 83)
               ' Answering gives OK to the one message box the click raises and returns its text.
               ' A second dialog would have no answer left and would fail the test as unexpected.
               Dim texts = Answering({"OK"}, Sub() register.SimpleButton1.PerformClick())
               Assert.Equal("Sorry but this does not look to be a long enough serial code to actiave!", texts(0))
               register.TextBox2.Text = New String("A"c, 84)
               texts = Answering({"OK"}, Sub() register.SimpleButton1.PerformClick())
               Assert.Equal("Sorry but the code you entered does not match any of our codes over here!", texts(0))
               Assert.Equal("Deactivated", register.LabelControl3.Text)
               ' Available stays false after both refusals, so the media menu item is hidden while
               ' the product is deactivated.
               Assert.False(Forms.Form1.MediaFileToolStripMenuItem.Available)
           End Sub)
    End Sub

    <Fact>
    Public Sub TheTrialUnlocksMediaFileAndCountsDown()
        UI(Sub()
               Dim register = StartUnregistered(trials:=1)
               ' One trial click is expected to raise two message boxes. With the count set to 1,
               ' the count falls to 0, and the first box reports 0 remaining.
               Dim texts = Answering({"OK", "OK"}, Sub() register.SimpleButton4.PerformClick())
               Assert.StartsWith("You picked to use the trial. Trial Times Remaining: 0", texts(0))
               Assert.Equal(0, Settings.trialnumber)
               Assert.Equal("Activated (Trial)", register.LabelControl3.Text)
               ' The title bar shows TextExtra.
               Assert.NotEmpty(Xdotool("search --onlyvisible --name ""^Registration - Trial is Activated!$"""))
               Assert.True(Forms.registerYES.Visible)
               Assert.True(Forms.Form1.MediaFileToolStripMenuItem.Available)
               ' With no trials left, a second click is refused, and the count stays at 0 rather
               ' than going below it.
               texts = Answering({"OK"}, Sub() register.SimpleButton4.PerformClick())
               Assert.StartsWith("Sorry but your don't have any trials left.", texts(0))
               Assert.Equal(0, Settings.trialnumber)
           End Sub)
        ' A second body starts the program afresh with zero trials from the outset, so the button
        ' is disabled before any click.
        UI(Sub()
               Dim register = StartUnregistered(trials:=0)
               Assert.False(register.SimpleButton4.Enabled)
               Assert.Equal("Trials Finished!", register.SimpleButton4.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub OpensThePurchasePageAndTellsHowToRenew()
        UI(Sub()
               Dim register = StartUnregistered()
               Dim main = Forms.Form1
               ' Declining with No opens nothing. Only the second click, answered Yes, loads the
               ' purchase page into the current tab, and WaitForPage then matches its address by
               ' prefix.
               Answering({"No", "OK"}, Sub() register.SimpleButton3.PerformClick())
               Answering({"Yes", "OK"}, Sub() register.SimpleButton3.PerformClick())
               WaitForPage(main, "http://licensing.example/index/buy_serial_keys/0-7")
               Assert.Equal("Buy a Red Apple Serial Key", main.TabControl1.SelectedTab.Text)
               Dim texts = Answering({"OK"}, Sub() register.SimpleButton2.PerformClick())
               Assert.StartsWith("Need a new license?", texts(0))
           End Sub)
    End Sub

End Class
