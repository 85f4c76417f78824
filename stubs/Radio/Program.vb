' Runs the radio stand-in (see README): Radio.exe <radio's end of the socat pseudo-terminal pair> [TCP port]
' serves that serial line and the TCP gateway on 127.0.0.1 (port 8844 unless given) until it is stopped.
Module Program

    Sub Main(ByVal args() As String)
        Dim radio As New Radio()
        Dim line As New SerialLine(args(0), radio)
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 8844)
        Dim gateway As New Gateway(radio, port)
        Console.WriteLine("Radio stand-in: serial line on {0}, TCP gateway on 127.0.0.1:{1}", args(0), port)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
