''' <summary>
''' Stand-in for the two web servers that the update check asks (a reachability request, then
''' http://www.cybetor.example/NNNN.html). It is an HTTP proxy on 127.0.0.1 only: run the program
''' with http_proxy=http://127.0.0.1:PORT and every request comes here, none reaches the internet.
''' It answers 200 to the reachability request, 200 to the version page of the latest version it
''' was started with, and 404 to anything else.
''' Usage: mono UpdateServer.exe PORT LATESTVERSION   (LATESTVERSION as the program writes it, e.g. 1000)
''' </summary>
Public Class UpdateServer
    Private ReadOnly listener As Net.Sockets.TcpListener
    Private ReadOnly strLatest As String

    Public Sub New(ByVal intPort As Integer, ByVal strLatestVersion As String)
        listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, intPort)
        strLatest = strLatestVersion
        listener.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        End Get
    End Property

    Public Shared Sub Main(ByVal args() As String)
        Dim server As New UpdateServer(CInt(args(0)), args(1))
        Console.WriteLine("Update stand-in on 127.0.0.1:" & server.Port & ", latest version " & args(1))
        server.Serve()
    End Sub

    ''' <summary>
    ''' Answers requests until Stop is called.
    ''' </summary>
    Public Sub Serve()
        Try
            Do
                Using client = listener.AcceptTcpClient(), stream = client.GetStream(),
                      reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream)
                    Try
                        Dim strRequest As String = reader.ReadLine()
                        Do While reader.ReadLine() <> "" 'skip the headers
                        Loop
                        Dim strStatus As String = Answer(If(strRequest, "").Split(" "c))
                        writer.Write("HTTP/1.0 " & strStatus & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    Catch ex As IO.IOException
                        'the client went away
                    End Try
                End Using
            Loop
        Catch ex As Exception When TypeOf ex Is Net.Sockets.SocketException OrElse TypeOf ex Is InvalidOperationException
            'listener stopped
        End Try
    End Sub

    Private Function Answer(ByVal parts() As String) As String
        If parts.Length < 2 Then Return "400 Bad Request"
        Dim uri As New Uri(parts(1), UriKind.RelativeOrAbsolute)
        If Not uri.IsAbsoluteUri Then Return "404 Not Found"
        If uri.Host = "www.google.com" Then Return "200 OK"
        If uri.Host = "www.cybetor.example" AndAlso uri.AbsolutePath = "/" & strLatest & ".html" Then Return "200 OK"
        Return "404 Not Found"
    End Function

    Public Sub [Stop]()
        listener.Stop()
    End Sub
End Class
