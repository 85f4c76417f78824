' Stand-in for the master radio's bootloader (entered after ATRM, or by a manual boot; it answers at any
' time here): F4 40 frames, F4 40 cmd length(2, low first) payload checksum(2, low first), where the
' checksum is NOT(sum of the bytes before it). 26 gives the chip signature, 20/22 read a flash/EEPROM
' block (payload: block number), 21/23 write one (block number + data), so a block written reads back.
Public Class Bootloader

    ''' <summary>The signature of the chip in src/Resources/bootloader_partNumbers.xml (0x00001234).</summary>
    Public Const Signature As Integer = 4660
    Public Const BlockSize As Integer = 256

    ''' <summary>Erased (FF) at start; at least as big as the chip list's firmware (0x1000) and EEPROM (0x400).</summary>
    Public ReadOnly Flash() As Byte = Enumerable.Repeat(CByte(&HFF), &H10000).ToArray()
    Public ReadOnly Eeprom() As Byte = Enumerable.Repeat(CByte(&HFF), &H1000).ToArray()

    Public Shared Function IsFrame(ByVal frame() As Byte) As Boolean
        If frame.Length < 7 OrElse frame(0) <> &HF4 OrElse frame(1) <> &H40 Then Return False
        If frame.Length <> 7 + frame(3) + frame(4) * 256 Then Return False
        Dim check As Integer = Checksum(frame.Take(frame.Length - 2))
        Return frame(frame.Length - 2) = (check And &HFF) AndAlso frame(frame.Length - 1) = (check >> 8)
    End Function

    Public Function Answer(ByVal frame() As Byte) As Byte()
        Dim command As Byte = frame(2)
        Dim payload() As Byte = frame.Skip(5).Take(frame.Length - 7).ToArray()
        If command = &H26 Then Return Reply(command, BitConverter.GetBytes(Signature))
        If payload.Length < 2 Then Return Nothing
        Dim memory() As Byte = If(command = &H20 OrElse command = &H21, Flash, If(command = &H22 OrElse command = &H23, Eeprom, Nothing))
        Dim offset As Integer = (payload(0) + payload(1) * 256) * BlockSize
        If memory Is Nothing OrElse offset + BlockSize > memory.Length Then Return Nothing
        Select Case command
            Case &H20, &H22
                Return Reply(command, payload.Take(2).Concat(memory.Skip(offset).Take(BlockSize)).ToArray())
            Case Else
                If payload.Length - 2 > BlockSize Then Return Nothing
                Array.Copy(payload, 2, memory, offset, payload.Length - 2)
                Return Reply(command, {})
        End Select
    End Function

    Private Shared Function Reply(ByVal command As Byte, ByVal payload() As Byte) As Byte()
        Dim frame() As Byte = New Byte() {&HF4, &H40, command, CByte(payload.Length And &HFF), CByte(payload.Length >> 8)}.Concat(payload).ToArray()
        Dim check As Integer = Checksum(frame)
        Return frame.Concat({CByte(check And &HFF), CByte(check >> 8)}).ToArray()
    End Function

    Private Shared Function Checksum(ByVal bytes As IEnumerable(Of Byte)) As Integer
        Return Not bytes.Sum(Function(b) CInt(b)) And &HFFFF
    End Function

End Class
