' Stand-in for the maker's library libSXI, which can't be had: the remote-I/O entries and the
' master-map commands (0x66, 0x67, 0x68) of the Master Mode tab. Only the members that the program calls.
Namespace libSXI.SXI.DX80

    Public Class clsRemoteIOEntry

        <Flags()> Public Enum DataTypes
            None = 0
            LocalRangeError = 1
            NumberError = 2
            RemoteRangeError = 4
            TypeError = 8
            SlaveIDError = 16
        End Enum

        Public MapNumber As Integer
        Public LocalRegister As Integer
        Public RemoteRegister As Integer
        Public SlaveID As Integer
        Public PollTimeout As Integer
        Public ThresholdPercentage As Integer
        Public Hysteresis As Integer
        Public Action As String
        Public RemoteType As String

    End Class

    Public Class clsRemoteIOEntryList
        Inherits List(Of clsRemoteIOEntry)
    End Class

End Namespace

Namespace libSXI.SXI.Modbus

    Public Enum ModbusCommands
        WriteMasterMapping = &H66
        ReadMasterMapping = &H67
        MasterModeTimeDelay = &H68
        ErrorResponseCode = &H80
    End Enum

    Public Interface IModbusCommand_x66_WriteMasterMap
        Sub Init(ByVal mapIndex As Integer, ByVal localRegister As Integer, ByVal remoteRegister As Integer, ByVal slaveID As Integer, ByVal pollTimeout As Integer, ByVal thresholdPercentage As Integer, ByVal hysteresis As Integer)
        Function GetModbusCommand() As String
    End Interface

    Public Interface IModbusCommand_x67_ReadMasterMap
        Sub Init(ByVal mapIndex As Integer)
        Function GetModbusCommand() As String
        ReadOnly Property Index As Integer
        ReadOnly Property LocalRegister As Integer
        ReadOnly Property RemoteRegister As Integer
        ReadOnly Property RemoteID As String
        ReadOnly Property PollTimeout As Integer
    End Interface

    Public Interface IModbusCommand_x68_MasterModeTimeDelay
        Sub Init(ByVal timeDelay As Integer)
        Function GetModbusCommand() As String
    End Interface

    Public Interface IModbusCommand_ErrorResponse
        ReadOnly Property ErrorCode As Integer
        ReadOnly Property ExceptionCode As Integer
    End Interface

    ''' <summary>
    ''' A master-map command to the radio on the port, or a reply read back. A frame is hex text: the
    ''' ping addressing FB 00 (the radio on the port answers it whatever its own address), the
    ''' function code, the fields as 16-bit big-endian words, then the Modbus CRC, low byte first.
    '''   66 write: map, local register, remote register, slave ID, poll, threshold, hysteresis;
    '''      reply: map.
    '''   67 read: map; reply: the seven words of a write.
    '''   68 time delay: the master timeout, 0 for slave mode; reply: no fields.
    '''   Exception reply: the function code plus 80, then one exception byte.
    ''' </summary>
    Public Class clsModbusCommand
        Implements IModbusCommand_x66_WriteMasterMap, IModbusCommand_x67_ReadMasterMap, IModbusCommand_x68_MasterModeTimeDelay, IModbusCommand_ErrorResponse

        Private Const Prefix As String = "FB00"
        Private mTimeDelay As Integer

        Public Property ID As Integer
        Public Property CommandType As ModbusCommands
        Public Property MapIndex As Integer Implements IModbusCommand_x67_ReadMasterMap.Index
        Public Property Register As Integer Implements IModbusCommand_x67_ReadMasterMap.LocalRegister
        Public Property RemoteRegister As Integer Implements IModbusCommand_x67_ReadMasterMap.RemoteRegister
        Public Property RemoteID As String Implements IModbusCommand_x67_ReadMasterMap.RemoteID
        Public Property PollTimeout As Integer Implements IModbusCommand_x67_ReadMasterMap.PollTimeout
        Public Property ThresholdPercentage As Integer
        Public Property Hysteresis As Integer
        Public Property ErrorCode As Integer Implements IModbusCommand_ErrorResponse.ErrorCode
        Public Property ExceptionCode As Integer Implements IModbusCommand_ErrorResponse.ExceptionCode

        Public Sub InitWrite(ByVal mapIndex As Integer, ByVal localRegister As Integer, ByVal remoteRegister As Integer, ByVal slaveID As Integer, ByVal pollTimeout As Integer, ByVal thresholdPercentage As Integer, ByVal hysteresis As Integer) Implements IModbusCommand_x66_WriteMasterMap.Init
            CommandType = ModbusCommands.WriteMasterMapping
            SetMap(mapIndex, localRegister, remoteRegister, slaveID, pollTimeout, thresholdPercentage, hysteresis)
        End Sub

        Public Sub InitRead(ByVal mapIndex As Integer) Implements IModbusCommand_x67_ReadMasterMap.Init
            CommandType = ModbusCommands.ReadMasterMapping
            Me.MapIndex = mapIndex
        End Sub

        Public Sub InitDelay(ByVal timeDelay As Integer) Implements IModbusCommand_x68_MasterModeTimeDelay.Init
            CommandType = ModbusCommands.MasterModeTimeDelay
            mTimeDelay = timeDelay
        End Sub

        Public Function GetModbusCommand() As String Implements IModbusCommand_x66_WriteMasterMap.GetModbusCommand, IModbusCommand_x67_ReadMasterMap.GetModbusCommand, IModbusCommand_x68_MasterModeTimeDelay.GetModbusCommand
            Dim words As Integer()
            Select Case CommandType
                Case ModbusCommands.WriteMasterMapping
                    words = {MapIndex, Register, RemoteRegister, CInt(Val(RemoteID)), PollTimeout, ThresholdPercentage, Hysteresis}
                Case ModbusCommands.ReadMasterMapping
                    words = {MapIndex}
                Case Else
                    words = {mTimeDelay}
            End Select
            Dim frame As String = Prefix & CInt(CommandType).ToString("X2")
            For Each w As Integer In words
                frame &= (w And &HFFFF).ToString("X4")
            Next
            Return frame & Crc(frame)
        End Function

        Public Shared Function Parse(ByVal frame As String) As clsModbusCommand
            Dim C As New clsModbusCommand
            Dim word = Function(n As Integer) Convert.ToInt32(frame.Substring(6 + 4 * n, 4), 16)
            C.ID = Convert.ToInt32(frame.Substring(2, 2), 16)
            C.CommandType = CType(Convert.ToInt32(frame.Substring(4, 2), 16), ModbusCommands)
            If (C.CommandType And ModbusCommands.ErrorResponseCode) <> 0 Then
                C.ErrorCode = C.CommandType
                C.ExceptionCode = Convert.ToInt32(frame.Substring(6, 2), 16)
                C.CommandType = ModbusCommands.ErrorResponseCode
            ElseIf C.CommandType = ModbusCommands.WriteMasterMapping Then
                C.MapIndex = word(0)
            ElseIf C.CommandType = ModbusCommands.ReadMasterMapping Then
                C.SetMap(word(0), word(1), word(2), word(3), word(4), word(5), word(6))
            End If
            Return C
        End Function

        ''' <summary>
        ''' The register's number, 0 to 999, without the offsets the program adds (40000/41000 on a
        ''' local register, 0/10000/30000/40000 on a remote one).
        ''' </summary>
        Public Shared Function GetBaseAddress(ByVal register As Integer) As Integer
            Return register Mod 1000
        End Function

        Private Sub SetMap(ByVal mapIndex As Integer, ByVal localRegister As Integer, ByVal remoteRegister As Integer, ByVal slaveID As Integer, ByVal pollTimeout As Integer, ByVal thresholdPercentage As Integer, ByVal hysteresis As Integer)
            Me.MapIndex = mapIndex
            Register = localRegister
            Me.RemoteRegister = remoteRegister
            RemoteID = slaveID.ToString
            Me.PollTimeout = pollTimeout
            Me.ThresholdPercentage = thresholdPercentage
            Me.Hysteresis = hysteresis
        End Sub

        ''' <summary>Modbus CRC-16 (preset FFFF, polynomial A001) of hex text, low byte first.</summary>
        Private Shared Function Crc(ByVal hex As String) As String
            Dim value As Integer = &HFFFF
            For i As Integer = 0 To hex.Length - 2 Step 2
                value = value Xor Convert.ToInt32(hex.Substring(i, 2), 16)
                For b As Integer = 1 To 8
                    value = If((value And 1) <> 0, (value >> 1) Xor &HA001, value >> 1)
                Next
            Next
            Return (value And &HFF).ToString("X2") & (value >> 8).ToString("X2")
        End Function

    End Class

End Namespace

Namespace libSXI.SXI.Util

    Public Class Shares
        Public Shared Function Pad(ByVal text As String, ByVal padLeft As Boolean, ByVal width As Integer, ByVal padChar As String) As String
            Return If(padLeft, text.PadLeft(width, padChar(0)), text.PadRight(width, padChar(0)))
        End Function
    End Class

End Namespace
