Imports System.Threading

'An HTTP server on 127.0.0.1 for the tests. It keeps what the last request brought, waits
'Delay ms, and answers "/missing" with 404 and any other path with 200 and Text in windows-1251.
Public NotInheritable Class TestServer
    Implements IDisposable

    ''' <summary>
    ''' Contains Cyrillic letters, so decoding it with a wrong charset yields visibly different
    ''' text.
    ''' </summary>
    Public Const Text As String = "Привет, мир"
    ''' <summary>
    ''' Milliseconds each request waits before the answer; tests use it as the lower bound of the
    ''' measured time.
    ''' </summary>
    Public Const Delay As Integer = 200
    Public Shared ReadOnly Win1251 As Encoding = Encoding.GetEncoding("windows-1251")
    ''' <summary>
    ''' Each instance picks its own free loopback port once, when the field is initialised.
    ''' </summary>
    Public ReadOnly Url As String = "http://127.0.0.1:" & FreePort() & "/"
    ''' <summary>
    ''' Every request overwrites these, so they describe only the most recent one.
    ''' </summary>
    Public Method, Protocol, UserAgent, Referer, ContentType As String
    Public ContentLength As Long
    Public Body As Byte()
    Private ReadOnly Listener As New HttpListener()

    Public Sub New()
        Listener.Prefixes.Add(Url)
        Listener.Start()
        ' One accept is pending at a time; Answer queues the next.
        Listener.BeginGetContext(AddressOf Answer, Nothing)
    End Sub

    'A port that nothing listens on now.
    Public Shared Function FreePort() As Integer
        ' Port 0 lets the system choose an unused port, and stopping the probe releases it for the
        ' caller.
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        FreePort = DirectCast(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
    End Function

    Private Sub Answer(Result As IAsyncResult)
        Dim Context As HttpListenerContext
        Try
            ' Once Dispose closes the listener, this throws and the callback ends without
            ' requeuing.
            Context = Listener.EndGetContext(Result)
        Catch Excpt As Exception
            Return
        End Try
        ' Requeued before handling, so another request can be accepted while this one sleeps.
        Listener.BeginGetContext(AddressOf Answer, Nothing)
        With Context.Request
            Method = .HttpMethod
            Protocol = .ProtocolVersion.ToString()
            UserAgent = .UserAgent
            Referer = .Headers("Referer")
            ContentType = .ContentType
            ContentLength = .ContentLength64
            Dim Received As New MemoryStream()
            ' The whole body is read before replying; a request without one yields an empty array.
            .InputStream.CopyTo(Received)
            Body = Received.ToArray()
        End With
        ' Sleeping after recording and before responding makes the client's elapsed time at least
        ' Delay.
        Thread.Sleep(Delay)
        With Context.Response
            If Context.Request.Url.AbsolutePath = "/missing" Then
                ' The 404 carries no body and no content type.
                .StatusCode = 404
            Else
                .ContentType = "text/plain; charset=windows-1251"
                Dim Content As Byte() = Win1251.GetBytes(Text)
                .OutputStream.Write(Content, 0, Content.Length)
            End If
            .Close()
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the listener ends the accept loop through the pending EndGetContext.
        Listener.Close()
    End Sub
End Class
