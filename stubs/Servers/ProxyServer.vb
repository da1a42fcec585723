' Servers: a stand-in for the program's servers.
' The program fetches text and files from its maker's hosts, none of which can be reached here.
' ProxyServer is an HTTP proxy on 127.0.0.1: point http_proxy (or WebRequest.DefaultWebProxy)
' at it and a request for http://HOST/PATH is answered with the file data/HOST/PATH, or 404.
' CONNECT is refused, so https addresses fail as they do offline.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class ProxyServer

    Private ReadOnly dataFolderValue As String
    Private listener As TcpListener
    Private portValue As Integer
    Private stopping As Boolean

    ''' <summary>Serves the files under dataFolder (laid out as dataFolder/HOST/PATH).</summary>
    Public Sub New(dataFolder As String)
        dataFolderValue = Path.GetFullPath(dataFolder)
    End Sub

    ''' <summary>The folder "data" beside Servers.exe (where the build copies the data).</summary>
    Public Shared ReadOnly Property DefaultDataFolder As String
        Get
            Return Path.Combine(Path.GetDirectoryName(GetType(ProxyServer).Assembly.Location), "data")
        End Get
    End Property

    Public ReadOnly Property DataFolder As String
        Get
            Return dataFolderValue
        End Get
    End Property

    ''' <summary>The port it listens on (known after Start; 0 before).</summary>
    Public ReadOnly Property Port As Integer
        Get
            Return portValue
        End Get
    End Property

    ''' <summary>Listens on 127.0.0.1 at port (0 picks a free port) and serves in the background.</summary>
    Public Sub Start(port As Integer)
        If listener IsNot Nothing Then Throw New InvalidOperationException("The server is already started.")
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        portValue = CType(listener.LocalEndpoint, IPEndPoint).Port
        stopping = False
        Dim acceptThread As New Thread(AddressOf AcceptLoop)
        acceptThread.IsBackground = True
        acceptThread.Name = "ProxyServer accept"
        acceptThread.Start(listener)
    End Sub

    ''' <summary>Stops listening. Requests already being answered finish on their own.</summary>
    Public Sub [Stop]()
        If listener Is Nothing Then Return
        stopping = True
        listener.Stop()
        listener = Nothing
    End Sub

    Private Sub AcceptLoop(state As Object)
        Dim server As TcpListener = CType(state, TcpListener)
        Do
            Dim client As TcpClient
            Try
                client = server.AcceptTcpClient()
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
                If stopping Then Return
                Continue Do
            End Try
            ThreadPool.QueueUserWorkItem(AddressOf Serve, client)
        Loop
    End Sub

    ''' <summary>Answers one request on one connection, then closes it.</summary>
    Private Sub Serve(state As Object)
        Dim client As TcpClient = CType(state, TcpClient)
        Try
            client.ReceiveTimeout = 10000
            client.SendTimeout = 10000
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII, False, 4096, True)
            Dim requestLine As String = reader.ReadLine()
            If String.IsNullOrEmpty(requestLine) Then Return
            Dim header As String = reader.ReadLine()
            While Not String.IsNullOrEmpty(header)
                header = reader.ReadLine()
            End While

            Dim parts As String() = requestLine.Split(" "c)
            Dim method As String = parts(0).ToUpperInvariant()
            Dim target As String = If(parts.Length > 1, parts(1), "")
            Dim status As Integer = Answer(stream, method, target)
            Console.WriteLine("{0} {1} {2}", method, target, status)
            stream.Flush()
            client.Client.Shutdown(SocketShutdown.Send)
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
            ' The client went away or sent nothing in time: nothing to answer.
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>Writes the response for one request and returns its status code.</summary>
    Private Function Answer(stream As Stream, method As String, target As String) As Integer
        If method <> "GET" AndAlso method <> "HEAD" Then
            ' CONNECT (https) and anything else: refused, as offline.
            WriteResponse(stream, 405, "Method Not Allowed", "text/plain", Encoding.ASCII.GetBytes("405 Method Not Allowed" & vbLf), False)
            Return 405
        End If

        Dim address As Uri = Nothing
        If Not Uri.TryCreate(target, UriKind.Absolute, address) OrElse address.Scheme <> Uri.UriSchemeHttp Then
            WriteResponse(stream, 400, "Bad Request", "text/plain", Encoding.ASCII.GetBytes("400 Bad Request: the request must name http://HOST/PATH" & vbLf), method = "HEAD")
            Return 400
        End If

        Dim filePath As String = FileFor(address)
        If filePath Is Nothing Then
            WriteResponse(stream, 404, "Not Found", "text/plain", Encoding.ASCII.GetBytes("404 Not Found" & vbLf), method = "HEAD")
            Return 404
        End If

        Dim content As Byte() = File.ReadAllBytes(filePath)
        WriteResponse(stream, 200, "OK", ContentTypeFor(filePath), content, method = "HEAD")
        Return 200
    End Function

    ''' <summary>data/HOST/PATH for http://HOST/PATH, or Nothing when no such file is held.</summary>
    Private Function FileFor(address As Uri) As String
        Dim relative As String = Uri.UnescapeDataString(address.AbsolutePath).TrimStart("/"c)
        If relative = "" Then Return Nothing
        Dim filePath As String = Path.GetFullPath(Path.Combine(dataFolderValue, address.Host.ToLowerInvariant(), relative.Replace("/"c, Path.DirectorySeparatorChar)))
        If Not filePath.StartsWith(dataFolderValue & Path.DirectorySeparatorChar, StringComparison.Ordinal) Then Return Nothing
        If Not File.Exists(filePath) Then Return Nothing
        Return filePath
    End Function

    Private Shared Function ContentTypeFor(filePath As String) As String
        Select Case Path.GetExtension(filePath).ToLowerInvariant()
            Case "", ".htm", ".html"
                Return "text/html; charset=utf-8"
            Case ".txt", ".xml", ".register"
                Return "text/plain; charset=utf-8"
            Case Else
                Return "application/octet-stream"
        End Select
    End Function

    Private Shared Sub WriteResponse(stream As Stream, status As Integer, reason As String, contentType As String, content As Byte(), headOnly As Boolean)
        Dim head As New StringBuilder()
        head.Append("HTTP/1.1 ").Append(status).Append(" "c).Append(reason).Append(vbCrLf)
        head.Append("Content-Type: ").Append(contentType).Append(vbCrLf)
        head.Append("Content-Length: ").Append(content.Length).Append(vbCrLf)
        head.Append("Connection: close").Append(vbCrLf)
        ' Mono's HttpWebRequest reads this one for a request it sent through a proxy: without it, it now
        ' and then sends its next request on this connection after it has been closed.
        head.Append("Proxy-Connection: close").Append(vbCrLf)
        head.Append(vbCrLf)
        Dim headBytes As Byte() = Encoding.ASCII.GetBytes(head.ToString())
        stream.Write(headBytes, 0, headBytes.Length)
        If Not headOnly Then stream.Write(content, 0, content.Length)
    End Sub

End Class
