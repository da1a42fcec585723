Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The tests drive the program's own forms and check the files its Ad-Blocker installer leaves in
''' Logs, with the downloads served either from Server.DataFolder or, inside Downloading, by a small
''' server of the test's own.
''' </summary>
Public Class AdBlockerTests

    ''' <summary>
    ''' Every path below is this folder with a file name appended, so the trailing backslash is
    ''' needed.
    ''' </summary>
    Private Const Logs As String = "C:\Red Apple\bin\Release\Logs\"

    <Fact>
    Public Sub InstallsTheBasicDownloads()
        UI(Sub()
               Dim main = Start()
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim installer = Forms.addadblcoker
               Assert.True(installer.Visible)
               ' With the second tab selected, Button2 is the install that must end with the Basic
               ' success message checked below.
               installer.TabControl1.SelectedIndex = 1
               Dim texts = Answering({"OK"}, Sub()
                                                 installer.Button2.PerformClick()
                                                 ' The click only starts the downloads; waiting until
                                                 ' the installer has been disposed means the message
                                                 ' has been answered before texts(0) is read.
                                                 WaitFor(Function() installer.IsDisposed)
                                             End Sub)
               Assert.Equal("Ad-Blocker (Basic) was successfully installed!", texts(0))
               ' The files can still appear after the message, so the test waits for all three
               ' before reading ADB.txt.
               WaitFor(Function() File.Exists(Logs & "ADB.txt") AndAlso File.Exists(Logs & "Adblock.dll") AndAlso File.Exists(Logs & "blacklist.xml"))
               Assert.Contains("ads.example", File.ReadAllText(Logs & "ADB.txt"))
           End Sub)
        ' A download that fails is told as a failure, not as an install.
        UI(Sub()
               Dim main = Start()
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim installer = Forms.addadblcoker
               installer.TabControl1.SelectedIndex = 1
               ' Here blacklist.xml is answered first and Adblock.dll is answered 404, so one
               ' download fails and the message must say so instead of reporting an install.
               Dim texts = Answering({"OK"}, Sub() Downloading("blacklist.xml", "Adblock.dll", Sub()
                                                                                                    installer.Button2.PerformClick()
                                                                                                    WaitFor(Function() installer.IsDisposed)
                                                                                                End Sub))
               Assert.StartsWith("Ad-Blocker could not be installed!", texts(0))
           End Sub)
    End Sub

    <Fact>
    Public Sub InstallsTheAdvancedDownloads()
        UI(Sub()
               Dim main = Start()
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim installer = Forms.addadblcoker
               ' The installer closes when all its downloads are done, though one is done long before
               ' the others, and their sizes are not told.
               Downloading("Interop.MSHTML.dll", Nothing, Sub()
                                                              installer.Button1.PerformClick()
                                                              WaitFor(Function() installer.IsDisposed)
                                                          End Sub)
               Assert.True(Forms.verify.Visible)
               For Each download In {"ADB.txt", "blacklist.xml", "Interop.MSHTML.dll", "Interop.SHDocVw.dll", "Adblock.dll"}
                   ' Each of the five files must match the data folder's copy byte for byte, so a
                   ' download cut short by the missing lengths fails here.
                   Assert.Equal(File.ReadAllBytes(Path.Combine(Server.DataFolder, "downloads.example/Server_Data/Red_Apple/Ad-Blocker", download)), File.ReadAllBytes(Logs & download))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub ListWindowShowsTheListAndItsHelpAndPlugins()
        UI(Sub()
               ' The callback writes ADB.txt before the program starts, so the list window opens
               ' on an installed list.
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
               ' Button3 must hide the list and show PluginsRA, keeping the list form alive rather
               ' than disposing it.
               list.Button3.PerformClick()
               Assert.True(Forms.PluginsRA.Visible)
               Assert.False(list.Visible)
               Assert.False(list.IsDisposed)
               ' Only a user's close is held back: the program's exit goes on.
               Dim exiting As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
               Raise(list, "OnFormClosing", exiting)
               Assert.False(exiting.Cancel)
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
                                    ' 5 is neither 0 nor 1, so opening the list must read it as on
                                    ' and rewrite it as 1.
                                    Settings.blocked = 5
                                End Sub)
               main.ADBlockerToolStripMenuItem.PerformClick()
               Dim list = Forms.adblocker
               Assert.Equal(1, Settings.blocked)
               Assert.True(list.CheckBox1.Checked)
               list.CheckBox1.Checked = False
               ' Button1 stores the box: unchecked gives 0, checked gives 1.
               list.Button1.PerformClick()
               Assert.Equal(0, Settings.blocked)
               list.CheckBox1.Checked = True
               list.Button1.PerformClick()
               Assert.Equal(1, Settings.blocked)
           End Sub)
        ' A second run starting from a stored 0 checks that off loads as an unchecked box.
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

    ''' <summary>
    ''' Runs action with the downloads going through a server that sends no lengths, answers the file
    ''' first at once and the others half a second after it, and answers missing (or what it does not
    ''' hold) as not found.
    ''' </summary>
    Private Shared Sub Downloading(first As String, missing As String, action As Action)
        ' Port 0 lets the system choose a free port, read back from LocalEndpoint when the proxy
        ' address is built.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        ' Set once the first file's connection is closed; every other answer waits for it (at most
        ' 5 seconds) and then half a second more.
        Dim firstDone As New ManualResetEvent(False)
        Dim serving As New Thread(Sub()
                                      Try
                                          Do
                                              Dim client As TcpClient = listener.AcceptTcpClient()
                                              ' Each connection gets its own thread, so answers
                                              ' held back waiting for the first one cannot delay
                                              ' it.
                                              Dim answer As New Thread(Sub()
                                                                           Using client
                                                                               Dim stream As NetworkStream = client.GetStream()
                                                                               Dim reader As New StreamReader(stream)
                                                                               Dim name As String = reader.ReadLine().Split(" "c)(1).Split("/"c).Last()
                                                                               ' The headers are read up to the blank line that
                                                                               ' ends them before any answer is written.
                                                                               Do Until reader.ReadLine() = ""
                                                                               Loop
                                                                               If name <> first Then firstDone.WaitOne(5000) : Thread.Sleep(500)
                                                                               Dim data As String = Path.Combine(Server.DataFolder, "downloads.example/Server_Data/Red_Apple/Ad-Blocker", name)
                                                                               Dim found As Boolean = name <> missing AndAlso File.Exists(data)
                                                                               ' No Content-Length is sent, so the client can only
                                                                               ' find the body's end when the connection closes.
                                                                               Dim head As Byte() = Text.Encoding.ASCII.GetBytes(If(found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf & "Connection: close" & vbCrLf & "Proxy-Connection: close" & vbCrLf & vbCrLf)
                                                                               stream.Write(head, 0, head.Length)
                                                                               If found Then stream.Write(File.ReadAllBytes(data), 0, CInt(New FileInfo(data).Length))
                                                                               ' Closing before firstDone is set means the first
                                                                               ' body has been fully sent before any other answer
                                                                               ' starts.
                                                                               client.Close()
                                                                               If name = first Then firstDone.Set()
                                                                           End Using
                                                                       End Sub)
                                              answer.IsBackground = True
                                              answer.Start()
                                          Loop
                                      Catch ex As SocketException
                                          ' The listener stopped.
                                      End Try
                                  End Sub)
        serving.IsBackground = True
        serving.Start()
        ' The previous default proxy is kept so the Finally can put it back even when action
        ' throws, leaving later code on its usual proxy.
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Try
            action()
        Finally
            WebRequest.DefaultWebProxy = proxy
            ' Stopping the listener makes the pending AcceptTcpClient throw SocketException, which
            ' ends the serving loop.
            listener.Stop()
        End Try
    End Sub

End Class
