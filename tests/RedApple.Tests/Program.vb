Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as the application framework does: its forms on one UI thread, the renderer
''' stand-in plugged into Mono's WebBrowser, and the server stand-in behind the proxy setting.
''' Every test body runs on that thread, one after another.
''' </summary>
Friend Module Program
    Friend ReadOnly Root As String = FindRoot()
    Friend ReadOnly Server As New Servers.ProxyServer(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
    Private context As SynchronizationContext
    Private ReadOnly failures As New List(Of Exception)

    ' Starts the UI thread and the server stand-in once, before the first test body runs (not in the
    ' module's constructor: the UI thread reads this module's fields).
    Private Sub Begin()
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        ' As start.sh gives it, before the first font is measured (the child processes inherit it).
        Environment.SetEnvironmentVariable("FONTCONFIG_FILE", Path.Combine(Root, "fonts.conf"))
        Server.Start(0)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Server.Port)
        ' As the program's app.config sets it (the test host reads its own configuration).
        ServicePointManager.DefaultConnectionLimit = 100
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 AddHandler Application.ThreadException, Sub(sender, e) failures.Add(e.Exception)
                                 Using first As New Control()
                                     first.CreateControl()
                                 End Using
                                 context = SynchronizationContext.Current
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.WaitOne()
        ' Form1_Load installs the publisher certificate from beside the program.
        File.Copy(Path.Combine(Root, "src", "FenteRioVerified.cer"), Application.StartupPath & "\Cert\FenteRioVerified.cer", True)
    End Sub

    Private Function FindRoot() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "RedApple.sln"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return folder
    End Function

    ''' <summary>
    ''' Runs a test's body on the UI thread; an exception it or an event handler throws fails the test.
    ''' </summary>
    Sub UI(body As Action)
        If context Is Nothing Then Begin()
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEvent(False)
        context.Post(Sub()
                         Try
                             failures.Clear()
                             body()
                             Pump(100)
                             If failures.Count > 0 Then failure = failures(0)
                         Catch ex As Exception
                             failure = ex
                         Finally
                             finished.Set()
                         End Try
                     End Sub, Nothing)
        If Not finished.WaitOne(TimeSpan.FromMinutes(2)) Then
            Dim dialogs = Application.OpenForms.Cast(Of Form)().Where(Function(form) form.Modal).Select(Function(form) DialogText(form))
            Throw New TimeoutException("The UI thread is still busy, in these dialogs: " & String.Join(" | ", dialogs))
        End If
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Friend ReadOnly Property Forms As Red_Apple.My.MyProject.MyForms
        Get
            Return Red_Apple.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly Property Settings As Red_Apple.My.MySettings
        Get
            Return Red_Apple.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' A fresh working folder holding the placeholders under the names the program opens. Its fixed
    ''' Windows paths are plain file names there.
    ''' </summary>
    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "redapple-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(Root, "src", "Close.gif"), Path.Combine(folder, "C:\Red Apple\bin\Release\Close.gif"))
        File.Copy(Path.Combine(Root, "src", "Red Apple Logo.ico"), Path.Combine(folder, "C:\Red Apple\Red Apple Logo.ico"))
        Return folder
    End Function

    ''' <summary>
    ''' Starts the program afresh in a working folder of its own, after prepare has set up what the
    ''' user saved before, and waits until the first tab shows the home page.
    ''' </summary>
    Function Start(Optional prepare As Action = Nothing) As Red_Apple.Form1
        CloseAll()
        Environment.CurrentDirectory = NewFolder()
        ResetSettings()
        Red_Apple.Options1.historysetting = 0
        If prepare IsNot Nothing Then prepare()
        Dim main As Red_Apple.Form1 = Forms.Form1
        main.Show()
        WaitFor(Function() main.TabControl1.SelectedTab.Text <> "")
        Return main
    End Function

    ''' <summary>
    ''' Disposes the program's forms, as when it ends.
    ''' </summary>
    Sub CloseAll()
        For Each form In GetType(Red_Apple.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(form.PropertyType) Then form.SetValue(Forms, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Puts every setting back to its default, as on a first start.
    ''' </summary>
    Sub ResetSettings()
        For Each setting In GetType(Red_Apple.My.MySettings).GetProperties()
            Dim defaultValue = setting.GetCustomAttribute(Of System.Configuration.DefaultSettingValueAttribute)()
            If defaultValue Is Nothing Then Continue For
            If setting.PropertyType Is GetType(System.Collections.Specialized.StringCollection) Then
                setting.SetValue(Settings, New System.Collections.Specialized.StringCollection())
            Else
                setting.SetValue(Settings, Convert.ChangeType(defaultValue.Value, setting.PropertyType))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lets the UI thread handle its messages, as the message loop does between user actions.
    ''' </summary>
    Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Throw New TimeoutException("The program did not get there in time.")
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' The current tab's browser.
    ''' </summary>
    Function Browser(main As Red_Apple.Form1) As Red_Apple.BrowserEngine
        Return DirectCast(main.TabControl1.SelectedTab.Tag, Red_Apple.BrowserEngine)
    End Function

    ''' <summary>
    ''' Waits until the current tab has completed a page at an address that starts with address.
    ''' </summary>
    Sub WaitForPage(main As Red_Apple.Form1, address As String)
        WaitFor(Function() Browser(main).Url IsNot Nothing AndAlso Browser(main).Url.ToString().StartsWith(address) AndAlso Not Browser(main).IsBusy)
        Pump(50)
    End Sub

    ''' <summary>
    ''' Raises a control's protected event method, as the user's key or mouse does.
    ''' </summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Sub PressEnter(box As ToolStripTextBox)
        Raise(box, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Clicks a tile in the middle of where its tile control laid it out, as the user's mouse does.
    ''' </summary>
    Sub ClickTile(tiles As DevExpress.XtraEditors.TileControl, tile As DevExpress.XtraEditors.TileItem)
        Dim bounds = CType(tile.GetType().GetProperty("Bounds", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tile), Rectangle)
        Raise(tiles, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, bounds.X + bounds.Width \ 2, bounds.Y + bounds.Height \ 2, 0))
    End Sub

    ''' <summary>
    ''' Performs action while answering, in order, the modal dialogs it raises: a message box gets the
    ''' DialogResult named by its answer, an input box the answer as its text, a file dialog the answer
    ''' as its file name. Returns the texts of the message boxes and input boxes it answered.
    ''' </summary>
    Function Answering(answers As String(), action As Action) As List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim unexpected As String = Nothing
        Using timer As New Windows.Forms.Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If Not dialog.Visible OrElse Not dialog.Modal OrElse answered.Contains(dialog) Then Continue For
                                           answered.Add(dialog)
                                           Dim text As String = DialogText(dialog)
                                           If pending.Count = 0 Then
                                               unexpected = text
                                               dialog.DialogResult = DialogResult.Cancel
                                           Else
                                               texts.Add(text)
                                               Answer(dialog, pending.Dequeue())
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        If unexpected IsNot Nothing Then Throw New InvalidOperationException("Unexpected dialog: " & unexpected)
        If pending.Count > 0 Then Throw New InvalidOperationException("No dialog came for the answer " & pending.Peek())
        Return texts
    End Function

    Private Function DialogText(dialog As Form) As String
        Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If message IsNot Nothing Then Return CStr(message.GetValue(dialog))
        Return String.Join(" ", Descendants(dialog).OfType(Of Label)().Select(Function(label) label.Text))
    End Function

    Private Sub Answer(dialog As Form, answer As String)
        Dim controls As List(Of Control) = Descendants(dialog)
        Dim fileName As ComboBox = controls.OfType(Of ComboBox)().FirstOrDefault(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown)
        If dialog.GetType().Name = "MessageBoxForm" Then
            dialog.DialogResult = CType([Enum].Parse(GetType(DialogResult), answer), DialogResult)
        ElseIf fileName IsNot Nothing Then
            fileName.Text = answer
            controls.OfType(Of Button)().First(Function(button) button.Text.Contains("Open")).PerformClick()
        Else
            controls.OfType(Of TextBox)().First().Text = answer
            controls.OfType(Of Button)().First(Function(button) button.DialogResult = DialogResult.OK).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Runs xdotool, which sees the windows on the display as the user does, and returns what it printed.
    ''' </summary>
    Function Xdotool(arguments As String) As String
        Dim command As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool As Process = Process.Start(command)
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    Function Descendants(parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In parent.Controls
            all.Add(child)
            all.AddRange(Descendants(child))
        Next
        Return all
    End Function
End Module
