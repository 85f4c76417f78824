' Stand-in for the local MultiHop master radio as its serial line, or the gateway's pass-through, reaches it:
' its AT command mode and its bootloader, in front of the simulated network's Modbus. Both transports share
' one Radio, so what one writes the other reads.
Public Class Radio

    Public ReadOnly Network As New Network()
    Public ReadOnly Commands As New CommandMode()
    Public ReadOnly Boot As New Bootloader()

    ''' <summary>
    ''' Answers one request as it came in (a command-sequence, AT text in command mode, an F4 40 bootloader
    ''' frame or a Modbus RTU frame), or Nothing to stay silent. Stray bytes before a frame, such as the "0"
    ''' the program writes on connecting, are skipped.
    ''' </summary>
    Public Function Answer(ByVal request() As Byte) As Byte()
        SyncLock Me
            Dim text As String = Encoding.ASCII.GetString(request)
            If CommandMode.IsSequence(text) Then Return Encoding.ASCII.GetBytes(Commands.Enter())
            If Commands.Active Then Return Encoding.ASCII.GetBytes(Commands.Answer(text))
            For start As Integer = 0 To request.Length - 5
                Dim frame() As Byte = request.Skip(start).ToArray()
                Dim reply() As Byte = If(Bootloader.IsFrame(frame), Boot.Answer(frame), Network.Answer(frame))
                If reply IsNot Nothing Then Return reply
            Next
            Return Nothing
        End SyncLock
    End Function

    ''' <summary>Reads registers of the device that mode and addr name (see Network.Find); Nothing if none.</summary>
    Public Function ReadRegisters(ByVal mode As Integer, ByVal addr As Integer, ByVal register As Integer, ByVal count As Integer) As UShort()
        SyncLock Me
            Dim target As Device = Network.Find(mode, addr)
            Return If(target Is Nothing, Nothing, target.Read(register, count))
        End SyncLock
    End Function

    Public Function WriteRegisters(ByVal mode As Integer, ByVal addr As Integer, ByVal register As Integer, ByVal values As IEnumerable(Of UShort)) As Boolean
        SyncLock Me
            Dim target As Device = Network.Find(mode, addr)
            If target Is Nothing Then Return False
            target.Write(register, values)
            Return True
        End SyncLock
    End Function

End Class
