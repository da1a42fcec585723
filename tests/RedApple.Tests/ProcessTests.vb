Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Exit and closing end the process, so these start the program as a child process in a working
''' folder of its own, end it as the user does, and read what it saved.
''' </summary>
Public Class ProcessTests

    Private Shared splashShown As Boolean

    Private Shared Function Launch(folder As String, Optional ready As String = "^Red Apple Alert!$") As Process
        ' The tests' own windows share the display: none may take the clicks meant for the child.
        UI(AddressOf CloseAll)
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Red Apple.exe")
        Dim bin As String = Path.GetDirectoryName(program)
        File.Copy(Path.Combine(Root, "src", "FenteRioVerified.cer"), bin & "\Cert\FenteRioVerified.cer", True)
        Dim start As New ProcessStartInfo("mono", """" & program & """") With {.WorkingDirectory = folder, .UseShellExecute = False}
        start.EnvironmentVariables("HOME") = folder
        start.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & Server.Port
        start.EnvironmentVariables("MONO_BROWSER_ENGINE") = "webkit"
        Dim child As Process = Process.Start(start)
        ' The splash screen shows first; the tips window opens at the end of Form1_Load, then the
        ' home page loads (its tab then has the page's title).
        splashShown = False
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until Windows(child, ready).Any() OrElse Date.Now > until
            splashShown = splashShown OrElse Windows(child, "^Starting\.\.\.$").Any()
            Threading.Thread.Sleep(100)
        Loop
        Threading.Thread.Sleep(2000)
        Return child
    End Function

    ''' <summary>
    ''' The child's visible windows with that name (the tests' own windows share the display).
    ''' </summary>
    Private Shared Function Windows(child As Process, name As String) As String()
        Return Xdotool("search --onlyvisible --pid " & child.Id & " --name """ & name & """").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function Geometry(window As String) As Dictionary(Of String, Integer)
        Return Xdotool("getwindowgeometry --shell " & window).Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).
            Select(Function(line) line.Split("="c)).ToDictionary(Function(pair) pair(0), Function(pair) Integer.Parse(pair(1)))
    End Function

    Private Shared Sub Click(x As Integer, y As Integer)
        Xdotool("mousemove --sync " & x & " " & y & " click 1")
        Threading.Thread.Sleep(500)
    End Sub

    Private Shared Function History(child As Process) As String()
        If Not child.WaitForExit(20000) Then
            child.Kill()
            Throw New TimeoutException("The program did not end.")
        End If
        Return File.ReadAllLines(Path.Combine(child.StartInfo.WorkingDirectory, "C:\Red Apple\history.txt"))
    End Function

    Private Shared Function NewHistory() As String
        Dim folder As String = NewFolder()
        File.WriteAllLines(Path.Combine(folder, "C:\Red Apple\history.txt"), {"http://studio.example/redapple"})
        Return folder
    End Function

    ''' <summary>
    ''' Clicks a menu of the main window, then the item at index of the count its drop-down shows.
    ''' </summary>
    Private Shared Sub Choose(child As Process, menuX As Integer, index As Integer, count As Integer)
        Dim main = Geometry(Windows(child, "^Red Apple$")(0))
        Dim before As String() = Windows(child, "")
        Click(main("X") + menuX, main("Y") + 12)
        Dim menu = Geometry(Windows(child, "").Except(before).First())
        Dim itemHeight As Integer = (menu("HEIGHT") - 4) \ count
        Click(menu("X") + 40, menu("Y") + 2 + itemHeight * index + itemHeight \ 2)
    End Sub

    Private Shared Sub CloseMainWindow(child As Process)
        For Each window In Windows(child, "^Red Apple$")
            CloseWindow(New IntPtr(Long.Parse(window)))
        Next
    End Sub

    <Fact>
    Public Sub ClosingSavesTheHistoryAndBookmarksAndRemindsOfTheUpdate()
        Dim folder As String = NewHistory()
        Dim child As Process = Launch(folder)
        Assert.True(splashShown)
        Choose(child, 185, 2, 10) ' Tools, Bookmark Page
        CloseMainWindow(child)
        Assert.Equal({"http://studio.example/redapple", "http://fenterio.wix.com/redapple#!starting-page/cnmj", "http://fenterio.wix.com/redapple#!starting-page/cnmj"}, History(child))
        Assert.Equal({"Red Apple Start Page"}, File.ReadAllLines(Path.Combine(folder, "C:\Red Apple\favoritename.txt")))
        Assert.Equal({"http://fenterio.wix.com/redapple#!starting-page/cnmj"}, File.ReadAllLines(Path.Combine(folder, "C:\Red Apple\favoriteurl.txt")))

        ' With an update pending, closing reminds of it; either answer clears the reminder.
        Dim settings As String = Directory.GetFiles(Path.Combine(folder, ".local", "share"), "user.config", SearchOption.AllDirectories).Single()
        Dim config As XDocument = XDocument.Load(settings)
        Dim update As Func(Of XElement) = Function() config.Descendants("setting").Single(Function(setting) setting.@name = "update").<value>.Single()
        update().Value = "False"
        config.Save(settings)
        child = Launch(folder)
        CloseMainWindow(child)
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until Windows(child, "^Red Apple Needs A Update!$").Any() OrElse Date.Now > until
            Threading.Thread.Sleep(200)
        Loop
        Xdotool("windowfocus --sync " & Windows(child, "^Red Apple Needs A Update!$").Single() & " key Tab Return")
        Dim saved As Integer = History(child).Length
        ' No turns the reminder off.
        config = XDocument.Load(settings)
        Assert.Equal("True", update().Value)

        ' With another window open, closing asks first; Yes goes on with the closing steps.
        config.Descendants("setting").Single(Function(setting) setting.@name = "windows").<value>.Single().Value = "True"
        config.Save(settings)
        child = Launch(folder)
        CloseMainWindow(child)
        until = Date.Now.AddSeconds(10)
        Do Until Windows(child, "^Red Apple is Closing!$").Any() OrElse Date.Now > until
            Threading.Thread.Sleep(200)
        Loop
        Xdotool("windowfocus --sync " & Windows(child, "^Red Apple is Closing!$").Single() & " key Return")
        Assert.Equal(saved + 2, History(child).Length)
    End Sub

    ''' <summary>
    ''' What the program saves in the settings is read back on the next start: the tips window's "Don't
    ''' Show again" keeps it closed.
    ''' </summary>
    <Fact>
    Public Sub TheTipsWindowStaysClosedAfterDontShowAgain()
        Dim folder As String = NewHistory()
        Dim child As Process = Launch(folder)
        Dim tips As String = Windows(child, "^Red Apple Alert!$").Single()
        Dim box = Geometry(tips)
        Click(box("X") + 10, box("Y") + 146) ' Don't Show again, at 2, 138 in the window
        CloseWindow(New IntPtr(Long.Parse(tips)))
        Threading.Thread.Sleep(1000)
        CloseMainWindow(child)
        History(child)
        child = Launch(folder, "^Red Apple Start Page$")
        Assert.Empty(Windows(child, "^Red Apple Alert!$"))
        CloseMainWindow(child)
        History(child)
    End Sub

    <Fact>
    Public Sub ExitEndsWithoutTheClosingSteps()
        ' Without the tabs' close image the program goes on, only the tabs go undrawn.
        Dim folder As String = NewHistory()
        File.Delete(Path.Combine(folder, "C:\Red Apple\bin\Release\Close.gif"))
        Dim child As Process = Launch(folder)
        Choose(child, 25, 9, 10) ' File, Exit
        Assert.Equal({"http://studio.example/redapple"}, History(child))
    End Sub

    ' Closing a window as its close box does: the X client message WM_DELETE_WINDOW.
    <DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XInternAtom(display As IntPtr, name As String, onlyIfExists As Boolean) As IntPtr
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XSendEvent(display As IntPtr, window As IntPtr, propagate As Boolean, mask As IntPtr, ByRef message As ClientMessage) As Integer
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(display As IntPtr) As Integer
    End Function

    <StructLayout(LayoutKind.Sequential)>
    Private Structure ClientMessage
        Public Type As Integer
        Public Serial As IntPtr
        Public SendEvent As Integer
        Public Display As IntPtr
        Public Window As IntPtr
        Public MessageType As IntPtr
        Public Format As Integer
        Public Protocol As IntPtr
        Public Time As IntPtr
        ' An XEvent is 24 longs long.
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)>
        Public Rest As IntPtr()
    End Structure

    Private Shared Sub CloseWindow(window As IntPtr)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim message As New ClientMessage With {.Type = 33, .Display = display, .Window = window, .Format = 32,
            .MessageType = XInternAtom(display, "WM_PROTOCOLS", False), .Protocol = XInternAtom(display, "WM_DELETE_WINDOW", False), .Rest = New IntPtr(14) {}}
        XSendEvent(display, window, False, IntPtr.Zero, message)
        XCloseDisplay(display)
    End Sub

End Class
