' Stand-in for a MultiHop radio network, which these machines don't have: the devices it holds, the
' registers they start with, and how a Modbus RTU request finds its device. The layout is here, in New:
' add a device, or a register that a job needs, there.
Public Class Network

    ''' <summary>The devices, the local master first.</summary>
    Public ReadOnly Devices As New List(Of Device)

    Public Sub New()
        '                radio ID, device address, part number, name,        master, repeater
        Devices.Add(Make(1, 1001, 150101, "Master 1", True, False))
        Devices.Add(Make(2, 1002, 150102, "Repeater 2", False, True))
        Devices.Add(Make(3, 1003, 150103, "Slave 3", False, False)) ' behind the repeater
        Devices.Add(Make(4, 1004, 150101, "Slave 4", False, False)) ' directly under the master
    End Sub

    Private Shared Function Make(ByVal radioId As Integer, ByVal address As Integer, ByVal partNumber As Integer, ByVal name As String, ByVal master As Boolean, ByVal repeater As Boolean) As Device
        Dim d As New Device()
        d.SetText(4111, 3, partNumber.ToString())   ' part number
        d.SetText(4201, 9, name)                    ' device name
        d.Registers(6001) = If(master, 1US, 0US)    ' device type: 6001 master, 6004 repeater
        d.Registers(6004) = If(repeater, 1US, 0US)
        d.Registers(6327) = 163                     ' frame size: (163 + 1) * 0.000244 = 0.04 s
        d.Registers(6401) = CUShort(address)        ' device address (FA addressing)
        d.Registers(6502) = 1                       ' lowest remote address
        d.Registers(6503) = 50                      ' max. number of remote devices
        d.Registers(6808) = CUShort(radioId)        ' MultiHop radio ID (Modbus address)
        Return d
    End Function

    Public ReadOnly Property Master As Device
        Get
            Return Devices(0)
        End Get
    End Property

    ''' <summary>
    ''' The device that an addressing mode names, as the program counts them: 0 by radio ID, 1 by device
    ''' address, 2 (system ping) the local master. Nothing when none answers to it.
    ''' </summary>
    Public Function Find(ByVal mode As Integer, ByVal addr As Integer) As Device
        Select Case mode
            Case 0 : Return Devices.FirstOrDefault(Function(d) d.RadioId = addr)
            Case 1 : Return Devices.FirstOrDefault(Function(d) d.Address = addr)
            Case 2 : Return Master
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Answers one Modbus RTU request: 1-byte radio ID, FA + 2-byte device address, or FB + ping byte,
    ''' then the function, its data and the CRC. The reply has the request's prefix and its own CRC; Nothing
    ''' when the CRC is wrong or no device answers.
    ''' </summary>
    Public Function Answer(ByVal request() As Byte) As Byte()
        If request.Length < 5 OrElse Not Rtu.CrcOk(request) Then Return Nothing
        Dim prefix As Integer
        Dim target As Device
        Select Case request(0)
            Case &HFA
                prefix = 3
                target = Find(1, request(1) * 256 + request(2))
            Case &HFB
                prefix = 2
                target = Find(2, 0)
            Case Else
                prefix = 1
                target = Find(0, request(0))
        End Select
        If target Is Nothing OrElse request.Length < prefix + 3 Then Return Nothing
        Dim pdu() As Byte = target.Answer(request.Skip(prefix).Take(request.Length - prefix - 2).ToArray())
        If pdu Is Nothing Then Return Nothing
        Return Rtu.WithCrc(request.Take(prefix).Concat(pdu).ToArray())
    End Function

End Class

''' <summary>The Modbus CRC-16: preset FFFF, reflected polynomial A001, sent low byte first.</summary>
Public Module Rtu

    Public Function Crc(ByVal bytes As IEnumerable(Of Byte)) As Integer
        Dim value As Integer = &HFFFF
        For Each b As Byte In bytes
            value = value Xor b
            For i As Integer = 1 To 8
                value = If((value And 1) <> 0, (value >> 1) Xor &HA001, value >> 1)
            Next
        Next
        Return value
    End Function

    Public Function CrcOk(ByVal frame() As Byte) As Boolean
        Dim value As Integer = Crc(frame.Take(frame.Length - 2))
        Return frame(frame.Length - 2) = (value And &HFF) AndAlso frame(frame.Length - 1) = (value >> 8)
    End Function

    Public Function WithCrc(ByVal frame() As Byte) As Byte()
        Dim value As Integer = Crc(frame)
        Return frame.Concat({CByte(value And &HFF), CByte(value >> 8)}).ToArray()
    End Function

End Module
