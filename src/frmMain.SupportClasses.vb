' Reads a radio's baud settings through a three-step ASCII command exchange, and defines the types
' the form uses for its remote I/O table and device list. The button handler enters command mode,
' sends one combined query, then leaves command mode. Each step starts only if the one before it
' succeeded, and each raises a shared flag just for the length of its call. The remote I/O table
' type collects, per column, one control for each row, along with the display texts and numeric
' limits for those controls. A set of comparers sorts device records by one field each, and
' Register and MHDevice are plain data holders behind those views.
Imports System.IO.Ports
Imports System.Threading
Imports StaffDotNet.Windows.Forms.TabControlEx
Imports libSXI
Imports libSXI.SXI
Imports libSXI.SXI.DX80

Partial Public Class frmMain
    Inherits Form

    '
    '
    'DEVICES TAB
    '
    '


    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '
    ':'
    ':'
    ':EXECUTES ON DEVICES: GET/SET BAUD EVENT
    ':'
    ':'
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    '
    '
    'DEVICES TAB
    '
    '
    Private Sub btnGetDevBaud_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDevBaud.Click
        Dim sOut As String = ""

        ' Puts the form into its sending state before any traffic; set_success or set_error ends
        ' that state on every branch below.
        set_sending(0)


        ' Progress moves 20, 40, 60, 80 as each stage starts or succeeds, so the bar shows how far
        ' the sequence got before a failure.
        ToolStripProgressBar2.Value = 20
        ' The first message is the command-mode entry sequence built elsewhere. It is passed with
        ' 5 as the second argument, while the later steps pass 10.
        sOut = getCommandSequence()
        ' enter_flag is set only for the duration of this one exchange and is cleared on both
        ' outcomes, so it never stays set after the handler returns.
        enter_flag = True
        ' On failure, set_error is called with an empty string and the later steps are skipped, so
        ' the query and ATCN are never sent.
        If Not ascii_txrx(sOut, 5) Then
            set_error("")
            enter_flag = False
        Else
            enter_flag = False
            ToolStripProgressBar2.Value = 40
            ' Three AT queries are sent comma-joined on one line, so a single exchange returns all
            ' three values.
            sOut = "ATBD,MT,MU"
            ' gGetBaud marks this exchange as the baud query while the reply is handled, and it is
            ' cleared whether the call succeeds or fails.
            gGetBaud = True
            If Not ascii_txrx(sOut, 10) Then
                gGetBaud = False
                set_error("")
            Else
                gGetBaud = False

                ToolStripProgressBar2.Value = 60
                ' ATCN leaves command mode. If only this step fails, set_error is still reported
                ' even though the query already succeeded.
                sOut = "ATCN"
                exit_flag = True
                If Not ascii_txrx(sOut, 10) Then
                    set_error("")
                    exit_flag = False
                Else

                    ' Success is reported only after all three exchanges have returned True.
                    ToolStripProgressBar2.Value = 80
                    exit_flag = False
                    set_success()
                End If
            End If
        End If

    End Sub


    'DEFINES A REMOTE I/O TABLE VIA THE USER INTERFACE
    Public Class clsRemoteIOTable
        ''' <summary>
        ''' Each list below holds one control per table row for its column, so entry n of every list
        ''' refers to the same row.
        ''' </summary>
        Public RemoteIOList As New clsRemoteIOEntryList() ' List of I/O table entries
        Public lstLocalRegisters As New List(Of NumericUpDown) ' Local Register Columns
        Public lstRemoteRegisters As New List(Of NumericUpDown) ' Remote Register Columns
        Public lstSlaveIDs As New List(Of NumericUpDown) ' Slave ID Columns
        Public lstPollTimeouts As New List(Of NumericUpDown) ' Poll Timeout Columns
        Public lstActions As New List(Of ComboBox) ' Action Type Columns
        Public lstRemoteTypes As New List(Of ComboBox) ' Remote Register Type Columns
        Public RowCount As Integer
        Public RowCountDevice As Integer
        ''' <summary>
        ''' These tooltip texts are the user-facing descriptions of each column, and the slave ID
        ''' text repeats the 1 to 247 limit given by MIN_SLAVID and MAX_SLAVID.
        ''' </summary>
        Friend Const TIP_REMIO_LOCREG As String = "Defines the Modbus register within the Gateway master device and wireless system."
        Friend Const TIP_REMIO_ACTION As String = "Select an action to define the operation perform between the registers of the master device and the slave device. Read From sets the master device to read the remote slave register and copies the result into the local register. Write To writes the local register contents to the remote slave register. Select None if this table entry is empty."
        Friend Const TIP_REMIO_REMTYPE As String = "Defines the data type (bit or 2-byte word) in the remote slave device."
        Friend Const TIP_REMIO_REMREG As String = "Defines the slave device register to read/write."
        Friend Const TIP_REMIO_SLID As String = "Selects the unique Modbus slave ID number used for each slave. DX80 devices can have a Slave ID from 1 to 247."
        Friend Const TIP_REMIO_POLL As String = "Defines how long (in ms) the master waits for a slave response when performing that map action. If the slave device’s response is not received within the timeout period, the master device continues to the next table entry."
        ''' <summary>
        ''' Seven columns, matching the seven NAME_CTL_ column names Map, LocReg, Act, RemTyp,
        ''' RemReg, SlId and Poll.
        ''' </summary>
        Friend Const COL_COUNT As Integer = 7
        Friend Const ROW_COUNT_DEFAULT As Integer = 32
        Friend Const NAME_INDEX_LEN As Integer = 4
        ''' <summary>
        ''' Control name prefixes, one for each control kind (numeric box, text box, combo box,
        ''' label); the NAME_CTL_ constants below name the column.
        ''' </summary>
        Friend Const NAME_NUD As String = "nudRemIO"
        Friend Const NAME_TXT As String = "txtRemIO"
        Friend Const NAME_CBO As String = "cboRemIO"
        Friend Const NAME_LBL As String = "lblRemIO"
        Friend Const NAME_CTL_MAP As String = "Map"
        Friend Const NAME_CTL_LOCREG As String = "LocReg"
        Friend Const NAME_CTL_ACT As String = "Act"
        Friend Const NAME_CTL_REMTYPE As String = "RemTyp"
        Friend Const NAME_CTL_REMREG As String = "RemReg"
        Friend Const NAME_CTL_SLAVID As String = "SlId"
        Friend Const NAME_CTL_POLL As String = "Poll"
        ''' <summary>
        ''' These strings are the exact items shown in the combo boxes, so any code that matches a
        ''' selection against these constants breaks if the item text changes.
        ''' </summary>
        Friend Const CBOVAL_NONE As String = "None"
        Friend Const CBOVAL_ACT_READ As String = "Reads From"
        Friend Const CBOVAL_ACT_WRITE As String = "Writes To"
        Friend Const CBOVAL_REGTYPE_COIL As String = "Coil (output)"
        Friend Const CBOVAL_REGTYPE_DISCRETE As String = "Discrete Input"
        Friend Const CBOVAL_REGTYPE_INPUT As String = "Input Register"
        Friend Const CBOVAL_REGTYPE_HOLD As String = "Holding Register"
        ''' <summary>
        ''' Retry count for the table's send and receive calls, separate from the per-call argument
        ''' used by the baud handler.
        ''' </summary>
        Friend Const TXRX_RETRIES As Integer = 100

        ''' <summary>
        ''' Register numbers run 0 to 999 and slave IDs 1 to 247. Poll timeouts run 8 to 64000 ms,
        ''' and the 800 ms default lies inside that range.
        ''' </summary>
        Friend Const MIN_LOCREG As Decimal = 0
        Friend Const MIN_REMREG As Decimal = 0
        Friend Const MIN_SLAVID As Decimal = 1
        Friend Const MIN_POLL As Decimal = 8
        Friend Const MAX_LOCREG As Decimal = 999
        Friend Const MAX_REMREG As Decimal = 999
        Friend Const MAX_SLAVID As Decimal = 247
        Friend Const MAX_POLL As Decimal = 64000
        Friend Const DEF_POLL As Decimal = 800 ' 800 ms default timeout
    End Class
    ''' <summary>
    ''' Chooses which option set a combo box is filled with: none, the action strings, or the remote
    ''' register type strings.
    ''' </summary>
    Private Enum RemoteIOTableDropdowns ' Enumerate the combobox options for the action table
        None = 0
        ActionTypes = 1
        RemoteRegisterTypes = 2
    End Enum

    ''' <summary>
    ''' A delegate type for any sub that takes one string buffer, so a text handler can be passed
    ''' around or invoked by reference.
    ''' </summary>
    Public Delegate Sub StringSubPointer(ByVal Buffer As String)

End Class

''' <summary>
''' Sorts by RF firmware text left-padded with '0' to 20 characters, so shorter values line up by
''' digits: "9" becomes "0…09" and sorts before "10". Values of 20 or more characters are left
''' unpadded and compare as plain strings.
''' </summary>
Public Class RfVerComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.RFFirmware.ToString.PadLeft(20, "0").CompareTo(y.RFFirmware.ToString.PadLeft(20, "0"))
    End Function
End Class

''' <summary>
''' Same padded string comparison, applied to the RF EEPROM text.
''' </summary>
Public Class RfEEComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.RFEEprom.ToString.PadLeft(20, "0").CompareTo(y.RFEEprom.ToString.PadLeft(20, "0"))
    End Function
End Class

''' <summary>
''' Same padded string comparison, applied to the LCD firmware text.
''' </summary>
Public Class LCDVerComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.LCDFirmware.ToString.PadLeft(20, "0").CompareTo(y.LCDFirmware.ToString.PadLeft(20, "0"))
    End Function
End Class

''' <summary>
''' Same padded string comparison, applied to the LCD EEPROM text.
''' </summary>
Public Class LCDEEComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.LCDEEprom.ToString.PadLeft(20, "0").CompareTo(y.LCDEEprom.ToString.PadLeft(20, "0"))
    End Function
End Class

''' <summary>
''' Serial numbers are padded only to 10 characters, so a longer serial compares by its leading
''' characters, not by its length.
''' </summary>
Public Class SerialNumberComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.SerialNumber.ToString.PadLeft(10, "0").CompareTo(y.SerialNumber.ToString.PadLeft(10, "0"))
    End Function
End Class

''' <summary>
''' Device type text is padded to 10 with '0' before comparing, so the order is by padded text, not
''' alphabetical by the raw value.
''' </summary>
Public Class DeviceTypeComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.DeviceType.ToString.PadLeft(10, "0").CompareTo(y.DeviceType.ToString.PadLeft(10, "0"))
    End Function
End Class

Public Class ModelNumberComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.ModelNumber.ToString.PadLeft(10, "0").CompareTo(y.ModelNumber.ToString.PadLeft(10, "0"))
    End Function
End Class

''' <summary>
''' Counts are padded to 4 digits, so the order is numeric only up to 9999: "10000" is not padded
''' and compares below "9999", because '1' is less than '9'.
''' </summary>
Public Class GreenComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.GreenCount.ToString.PadLeft(4, "0").CompareTo(y.GreenCount.ToString.PadLeft(4, "0"))
    End Function
End Class

''' <summary>
''' Yellow count uses the same 4-digit padded comparison as the green count.
''' </summary>
Public Class YellowComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.YellowCount.ToString.PadLeft(4, "0").CompareTo(y.YellowCount.ToString.PadLeft(4, "0"))
    End Function
End Class

''' <summary>
''' Red count uses the same 4-digit padded comparison.
''' </summary>
Public Class RedComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.RedCount.ToString.PadLeft(4, "0").CompareTo(y.RedCount.ToString.PadLeft(4, "0"))
    End Function
End Class

''' <summary>
''' Missed count uses the same 4-digit padded comparison.
''' </summary>
Public Class MissedComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.MissedCount.ToString.PadLeft(4, "0").CompareTo(y.MissedCount.ToString.PadLeft(4, "0"))
    End Function
End Class

''' <summary>
''' Signal quality is the sum of red, yellow and green counts, and missed counts are left out. For
''' example, 3+5+12=20 becomes "0020" and sorts after a total of 7, "0007".
''' </summary>
Public Class SignalQualityComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Dim Signal1, Signal2 As Integer
        Signal1 = x.RedCount + x.YellowCount + x.GreenCount
        Signal2 = y.RedCount + y.YellowCount + y.GreenCount
        Return Signal1.ToString.PadLeft(4, "0").CompareTo(Signal2.ToString.PadLeft(4, "0"))
    End Function
End Class

''' <summary>
''' Extended addresses are converted to text and padded to 10 digits, so ordering is numeric for
''' non-negative values up to ten digits.
''' </summary>
Public Class ExtAddrComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.ExtendedAddress.ToString.PadLeft(10, "0").CompareTo(y.ExtendedAddress.ToString.PadLeft(10, "0"))
    End Function
End Class

''' <summary>
''' Modbus addresses are padded to 3 digits, which covers the 1 to 247 slave ID range, so ordering
''' is numeric there.
''' </summary>
Public Class SlaveIDComparer : Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice)
    Function Compare(ByVal x As MultiHop_Configuration_Tool.MHDevice, ByVal y As MultiHop_Configuration_Tool.MHDevice) As Integer Implements System.Collections.Generic.IComparer(Of MultiHop_Configuration_Tool.MHDevice).Compare
        Return x.ModbusAddress.ToString.PadLeft(3, "0").CompareTo(y.ModbusAddress.ToString.PadLeft(3, "0"))
    End Function
End Class


''' <summary>
''' Holds one register as an address plus its value as hex text, and derives the unsigned and signed
''' forms from that text on each read.
''' </summary>
Public Class Register

    ''' <summary>
    ''' The fields are public alongside the properties, so code can bypass the properties. The two
    ''' numeric fields hold only the last value a getter computed.
    ''' </summary>
    Public rAddress As Integer
    Public rValue As String
    Public rUnsignedValue As UInt16
    Public rSignedValue As Int16


    Public Property Address() As Integer
        Get
            Return (rAddress)
        End Get
        Set(ByVal value As Integer)
            rAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Value stores the hex digits without a prefix, and HexValue returns that same string
    ''' unchanged.
    ''' </summary>
    Public Property Value() As String
        Get
            Return rValue
        End Get
        Set(ByVal value As String)
            rValue = value
        End Set
    End Property

    Public ReadOnly Property HexValue() As String
        Get
            Return (rValue)
        End Get
    End Property

    Public ReadOnly Property UnsignedValue() As UInt16
        Get
            ' Prefixing "&H" makes the VB string conversion read rValue as hexadecimal, so "1A"
            ' gives 26. The result must fit UInt16, meaning 0 to FFFF.
            rUnsignedValue = Int(("&H" & rValue))
            Return (rUnsignedValue)
        End Get
    End Property

    Public ReadOnly Property SignedValue() As Int16
        Get
            ' Reinterprets the two bytes of the unsigned value as a signed 16-bit number, so FFFF
            ' (65535) gives -1 and 8000 (32768) gives -32768, while values up to 7FFF are
            ' unchanged.
            rSignedValue = BitConverter.ToInt16(BitConverter.GetBytes(UnsignedValue), 0)
            Return (rSignedValue)
        End Get
    End Property

End Class

''' <summary>
''' One node of the device list, holding its addresses, role flags, version strings, signal counts
''' and display colour. The comparers sort on these properties.
''' </summary>
Public Class MHDevice

    ''' <summary>
    ''' Each backing field is public and initialised, so a new device reads as address 0, not master
    ''' or repeater, empty strings, zero counts and black text.
    ''' </summary>
    Public dAddress As Integer = (0)
    Public dIsMaster As Boolean = (False)
    Public dIsRepeater As Boolean = (False)
    ''' <summary>
    ''' Each instance gets its own two lists, and the setters replace the list reference rather than
    ''' copying its items.
    ''' </summary>
    Public dDevAddrList As New ArrayList()
    Public dNextHopList As New ArrayList()
    Public dDeviceType As String = ""
    Public dRFFirmware As String = ""
    Public dRFEEprom As String = ""
    Public dLCDFirmware As String = ""
    Public dLCDEEprom As String = ""


    Public dModelNumber As String = ("")
    Public dDeviceName As String = ("")
    Public dSerialNumber As String = ("")

    Public dGreenCount As Integer = 0
    Public dRedCount As Integer = 0
    Public dYellowCount As Integer = 0
    Public dMissedCount As Integer = 0

    Public dModbusAddress As Integer = 0

    Public dColor As Color = Color.Black

    ''' <summary>
    ''' ExtendedAddress is backed by dAddress, and ExtAddrComparer sorts on this value.
    ''' </summary>
    Public Property ExtendedAddress() As Integer
        Get
            Return (dAddress)
        End Get
        Set(ByVal value As Integer)
            dAddress = value
        End Set
    End Property

    Public Property isMaster() As Boolean
        Get
            Return dIsMaster
        End Get
        Set(ByVal value As Boolean)
            dIsMaster = value
        End Set
    End Property

    Public Property isRepeater() As Boolean
        Get
            Return dIsRepeater
        End Get
        Set(ByVal value As Boolean)
            dIsRepeater = value
        End Set
    End Property

    Public Property DeviceAddressList() As ArrayList
        Get
            Return dDevAddrList
        End Get
        Set(ByVal value As ArrayList)
            dDevAddrList = value
        End Set
    End Property

    Public Property NextHopList() As ArrayList
        Get
            Return dNextHopList
        End Get
        Set(ByVal value As ArrayList)
            dNextHopList = value
        End Set
    End Property

    Public Property DeviceType() As String
        Get
            Return dDeviceType
        End Get
        Set(ByVal value As String)
            dDeviceType = value
        End Set
    End Property

    Public Property ModelNumber() As String
        Get
            Return dModelNumber
        End Get
        Set(ByVal value As String)
            dModelNumber = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return dDeviceName
        End Get
        Set(ByVal value As String)
            dDeviceName = value
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return dSerialNumber
        End Get
        Set(ByVal value As String)
            dSerialNumber = value
        End Set
    End Property

    Public Property RedCount() As Integer
        Get
            ' Assigning to the property name sets the getter's return value; this works the same
            ' as Return dRedCount.
            RedCount = dRedCount
        End Get
        Set(ByVal value As Integer)
            dRedCount = value
        End Set
    End Property

    Public Property YellowCount() As Integer
        Get
            YellowCount = dYellowCount
        End Get
        Set(ByVal value As Integer)
            dYellowCount = value
        End Set
    End Property

    Public Property GreenCount() As Integer
        Get
            GreenCount = dGreenCount
        End Get
        Set(ByVal value As Integer)
            dGreenCount = value
        End Set
    End Property

    Public Property MissedCount() As Integer
        Get
            MissedCount = dMissedCount
        End Get
        Set(ByVal value As Integer)
            dMissedCount = value
        End Set
    End Property

    Public Property ModbusAddress() As Integer
        Get
            Return dModbusAddress
        End Get
        Set(ByVal value As Integer)
            dModbusAddress = value
        End Set
    End Property

    ''' <summary>
    ''' FontColor defaults to Color.Black through dColor until it is set.
    ''' </summary>
    Public Property FontColor() As Color
        Get
            Return dColor
        End Get
        Set(ByVal value As Color)
            dColor = value
        End Set
    End Property

    Public Property RFFirmware() As String
        Get
            Return dRFFirmware
        End Get
        Set(ByVal value As String)
            dRFFirmware = value
        End Set
    End Property

    Public Property RFEEprom() As String
        Get
            Return dRFEEprom
        End Get
        Set(ByVal value As String)
            dRFEEprom = value
        End Set
    End Property

    Public Property LCDFirmware() As String
        Get
            Return dLCDFirmware
        End Get
        Set(ByVal value As String)
            dLCDFirmware = value
        End Set
    End Property

    Public Property LCDEEprom() As String
        Get
            Return dLCDEEprom
        End Get
        Set(ByVal value As String)
            dLCDEEprom = value
        End Set
    End Property
End Class
