' Stand-in for the MultiHop TCP gateway (port 8844) in front of the master radio. It answers the text
' commands of the program's Connection class, CMD0003 (read) and CMD0004 (write), line by line, and the
' main window's CMD0007 pass-through (Modbus and bootloader frames as hex, AT text as text), from the same
' Radio as the serial line. "IPC," is its answer when the radio stays silent.
Public Class Gateway

    Private ReadOnly radio As Radio
    Private ReadOnly listener As Net.Sockets.TcpListener

    ''' <summary>Listens on 127.0.0.1:port and serves each connection on a background thread.</summary>
    Public Sub New(ByVal radio As Radio, Optional ByVal port As Integer = 8844)
        Me.radio = radio
        listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
        listener.Start()
        Dim accepting As New Thread(AddressOf Accept) With {.IsBackground = True}
        accepting.Start()
    End Sub

    Private Sub Accept()
        Do
            Dim client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
            Dim serving As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            serving.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As Net.Sockets.TcpClient)
        Try
            Using client
                Dim stream As Net.Sockets.NetworkStream = client.GetStream()
                Dim buffer(8191) As Byte
                Dim received As String = ""
                Do
                    Dim n As Integer = stream.Read(buffer, 0, buffer.Length)
                    If n = 0 Then Exit Do
                    received &= Encoding.ASCII.GetString(buffer, 0, n)
                    Dim used As Integer
                    Dim reply As String = Nothing
                    Do While TakeCommand(received, used, reply)
                        received = received.Substring(used)
                        Dim bytes() As Byte = Encoding.ASCII.GetBytes(reply)
                        stream.Write(bytes, 0, bytes.Length)
                    Loop
                Loop
            End Using
        Catch ex As IOException ' the program closed the connection
        End Try
    End Sub

    ''' <summary>
    ''' When text starts with a whole command, answers it and gives the count of characters it used.
    ''' </summary>
    Private Function TakeCommand(ByVal text As String, ByRef used As Integer, ByRef reply As String) As Boolean
        If text.StartsWith("CMD0007") Then
            ' CMD0007<length>,<timeout>,<dead time>,<1 binary / 0 text>,1,<payload of length characters>
            Dim fields() As String = text.Substring(7).Split(","c)
            If fields.Length < 6 Then Return False
            Dim payloadStart As Integer = 7 + fields.Take(5).Sum(Function(f) f.Length + 1)
            Dim length As Integer = CInt(fields(0))
            If text.Length < payloadStart + length Then Return False
            used = payloadStart + length
            reply = PassThrough(text.Substring(payloadStart, length), fields(3) = "1")
            Return True
        End If
        Dim lineEnd As Integer = text.IndexOf(vbLf)
        If lineEnd < 0 Then Return False
        used = lineEnd + 1
        reply = Registers(text.Substring(0, lineEnd).TrimEnd(vbCr(0)))
        Return True
    End Function

    Private Function PassThrough(ByVal payload As String, ByVal binary As Boolean) As String
        Try
            Dim request() As Byte = If(binary, Enumerable.Range(0, payload.Length \ 2).Select(Function(i) Convert.ToByte(payload.Substring(2 * i, 2), 16)).ToArray(), Encoding.ASCII.GetBytes(payload))
            Dim answer() As Byte = radio.Answer(request)
            If answer Is Nothing Then Return "IPC,"
            Dim data As String = If(binary, BitConverter.ToString(answer).Replace("-", ""), Encoding.ASCII.GetString(answer))
            Return "RSP0007" & data.Length & "," & data & ","
        Catch ex As FormatException ' not hex
            Return "IPC,"
        End Try
    End Function

    ''' <summary>
    ''' CMD0003<register>,<count>,<address>,<mode>, answers RSP,<value>,...,  and
    ''' CMD0004<register>,<count>,<address>,<mode>,0,<value>,..., answers RSP, (values in decimal).
    ''' </summary>
    Private Function Registers(ByVal line As String) As String
        Try
            Dim fields() As String = line.Substring(7).Split(","c)
            Dim register As Integer = CInt(fields(0)), count As Integer = CInt(fields(1))
            Dim addr As Integer = CInt(fields(2)), mode As Integer = CInt(fields(3))
            If line.StartsWith("CMD0003") Then
                Dim values() As UShort = radio.ReadRegisters(mode, addr, register, count)
                If values IsNot Nothing Then Return "RSP," & String.Join(",", values) & "," & vbCrLf
            ElseIf line.StartsWith("CMD0004") Then
                If radio.WriteRegisters(mode, addr, register, fields.Skip(5).Take(count).Select(Function(v) CUShort(v))) Then Return "RSP," & vbCrLf
            End If
        Catch ex As Exception ' a malformed command
        End Try
        Return "IPC," & vbCrLf
    End Function

End Class
