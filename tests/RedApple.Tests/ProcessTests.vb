Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Exit and closing end the process, so these start the program as a child process in a working
''' folder of its own, end it as the user does, and read what it saved.
''' </summary>
Public Class ProcessTests

    Private Shared Function Launch() As Process
        UI(Sub()
           End Sub)
        Dim folder As String = NewFolder()
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Red Apple.exe")
        Dim bin As String = Path.GetDirectoryName(program)
        File.Copy(Path.Combine(Root, "src", "FenteRioVerified.cer"), bin & "\Cert\FenteRioVerified.cer", True)
        File.WriteAllLines(Path.Combine(folder, "C:\Red Apple\history.txt"), {"http://studio.example/redapple"})
        Dim start As New ProcessStartInfo("mono", """" & program & """") With {.WorkingDirectory = folder, .UseShellExecute = False}
        start.EnvironmentVariables("HOME") = folder
        start.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & Server.Port
        start.EnvironmentVariables("MONO_BROWSER_ENGINE") = "webkit"
        Dim child As Process = Process.Start(start)
        ' The tips window opens at the end of Form1_Load; then the home page loads.
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until Windows("^Red Apple Alert!$").Any() OrElse Date.Now > until
            Threading.Thread.Sleep(200)
        Loop
        Threading.Thread.Sleep(2000)
        Return child
    End Function

    Private Shared Function Xdotool(arguments As String) As String
        Dim command As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool As Process = Process.Start(command)
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Function Windows(name As String) As String()
        Return Xdotool("search --onlyvisible --name """ & name & """").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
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

    <Fact>
    Public Sub ClosingTheWindowSavesTheHistoryAndEnds()
        Dim child As Process = Launch()
        For Each window In Windows("^Red Apple$")
            CloseWindow(New IntPtr(Long.Parse(window)))
        Next
        Assert.Equal({"http://studio.example/redapple", "http://fenterio.wix.com/redapple#!starting-page/cnmj", "http://fenterio.wix.com/redapple#!starting-page/cnmj"}, History(child))
    End Sub

    <Fact>
    Public Sub ExitEndsWithoutTheClosingSteps()
        Dim child As Process = Launch()
        ' File, then the last item of the menu that opens: Exit.
        Dim main = Geometry(Windows("^Red Apple$")(0))
        Dim before As String() = Windows("")
        Click(main("X") + 25, main("Y") + 12)
        Dim menu = Geometry(Windows("").Except(before).First())
        Click(menu("X") + 40, menu("Y") + menu("HEIGHT") - 12)
        Assert.Equal({"http://studio.example/redapple"}, History(child))
        Assert.Equal(0, child.ExitCode)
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
