' Stand-in for the maker's software update server, which can't be had. The program's update check
' (check_for_updates, frmMain.MiscHandlers.vb) loads http://updates.example/software_version/mct.xml; started
' with http_proxy pointing here, the program's request comes to this server as to a proxy, and it
' answers that path with a version document holding the version it was given.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class UpdateServer

    Public Const DocumentPath As String = "/software_version/mct.xml"
    Private ReadOnly listener As TcpListener

    ''' <summary>The version that the document tells, e.g. "1.0.1".</summary>
    Public Property Version As String

    Public Sub New(ByVal port As Integer, ByVal version As String)
        listener = New TcpListener(IPAddress.Loopback, port)
        ' A server started again on the port takes it at once, while the last answers' connections close.
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        Me.Version = version
    End Sub

    Public Sub Start()
        listener.Start()
        Dim serving As New Thread(AddressOf Serve)
        serving.IsBackground = True
        serving.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub Serve()
        Try
            Do
                Using client As TcpClient = listener.AcceptTcpClient()
                    Answer(client.GetStream())
                End Using
            Loop
        Catch ex As SocketException
            ' Stop closed the listener.
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>Answers one request: the version document for its path, 404 for anything else. A
    ''' request through a proxy names the whole URL, a direct one only the path.</summary>
    Private Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request() As String = If(reader.ReadLine(), "").Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim status As String = "404 Not Found"
        Dim body As String = ""
        If request.Length > 1 AndAlso request(0) = "GET" AndAlso New Uri(New Uri("http://localhost/"), request(1)).AbsolutePath = DocumentPath Then
            status = "200 OK"
            body = "<?xml version=""1.0""?>" & vbCrLf & "<software><version>" & Version & "</version></software>" & vbCrLf
        End If
        Dim content() As Byte = Encoding.UTF8.GetBytes(body)
        Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/xml" & vbCrLf &
                                                     "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub

End Class

Module Program

    ''' <summary>UpdateServer.exe VERSION [PORT]: serves VERSION on 127.0.0.1:PORT (8880 if not given)
    ''' until the process is ended.</summary>
    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: UpdateServer.exe VERSION [PORT]")
            Environment.Exit(2)
        End If
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 8880)
        Dim server As New UpdateServer(port, args(0))
        server.Start()
        Console.WriteLine("Update server: version " & args(0) & " at http://updates.example" & UpdateServer.DocumentPath & " through proxy 127.0.0.1:" & port)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
