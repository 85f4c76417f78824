''' <summary>
''' Serves as a Windows Forms dialog that picks and tests serial settings, and also runs
''' Modbus-style request and reply exchanges over one shared SerialPort, cp. A request travels as a
''' hex-digit string. modbus_txrx calls modbus_transmit, which packs digit pairs into bytes and
''' writes them. It then calls modbus_receive, which waits for a reply, turns each byte back into
''' two uppercase hex digits and passes the text to modbus_Display, which checks it with appendCRC
''' and CRC. modbus_receive must run before modbus_Display, because it leaves the reply's digit
''' count in num_bytes. The set_* methods switch frmMain's status labels, progress bar, cursor and
''' buttons between busy and idle, and the OK and Cancel handlers record the chosen settings in
''' index_array for the caller.
''' </summary>
Public Class SelectComms

    '--- open port ------------------------------------------------------------
    Dim cp As System.IO.Ports.SerialPort = New System.IO.Ports.SerialPort 'new serial port Object
    ''' <summary>
    ''' Number of hex digits in the last reply, two per byte. modbus_receive writes it and
    ''' modbus_Display uses it to find the trailing four-digit CRC.
    ''' </summary>
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    ''' <summary>
    ''' Copy of the last command sent through modbus_txrx. modbus_Display rejects a reply whose
    ''' checked text equals it, so an echo of the request is not taken as an answer.
    ''' </summary>
    Dim global_modbus_command As String = ""
    Public Property modbusTimeout() As Integer
        Get
            Return Me.MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            Me.MB_TIMEOUT = value
        End Set
    End Property
    ''' <summary>
    ''' Reply wait limit in milliseconds. modbus_receive counts it in 10 ms steps, so the default
    ''' 2000 allows about 200 polls.
    ''' </summary>
    Private MB_TIMEOUT As Integer = 2000
    Public Property index() As ArrayList
        Get
            Return Me.index_array
        End Get
        Set(ByVal value As ArrayList)
            Me.index_array = value
        End Set
    End Property
    ''' <summary>
    ''' Filled by the OK and Cancel handlers in this order: port index, baud rate index, parity
    ''' index, serial checkbox state, IP address text.
    ''' </summary>
    Private index_array As New ArrayList
    Public Property COMport() As System.IO.Ports.SerialPort
        Get
            Return Me.cp
        End Get
        Set(ByVal value As System.IO.Ports.SerialPort)
            Me.cp = value
        End Set
    End Property

    ' -----------------------------------------------------------------------------
    '
    ' Loops to receive, but only if the cp port.isOpen
    ' Always loop for a string; exit when found or 
    ' timeout expires (approx 2s)
    '
    ' -----------------------------------------------------------------------------
    Public Function modbus_txrx(ByVal modbus_command As String, ByVal retry_count As Integer) As Boolean

        Dim bRes As Boolean = False, cNT As Integer = 0
        ' The port is opened on demand. If Open throws, only a message box is shown and the
        ' attempts below still run; transmit then finds the port closed and returns False.
        If cp.IsOpen = 0 Then         ' port is closed...
            Try
                cp.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        modbus_command_length = modbus_command.Length
        ' Kept so that modbus_Display, which receives only the reply text, can compare the reply
        ' with the request.
        global_modbus_command = modbus_command
        Dim first_try As Boolean = True

        ' A failed receive advances cNT once, at Next. So retry_count 0 gives one attempt and each
        ' extra count adds one retry. Only the first attempt passes first_try as True.
        For cNT = 0 To retry_count
            ' A transmit failure (invalid digit, closed port, write error) ends the exchange at
            ' once; only receive failures are retried.
            If modbus_transmit(modbus_command, cp, first_try) = False Then
                Return False
            End If
            If modbus_receive(cp, first_try) = False Then
                bRes = False
            Else
                bRes = True
                Return True
            End If
            first_try = False
        Next cNT

       
        ' Reached only after every attempt failed, because a successful receive returns True
        ' inside the loop, so bRes is False here.
        If (bRes = False) Then
            Return False
        Else
            Return True
        End If

    End Function
    '
    ' Sends a message to the mod. bus. command should be in "0f"-format
    Public Function modbus_transmit(ByVal command As String, ByVal port As System.IO.Ports.SerialPort, Optional ByVal bLogErrors As Boolean = False) As Boolean

        ' Buffers are sized from the command: temp holds one value per character and Transmit one
        ' byte per digit pair, so an odd trailing digit is checked but not sent. For example
        ' "0103" gives Transmit = {&H01, &H03}.
        Dim d As Integer, e As Integer, transmit_buffer(2047) As Byte
        Dim dataByte As Byte
        Dim temp(Len(command) - 1) As UInteger
        Dim Transmit(Len(command) \ 2 - 1) As Byte

        d = 0
        e = 0
        Try


            ' Lets the form process pending messages before the blocking port work below.
            System.Windows.Forms.Application.DoEvents()

            If (port.IsOpen) Then                      ' is port open?

                ' Any character outside 0-9, a-f and A-F aborts the whole send with a message box
                ' before any byte is written. str2hex instead substitutes a value and carries on.
                For d = 0 To command.Length - 1
                    ' convert hex data to integer values
                    If command(d) = "0" Then
                        temp(d) = 0
                    ElseIf command(d) = "1" Then
                        temp(d) = 1
                    ElseIf command(d) = "2" Then
                        temp(d) = 2
                    ElseIf command(d) = "3" Then
                        temp(d) = 3
                    ElseIf command(d) = "4" Then
                        temp(d) = 4
                    ElseIf command(d) = "5" Then
                        temp(d) = 5
                    ElseIf command(d) = "6" Then
                        temp(d) = 6
                    ElseIf command(d) = "7" Then
                        temp(d) = 7
                    ElseIf command(d) = "8" Then
                        temp(d) = 8
                    ElseIf command(d) = "9" Then
                        temp(d) = 9
                    ElseIf command(d) = "a" Then
                        temp(d) = 10
                    ElseIf command(d) = "b" Then
                        temp(d) = 11
                    ElseIf command(d) = "c" Then
                        temp(d) = 12
                    ElseIf command(d) = "d" Then
                        temp(d) = 13
                    ElseIf command(d) = "e" Then
                        temp(d) = 14
                    ElseIf command(d) = "f" Then
                        temp(d) = 15
                    ElseIf command(d) = "A" Then
                        temp(d) = 10
                    ElseIf command(d) = "B" Then
                        temp(d) = 11
                    ElseIf command(d) = "C" Then
                        temp(d) = 12
                    ElseIf command(d) = "D" Then
                        temp(d) = 13
                    ElseIf command(d) = "E" Then
                        temp(d) = 14
                    ElseIf command(d) = "F" Then
                        temp(d) = 15
                    Else
                        DisplaycpError("The command entered is not valid. Please enter a valid command.")
                        Return False
                    End If
                Next

                For d = 0 To Transmit.Length - 1
                    ' concatenate hex digits into hex byte values
                    Dim val As Byte
                    ' The high digit is shifted into the upper nibble and the low digit is added.
                    ' For "3F", 3 << 4 = 48 and 48 + 15 = 63 = &H3F; the largest result, 240 + 15,
                    ' still fits a Byte.
                    val = temp(2 * d) << 4
                    val = val + CByte(temp(2 * d + 1))
                    Transmit(d) = val
                Next

                ' Stale bytes from an earlier exchange are drained first, so modbus_receive sees
                ' only the reply to this write.
                While (port.BytesToRead)    'clear old data from buffer
                    dataByte = port.ReadByte()
                End While

                dataByte = 0
                Try
                    port.Write(Transmit, 0, Transmit.Length)
                Catch ex As Exception

                    Return False

                End Try

            Else
                ' A closed port also resets the status area through set_clear, which re-enables
                ' the frmMain buttons.
                DisplaycpError("COM port is closed. Please select a COM port")
                set_clear()
                Return False
            End If

            Return True
        Catch ex As Exception


            Return False

        End Try

    End Function
    '
    '
    Public Function modbus_receive(ByVal port As System.IO.Ports.SerialPort, Optional ByVal bLog As Boolean = False) As Boolean

        Dim returnstring(2047) As Char
        Dim i As Integer = 0
        Dim number_of_bytes As Integer = 0
        Dim dataByte As Byte
        Dim DataDisplayed As Byte
        Try


            ' Checks the class field cp rather than the port argument. modbus_txrx passes cp, so
            ' both are the same object on that path.
            If cp.IsOpen = 0 Then         ' port is closed...
                Return False
            End If


            Dim ret As String
            Dim cNT As Integer = 0
            ' Polls every 10 ms and leaves as soon as any byte arrives. cNT counts only the sleep
            ' time, so the real wait can run longer than MB_TIMEOUT.
            While (cNT < MB_TIMEOUT)
                System.Threading.Thread.Sleep(10)
                If (port.BytesToRead <> 0) Then Exit While
                cNT = cNT + 10
            End While


            ' The extra 100 ms gives the rest of the frame time to arrive after its first byte,
            ' because the byte count is taken only once below.
            System.Threading.Thread.Sleep(100)
            If port.BytesToRead = 0 Then
                Return False
            End If


            ' The count is a snapshot; bytes arriving later stay in the buffer until the next
            ' transmit drains them. returnstring holds 2048 digits, so a reply over 1024 bytes
            ' pushes an index out of range, and the Catch turns that into False.
            num_bytes = port.BytesToRead * 2 'each byte is received as 2 hex digits thus 2 bytes per item    

            While (i < num_bytes) 'until all the data is not identified loop continues
                System.Windows.Forms.Application.DoEvents()
                dataByte = port.ReadByte() 'reading the data out the cp port
                ' Adding 48 maps nibbles 0-9 to '0'-'9' (48-57), and larger values get 7 more to
                ' land on 'A'-'F' (65-70). For byte &H3C, 3 + 48 = 51 gives '3', and 12 + 48 = 60,
                ' plus 7 = 67, gives 'C'.
                DataDisplayed = (dataByte >> 4) + 48
                If DataDisplayed > 57 Then DataDisplayed = DataDisplayed + 7
                returnstring(i) = Chr(DataDisplayed)
                i = i + 1
                DataDisplayed = (dataByte And 15) + 48
                If DataDisplayed > 57 Then DataDisplayed = DataDisplayed + 7
                returnstring(i) = Chr(DataDisplayed)
                i = i + 1

            End While

            ret = New String(returnstring, 0, i)

            ' The receive result is only the outcome of the CRC and frame checks in
            ' modbus_Display.
            If modbus_Display(ret) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Return False

        End Try


    End Function
    '-------check decoded answer ----------------------------------------
    Public Function modbus_Display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean

        Dim SID As UShort, idx As Integer, sVal As String, dataLen As UShort, regStart As UShort

        'retrieving CRC
        Dim CRC_result As String = ""
        Dim CRC_string As String = ""
        Dim CRC_array() As Byte = New Byte(2) {}

        idx = 0

        Dim reg_data As String = ""
        Dim offset As Integer
        Try
            'calculate CRC of response
            CRC_string = Buffer.Substring(0, num_bytes - 4)
            CRC_result = appendCRC(CRC_string)
            If (CRC_result <> Buffer.Substring(0, num_bytes)) Then
                Return False
            End If

            If (global_modbus_command = CRC_result) Then
                Return False
            End If

            ' A reply starting with F8 carries a two-byte length after that byte, so the function
            ' code sits at digit 6. Otherwise the first byte is the slave ID and the function code
            ' sits at digit 2.
            If (Buffer.Substring(0, 2) = "F8") Then ' if F8 function code
                offset = 6
                dataLen = Int("&H" & Buffer.Substring(2, 4))
            Else
                offset = 2
                SID = Int("&H" & Buffer.Substring(0, 2))
            End If

            sVal = Buffer.Substring(offset, 2)
            ' For function 03, the byte after the code is a byte count and that many data bytes
            ' follow; count "04" takes 8 digits. For 10, only the next byte is read. The parsed
            ' values stay local, so the result depends only on the checks above and on the frame
            ' being long enough to slice.
            If (sVal = "03") Then

                regStart = Int("&H" & Buffer.Substring(offset + 2, 2))
                reg_data = Buffer.Substring(offset + 4, regStart * 2)

            ElseIf (sVal = "10") Then
                regStart = Int("&H" & Buffer.Substring(offset + 2, 2))

            End If


            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Modbus CRC-16 over the first lbuf bytes. It starts at &amp;HFFFF and XORs in each byte; for
    ''' each of the 8 bits it shifts right one place and XORs &amp;HA001 when the bit shifted out
    ''' was 1. The function name also holds the running value.
    ''' </summary>
    Function CRC(ByVal buf() As Byte, ByVal lbuf As Integer) As Integer

        Dim d As Integer, lastbit As Integer
        CRC = 65535
        For d = 0 To lbuf - 1
            CRC = CRC Xor buf(d)
            For i = 0 To 7
                lastbit = CRC And &H1
                ' Clearing bit 0 makes the value even, so the division by 2 is exact and acts as a
                ' right shift, and the mask keeps 15 bits. For example, &HFFFE becomes &H7FFF.
                CRC = (((CRC And &HFFFE) / 2) And &H7FFF)
                If lastbit > 0 Then CRC = CRC Xor &HA001
            Next i
        Next d
        Return CRC
    End Function
    '
    ' append CRC16 checksum to command string, then return it
    ' for this to work, the command must be in ASCII charcters internally
    '
    Function appendCRC(ByVal command As String) As String
        Dim crc_value As Integer, crc_high As Integer, crc_low As Integer
        ' Len / 2 is a floating division. For even-length hex strings it equals the number of
        ' bytes str2hex returns.
        crc_value = CRC(str2hex(command), Len(command) / 2)
        ' crc_high takes the high byte and crc_low the low byte, and the low byte is appended first,
        ' which is Modbus RTU order. For example, crc_value = &H0A84 appends "840A".
        crc_high = crc_value >> 8              'high byte
        crc_low = crc_value And &HFF        'low byte
        ' Hex omits leading zeros, so PadLeft keeps each byte at two digits; 5 becomes "05". Hex
        ' output is uppercase, which the reply comparison in modbus_Display relies on.
        command = command & Hex(crc_low).PadLeft(2, "0") & Hex(crc_high).PadLeft(2, "0")
        Return command
    End Function
    '
    '
    '
    '
    Private Sub DisplaycpError(ByVal sMsg As String)
        MsgBox(sMsg)
    End Sub
    '
    Public Function str2hex(ByVal str)
        ' Uses the same digit-pair packing as modbus_transmit but returns the bytes for CRC
        ' instead of sending them. A trailing odd digit is dropped.
        Dim val As Byte, Transmit(Len(str) \ 2 - 1) As Byte, temp(Len(str) - 1) As Byte
        Dim d As Integer, e As Integer

        d = 0
        e = 0
        For d = 0 To str.Length - 1
            ' convert hex data to integer values
            If str(d) = "0" Then
                temp(d) = &H0
            ElseIf str(d) = "1" Then
                temp(d) = &H1
            ElseIf str(d) = "2" Then
                temp(d) = &H2
            ElseIf str(d) = "3" Then
                temp(d) = &H3
            ElseIf str(d) = "4" Then
                temp(d) = &H4
            ElseIf str(d) = "5" Then
                temp(d) = &H5
            ElseIf str(d) = "6" Then
                temp(d) = &H6
            ElseIf str(d) = "7" Then
                temp(d) = &H7
            ElseIf str(d) = "8" Then
                temp(d) = &H8
            ElseIf str(d) = "9" Then
                temp(d) = &H9
            ElseIf str(d) = "a" Then
                temp(d) = &HA
            ElseIf str(d) = "b" Then
                temp(d) = &HB
            ElseIf str(d) = "c" Then
                temp(d) = &HC
            ElseIf str(d) = "d" Then
                temp(d) = &HD
            ElseIf str(d) = "e" Then
                temp(d) = &HE
            ElseIf str(d) = "f" Then
                temp(d) = &HF
            ElseIf str(d) = "A" Then
                temp(d) = &HA
            ElseIf str(d) = "B" Then
                temp(d) = &HB
            ElseIf str(d) = "C" Then
                temp(d) = &HC
            ElseIf str(d) = "D" Then
                temp(d) = &HD
            ElseIf str(d) = "E" Then
                temp(d) = &HE
            ElseIf str(d) = "F" Then
                temp(d) = &HF
            Else
                ' An invalid character shows a message and is replaced by 1 rather than stopping,
                ' so a CRC is still computed over the substituted value.
                MsgBox("Please enter a valid command")
                temp(d) = &H1
            End If
        Next


        For d = 0 To Transmit.Length - 1
            ' concatenate hex digits into hex byte values
            val = temp(2 * d) << 4
            val += temp(2 * d + 1)
            Transmit(d) = val
        Next
        Return Transmit

    End Function
    ''' <summary>
    ''' Only index 1 maps to a message, built from the current slave_id value on frmMain. Any other
    ''' index, or an exception while reading that value, gives an empty string.
    ''' </summary>
    Function return_error(ByVal err_index As Integer) As String
        Try
            If err_index = 1 Then
                Return "ERROR: Modbus Slave " & frmMain.slave_id.Value.ToString & " is not responding."
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Each set_* method shows at most one of the five frmMain status labels and sets the cursor
    ''' and progress bar; this one and the next two mark the busy state. None of them assigns a
    ''' return value, so each returns False.
    ''' </summary>
    Public Function set_init() As Boolean

        Me.Cursor = Cursors.WaitCursor
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = True
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        set_vals(True)

    End Function

    Public Function set_sending_get() As Boolean

        Me.Cursor = Cursors.WaitCursor
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = True
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        ' Unlike its siblings, this goes to frmMain's set_vals rather than the one in this class.
        frmMain.set_vals(True)

    End Function

    Public Function set_sending() As Boolean
        Me.Cursor = Cursors.WaitCursor
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = True
        frmMain.status_success_1.Visible = False

        set_vals(True)

    End Function

    Public Function set_clear() As Boolean

        Me.Cursor = Cursors.Default

        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = False
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False

        set_vals(False)

    End Function

    Public Function set_error(ByVal msg As String) As Boolean
        ' An empty msg falls back to the text "ERROR". The label text is set before the label is
        ' made visible.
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

        set_vals(False)


    End Function

    Public Function set_success() As Boolean

        Me.Cursor = Cursors.Default
        ' The progress bar is hidden by set_vals(False) below rather than here.
        frmMain.ToolStripProgressBar2.Maximum = 100
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = True

        set_vals(False)

    End Function

    ''' <summary>
    ''' vFlag True means busy: the progress bar is shown and the listed frmMain controls and this
    ''' dialog are disabled. False reverses every one of them.
    ''' </summary>
    Public Function set_vals(ByVal vFlag As Boolean) As Boolean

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

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.Cursor = Cursors.WaitCursor
        ' Selections are recorded before the port is tested, so a failed test still leaves them in
        ' index_array.
        index_array.Clear()
        index_array.Add(ComPortsBox.SelectedIndex)
        index_array.Add(BaudRateBox.SelectedIndex)
        index_array.Add(parity_box.SelectedIndex)
        index_array.Add(modB_serial_cb.Checked)
        index_array.Add(ip_addr_box.Text)

        If (modB_serial_cb.Checked) Then
            ComPortsBox.Enabled = False
            BaudRateBox.Enabled = False
            parity_box.Enabled = False

            ' open port
            Try
                ' SerialPort does not allow the port name to change while open, so an open port is
                ' closed first; the 200 ms pause gives the driver time to release it.
                If COMport.IsOpen Then
                    COMport.Close() ' if the port is open, it is closed
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(200)
                End If
                COMport.PortName = ComPortsBox.Text
                COMport.WriteTimeout = 2000
                COMport.BaudRate = BaudRateBox.SelectedItem
                ' Parity box index 0 is Odd, 1 is Even and 2 is None. Any other index keeps the
                ' port's current parity.
                If parity_box.SelectedIndex = 0 Then
                    COMport.Parity = System.IO.Ports.Parity.Odd
                ElseIf parity_box.SelectedIndex = 1 Then
                    COMport.Parity = System.IO.Ports.Parity.Even
                ElseIf parity_box.SelectedIndex = 2 Then
                    COMport.Parity = System.IO.Ports.Parity.None
                End If
                ' Opening, writing and closing only tests the settings. The port is left closed,
                ' and modbus_txrx reopens it when needed.
                COMport.Open() 'open the comm port
                COMport.Write(0)
                COMport.Close() 'close the comm port
            Catch ex As Exception
                ' On failure the controls are unlocked and the dialog stays open with no
                ' DialogResult set.
                MsgBox("Unable to open port. Ensure port is enabled and not being used by another program.")
                Me.Cursor = Cursors.Default
                ComPortsBox.Enabled = True
                BaudRateBox.Enabled = True
                parity_box.Enabled = True
                Exit Sub

            End Try

            BaudRateBox.Text = COMport.BaudRate.ToString

        End If

        ' When serial mode is not selected, the port test is skipped and the dialog goes straight
        ' to success.
        set_success()
        Me.Cursor = Cursors.Default
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Cancel records the same five values, so the caller's index list reflects the dialog even
        ' when it was dismissed.
        index_array.Clear()
        index_array.Add(ComPortsBox.SelectedIndex)
        index_array.Add(BaudRateBox.SelectedIndex)
        index_array.Add(parity_box.SelectedIndex)
        index_array.Add(modB_serial_cb.Checked)
        index_array.Add(ip_addr_box.Text)

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub SelectComms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim j As Integer = 0

        ' Lists are copied from frmMain's boxes, so this dialog offers the same ports and rates.
        For Each sItem As Object In frmMain.ComPortsBox.Items
            Me.ComPortsBox.Items.Add(sItem) ' add source data to command list
        Next
        For Each sItem As Object In frmMain.BaudRateBox.Items
            Me.BaudRateBox.Items.Add(sItem) ' add source data to command list
        Next
        ' Defaults are the fourth baud rate entry and parity index 2, which the OK handler maps to
        ' None.
        BaudRateBox.SelectedIndex = 3
        parity_box.SelectedIndex = 2
        ip_addr_box.Text = My.Settings.ip

        ' Selects the port that matches the saved setting. If several match, the last one wins; if
        ' none match, the port box keeps its current selection.
        For j = 0 To Me.ComPortsBox.Items.Count - 1
            If Me.ComPortsBox.Items(j) = My.Settings.comport Then
                Me.ComPortsBox.SelectedIndex = j
            End If
        Next

    End Sub

    Private Sub modB_serial_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modB_serial_cb.CheckedChanged
        ' Both checkbox handlers test only modB_serial_cb, so either event gives the same layout:
        ' GroupBox1 for serial, GroupBox23 otherwise.
        If modB_serial_cb.Checked Then
            GroupBox1.Visible = True
            GroupBox23.Visible = False
        Else
            GroupBox1.Visible = False
            GroupBox23.Visible = True
        End If
    End Sub

    Private Sub modB_tcp_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modB_tcp_cb.CheckedChanged
        If modB_serial_cb.Checked Then
            GroupBox1.Visible = True
            GroupBox23.Visible = False
        Else
            GroupBox1.Visible = False
            GroupBox23.Visible = True
        End If
    End Sub
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


End Class
