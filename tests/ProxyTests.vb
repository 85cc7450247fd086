Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A forward HTTP proxy on this machine that passes each request on to the address it names and
''' keeps those addresses. It alone knows the name Service as this machine, as a proxy may know
''' hosts its clients cannot reach.
''' </summary>
Public Class Proxy
    Public Const Service As String = "photo-service.invalid"
    ''' <summary>
    ''' Port 0 lets the system pick a free port, which Address reads back once the listener has
    ''' started.
    ''' </summary>
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    ''' <summary>
    ''' Each absolute target address in the order it arrived; guarded by SyncLock because every
    ''' connection is served on its own thread while the test reads the list.
    ''' </summary>
    Public ReadOnly Requests As New List(Of String)

    Public Sub New()
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Accept) With {.IsBackground = True}
        t.Start()
    End Sub

    Public ReadOnly Property Address As String
        Get
            Return "127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub Accept()
        While True
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        End While
    End Sub

    ''' <summary>
    ''' Reads one byte at a time so that nothing past the line is taken from the stream, which
    ''' leaves a request body in place for Serve. CR is dropped and LF ends the line; Nothing means
    ''' the stream ended before any byte, while a last line without LF is still returned.
    ''' </summary>
    Private Shared Function ReadLine(ByVal s As Stream) As String
        Dim line As New Text.StringBuilder
        Dim b As Integer = s.ReadByte()
        While b >= 0 AndAlso b <> 10
            If b <> 13 Then line.Append(ChrW(b))
            b = s.ReadByte()
        End While
        Return If(b < 0 AndAlso line.Length = 0, Nothing, line.ToString())
    End Function

    Private Sub Serve(ByVal client As TcpClient)
        Using s As NetworkStream = client.GetStream()
            Dim requestLine As String = ReadLine(s)
            While requestLine IsNot Nothing AndAlso requestLine <> ""
                Dim parts() As String = requestLine.Split(" "c)
                Dim target As New Uri(parts(1))
                SyncLock Requests
                    Requests.Add(target.ToString())
                End SyncLock
                Dim head As New Text.StringBuilder(parts(0) & " " & target.PathAndQuery & " HTTP/1.1" & vbCrLf)
                Dim length As Integer = 0
                Dim line As String = ReadLine(s)
                While line <> ""
                    If line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then length = CInt(line.Substring(15).Trim())
                    ' The stand-in answers only to its own address.
                    If line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then line = line.Replace(Service, "127.0.0.1")
                    ' The client's connection headers are dropped and replaced by Connection:
                    ' close, so the server ends its reply by closing, and that close is what lets
                    ' CopyTo below finish.
                    If Not line.StartsWith("Proxy-Connection:", StringComparison.OrdinalIgnoreCase) AndAlso Not line.StartsWith("Connection:", StringComparison.OrdinalIgnoreCase) Then head.Append(line & vbCrLf)
                    line = ReadLine(s)
                End While
                head.Append("Connection: close" & vbCrLf & vbCrLf)
                Using server As New TcpClient(If(target.Host = Service, "127.0.0.1", target.Host), target.Port), upstream As NetworkStream = server.GetStream()
                    Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(head.ToString())
                    upstream.Write(bytes, 0, bytes.Length)
                    ' Without a Content-Length the size stays 0 and body(-1) is an empty array, so
                    ' nothing is read or written.
                    Dim body(length - 1) As Byte
                    Dim read As Integer = 0
                    While read < length
                        read += s.Read(body, read, length - read)
                    End While
                    upstream.Write(body, 0, length)
                    ' Copies the reply until the server closes; only then is the next request line
                    ' read from the client.
                    upstream.CopyTo(s)
                End Using
                requestLine = ReadLine(s)
            End While
        End Using
    End Sub
End Class

<Collection("Program")>
Public Class ProxyTests

    <Fact>
    Public Sub UseProxySendsTheServiceCallsThroughTheProxyOfTheSettings()
        Dim proxy As New Proxy
        SignedInSettings("ProxyServer", proxy.Address, "ProxyUsername", "pu", "ProxyPassword", Text.Encoding.UTF8.GetBytes("ppw"))
        ' The program's client, pointed at a name that only the proxy reaches. Mono never sends
        ' requests for a loopback address through a proxy.
        Dim client As zClient = GetType(ZFolio).GetField("zfs", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)
        Dim url As New UriBuilder(ServiceFixture.Url) With {.Host = Proxy.Service}
        Try
            Using f As ZFolio = StartProgram()
                client.Url = url.ToString()
                f.miUseProxy.PerformClick()
                Assert.True(f.miUseProxy.Checked)
                Assert.True(CBool(ReadFromRegistry("Proxy")))
                f.tvGallery.Nodes.Clear()
                f.viewGallery.PerformClick()
                Assert.Equal("Main Gallery", f.tvGallery.Nodes(0).Text)
                Assert.Equal({url.ToString()}, proxy.Requests.ToArray())
                Assert.Equal("pu", client.Proxy.Credentials.GetCredential(New Uri(url.ToString()), "Basic").UserName)

                f.miUseProxy.PerformClick()
                Assert.False(CBool(ReadFromRegistry("Proxy")))
                Assert.Null(client.Proxy)
            End Using

            ' With Proxy saved, the next start signs in through the proxy.
            WriteToRegistry("Proxy", True)
            Using f As ZFolio = StartProgram()
                Assert.True(f.miUseProxy.Checked)
                ' Requests is never cleared, so four counts the one request of the first run plus
                ' three made during this start.
                Assert.Equal(4, proxy.Requests.Count)
                f.miUseProxy.PerformClick()
            End Using
        Finally
            ' The client is a shared field, so its address and proxy are put back for the other
            ' tests even when an assertion fails.
            client.Url = ServiceFixture.Url
            client.Proxy = Nothing
        End Try
    End Sub
End Class
