' A stand-in for a browser engine. It renders nothing on screen; it loads documents for real (http and
' https through WebClient, files from the disk, about:blank) so that Mono's WebBrowser works: with
' MONO_BROWSER_ENGINE=webkit, Mono creates Mono.WebKit.WebBrowser from mono-webkit.dll beside the program.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Text
Imports System.Threading
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' What Mono creates and uses as its IWebBrowser. VB cannot declare IWebBrowser's CreateNewWindow event
    ' (its handlers return a value), so no VB class can implement IWebBrowser. Instead New WebBrowser gives
    ' an EngineProxy, which answers as IWebBrowser by handing each call to an Engine.
    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return CType(New EngineProxy().GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ' Each IWebBrowser call goes to the Engine's public member of the same name and parameter types (an
    ' event's AddHandler is its add_ method). Members the Engine does not define throw NotSupportedException:
    ' nothing in Mono's WebBrowser reaches them.
    Friend Class EngineProxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly engine As New Engine()

        ' A proxy of the contextbound WebBrowser class itself would make Mono, while it shuts down, call
        ' IWebBrowser.Shutdown on the proxy as if it were a local object (BadImageFormatException).
        Public Sub New()
            MyBase.New(GetType(MarshalByRefObject))
        End Sub

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsAssignableFrom(GetType(IWebBrowser)) OrElse fromType.IsAssignableFrom(GetProxiedType())
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
            Get
                Return GetProxiedType().FullName
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim construction As IConstructionCallMessage = TryCast(msg, IConstructionCallMessage)
            If construction IsNot Nothing Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(construction, CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim request As IMethodCallMessage = CType(msg, IMethodCallMessage)
            Dim types As Type() = request.MethodBase.GetParameters().Select(Function(p) p.ParameterType).ToArray()
            Dim method As MethodInfo = GetType(Engine).GetMethod(request.MethodName, types)
            If method Is Nothing Then Return New ReturnMessage(New NotSupportedException(), request)
            Try
                Return New ReturnMessage(method.Invoke(engine, request.Args), Nothing, 0, request.LogicalCallContext, request)
            Catch ex As TargetInvocationException
                Return New ReturnMessage(ex.InnerException, request)
            End Try
        End Function
    End Class

    ' The engine behind one System.Windows.Forms.WebBrowser. A load fetches the page at once, then raises
    ' LoadStarted, LoadCommited, ProgressChanged, StatusChanged and LoadFinished on the thread that created
    ' the control, posted through the SynchronizationContext it had then (raised at once when it had none).
    Friend Class Engine
        Private ReadOnly history As Navigation
        Private WithEvents current As Document
        Private context As SynchronizationContext
        Private stopped As Boolean

        Public Sub New()
            history = New Navigation(Me)
            current = New Document("about:blank", "")
        End Sub

        ' Mono calls Load from the WebBrowser control's constructor, on the thread that owns the control.
        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            context = SynchronizationContext.Current
            Return True
        End Function

        Public Sub Shutdown()
            stopped = True
        End Sub

        Public ReadOnly Property Document As IDocument
            Get
                Return current
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return history
            End Get
        End Property

        ' Pages come through WebClient, so the engine is never offline by itself.
        Public ReadOnly Property Offline As Boolean
            Get
                Return False
            End Get
        End Property

        ' Mono's WebBrowser.DocumentStream hands its bytes over here when a load finishes.
        Public Sub Render(data As Byte())
            current.Text = Encoding.UTF8.GetString(data)
        End Sub

        ' Nothing is drawn, so focus, visibility and size changes have nothing to update.
        Public Sub FocusOut()
        End Sub

        Public Sub Activate()
        End Sub

        Public Sub Deactivate()
        End Sub

        Public Sub Resize(width As Integer, height As Integer)
        End Sub

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Event StatusChanged As StatusChangedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

        ' Raised by a real engine on clicks, focus, dialogs, certificates and context menus; here nothing causes them.
        Public Event MouseClick As NodeEventHandler
        Public Event Focus As EventHandler
        Public Event Alert As AlertEventHandler
        Public Event SecurityChanged As SecurityChangedEventHandler
        Public Event ContextMenuShown As ContextMenuEventHandler

        ' The AddHandler of IWebBrowser.CreateNewWindow, which VB cannot declare as an event. No page opens a
        ' window, so the handler is not kept.
        Public Sub add_CreateNewWindow(handler As CreateNewWindowEventHandler)
        End Sub

        ' Loads an absolute address (see Absolute) and reports it with the load events.
        Friend Sub Open(address As String)
            Dim status As String = "Done"
            Dim page As New Document(address, Fetch(address, status))
            If context Is Nothing Then
                Raise(page, status)
            Else
                context.Post(Sub(state) Raise(page, status), Nothing)
            End If
        End Sub

        Private Sub Raise(page As Document, status As String)
            If stopped Then Return
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(page.Url, ""))
            current = page
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(page.Url))
            RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(page.Text.Length, page.Text.Length))
            RaiseEvent StatusChanged(Me, New StatusChangedEventArgs(status, 0))
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(page.Url))
        End Sub

        ' A document whose text DocumentText replaced is reported as loaded at once, before the setter returns.
        Private Sub current_Replaced(sender As Object, e As EventArgs) Handles current.Replaced
            Raise(current, "Done")
        End Sub

        ' The text at the address, or a short error page; status tells which.
        Private Shared Function Fetch(address As String, ByRef status As String) As String
            Try
                Dim target As New Uri(address)
                If address = "about:blank" Then
                    Return ""
                ElseIf target.IsFile Then
                    Return File.ReadAllText(target.LocalPath)
                ElseIf target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps Then
                    Using client As New WebClient()
                        client.Encoding = Encoding.UTF8
                        Return client.DownloadString(target)
                    End Using
                Else
                    Throw New NotSupportedException("This engine cannot load " & target.Scheme & ": addresses.")
                End If
            Catch ex As System.Exception   ' not Mono.WebBrowser.Exception
                status = ex.Message
                Return "<html><head><title>Problem loading page</title></head><body><h1>Problem loading page</h1>" &
                    "<p>" & WebUtility.HtmlEncode(address) & "</p><p>" & WebUtility.HtmlEncode(ex.Message) & "</p></body></html>"
            End Try
        End Function

        ' The address as an absolute URI: "" is about:blank, a rooted path is a file, no scheme means http.
        Friend Shared Function Absolute(address As String) As String
            If String.IsNullOrWhiteSpace(address) Then Return "about:blank"
            address = address.Trim()
            If Path.IsPathRooted(address) Then Return New Uri(Path.GetFullPath(address)).AbsoluteUri
            Dim parsed As Uri = Nothing
            If Uri.TryCreate(address, UriKind.Absolute, parsed) Then Return parsed.AbsoluteUri
            Return New Uri("http://" & address).AbsoluteUri
        End Function

    End Class

    ' The engine's own history: Go adds an entry (dropping those ahead), Back and Forward move along it.
    Friend Class Navigation
        Implements INavigation

        Private ReadOnly owner As Engine
        Private ReadOnly entries As New List(Of String)
        Private index As Integer = -1

        Public Sub New(owner As Engine)
            Me.owner = owner
        End Sub

        Public Sub Go(url As String) Implements INavigation.Go
            Dim address As String = Engine.Absolute(url)
            entries.RemoveRange(index + 1, entries.Count - index - 1)
            entries.Add(address)
            index = entries.Count - 1
            owner.Open(address)
        End Sub

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return index < entries.Count - 1
            End Get
        End Property

        Public Function Back() As Boolean Implements INavigation.Back
            If Not CanGoBack Then Return False
            index -= 1
            owner.Open(entries(index))
            Return True
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            If Not CanGoForward Then Return False
            index += 1
            owner.Open(entries(index))
            Return True
        End Function

        Public Sub Reload(opt As ReloadOption) Implements INavigation.Reload
            owner.Open(If(index < 0, "about:blank", entries(index)))
        End Sub

        ' A load is over when Go returns (only its events may still be on their way), so there is nothing to stop.
        Public Sub [Stop]() Implements INavigation.Stop
        End Sub

        Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
            Throw New NotSupportedException()
        End Sub

        Public Sub Go(index As Integer) Implements INavigation.Go
            Throw New NotSupportedException()
        End Sub

        Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go
            Throw New NotSupportedException()
        End Sub

        Public Sub Home() Implements INavigation.Home
            Throw New NotSupportedException()
        End Sub

        Public Sub Reload() Implements INavigation.Reload
            Throw New NotSupportedException()
        End Sub

        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Throw New NotSupportedException()
            End Get
        End Property

    End Class

End Namespace
