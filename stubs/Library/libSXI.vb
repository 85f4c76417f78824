' Stand-in for the maker's library libSXI, which can't be had. Only the members that the program calls.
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

    Public Class clsModbusCommand
        Implements IModbusCommand_x66_WriteMasterMap, IModbusCommand_x67_ReadMasterMap, IModbusCommand_x68_MasterModeTimeDelay, IModbusCommand_ErrorResponse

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
            Throw New NotImplementedException()
        End Sub

        Public Sub InitRead(ByVal mapIndex As Integer) Implements IModbusCommand_x67_ReadMasterMap.Init
            Throw New NotImplementedException()
        End Sub

        Public Sub InitDelay(ByVal timeDelay As Integer) Implements IModbusCommand_x68_MasterModeTimeDelay.Init
            Throw New NotImplementedException()
        End Sub

        Public Function GetModbusCommand() As String Implements IModbusCommand_x66_WriteMasterMap.GetModbusCommand, IModbusCommand_x67_ReadMasterMap.GetModbusCommand, IModbusCommand_x68_MasterModeTimeDelay.GetModbusCommand
            Throw New NotImplementedException()
        End Function

        Public Shared Function Parse(ByVal frame As String) As clsModbusCommand
            Throw New NotImplementedException()
        End Function

        Public Shared Function GetBaseAddress(ByVal register As Integer) As Integer
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace

Namespace libSXI.SXI.Util

    Public Class Shares
        Public Shared Function Pad(ByVal text As String, ByVal padLeft As Boolean, ByVal width As Integer, ByVal padChar As String) As String
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace
