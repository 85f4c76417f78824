' Stand-in for the radio's serial line: the radio's end of a socat pseudo-terminal pair, whose other end the
' program opens as its COM port (through stubs/ptyshim.so). The program writes each request at once, so the
' bytes that come in until the line is quiet for a few milliseconds are one request; its reply goes back
' in one write.
Public Class SerialLine

    Private Const QuietMilliseconds As Integer = 10

    Private ReadOnly radio As Radio
    Private ReadOnly reader As FileStream
    Private ReadOnly writer As FileStream
    Private ReadOnly pending As New List(Of Byte)

    ''' <summary>Opens the radio's end of the pair (a path) and serves it on background threads.</summary>
    Public Sub New(ByVal path As String, ByVal radio As Radio)
        Me.radio = radio
        reader = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        writer = New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim receiving As New Thread(AddressOf Receive) With {.IsBackground = True}
        Dim serving As New Thread(AddressOf Serve) With {.IsBackground = True}
        receiving.Start()
        serving.Start()
    End Sub

    Private Sub Receive()
        Dim buffer(4095) As Byte
        Try
            Do
                Dim n As Integer = reader.Read(buffer, 0, buffer.Length)
                If n = 0 Then Exit Do
                SyncLock pending
                    pending.AddRange(buffer.Take(n))
                    Monitor.PulseAll(pending)
                End SyncLock
            Loop
        Catch ex As IOException ' the pair is gone
        End Try
    End Sub

    Private Sub Serve()
        Do
            Dim request() As Byte
            SyncLock pending
                Do While pending.Count = 0
                    Monitor.Wait(pending)
                Loop
                Dim count As Integer
                Do
                    count = pending.Count
                    Monitor.Wait(pending, QuietMilliseconds)
                Loop While pending.Count <> count
                request = pending.ToArray()
                pending.Clear()
            End SyncLock
            Dim reply() As Byte = radio.Answer(request)
            If reply IsNot Nothing Then
                writer.Write(reply, 0, reply.Length)
                writer.Flush()
            End If
        Loop
    End Sub

End Class
