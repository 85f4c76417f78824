' Shows a 16-bit extended input value as sixteen checkboxes, lets the user edit and confirm it,
' and also holds Modbus serial helpers and status-bar routines for frmMain. A command goes from
' write_registers through appendCRC to modbus_txrx. modbus_txrx opens the port, then runs
' modbus_transmit (hex text to bytes) and modbus_receive (bytes back to hex text), with retries,
' and closes the port on every exit. The fields num_bytes and global_modbus_command are set during
' that exchange and read by modbus_Display to check the reply. Load fills cbList from s_ext_input,
' and the send button packs the boxes back into it before closing.
Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Ports
Imports libSXI


Public Class Dialog1

    ''' <summary>
    ''' Port used by modbus_txrx. Replacing it through COMport also changes the port whose open
    ''' state modbus_receive checks.
    ''' </summary>
    Private cp As New SerialPort()

    Private g_frame As Double = 0.0
    Private write_device_params As Boolean = False
    ''' <summary>
    ''' Bit n of this value maps to cbList(n), so c1 holds bit 0 and c16 holds bit 15.
    ''' </summary>
    Private s_ext_input As UShort = 0
    ''' <summary>
    ''' Number of hex characters in the last received frame, twice its byte count. modbus_receive
    ''' sets it and modbus_Display uses it to find the trailing four CRC characters.
    ''' </summary>
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    ''' <summary>
    ''' Last command handed to modbus_txrx. modbus_Display rejects a reply that is
    ''' character-for-character identical to it.
    ''' </summary>
    Private global_modbus_command As String = ""
    Private start_reg As Integer = 0
    ''' <summary>
    ''' Used by modbus_receive as milliseconds of polling in 10 ms steps. Zero skips polling and
    ''' leaves only the fixed 100 ms settle delay.
    ''' </summary>
    Private MB_TIMEOUT As Integer = 0

    '************************************************************************************************
    '* CLASS PROPERTIES                                                                             *
    '************************************************************************************************
    Public Property ext_input_vals() As UShort     ' extended input read values
        Get
            Return s_ext_input
        End Get
        Set(ByVal value As UShort)
            s_ext_input = value
        End Set
    End Property

    Public Property global_frame() As Double    ' Framerate of the camera
        Get
            Return g_frame
        End Get
        Set(ByVal value As Double)
            g_frame = value
        End Set
    End Property

    ''' <summary>
    ''' modbus_receive adds 10 per 10 ms sleep, so a value of 500 waits about half a second for the
    ''' first reply byte.
    ''' </summary>
    Public Property modbusTimeout() As Integer  ' Wait 'x' seconds
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
        End Set
    End Property

    Public Property s_reg() As Integer  ' Starting Register Value
        Get
            Return start_reg
        End Get
        Set(ByVal value As Integer)
            start_reg = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes cp. modbus_txrx opens and closes whatever port is set here on each call.
    ''' </summary>
    Public Property COMport() As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As SerialPort)
            cp = value
        End Set
    End Property

    '************************************************************************************************
    '* FUNCTION TO TRANSMIT AND RECIEVE MODBUS PACKETS                                              *
    '************************************************************************************************
    Public Function modbus_txrx(ByVal modbus_command As String, _
                                ByVal retry_count As Integer) As Boolean

        Dim bReturn As Boolean = False
        Dim ncount As Integer = 0

        ' If Open throws, only a message box is shown. modbus_transmit then finds the port closed,
        ' reports it and returns False, so the call ends without retrying.
        If COMport.IsOpen = False Then
            Try
                COMport.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        ' These are recorded for modbus_Display, which runs later inside modbus_receive and needs
        ' the sent command to reject an echo.
        modbus_command_length = modbus_command.Length
        global_modbus_command = modbus_command

        ' The loop runs retry_count + 1 times; write_registers passes 10, which gives up to 11
        ' attempts. A transmit failure ends the call at once. Only a missing or invalid reply
        ' leads to another pass.
        Dim first_try As Boolean = True
        For ncount = 0 To retry_count
            ' transmit modbus command
            If modbus_transmit(modbus_command, COMport, first_try) <> True Then
                ' The port is closed on every return path, so the next call opens it again.
                COMport.Close()
                Return False
            End If

            ' Receive modbus data
            If modbus_receive(COMport, first_try) <> True Then
                bReturn = False
            Else
                bReturn = True
                COMport.Close()
                Return True
            End If

            first_try = False
        Next

        If bReturn = False Then
            COMport.Close()
            Return False
        Else
            COMport.Close()
            Return True
        End If

    End Function

    '************************************************************************************************
    '* FUNCTION TO TRANSMIT MODBUS DATA                                                             *
    '************************************************************************************************
    Public Function modbus_transmit(ByVal command As String, _
                                    ByVal port As SerialPort, _
                                    Optional ByVal bLogErrors As Boolean = False) As Boolean

        ' Open and initialize file
        Dim pp As Byte
        Dim inputbuffer(2047) As Byte
        Dim byteslen As Integer = 0
        Dim i As Integer = 0
        ' The command must be hex text with no separators, one nibble per character. b_send holds
        ' one nibble per character, and b_hex_str holds half as many bytes. Integer division drops
        ' an odd trailing character.
        Dim b_send(Len(command) - 1) As UInteger ' numeric values directly from str
        Dim b_hex_str(Len(command) \ 2 - 1) As Byte ' output array obtained by changing str into hexidecimal
        Dim b_hex As Byte

        Try
            ' Lets pending UI messages run before the blocking serial work starts.
            System.Windows.Forms.Application.DoEvents()
            ' With a closed port, the user is told and the status bar and controls are reset
            ' through set_clear.
            If port.IsOpen = True Then
                '*****************************************************************************************
                ' change each char of string into set of 4 bits (0 - 15) in decimal (stored in array)
                '*****************************************************************************************
                For idx As Integer = 0 To command.Length - 1
                    If command(idx) = "0" Then
                        b_send(idx) = 0
                    ElseIf command(idx) = "1" Then
                        b_send(idx) = 1
                    ElseIf command(idx) = "2" Then
                        b_send(idx) = 2
                    ElseIf command(idx) = "3" Then
                        b_send(idx) = 3
                    ElseIf command(idx) = "4" Then
                        b_send(idx) = 4
                    ElseIf command(idx) = "5" Then
                        b_send(idx) = 5
                    ElseIf command(idx) = "6" Then
                        b_send(idx) = 6
                    ElseIf command(idx) = "7" Then
                        b_send(idx) = 7
                    ElseIf command(idx) = "8" Then
                        b_send(idx) = 8
                    ElseIf command(idx) = "9" Then
                        b_send(idx) = 9
                    ElseIf command(idx) = "a" Then
                        b_send(idx) = 10
                    ElseIf command(idx) = "b" Then
                        b_send(idx) = 11
                    ElseIf command(idx) = "c" Then
                        b_send(idx) = 12
                    ElseIf command(idx) = "d" Then
                        b_send(idx) = 13
                    ElseIf command(idx) = "e" Then
                        b_send(idx) = 14
                    ElseIf command(idx) = "f" Then
                        b_send(idx) = 15
                    ElseIf command(idx) = "A" Then
                        b_send(idx) = 10
                    ElseIf command(idx) = "B" Then
                        b_send(idx) = 11
                    ElseIf command(idx) = "C" Then
                        b_send(idx) = 12
                    ElseIf command(idx) = "D" Then
                        b_send(idx) = 13
                    ElseIf command(idx) = "E" Then
                        b_send(idx) = 14
                    ElseIf command(idx) = "F" Then
                        b_send(idx) = 15
                    Else
                        ' Any character that is not a hex digit stops the send before anything is
                        ' written or flushed.
                        DisplaycpError("The command entered is not valid. Please enter a valid command.")
                        Return False
                    End If
                Next
                '******************************************************************************************

                '******************************************************************************************
                ' Convert array of sets of 4 bits to sets of 8 bits
                '******************************************************************************************
                For i = 0 To b_hex_str.Length - 1
                    ' A nibble is at most 15, so the shift gives at most 240 and fits a byte.
                    ' Example "0103" gives nibbles 0,1,0,3 and then bytes 01 03.
                    b_hex = CByte(b_send(2 * i) << 4)
                    b_hex += b_send(2 * i + 1)
                    b_hex_str(i) = b_hex
                Next
                '******************************************************************************************

                '******************************************************************************************
                ' Flush port before sending
                '******************************************************************************************
                While port.BytesToRead <> 0
                    ' Stale input is drained so that modbus_receive reads only bytes that arrive
                    ' after this command.
                    pp = CByte(port.ReadByte())
                End While
                pp = 0
                '******************************************************************************************

                '******************************************************************************************
                'Write modbus packet onto the port
                '******************************************************************************************
                Try
                    ' The whole frame is written in one call. A write exception returns False
                    ' without a message.
                    port.Write(b_hex_str, 0, b_hex_str.Length)
                Catch ex As Exception
                    Return False
                End Try

            Else
                DisplaycpError("COM port is closed. Please select a COM port")
                set_clear()
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '************************************************************************************************


    '************************************************************************************************
    '* FUNCTION TO RECEIVE MODBUS DATA                                                              *
    '************************************************************************************************
    Public Function modbus_receive(ByVal port As SerialPort, _
                                    Optional ByVal bLog As Boolean = False) As Boolean

        ' Open and initialize files
        Dim inputbuffer(2047) As Char
        Dim byteslen As Integer = 0
        Dim i As Integer = 0
        Dim byte_in As Byte
        Dim hex_char As Byte

        Try
            ' The open check uses cp, the port modbus_txrx manages, while the data is read from
            ' the port argument.
            If cp.IsOpen = False Then
                Return False
            End If

            ' Receive response data in 2048 block chunks
            Dim j As Integer = 0
            ' Polls every 10 ms until a byte arrives or about MB_TIMEOUT ms pass. For example,
            ' 1000 allows up to 100 polls.
            While j < MB_TIMEOUT
                Threading.Thread.Sleep(10)
                If port.BytesToRead <> 0 Then Exit While
                j += 10
            End While

            ' The fixed 100 ms pause lets the rest of the frame arrive. Bytes that come later are
            ' not read here, and the next transmit flushes them.
            Threading.Thread.Sleep(100)

            ' No reply gives False, which makes modbus_txrx try again.
            If port.BytesToRead = 0 Then Return False

            ' Snapshot of the bytes available now, times two because each byte becomes two hex
            ' characters.
            num_bytes = port.BytesToRead * 2

            While byteslen < num_bytes
                System.Windows.Forms.Application.DoEvents()
                ' read input status
                byte_in = CByte(port.ReadByte())

                ' Get first four bits
                hex_char = CByte((byte_in >> 4) + 48)
                ' Nibbles 10 to 15 give 58 to 63, past '9' (57). Adding 7 moves them to 'A' to
                ' 'F', so the text is uppercase. Example: 0xB3 gives 'B' and '3'. More than 1024
                ' bytes overflow inputbuffer, and the catch then returns False.
                If hex_char > 57 Then hex_char = CByte(hex_char + 7)
                inputbuffer(byteslen) = Chr(hex_char)
                byteslen += 1

                ' Get second four bits
                hex_char = CByte((byte_in And 15) + 48)
                If hex_char > 57 Then hex_char = CByte(hex_char + 7)
                inputbuffer(byteslen) = Chr(hex_char)
                byteslen += 1
            End While

            ' Display recieved response
            Dim s As String
            ' The hex text goes to modbus_Display, whose result decides whether this attempt
            ' counts as a success.
            s = New String(inputbuffer, 0, byteslen)
            If modbus_Display(s, False) <> True Then Return False

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function modbus_Display(ByVal Buffer As String, _
                                    Optional ByVal bLog As Boolean = False) As Boolean
        Dim appendedCRC As String = ""
        Dim CRCarr(2) As Byte
        Dim startIndex As Integer = 0
        Dim FuncCode As String = ""
        Dim I_ADDR As UShort
        Dim displayString As String = ""
        Dim StartingAD As UShort
        Dim num_valsToRead As UShort
        Dim byte_count As UShort
        Dim recieveString As String = ""
        Dim tempBuff As String = ""
        Dim counter As Integer = 0

        Try

            ' The last four characters are the received CRC. appendCRC recomputes it over the
            ' rest, in uppercase like modbus_receive, and the whole frame must match. A frame
            ' under four characters throws, and the catch returns False.
            recieveString = Buffer.Substring(0, num_bytes - 4)
            appendedCRC = appendCRC(recieveString)

            ' If there is an error return false
            If appendedCRC <> Buffer.Substring(0, num_bytes) Then
                Return False
            End If

            ' A reply identical to the sent command (CRC included) is treated as an echo and
            ' rejected.
            If global_modbus_command = appendedCRC Then
                Return False
            End If

            ' With an "F8" prefix, a four-character address follows and the function code sits at
            ' index 6. Otherwise a two-character address comes first and the function code sits at
            ' index 2.
            If Buffer.Substring(0, 2) = "F8" Then
                startIndex = 6
                I_ADDR = Int("&H" & Buffer.Substring(2, 4))
            Else
                startIndex = 2
                I_ADDR = Int("&H" & Buffer.Substring(0, 2))
            End If

            FuncCode = Buffer.Substring(startIndex, 2)

            ' 03 read holding reg count
            ' 04 read input reg count
            If FuncCode = "03" Then

                ' parse response of function code 3
                byte_count = Int("&H" & Buffer.Substring(startIndex + 2, 2))

                ' For function 3, data follows the byte-count field. Example "0103020005"+CRC
                ' gives byte_count 2 and data "0005".
                displayString = Buffer.Substring(startIndex + 4, byte_count * 2)

            ElseIf FuncCode = "10" Then

                ' parse response of function code 16
                num_valsToRead = Int("&H" & Buffer.Substring(startIndex + 2, 2))

            End If

            ' Write Device Params
            If write_device_params = True Then
                Return True
            End If

            ' Any frame that passes the CRC and echo checks ends here with True, whatever its
            ' function code.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function CRC(ByVal buf() As Byte, _
                        ByVal lbuf As Integer) As Integer
        ' Computes the CRC-16 used by Modbus: start at FFFF, XOR in each byte, then shift right
        ' eight times, XORing A001 whenever a 1 bit falls out. Example: bytes 01 03 00 00 00 01
        ' give 0x0A84.
        Dim crc_reg As Integer = &HFFFF
        Dim i As Integer
        Dim j As Integer
        Dim lsb As Integer

        For i = 0 To lbuf - 1
            crc_reg = crc_reg Xor buf(i)

            For j = 0 To 7
                lsb = crc_reg And &H1
                ' The low bit is cleared first, so the floating-point /2 is exact. The mask keeps
                ' the result within 15 bits after the shift.
                crc_reg = ((crc_reg And &HFFFE) / 2) And &H7FFF
                If lsb > 0 Then
                    crc_reg = crc_reg Xor &HA001
                End If
            Next
        Next

        Return crc_reg

    End Function

    Public Function appendCRC(ByVal command As String) As String
        ' Expects even-length hex text. Each character pair is one byte passed to CRC.
        Dim crc_value As Integer = CRC(str2hex(command), Len(command) / 2)
        Dim crc_high As Integer = crc_value >> 8
        Dim crc_low As Integer = crc_value And 255
        ' The low CRC byte is appended first, as Modbus orders it. The 0x0A84 example appends
        ' "840A".
        command = command & Hex(crc_low).PadLeft(2, "0") & Hex(crc_high).PadLeft(2, "0")
        Return command
    End Function


    Private Sub DisplaycpError(ByVal sMsg As String)

        MsgBox(sMsg)

    End Sub

    ''' <summary>
    ''' Same nibble packing as modbus_transmit, returned as a Byte array typed Object. Here an
    ''' invalid character only shows a message and counts as 1, so a CRC is still produced.
    ''' </summary>
    Public Function str2hex(ByVal str) As Object
        Dim CRC_arr(Len(str) - 1) As Byte
        Dim CRC_hex(Len(str) \ 2 - 1) As Byte
        Dim hex_val As Byte
        Dim p As Integer = 0
        Dim q As Integer = 0
        'code to change string values to full byte
        For p = 0 To str.Length - 1
            If str(p) = "0" Then
                CRC_arr(p) = 0
            ElseIf str(p) = "1" Then
                CRC_arr(p) = 1
            ElseIf str(p) = "2" Then
                CRC_arr(p) = 2
            ElseIf str(p) = "3" Then
                CRC_arr(p) = 3
            ElseIf str(p) = "4" Then
                CRC_arr(p) = 4
            ElseIf str(p) = "5" Then
                CRC_arr(p) = 5
            ElseIf str(p) = "6" Then
                CRC_arr(p) = 6
            ElseIf str(p) = "7" Then
                CRC_arr(p) = 7
            ElseIf str(p) = "8" Then
                CRC_arr(p) = 8
            ElseIf str(p) = "9" Then
                CRC_arr(p) = 9
            ElseIf str(p) = "a" Then
                CRC_arr(p) = 10
            ElseIf str(p) = "b" Then
                CRC_arr(p) = 11
            ElseIf str(p) = "c" Then
                CRC_arr(p) = 12
            ElseIf str(p) = "d" Then
                CRC_arr(p) = 13
            ElseIf str(p) = "e" Then
                CRC_arr(p) = 14
            ElseIf str(p) = "f" Then
                CRC_arr(p) = 15
            ElseIf str(p) = "A" Then
                CRC_arr(p) = 10
            ElseIf str(p) = "B" Then
                CRC_arr(p) = 11
            ElseIf str(p) = "C" Then
                CRC_arr(p) = 12
            ElseIf str(p) = "D" Then
                CRC_arr(p) = 13
            ElseIf str(p) = "E" Then
                CRC_arr(p) = 14
            ElseIf str(p) = "F" Then
                CRC_arr(p) = 15
            Else
                MsgBox("Please enter a valid command")
                CRC_arr(p) = 1
            End If
        Next

        For q = 0 To CRC_hex.Length - 1
            hex_val = CByte(CRC_arr(2 * q) << 4)
            hex_val = CByte(hex_val + CRC_arr(2 * q + 1))
            CRC_hex(q) = hex_val
        Next

        Return CRC_hex
    End Function

    ''' <summary>
    ''' Only index 1 yields text, built from the slave id on frmMain. Any other index returns "",
    ''' which set_error shows as "ERROR".
    ''' </summary>
    Public Function return_error(ByVal err_index As Integer) As String
        Try
            ' MODBUS ERROR IN PACKET (ex. checksum)
            If err_index = 1 Then
                Return "ERROR: Modbus Slave " & _
                    frmMain.slave_id.Value.ToString & _
                    " is not responding."
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ' *****************************************************************************************************************
    '  These functions set up the various messages that are displayed to users about system and program status
    Public Function set_init() As Boolean
        ' Shows only the init label with a reset progress bar, then locks the controls through
        ' set_vals(True).
        Me.Cursor = Cursors.WaitCursor

        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = True
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False

        Call Me.set_vals(True)	' Called to ensure proper buttons/variables are enabled/disabled
    End Function

    ''' <summary>
    ''' Shows only the getting label. Unlike the other status routines, it locks controls through
    ''' frmMain's own set_vals instead of this dialog's.
    ''' </summary>
    Public Function set_sending_get() As Boolean
        Me.Cursor = Cursors.WaitCursor

        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = True
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False

        Call frmMain.set_vals(True)
    End Function

    ''' <summary>
    ''' Shows only the sending label and locks the controls while the operation runs.
    ''' </summary>
    Public Function set_sending() As Boolean
        Me.Cursor = Cursors.WaitCursor

        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = True
        frmMain.status_success_1.Visible = False

        Call Me.set_vals(True)
    End Function

    ''' <summary>
    ''' Hides every status label and the progress bar, then unlocks the controls.
    ''' </summary>
    Public Function set_clear() As Boolean
        Me.Cursor = Cursors.Default

        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = False
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False

        Call Me.set_vals(False)
    End Function

    Public Function set_error(ByVal msg As String) As Boolean
        ' An empty message, as from return_error or a failed Load, shows the generic text "ERROR".
        If msg = "" Then
            frmMain.status_error_1.Text = "ERROR"
        Else
            frmMain.status_error_1.Text = msg
        End If

        Me.Cursor = Cursors.Default

        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Maximum = 100
        frmMain.ToolStripProgressBar2.Visible = False
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = True
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False

        Call Me.set_vals(False)
    End Function

    Public Function set_success() As Boolean
        Me.Cursor = Cursors.Default

        ' The progress bar's visibility is not set here. The set_vals(False) call below hides it.
        frmMain.ToolStripProgressBar2.Maximum = 100
        frmMain.ToolStripProgressBar2.Value = 0

        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = True

        Call Me.set_vals(False)
    End Function

    ''' <summary>
    ''' True means an operation is in progress: it shows the progress bar and disables the main-form
    ''' buttons and this dialog. False reverses every one of those settings.
    ''' </summary>
    Public Function set_vals(ByVal vFlag As Boolean) As Boolean

        ' enable progress bar
        ' disable access to classControls if in progress
        frmMain.ToolStripProgressBar2.Visible = vFlag
        frmMain.send_button.Enabled = Not (vFlag)
        frmMain.hex_write.Enabled = Not (vFlag)
        frmMain.hex_read.Enabled = Not (vFlag)
        frmMain.write_hex_browse.Enabled = Not (vFlag)
        frmMain.write_ee_browse.Enabled = Not (vFlag)
        frmMain.ee_write.Enabled = Not (vFlag)
        frmMain.ee_read.Enabled = Not (vFlag)
        frmMain.read_hex_browse.Enabled = Not (vFlag)
        frmMain.read_ee_browse.Enabled = Not (vFlag)
        frmMain.read_firm_file.Enabled = Not (vFlag)
        frmMain.read_firm_dev.Enabled = Not (vFlag)
        frmMain.read_ee_file.Enabled = Not (vFlag)
        frmMain.read_ee_dev.Enabled = Not (vFlag)
        Me.Enabled = Not (vFlag)
    End Function

    Public Function parse_LED(ByVal Buffer As String) As Boolean
        Dim BinaryString As String = ""
        Dim startIndex As Integer = 0
        Dim ind As Integer = 0

        Try
            ' Each hex digit becomes four binary characters, most significant bit first. Example
            ' "0005" gives "0000000000000101".
            BinaryString = BinaryString + HexToBinary(Buffer)

            ' Check if status registers are high; if so, check box
            For ind = 0 To BinaryString.Length - 1
                ' Reading from the right end maps the least significant bit to cbList(0). For
                ' "0005", c1 and c3 end up checked. Input longer than four digits runs past cbList
                ' and returns False, with the first sixteen boxes already set.
                If BinaryString.Substring(BinaryString.Length - 1 - ind, 1) = "0" Then
                    cbList(ind).Checked = False
                Else
                    cbList(ind).Checked = True
                End If
            Next
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Only uppercase digits are mapped. Any other character adds nothing, which shortens the
    ''' result and shifts later bits toward the low end.
    ''' </summary>
    Private Function HexToBinary(ByVal buff As String) As String
        Dim i As Integer = 0
        HexToBinary = ""
        'Convert the ByteArray to a String
        For i = 0 To buff.Length - 1
            If buff.Substring(i, 1) = "0" Then
                HexToBinary = HexToBinary + "0000"
            ElseIf buff.Substring(i, 1) = "1" Then
                HexToBinary = HexToBinary + "0001"
            ElseIf buff.Substring(i, 1) = "2" Then
                HexToBinary = HexToBinary + "0010"
            ElseIf buff.Substring(i, 1) = "3" Then
                HexToBinary = HexToBinary + "0011"
            ElseIf buff.Substring(i, 1) = "4" Then
                HexToBinary = HexToBinary + "0100"
            ElseIf buff.Substring(i, 1) = "5" Then
                HexToBinary = HexToBinary + "0101"
            ElseIf buff.Substring(i, 1) = "6" Then
                HexToBinary = HexToBinary + "0110"
            ElseIf buff.Substring(i, 1) = "7" Then
                HexToBinary = HexToBinary + "0111"
            ElseIf buff.Substring(i, 1) = "8" Then
                HexToBinary = HexToBinary + "1000"
            ElseIf buff.Substring(i, 1) = "9" Then
                HexToBinary = HexToBinary + "1001"
            ElseIf buff.Substring(i, 1) = "A" Then
                HexToBinary = HexToBinary + "1010"
            ElseIf buff.Substring(i, 1) = "B" Then
                HexToBinary = HexToBinary + "1011"
            ElseIf buff.Substring(i, 1) = "C" Then
                HexToBinary = HexToBinary + "1100"
            ElseIf buff.Substring(i, 1) = "D" Then
                HexToBinary = HexToBinary + "1101"
            ElseIf buff.Substring(i, 1) = "E" Then
                HexToBinary = HexToBinary + "1110"
            ElseIf buff.Substring(i, 1) = "F" Then
                HexToBinary = HexToBinary + "1111"
            End If
        Next
    End Function

    ' *****************************************************************************************************************

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' close_flag must be set before Close, or fClosing cancels it. s_ext_input keeps its value
        ' when the dialog is cancelled.
        DialogResult = Windows.Forms.DialogResult.Cancel
        close_flag = True
        Me.Close()
    End Sub

    Private Sub send_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles send_button.Click
        Dim binary_val As UInt16 = 0
        Dim idx As Integer = 0

        ' The controls stay locked while the boxes are read, and set_success unlocks them
        ' afterwards.
        set_sending()

        ' Walking from c16 down to c1, each shift moves earlier bits up. Example: with only c1 and
        ' c3 checked, the result is binary 101, which is 5.
        For idx = cbList.Count - 1 To 0 Step -1
            binary_val <<= 1            ' bit shift
            If cbList(idx).Checked = True Then binary_val += 1
        Next

        Me.s_ext_input = binary_val

        set_success()
        ' The designer gives this button DialogResult Cancel. Setting OK here is what tells the
        ' caller the bits were confirmed.
        ' close_flag must be set before DialogResult and Close, or fClosing cancels the close.
        close_flag = True
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Function write_registers(ByVal isStandardModbus As Boolean, _
                            ByVal m_addr As Integer, _
                            ByVal starting_reg As Integer, _
                            ByVal num_regs As Integer, _
                            ByVal payload As String, _
                            ByVal err_index As Integer, _
                            Optional ByVal mod_index As Integer = 0) As Boolean

        Dim modbus_command As String = ""


        'Write via configured modbus command
        If isStandardModbus Then
            ' Standard framing uses a two-digit slave address. The other form prefixes "FA" to a
            ' four-digit address.
            modbus_command = Hex(m_addr).PadLeft(2, "0")      'Slave Address
        Else
            modbus_command = "FA" & Hex(m_addr).PadLeft(4, "0")      'Slave Address
        End If

        modbus_command &= "10"              'Function Code
        ' Register numbers are 1-based and sent 0-based, so starting_reg 1 gives "0000". A value
        ' of 0 makes Hex(-1) return eight F characters, which PadLeft does not trim.
        modbus_command &= Hex(starting_reg - 1).PadLeft(4, "0")     'Starting Register
        modbus_command &= Hex(num_regs).PadLeft(4, "0")         'Number of Registers
        ' The byte count is twice the register count, so 3 registers give "06". The payload must
        ' be num_regs × 4 hex characters, and this is not checked. Example: address 1, register 1,
        ' one register, payload "0005" gives "011000000001020005" before the CRC.
        modbus_command &= Hex(num_regs * 2).PadLeft(2, "0")    'Number of Bytes requested(2 x #Regs.)
        modbus_command &= payload
        modbus_command = appendCRC(modbus_command)

        ' modbus_txrx makes up to 11 attempts. If all fail, the status bar shows the message for
        ' err_index.
        If modbus_txrx(modbus_command, 10) <> True Then
            set_error(return_error(err_index))
            Return False
        Else
            Return True
        End If
    End Function
    ' *****************************************************************************************************************

    ' *****************************************************************************************************************
    '  Connects checkboxes to an array of objects
    Dim cbList As New ArrayList

    Private Sub Dialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of these adds fixes the bit mapping: c1 is bit 0 and c16 is bit 15. parse_LED
        ' and send_button_Click both depend on it.
        cbList.Add(c1)
        cbList.Add(c2)
        cbList.Add(c3)
        cbList.Add(c4)
        cbList.Add(c5)
        cbList.Add(c6)
        cbList.Add(c7)
        cbList.Add(c8)
        cbList.Add(c9)
        cbList.Add(c10)
        cbList.Add(c11)
        cbList.Add(c12)
        cbList.Add(c13)
        cbList.Add(c14)
        cbList.Add(c15)
        cbList.Add(c16)

        ' Check the LEDS
        If parse_LED(Hex(s_ext_input).PadLeft(4, "0")) <> True Then
            ' Reached only when parse_LED throws. Because s_ext_input is a UShort, Hex gives at
            ' most four digits, so the usual input is exactly sixteen bits.
            set_error("")
        End If
    End Sub
    ' *****************************************************************************************************************

    ' *****************************************************************************************************************
    ' Determine whether this form should close or not   
    Private close_flag As Boolean = False

    Private Sub fClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any close that comes before close_flag is set is cancelled, including the title-bar
        ' close. Only the Cancel and send handlers set the flag.
        If close_flag = True Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub
    ' *****************************************************************************************************************

End Class
