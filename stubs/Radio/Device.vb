' Stand-in for one MultiHop device (master, repeater or slave): its holding-register memory and the Modbus
' functions it answers. Reads answer from the memory and writes change it, so a value written reads back.
' Another function code is one more Case in Answer.
Public Class Device

    ''' <summary>
    ''' Holding registers by number as the program counts them: the register on the wire plus one, so
    ''' Registers(4111) is the first register of the part number. All start at 0 but those that Network sets.
    ''' </summary>
    Public ReadOnly Registers(65536) As UShort

    ''' <summary>The Modbus address, register 6808: writing it moves the device.</summary>
    Public ReadOnly Property RadioId As Integer
        Get
            Return Registers(6808)
        End Get
    End Property

    ''' <summary>The device address of FA addressing, register 6401.</summary>
    Public ReadOnly Property Address As Integer
        Get
            Return Registers(6401)
        End Get
    End Property

    ''' <summary>
    ''' Answers a request's function and data (pdu(0) is the function code) with the reply's function and
    ''' data, or Nothing to stay silent.
    ''' </summary>
    Public Function Answer(ByVal pdu() As Byte) As Byte()
        Select Case pdu(0)
            Case &H3 : Return ReadHoldingRegisters(pdu)
            Case &H10 : Return WriteMultipleRegisters(pdu)
            Case &H66 : Return WriteMasterMap(pdu)
            Case &H67 : Return ReadMasterMap(pdu)
            Case &H68 : Return MasterModeTimeDelay(pdu)
        End Select
        Return Nothing
    End Function

    ' 03 start(2) count(2) -> 03 bytecount data
    Private Function ReadHoldingRegisters(ByVal pdu() As Byte) As Byte()
        If pdu.Length <> 5 Then Return Nothing
        Dim start As Integer = pdu(1) * 256 + pdu(2) + 1
        Dim count As Integer = pdu(3) * 256 + pdu(4)
        If count < 1 OrElse count > 125 OrElse start + count - 1 > 65536 Then Return Nothing
        Dim reply As New List(Of Byte) From {&H3, CByte(count * 2)}
        For Each value As UShort In Read(start, count)
            reply.Add(CByte(value >> 8))
            reply.Add(CByte(value And &HFF))
        Next
        Return reply.ToArray()
    End Function

    ' 10 start(2) count(2) bytecount data -> 10 start(2) count(2)
    Private Function WriteMultipleRegisters(ByVal pdu() As Byte) As Byte()
        If pdu.Length < 6 Then Return Nothing
        Dim start As Integer = pdu(1) * 256 + pdu(2) + 1
        Dim count As Integer = pdu(3) * 256 + pdu(4)
        If count < 1 OrElse pdu(5) <> count * 2 OrElse pdu.Length <> 6 + count * 2 OrElse start + count - 1 > 65536 Then Return Nothing
        Write(start, Enumerable.Range(0, count).Select(Function(i) CUShort(pdu(6 + 2 * i) * 256 + pdu(7 + 2 * i))))
        Return pdu.Take(5).ToArray()
    End Function

    ''' <summary>
    ''' The remote-I/O master map (the Master Mode tab) by map number: the seven words of a 66 write, map
    ''' number, local register, remote register, slave ID, poll code, threshold and hysteresis.
    ''' </summary>
    Public ReadOnly MasterMap As New Dictionary(Of Integer, UShort())

    ''' <summary>The master timeout of the last 68 command: 0 is Modbus slave mode, any other master mode.</summary>
    Public MasterTimeout As Integer

    ' 66 seven words -> 66 map
    Private Function WriteMasterMap(ByVal pdu() As Byte) As Byte()
        If pdu.Length <> 15 Then Return Nothing
        MasterMap(pdu(1) * 256 + pdu(2)) = Enumerable.Range(0, 7).Select(Function(i) CUShort(pdu(1 + 2 * i) * 256 + pdu(2 + 2 * i))).ToArray()
        Return pdu.Take(3).ToArray()
    End Function

    ' 67 map -> 67 seven words (a map never written reads as its number and zeros)
    Private Function ReadMasterMap(ByVal pdu() As Byte) As Byte()
        If pdu.Length <> 3 Then Return Nothing
        Dim words() As UShort = Nothing
        If Not MasterMap.TryGetValue(pdu(1) * 256 + pdu(2), words) Then words = {CUShort(pdu(1) * 256 + pdu(2)), 0US, 0US, 0US, 0US, 0US, 0US}
        Return {pdu(0)}.Concat(words.SelectMany(Function(w) {CByte(w >> 8), CByte(w And &HFF)})).ToArray()
    End Function

    ' 68 timeout(2) -> 68
    Private Function MasterModeTimeDelay(ByVal pdu() As Byte) As Byte()
        If pdu.Length <> 3 Then Return Nothing
        MasterTimeout = pdu(1) * 256 + pdu(2)
        Return {pdu(0)}
    End Function

    Public Function Read(ByVal register As Integer, ByVal count As Integer) As UShort()
        Dim values(count - 1) As UShort
        Array.Copy(Registers, register, values, 0, count)
        Return values
    End Function

    Public Sub Write(ByVal register As Integer, ByVal values As IEnumerable(Of UShort))
        For Each value As UShort In values
            Registers(register) = value
            register += 1
        Next
    End Sub

    ''' <summary>
    ''' Stores text as the program writes and decodes it: padded with spaces to two characters a register,
    ''' reversed, then two characters a register, high byte first.
    ''' </summary>
    Public Sub SetText(ByVal register As Integer, ByVal count As Integer, ByVal text As String)
        Dim reversed() As Char = text.PadRight(count * 2).ToCharArray()
        Array.Reverse(reversed)
        For i As Integer = 0 To count - 1
            Registers(register + i) = CUShort(AscW(reversed(2 * i)) * 256 + AscW(reversed(2 * i + 1)))
        Next
    End Sub

End Class
