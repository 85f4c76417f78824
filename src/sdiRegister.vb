''' <summary>
''' Holds five UInt16 settings for one register, filled together by the constructor and read or
''' replaced later through matching properties. Setters store values as given, so any UInt16 from 0
''' to 65535 is accepted.
''' </summary>
Public Class sdiRegister

    ''' <summary>
    ''' Each field starts at 0 and is overwritten when the constructor runs.
    ''' </summary>
    Private dEnable As UInt16 = 0
    Private ddpMove As UInt16 = 0
    Private dMoveDirection As UInt16 = 0
    Private dSigned As UInt16 = 0
    Private d32bit As UInt16 = 0

    ''' <summary>
    ''' Arguments pass through the property setters in order.
    ''' </summary>
    Public Sub New(ByVal tEnable As UInt16, ByVal tdpMove As UInt16, ByVal tMoveDirection As UInt16, ByVal tSigned As UInt16, ByVal t32bit As UInt16)
        Enable = tEnable
        DecimalPointMove = tdpMove
        MoveDirection = tMoveDirection
        isUnsigned = tSigned
        is32bit = t32bit
    End Sub

    Public Property Enable() As UInt16
        Get
            Enable = dEnable
        End Get
        Set(ByVal Value As UInt16)
            dEnable = Value
        End Set
    End Property

    Public Property DecimalPointMove() As UInt16
        Get
            Return ddpMove
        End Get
        Set(ByVal value As UInt16)
            ddpMove = value
        End Set
    End Property

    Public Property MoveDirection() As UInt16
        Get
            Return dMoveDirection
        End Get
        Set(ByVal value As UInt16)
            dMoveDirection = value
        End Set
    End Property

    ''' <summary>
    ''' The value is kept in dSigned, so the constructor's tSigned argument comes back unchanged
    ''' here.
    ''' </summary>
    Public Property isUnsigned() As UInt16
        Get
            Return dSigned
        End Get
        Set(ByVal value As UInt16)
            dSigned = value
        End Set
    End Property

    Public Property is32bit() As UInt16
        Get
            Return d32bit
        End Get
        Set(ByVal value As UInt16)
            d32bit = value
        End Set
    End Property

End Class
