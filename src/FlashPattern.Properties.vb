' Exposes the FlashPattern control's animation flag, XML node, frame value, Modbus timeout and
' serial port as properties, and runs Modbus request/response exchanges over that port. The
' timeout and port setters also hand their values to conn, so both stay in step. modbus_txrx opens
' the port if needed, records the command, then repeats transmit and receive until a reply arrives
' or attempts run out. It closes the port before each return.
Imports System.Xml
Partial Public Class FlashPattern
    Inherits System.Windows.Forms.UserControl

    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    Public Property animate() As Boolean
        Get
            Return AnimateLight
        End Get
        Set(ByVal value As Boolean)
            AnimateLight = value
        End Set
    End Property

    Public Property data_node() As System.Xml.XmlNode
        Get
            Return gNode
        End Get
        Set(ByVal value As System.Xml.XmlNode)
            gNode = value
        End Set
    End Property

    Public Property global_frame() As Double
        Get
            Return g_frame
        End Get
        Set(ByVal value As Double)
            g_frame = value
        End Set
    End Property

    Public Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            ' Kept in MB_TIMEOUT for the getter and also handed to conn, so a new timeout reaches
            ' the connection object at once.
            MB_TIMEOUT = value
            conn.modbusTimeout = value
        End Set
    End Property

    Public Property COMport() As IO.Ports.SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As IO.Ports.SerialPort)
            ' cp backs the getter, and conn gets the same port object, so both use one serial
            ' port.
            cp = value
            conn.COMport = cp
        End Set
    End Property

    Public Function modbus_txrx( _
            ByVal modbus_command As String, _
            ByVal retry_count As Integer _
        ) As Boolean

        Dim first_try As Boolean
        Dim RX As Boolean = False
        Dim retries As Integer = 0

        ' An open failure only shows its message; the function still goes on to the transmit loop.
        If COMport.IsOpen = False Then
            Try
                COMport.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        '*** For comparing the contents of the 
        '*** transmit and receive message
        modbus_command_length = modbus_command.Length
        global_modbus_command = modbus_command
        '*************************************

        first_try = True
        ' Runs retry_count + 1 passes, e.g. 2 gives three transmit/receive attempts; a negative
        ' count skips the loop and returns False.
        For retries = 0 To retry_count

            '*** Transmit a modbus message
            If modbus_transmit(modbus_command, COMport, first_try) = False Then
                ' A failed transmit ends the exchange at once, with no further retries.
                COMport.Close()
                Return False
            End If

            '*** Receive a modbus message
            If modbus_receive(COMport, first_try) = False Then
                RX = False
            Else
                RX = True
                COMport.Close()
                Return True
            End If
            ' Only the first pass sends with first_try set to True; every later pass sends with it False.
            first_try = False

        Next

        ' Reached when no pass returned early, meaning no reply was received.
        If RX = False Then
            COMport.Close()
            Return False
        Else
            COMport.Close()
            Return True
        End If

    End Function

End Class
