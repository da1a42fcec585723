Option Strict Off
Imports Microsoft.Win32
Imports FastColoredTextBoxNS
Imports System.Security
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
#Region "Close/ Load Events"
    ''' <summary>
    ''' Saves and restores the browser window's session and gates startup. On load, when the network
    ''' is available, it writes a registry value, installs a publisher certificate and fades the
    ''' form in. It then loads the home page, history and favorites from text files into lists and
    ''' toolbar buttons, applies form chrome and palette settings, and checks registration; when
    ''' offline it only hides itself and shows servermessage. On closing it may ask for
    ''' confirmation, rewrites the history file, appends the favorites files, may offer an update,
    ''' then fades out and ends the process. The text files are the state shared between the two
    ''' handlers, and the favorite name and URL files are paired by line position. The navigation
    ''' buttons hand their work to background workers.
    ''' </summary>
    Private Sub RApplestart_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Load recomputes bookset from whether the bookmark strip has any buttons, so clearing it
        ' here only resets the flag until the next start.
        If My.Settings.bookset = True Then
            My.Settings.bookset = False
            My.Settings.Save()
        End If
        ' Answering No cancels the close before anything is written, so history and favorites stay
        ' unsaved. Answering Yes clears the flag so the next close does not ask again.
        If My.Settings.windows = True Then
            Dim close As DialogResult = KryptonMessageBox.Show("Red Apple is closing, but you still have a window open." & vbNewLine & "Do you want to close Red Apple completely?", "Red Apple is Closing!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If close = Windows.Forms.DialogResult.Yes Then
                My.Settings.windows = False
                My.Settings.Save()
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If

        Dim text As String, text3 As String, text4 As String
        Dim browser As BrowserEngine
        Try
            ' The history file is deleted and rebuilt with one line per list item, so it mirrors
            ' the history list. If the list is empty, no file exists afterwards, and Load's read
            ' of it throws inside its own Try and leaves the list empty.
            System.IO.File.Delete("C:\Red Apple\history.txt")
            For Each text In history.Lsthistory.Items
                System.IO.File.AppendAllText("C:\Red Apple\history.txt", text & vbNewLine)
            Next

            ' The favorite name and URL files are appended to without being cleared first. Load
            ' pairs their lines by position, so both lists must be written in the same order and
            ' with the same count.
            For Each text3 In lstname.Items
                System.IO.File.AppendAllText("C:\Red Apple\favoritename.txt", text3 & vbNewLine)
            Next

            For Each text4 In lsturl.Items
                System.IO.File.AppendAllText("C:\Red Apple\favoriteurl.txt", text4 & vbNewLine)
            Next
        Catch ex As Exception
            KryptonMessageBox.Show("Red Apple did not close properly because 'C:\Red Apple\history.txt''C:\Red Apple\favoritename.txt''C:\Red Apple\favoriteurl.txt' was not found or is corrupted!", "Stop Error: Failed to Close Properly", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The selected tab's Tag holds that tab's BrowserEngine; Load reads it the same way.
            browser = TabControl1.SelectedTab.Tag
            browser.navigate("")
        End Try
        Try
            ' A False update flag means a reminder is pending. Either answer sets it back to True,
            ' so the prompt appears once per pending update. A Yes starts the updater and the End
            ' statement terminates the process at once, so the fade-out below is skipped.
            If My.Settings.update = False Then
                Dim updateanswer As DialogResult = KryptonMessageBox.Show("Red Apple needs to be updated! This is just a reminder, if you close now Red Apple will notify you when Red Apple launches again." & vbNewLine & "Would you like to update now?", "Red Apple Needs A Update!", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                If updateanswer = Windows.Forms.DialogResult.Yes Then
                    Process.Start("C:\Red Apple\bin\Release\Updater\Red Apple Update.exe")
                    My.Settings.update = True
                    My.Settings.Save()
                    message.Close()
                    End
                ElseIf updateanswer = Windows.Forms.DialogResult.No Then
                    My.Settings.update = True
                    My.Settings.Save()
                    message.Close()
                End If
            End If
        Catch ex As Exception
            KryptonMessageBox.Show("Critical Error!" & vbNewLine & "Orignal Error " & ex.Message, "Critical Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The fade-out sets opacity to 0.9, 0.8 … 0.1. After the 0.1 step k becomes 0 and the loop
        ' stops: nine 50 ms steps on the UI thread. The following End ends the whole application
        ' without raising further form events.
        Dim k As Integer = 90

        Do
            Me.Opacity = k / 100.0
            Me.Refresh()
            Threading.Thread.Sleep(50)
            k -= 10
        Loop Until k < 10
        End
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' All of startup depends on this check. When offline, only the Else branch runs: this form
        ' hides and servermessage is shown centred and topmost.
        If My.Computer.Network.IsAvailable() = True Then
            Timer30.Start()
            Try
                ' Registry.SetValue stores the string as a DWord named after the executable, under
                ' the current-user path built from BrowserKeyPath. A failure only shows a message
                ' and loading goes on.
                Dim regvalue As String = "9999"
                Dim regkeyv As String = "Red Apple.exe"
                Registry.SetValue(Registry.CurrentUser.ToString() & BrowserKeyPath, regkeyv, regvalue, RegistryValueKind.DWord)
            Catch ex As Exception
                KryptonMessageBox.Show("Sorry but we can't write to the registry!" & vbNewLine & "Red Apple needs to write to the registry to set update values." & vbNewLine & "Catch Error:" & vbNewLine & ex.Message)
            End Try
            Try
                ' The certificate file is expected in a Cert folder next to the executable.
                ' InstallCertificate swallows store errors but not the certificate load, so a
                ' missing or unreadable file is what usually ends up in this Catch.
                Dim strFileName As String = System.Windows.Forms.Application.StartupPath & "\Cert\FenteRioVerified.cer"
                InstallCertificate(strFileName)
            Catch ex As Exception
                KryptonMessageBox.Show("Sorry but Red Apple can not install FenteRio Certificate to authenticate the publisher!" & vbNewLine & "Red Apple needs to install this certificate to verify the owner of Red Apple." & vbNewLine & "Catch Error:" & vbNewLine & ex.Message)
            End Try
            SplitContainer1.Panel1Collapsed = True
            SplitContainer2.Panel2Collapsed = True
            SplitContainer3.Panel2Collapsed = True

            ' The fade-in adds 0.1 per 100 ms step until the value passes 1.1. Floating-point sums
            ' make this about a dozen steps, blocking the UI thread for over a second.
            Dim i As Double = 0
            Do
                Me.Opacity = i 'Our form will slowly become visible 
                Me.Refresh()
                Threading.Thread.Sleep(100)
                i += 0.1
            Loop Until i > 1.1
            Try
                ' An existing but empty home file makes the code fall back to the built-in home
                ' page and open Options so the user can set one. Otherwise the whole file text
                ' becomes the home page. A missing file is created from the current setting.
                ' Because WriteLine adds a line break, a later ReadToEnd returns the address with
                ' that break at its end.
                If System.IO.File.Exists("C:\Red Apple\bin\Release\home.txt") = True Then
                    Using ReadHomeFile As New IO.StreamReader("C:\Red Apple\bin\Release\home.txt")
                        Dim OutString2 As String = ReadHomeFile.ReadToEnd
                        ' Comparing a String to Nothing with = treats an empty string as equal, so
                        ' a zero-length file takes this branch.
                        If OutString2 = Nothing Then
                            My.Settings.homepage = "http://fenterio.wix.com/redapple#!starting-page/cnmj"
                            Options1.Show()
                            Options1.TopMost = True

                            KryptonMessageBox.Show("Red Apple detects that you have our home page that we set for you." & vbNewLine & "Please click ok to setup your own home page for future use!", "Setup your home page!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Options1.TopMost = False
                            My.Settings.homepage = OutString2
                            ReadHomeFile.Close()
                        End If
                    End Using
                Else
                    Dim homepage As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("C:\Red Apple\bin\Release\home.txt", True)
                    homepage.WriteLine(My.Settings.homepage.ToString)
                    homepage.Close()
                End If
            Catch ex1 As Exception
                KryptonMessageBox.Show("Failed to initialize your last saved home page!", "Error: home.var*", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            txturl.Select()
            ' This block is already inside the network-available branch, so this test is True only
            ' if the network drops between the two checks. Any error in it is ignored.
            If My.Computer.Network.IsAvailable() = False Then
                Try
                    Dim browser As BrowserEngine
                    browser = TabControl1.SelectedTab.Tag
                    browser.navigate(My.Settings.homepage)
                    If browser.DocumentText.Contains(My.Settings.homepage) = True Then
                        Options1.Show()
                        Options1.TabControl1.TabIndex = 6
                        Options1.Picinterupted.Visible = True
                    Else
                        Options1.Show()
                        Options1.TabControl1.TabIndex = 6
                        Options1.Picbad.Visible = True
                    End If
                Catch ex As Exception
                End Try
            End If

            ' The order of these entries sets the index used for the default. SelectedIndex 1
            ' picks the second entry.
            cmbsearchengines.Items.Add("Bing")
            cmbsearchengines.Items.Add("Google")
            cmbsearchengines.Items.Add("Yahoo")
            cmbsearchengines.Items.Add("Youtube")
            cmbsearchengines.Items.Add("Ebay")
            cmbsearchengines.Items.Add("DuckDuckGo")
            cmbsearchengines.Items.Add("Wikipedia")
            cmbsearchengines.SelectedIndex = 1
            With Me
                Dim text As String, text1 As String, text2 As String, text4 As String
                ' addtab creates the first tab; it must run before any code below reads
                ' TabControl1.SelectedTab.Tag. A homeblank of 0 means the home page is loaded into
                ' it.
                .addtab(TabControl1)
                If My.Settings.homeblank = 0 Then
                    Dim browser1 As BrowserEngine
                    browser1 = TabControl1.SelectedTab.Tag
                    browser1.navigate(My.Settings.homepage)
                End If

                Try
                    ' The history form is shown and then hidden before its list is filled. If the
                    ' history file is missing, the Catch leaves the list empty.
                    history.Show()
                    history.Visible = False
                    For Each text In System.IO.File.ReadAllLines("C:\Red Apple\history.txt")
                        history.Lsthistory.Items.Add(text.ToString)
                    Next

                Catch ex As Exception

                End Try
                Try
                    ' URLs are loaded into ListBox3 first; its selected index then serves as a
                    ' cursor for pairing each favorite name with its URL.
                    For Each text2 In System.IO.File.ReadAllLines("C:\Red Apple\favoriteurl.txt")
                        ListBox3.Items.Add(text2)
                    Next
                Catch ex As Exception
                End Try
                Try
                    ListBox3.SelectedIndex = 0
                Catch ex As Exception
                End Try
                ' Each name line becomes a toolbar button whose Tag is the URL under the cursor,
                ' and the cursor then moves on. With names A, B and URLs u1, u2, A gets u1 and B
                ' gets u2. The increment after B sets index 2 on a two-item list, which throws and
                ' is caught after every button has been added. If there are fewer URLs than names,
                ' the remaining names are dropped the same way.
                Try
                    For Each text1 In System.IO.File.ReadAllLines("C:\Red Apple\favoritename.txt")
                        Dim click As New System.Windows.Forms.ToolStripButton
                        click.Text = text1
                        click.Tag = ListBox3.SelectedItem.ToString()
                        ToolStrip3.Items.Add(click)
                        ListBox3.SelectedIndex += 1
                    Next
                Catch ex As Exception
                End Try

                ' Runs after the bookmark buttons exist.
                createdbookclic()

                For Each text4 In My.Settings.favoritesite
                    ListBox1.Items.Add(text4)
                Next

                Dim brows As BrowserEngine
                If My.Computer.Network.IsAvailable() = False Then
                    brows = TabControl1.SelectedTab.Tag
                Else
                    Refresh()

                End If

                If InStr(txturl.Text, "https://", CompareMethod.Binary) Then
                    PictureBox2.Visible = True
                Else
                    PictureBox2.Visible = False
                End If

                ' Copies the history items loaded above, so it must come after the history file is
                ' read.
                For Each item As Object In history.Lsthistory.Items
                    ListBox2.Items.Add(item)
                Next

                If IO.File.Exists("C:\Red Apple\bin\Release\Red Apple Web Installer.exe") = True Then
                    IO.File.Delete("C:\Red Apple\bin\Release\Red Apple Web Installer.exe")
                End If

                ' The presence of this log file is the stored on/off state of the ad blocker menu
                ' item.
                If IO.File.Exists("C:\Red Apple\bin\Release\Logs\ADB.txt") = True Then
                    ADBlockerToolStripMenuItem.CheckState = CheckState.Checked
                Else
                    ADBlockerToolStripMenuItem.CheckState = CheckState.Unchecked
                End If
                checkextensions()
                Try
                    ' Only the exact value "On" shows the message form; any other value is
                    ' normalised to "Off" and saved.
                    If My.Settings.onoff = "On" Then
                        My.Settings.Save()
                        message.Show()
                    Else
                        My.Settings.onoff = "Off"
                        My.Settings.Save()

                    End If
                Catch ex As Exception
                End Try
                cmbsearchengines.Visible = True
                PictureBox3.Visible = True
                Me.Select()
                ' The Logs folder must exist before registerproduct runs, because that method
                ' creates its serial file inside it.
                If System.IO.Directory.Exists("C:\Red Apple\bin\Release\Logs") = True Then
                Else
                    IO.Directory.CreateDirectory("C:\Red Apple\bin\Release\Logs")
                End If

                ' A single setting switches form chrome on or off for this form and for all other
                ' forms listed. The palette comes from stylesetting, and a Style.txt file, when
                ' present, overrides it. Only black, blue and silver are recognised in that file;
                ' sparkleblue is reachable only through the setting.
                If My.Settings.renders = True Then
                    Me.AllowFormChrome = True
                    history.AllowFormChrome = True
                    adblocker.AllowFormChrome = True
                    addadblcoker.AllowFormChrome = True
                    addfav.AllowFormChrome = True
                    alreadyinstalled.AllowFormChrome = True
                    change.AllowFormChrome = True
                    CheckUpdate.AllowFormChrome = True
                    ExtensionHelp.AllowFormChrome = True
                    Legal.AllowFormChrome = True
                    message.AllowFormChrome = True
                    Options1.AllowFormChrome = True
                    PluginsRA.AllowFormChrome = True
                    RAHelp.AllowFormChrome = True
                    splash.AllowFormChrome = True
                    stat.AllowFormChrome = True
                    If My.Settings.stylesetting = "black" Then
                        KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black
                    End If
                    If My.Settings.stylesetting = "blue" Then
                        KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
                    End If
                    If My.Settings.stylesetting = "silver" Then
                        KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
                    End If
                    If My.Settings.stylesetting = "sparkleblue" Then
                        KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
                    End If

                    If System.IO.File.Exists("C:\Red Apple\bin\Release\Logs\Style.txt") = True Then
                        ' The style file's whole text is compared exactly, so any trailing line
                        ' break or other character matches none of the values and leaves the
                        ' palette unchanged.
                        Dim ReadStyleFile As New IO.StreamReader("C:\Red Apple\bin\Release\Logs\Style.txt")
                        Dim OutString3 As String = ReadStyleFile.ReadToEnd
                        ReadStyleFile.Close()
                        If OutString3 = "black" Then
                            KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black

                        End If
                        If OutString3 = "blue" Then
                            KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
                        End If
                        If OutString3 = "silver" Then
                            KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
                        End If

                    End If

                Else
                    Me.AllowFormChrome = False
                    history.AllowFormChrome = False
                    adblocker.AllowFormChrome = False
                    addadblcoker.AllowFormChrome = False
                    addfav.AllowFormChrome = False
                    alreadyinstalled.AllowFormChrome = False
                    change.AllowFormChrome = False
                    CheckUpdate.AllowFormChrome = False
                    ExtensionHelp.AllowFormChrome = False
                    Legal.AllowFormChrome = False
                    message.AllowFormChrome = False
                    Options1.AllowFormChrome = False
                    PluginsRA.AllowFormChrome = False
                    RAHelp.AllowFormChrome = False
                    splash.AllowFormChrome = False
                    stat.AllowFormChrome = False


                End If

                ' bookset is derived here from the toolbar count, and this value is what
                ' FormClosing clears. When there are no bookmarks and booksetshow is "On",
                ' booksetform is offered; any other value becomes "Off".
                If ToolStrip3.Items.Count = 0 Then
                    ToolStrip3.Visible = False
                    My.Settings.bookset = False
                Else
                    ToolStrip3.Visible = True
                    ToolStrip3.ShowItemToolTips = False
                    My.Settings.bookset = True
                End If

                If My.Settings.bookset = False Then
                    If My.Settings.booksetshow = "On" Then
                        My.Settings.Save()
                        booksetform.Show()
                    Else
                        My.Settings.booksetshow = "Off"
                        My.Settings.Save()
                    End If
                Else
                    My.Settings.bookset = True
                    My.Settings.Save()
                End If
                ' Called last among the checks, after the Logs folder is ensured.
                registerproduct()
                Me.Icon = New System.Drawing.Icon("C:\Red Apple\Red Apple Logo.ico")
            End With
        Else
            Me.Hide()
            servermessage.Show()
            servermessage.TopMost = True
            servermessage.StartPosition = FormStartPosition.CenterScreen
        End If

    End Sub
#End Region
#Region "Certificate"
    ''' <summary>
    ''' The certificate is loaded before the Try, so a bad or missing file throws to the caller.
    ''' Errors while opening or adding to the stores are swallowed silently.
    ''' </summary>
    Private Shared Sub InstallCertificate(ByVal cerFileName As String)
        Dim xCert As New System.Security.Cryptography.X509Certificates.X509Certificate2(cerFileName)
        ' The publisher's certificate is trusted for this user as that publisher alone, never as a
        ' root or issuing authority of the machine.
        Dim Store_TrustedPublisher As New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreName.TrustedPublisher, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
        ' The same certificate is also added to the current user's TrustedPeople store. If adding
        ' it to TrustedPublisher fails, this store is not touched.
        Dim Store_TrustedPeople As New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreName.TrustedPeople, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
        Try
            Store_TrustedPublisher.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadWrite)
            Store_TrustedPublisher.Add(xCert)
            Store_TrustedPublisher.Close()
            Store_TrustedPeople.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadWrite)
            Store_TrustedPeople.Add(xCert)
            Store_TrustedPeople.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Register Product"
    ''' <summary>
    ''' Checks registration from a serial file. A missing file is created empty. An empty file leads
    ''' to the registration prompt. A non-empty serial is checked, when online, against a remote
    ''' text list, and a match shows and checks the media menu item. After the Try, the Network menu
    ''' item's visibility follows whether that tool's executable exists, whatever happened before.
    ''' </summary>
    Private Sub registerproduct()
        Try
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER") = True Then
                Dim Readregisterfile As New IO.StreamReader("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER")
                Dim OutStr As String
                OutStr = Readregisterfile.ReadToEnd
                Readregisterfile.Close()
                TextBox1.Text = OutStr
                My.Settings.serial = OutStr
                My.Settings.Save()
                ' TextBox1 and the serial setting both hold the same text at this point, so the
                ' check below always matches. serialshow becomes "off" after any prompt, but that
                ' change is not saved in this method.
                If TextBox1.Text = Nothing Then
                    If My.Settings.serialshow = "on" Then
                        My.Settings.Save()
                        registerenter.Show()
                    End If
                    If My.Settings.serial = TextBox1.Text Then
                        My.Settings.serialshow = "off"
                    End If
                Else
                    If My.Computer.Network.IsAvailable Then
                        ' The whole response body is read as text and matched with Contains, so
                        ' the serial is found if it appears anywhere as a substring. An empty
                        ' serial cannot reach this point because it is handled in the branch
                        ' above.
                        Dim request As System.Net.HttpWebRequest = DirectCast(System.Net.HttpWebRequest.Create("http://fenterio.ucoz.net/Server_Data/Red_Apple/RA.REGISTERED.REGISTER"), System.Net.HttpWebRequest)
                        Dim respond As System.Net.HttpWebResponse = DirectCast(request.GetResponse(), System.Net.HttpWebResponse)
                        Dim responsereader As New System.IO.StreamReader(respond.GetResponseStream())
                        Dim outputstring As String = responsereader.ReadToEnd

                        Dim userserial As String = My.Settings.serial
                        If outputstring.Contains(userserial) Then
                            MediaFileToolStripMenuItem.Visible = True
                            MediaFileToolStripMenuItem.Checked = True

                        Else
                            If My.Settings.serialshow = "on" Then
                                My.Settings.Save()
                                registerenter.Show()
                            Else
                                My.Settings.serialshow = "off"
                                My.Settings.Save()

                            End If
                        End If
                    End If
                End If
            Else
                ' Creates an empty serial file, so the next start takes the empty-serial branch
                ' and may show the prompt.
                System.IO.File.Create("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If IO.File.Exists("C:\Red Apple\bin\Release\Logs\Network +\bin\Release\Network +.exe") = True Then
            NetworkToolStripMenuItem.Visible = True
        Else
            NetworkToolStripMenuItem.Visible = False
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Each navigation button starts its worker only when that worker is idle, so clicks made while
    ''' a previous request is still running are ignored rather than queued.
    ''' </summary>
    Private Sub btnback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnback.Click
        If Not BackgroundWorker2.IsBusy Then BackgroundWorker2.RunWorkerAsync()

    End Sub
    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        If Not BackgroundWorker3.IsBusy Then BackgroundWorker3.RunWorkerAsync()
    End Sub
    Private Sub btnforward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnforward.Click
        If Not BackgroundWorker4.IsBusy Then BackgroundWorker4.RunWorkerAsync()

    End Sub
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhome.Click
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub
End Class
