' Talks Modbus to a device in one of two ways: as hex-encoded RTU frames over a serial port, or
' through a TCP gateway on port 8844 that takes comma-separated text commands. It also drives the
' main form's status display around each exchange. read_registers and write_registers choose the
' route from the form's serial checkbox. The serial route builds a hex frame, appends a CRC and
' hands it to modbus_txrx, which opens the port, retries transmit and receive, and closes the port
' again; the TCP route sends text to modbus_tcp_txrx, which rebuilds an RTU-style hex frame from
' the gateway's answer. Both routes end in modbus_Display, which needs num_bytes and
' global_modbus_command set first, checks the CRC, and stores an accepted reply in r_buff for
' rxBuffer.
Imports System.Text
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading

Public Class Connection
    ''' <summary>
    ''' Serial port used by the serial route; modbus_txrx opens it for each transaction and closes
    ''' it on every return, and COMport exposes this same object.
    ''' </summary>
    Dim cp As New SerialPort

    ''' <summary>
    ''' Length in hex characters of the frame last received or rebuilt; modbus_Display reads it to
    ''' find where the CRC ends, so it must be set before each call to that method.
    ''' </summary>
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    ''' <summary>
    ''' Last frame handed to modbus_txrx, CRC included; modbus_Display rejects a reply identical to
    ''' it, so a copy of the request coming back is not taken as the answer.
    ''' </summary>
    Dim global_modbus_command As String = ""

    Dim sp_state As New ArrayList
    Dim ioPanelList As New ArrayList
    ''' <summary>
    ''' Milliseconds modbus_receive waits for the first reply byte, checked in 25 ms steps: 500
    ''' allows about 20 polls, and 0 allows none, so only bytes already waiting count.
    ''' </summary>
    Dim MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Last reply that passed modbus_Display, as uppercase hex text including the CRC;
    ''' write_registers empties it before sending.
    ''' </summary>
    Dim r_buff As String = ""

    Property rxBuffer() As String
        Get
            rxBuffer = r_buff
        End Get
        Set(ByVal Value As String)
            r_buff = Value
        End Set
    End Property

    Property modbusTimeout() As Integer
        Get
            modbusTimeout = MB_TIMEOUT
        End Get
        Set(ByVal Value As Integer)
            MB_TIMEOUT = Value
        End Set
    End Property

    ''' <summary>
    ''' Replacing the port here also changes the one modbus_receive checks, since both read cp.
    ''' </summary>
    Property COMport() As SerialPort
        Get
            COMport = cp
        End Get
        Set(ByVal Value As SerialPort)
            cp = Value
        End Set
    End Property

    ''' <summary>
    ''' Sends the text command to the gateway and turns its comma-separated answer into a hex frame
    ''' for modbus_Display. Each pass writes the command again and parses one read. An answer
    ''' starting with IPC, or with anything unrecognised, counts toward 3 failures, QFULL counts
    ''' toward 10, and RSP is converted. The loop stops at either limit and returns False, and any
    ''' exception closes the client and returns False.
    ''' </summary>
    Function modbus_tcp_txrx(ByVal cmd As String, ByVal addressing_mode As Integer, ByVal m_addr As Integer, ByVal starting_reg As Integer, ByVal num_regs As Integer, ByVal funcCode As String) As Boolean
        Dim tc As New TcpClient
        ' One Read per pass is parsed, so only the bytes that arrived in that read form the
        ' answer.
        Dim chunk_buff As Byte() = New [Byte](tc.ReceiveBufferSize) {}
        Dim modbus_command As Object = ""
        Dim rsp_str As String = ""
        Dim rsp() As String
        Dim rsp_code_str As String = ""
        Dim modbus_cmd_str As String = ""
        Dim reg_value As UShort
        Dim item As String = ""
        Dim return_str As String = ""

        Dim timeout_ctr As Integer = 0
        Dim qfull_ctr As Integer = 0

        Dim d_byte_array() As Byte
        Dim NS As Net.Sockets.NetworkStream

        Try
            ' The gateway host comes from the form's IP box and the port is fixed at 8844; a
            ' failed connect throws and ends in the catch below with False.
            tc.Connect(frmMain.ip_addr_box.Text, 8844)
            Do While timeout_ctr < 3 And qfull_ctr < 10
                Application.DoEvents()
                NS = tc.GetStream

                d_byte_array = Encoding.ASCII.GetBytes(cmd)
                NS.Write(d_byte_array, 0, d_byte_array.Length)

                Application.DoEvents()
                Dim bytes_read As Integer = NS.Read(chunk_buff, 0, tc.ReceiveBufferSize)

                rsp_str = Encoding.ASCII.GetString(chunk_buff, 0, bytes_read)
                ' The first field is the status code; for RSP the remaining fields are register
                ' values as decimal text.
                rsp = rsp_str.Split(New Char() {","c})
                rsp_code_str = rsp(0)
                If rsp_code_str.StartsWith("IPC", StringComparison.Ordinal) Then
                    timeout_ctr += 1
                ElseIf rsp_code_str.StartsWith("RSP", StringComparison.Ordinal) Then

                    ' Builds the address prefix the same way read_registers does for serial
                    ' frames, so the result looks like a serial reply: one address byte for mode
                    ' 0, FA plus a four-digit address for mode 1, and FB plus the form's system
                    ' ping value for mode 2.
                    If addressing_mode = 0 Then
                        modbus_command = Hex(m_addr).PadLeft(2, "0"c)
                    ElseIf addressing_mode = 1 Then
                        modbus_command = "FA" & Hex(m_addr).PadLeft(4, "0"c)
                    ElseIf addressing_mode = 2 Then
                        modbus_command = "FB" & Hex(frmMain.nudSystemPing.Value).PadLeft(2, "0"c)
                    End If
                    ' A read frame is prefix, 03, byte count, then each value as four hex digits:
                    ' mode 0, address 1, two registers and the answer RSP,10,255 give 01 03 04
                    ' 000A 00FF followed by the CRC.
                    If funcCode = "03" Then

                        modbus_command += "03"
                        modbus_command += Hex(num_regs * 2).PadLeft(2, "0"c)
                        return_str = ""

                        For Each item In rsp
                            ' Skips the status field itself. Fields that do not convert to a
                            ' 16-bit value are dropped by the empty catch, so they shorten the
                            ' data without changing the byte count.
                            If item = rsp_code_str Then
                            Else
                                Try
                                    reg_value = CUShort(Int(item))
                                    return_str += Hex(reg_value).PadLeft(4, "0"c)
                                Catch vException As Exception
                                End Try
                            End If
                        Next

                        modbus_command += return_str
                        modbus_command = appendCRC(modbus_command)
                        ' modbus_Display needs num_bytes equal to the whole frame length to locate
                        ' the CRC.
                        num_bytes = modbus_command.Length

                        ' A frame that fails the check counts as a failure, and the loop sends the
                        ' command again.
                        If modbus_Display(modbus_command, False) = False Then
                            timeout_ctr += 1
                        Else
                            tc.Close()
                            modbus_tcp_txrx = True
                            Exit Function
                        End If

                    ElseIf funcCode = "10" Then

                        ' A write frame is prefix, 10, then the starting register and the register
                        ' count as four hex digits each, then the CRC.
                        modbus_command += "10"
                        modbus_command += Hex(starting_reg).PadLeft(4, "0"c)
                        modbus_command += Hex(num_regs).PadLeft(4, "0"c)
                        modbus_command = appendCRC(modbus_command)
                        num_bytes = modbus_command.Length

                        If modbus_Display(modbus_command, False) = False Then
                            timeout_ctr += 1
                        Else
                            tc.Close()
                            modbus_tcp_txrx = True
                            Exit Function
                        End If

                    Else
                        ' Any other function code gives up at once.
                        tc.Close()
                        modbus_tcp_txrx = False
                        Exit Function
                    End If
                ElseIf rsp_code_str.StartsWith("QFULL", StringComparison.Ordinal) Then
                    ' QFULL answers are counted separately and allow more passes than other
                    ' failures.
                    qfull_ctr += 1
                Else
                    timeout_ctr += 1
                End If

            Loop

        Catch ex As Exception
            Try
                tc.Close()
            Catch exp As Exception
            End Try
            modbus_tcp_txrx = False
            Exit Function
        End Try

        tc.Close()
        modbus_tcp_txrx = False
    End Function

    ''' <summary>
    ''' Reads num_regs holding registers starting at the one-based starting_reg. With the form's
    ''' serial box checked it sends an RTU function 03 frame through modbus_txrx with 10 retries;
    ''' otherwise it sends a text command to the gateway. On failure it shows the message from
    ''' return_error on the form and returns False; on success the reply is available through
    ''' rxBuffer.
    ''' </summary>
    Function read_registers(ByVal addressing_mode As Integer, ByVal m_addr As Integer, ByVal starting_reg As Integer, ByVal num_regs As Integer, ByVal err_index As Integer, Optional ByVal mod_index As Integer = 0) As Boolean
        Dim modbus_command As String = ""
        Dim dGetCmd As Object = "03"

        If frmMain.modB_serial_cb.Checked = True Then
            If addressing_mode = 0 Then
                modbus_command = Hex(m_addr).PadLeft(2, "0"c)
            ElseIf addressing_mode = 1 Then
                modbus_command = "FA" & Hex(m_addr).PadLeft(4, "0"c)
            ElseIf addressing_mode = 2 Then
                modbus_command = "FB" & Hex(frmMain.nudSystemPing.Value).PadLeft(2, "0"c)
            End If

            modbus_command += dGetCmd
            ' Register numbers are one-based and the frame address is zero-based: starting_reg 1
            ' and num_regs 2 at address 1 in mode 0 give 01 03 0000 0002 plus four CRC characters.
            modbus_command += Hex(starting_reg - 1).PadLeft(4, "0"c)
            modbus_command += Hex(num_regs).PadLeft(4, "0"c)
            modbus_command = appendCRC(modbus_command)

            If modbus_txrx(modbus_command, 10) = False Then
                set_error(return_error(err_index, mod_index))
                Return False
            End If
        Else
            ' The gateway form is CMD0003 followed directly by the values, each followed by a
            ' comma, then a newline; starting_reg 1, num_regs 2, address 1 and mode 0 give
            ' CMD00031,2,1,0, and a line break.
            modbus_command = "CMD0003"
            modbus_command += starting_reg.ToString & ","
            modbus_command += num_regs.ToString & ","
            modbus_command += m_addr.ToString & ","
            modbus_command += addressing_mode.ToString & ","
            modbus_command += Environment.NewLine
            If modbus_tcp_txrx(modbus_command, addressing_mode, m_addr, starting_reg, num_regs, CStr(dGetCmd)) = False Then
                set_error(return_error(err_index, mod_index))
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes num_regs registers from payload, a hex string with four characters per register,
    ''' through the same two routes as read_registers, using function 10.
    ''' </summary>
    Function write_registers(ByVal addressing_mode As Integer, ByVal m_addr As Integer, ByVal starting_reg As Integer, ByVal num_regs As Integer, ByVal payload As String, ByVal err_index As Integer, Optional ByVal mod_index As Integer = 0) As Boolean
        Dim modbus_command As String = ""
        Dim dGetCmd As Object = "10"
        Dim jj As Integer = 0

        ' Emptied first, so rxBuffer holds nothing from an earlier exchange unless this write's
        ' reply is accepted.
        r_buff = ""

        If frmMain.modB_serial_cb.Checked = True Then
            If addressing_mode = 0 Then
                modbus_command = Hex(m_addr).PadLeft(2, "0"c)
            ElseIf addressing_mode = 1 Then
                modbus_command = "FA" & Hex(m_addr).PadLeft(4, "0"c)
            ElseIf addressing_mode = 2 Then
                modbus_command = "FB" & Hex(frmMain.nudSystemPing.Value).PadLeft(2, "0"c)
            End If

            modbus_command += "10"
            modbus_command += Hex(starting_reg - 1).PadLeft(4, "0"c)
            modbus_command += Hex(num_regs).PadLeft(4, "0"c)
            ' The byte count is two per register, so payload should hold four hex characters per
            ' register: 2 registers need 8 characters and a count of 04.
            modbus_command += Hex(num_regs * 2).PadLeft(2, "0"c)
            modbus_command += payload

            modbus_command = appendCRC(modbus_command)

            If modbus_txrx(modbus_command, 10) = False Then
                set_error(return_error(err_index, mod_index))
                Return False
            End If
        Else

            modbus_command = "CMD0004"
            modbus_command += starting_reg.ToString & ","
            modbus_command += num_regs.ToString & ","
            modbus_command += m_addr.ToString & ","
            modbus_command += addressing_mode.ToString & ","
            ' A fixed 0 field sits between the addressing mode and the values.
            modbus_command += "0,"

            ' Each four-character group of payload becomes its decimal value, so 000A00FF gives
            ' 10,255,. Trailing characters short of a full group are not sent, and an empty
            ' payload adds no values.
            For jj = 0 To payload.Length - 4 Step 4
                modbus_command += CInt("&H" & payload.Substring(jj, &H4)).ToString & ","
            Next
            modbus_command += Environment.NewLine
            If modbus_tcp_txrx(modbus_command, addressing_mode, m_addr, starting_reg, num_regs, CStr(dGetCmd)) = False Then
                set_error(return_error(err_index, mod_index))
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs one serial exchange: opens the port if needed, then tries transmit and receive up to
    ''' retry_count + 1 times, which is 11 for the callers' 10. A transmit failure ends at once
    ''' without retrying, while a failed receive leads to another send. The port is closed on every
    ''' return, so the next exchange reopens it.
    ''' </summary>
    Function modbus_txrx(ByVal modbus_command As String, ByVal retry_count As Integer) As Boolean
        Dim txrx_ok As Boolean = False
        Dim ctr As Integer = 0
        Dim this_is_the_first_try As Boolean

        If COMport.IsOpen() = False Then
            Try
                ' An open failure is only shown to the user; modbus_transmit then finds the port
                ' closed, and the exchange returns False.
                COMport.Open()
            Catch exp As Exception
                MsgBox(exp.Message)
            End Try
        End If

        ' Saved for modbus_Display, which compares replies against the sent frame.
        modbus_command_length = modbus_command.Length
        global_modbus_command = modbus_command

        this_is_the_first_try = True

        For ctr = 0 To retry_count

            If modbus_transmit(modbus_command, COMport, this_is_the_first_try) = False Then
                COMport.Close()
                Return False
            End If

            If modbus_receive(COMport, this_is_the_first_try) = False Then
                txrx_ok = False
            Else
                txrx_ok = True
                COMport.Close()
                Return True
            End If

            this_is_the_first_try = False

        Next

        If txrx_ok = False Then
            COMport.Close()
            Return False
        Else
            COMport.Close()
            Return True
        End If

    End Function

    ''' <summary>
    ''' Converts the hex text to bytes, two characters per byte with the first as the high nibble,
    ''' and writes them to the port. Any character outside 0-9, a-f and A-F shows a message and
    ''' returns False before anything is sent; with an odd length the last character is ignored. A
    ''' closed port shows a message, resets the form status through set_clear and returns False.
    ''' </summary>
    Function modbus_transmit(ByVal command As String, ByVal port As SerialPort, Optional ByVal bLogErrors As Boolean = False) As Boolean

        Dim send_array(2047) As Byte
        Dim ctr As Integer
        Dim send_array_ctr As Integer = 0
        Dim n As Integer = 0
        Dim an_array(Len(command) - 1) As UInteger
        Dim this_byte As Byte
        Dim bytedata(Len(command) \ 2 - 1) As Byte

        Try
            Application.DoEvents()
            If port.IsOpen = True Then
                'convert each hex character of the string to its nibble value
                For ctr = 0 To command.Length - 1
                    If command(ctr) = "0" Then
                        an_array(ctr) = &H0
                    ElseIf command(ctr) = "1" Then
                        an_array(ctr) = &H1
                    ElseIf command(ctr) = "2" Then
                        an_array(ctr) = &H2
                    ElseIf command(ctr) = "3" Then
                        an_array(ctr) = &H3
                    ElseIf command(ctr) = "4" Then
                        an_array(ctr) = &H4
                    ElseIf command(ctr) = "5" Then
                        an_array(ctr) = &H5
                    ElseIf command(ctr) = "6" Then
                        an_array(ctr) = &H6
                    ElseIf command(ctr) = "7" Then
                        an_array(ctr) = &H7
                    ElseIf command(ctr) = "8" Then
                        an_array(ctr) = &H8
                    ElseIf command(ctr) = "9" Then
                        an_array(ctr) = &H9
                    ElseIf command(ctr) = "a" Then
                        an_array(ctr) = &HA
                    ElseIf command(ctr) = "b" Then
                        an_array(ctr) = &HB
                    ElseIf command(ctr) = "c" Then
                        an_array(ctr) = &HC
                    ElseIf command(ctr) = "d" Then
                        an_array(ctr) = &HD
                    ElseIf command(ctr) = "e" Then
                        an_array(ctr) = &HE
                    ElseIf command(ctr) = "f" Then
                        an_array(ctr) = &HF
                    ElseIf command(ctr) = "A" Then
                        an_array(ctr) = &HA
                    ElseIf command(ctr) = "B" Then
                        an_array(ctr) = &HB
                    ElseIf command(ctr) = "C" Then
                        an_array(ctr) = &HC
                    ElseIf command(ctr) = "D" Then
                        an_array(ctr) = &HD
                    ElseIf command(ctr) = "E" Then
                        an_array(ctr) = &HE
                    ElseIf command(ctr) = "F" Then
                        an_array(ctr) = &HF
                    Else
                        DisplaycpError("The command entered is not valid. Please enter a valid command.")
                        Return False
                    End If
                Next

                'combine each pair of nibbles into a single byte
                For n = 0 To bytedata.Length - 1
                    ' The characters 0 and 3 give (0 << 4) + 3 = &H03.
                    this_byte = CByte(an_array(2 * n) << 4)
                    this_byte = CByte(this_byte + an_array(2 * n + 1))
                    bytedata(n) = this_byte
                Next
                ' Drains anything still waiting, so leftover bytes are not counted in the reply
                ' that modbus_receive measures with BytesToRead.
                Do Until port.BytesToRead = 0
                    this_byte = CByte(port.ReadByte())
                Loop

                this_byte = &H0

                Try
                    port.Write(bytedata, 0, bytedata.Length)
                Catch ex As Exception
                    Return False
                End Try
            Else
                DisplaycpError("COM port is closed. Please select a COM port")
                set_clear()
                Return False
            End If

            Return True

        Catch ex2 As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Waits for a reply, reads all of it, turns each byte into two uppercase hex characters and
    ''' hands the text to modbus_Display. It returns False on timeout, on a failed check or on any
    ''' exception, including a reply over 1024 bytes, which overflows rec_array.
    ''' </summary>
    Function modbus_receive(ByVal port As SerialPort, Optional ByVal bLog As Boolean = False) As Boolean

        Dim rec_array(2047) As Char
        Dim ctr As Integer = 0
        Dim modbus_reply_size As Integer = 0
        Dim temp_reply_size2 As Integer = 0
        Dim modbus_timeout_ctr As Integer = 0
        Dim sleep_inc As Integer = 25
        Dim bytein As Byte
        Dim hex_char As Byte
        Dim modbus_reply As String

        Try

            If cp.IsOpen = False Then
                Return False
            End If

            Application.DoEvents()

            ' Polls every 25 ms until the first byte arrives or MB_TIMEOUT milliseconds have
            ' passed.
            Do While modbus_timeout_ctr < MB_TIMEOUT
                Thread.Sleep(sleep_inc)
                modbus_reply_size = COMport.BytesToRead
                If modbus_reply_size <> 0 Then
                    modbus_reply_size = COMport.BytesToRead
                    Exit Do
                Else
                    modbus_timeout_ctr += sleep_inc
                End If
            Loop

            If COMport.BytesToRead = 0 Then
                Return False
            End If

            ' The reply counts as complete once two counts taken 25 ms apart agree; while it is
            ' still arriving, the loop keeps going.
            Thread.Sleep(sleep_inc)
            Do While modbus_reply_size <> temp_reply_size2 'make sure all the bytes are input
                modbus_reply_size = COMport.BytesToRead
                Thread.Sleep(sleep_inc)
                temp_reply_size2 = COMport.BytesToRead
            Loop

            ' Two hex characters per byte; modbus_Display relies on this value to find the CRC.
            num_bytes = port.BytesToRead * 2

            Do While ctr < num_bytes
                Application.DoEvents()
                bytein = CByte(port.ReadByte)

                ' Nibble to ASCII: adding &H30 gives 0-9, and values past &H39 get 7 more to land
                ' on A-F. For &HAB the high nibble gives &H3A, then &H41, which is A; the low
                ' nibble gives &H3B + 7 = &H42, which is B.
                hex_char = CByte((bytein >> 4) + &H30)
                If hex_char > &H39 Then
                    hex_char += &H7
                End If

                rec_array(ctr) = Chr(hex_char)
                ctr += 1
                hex_char = CByte((bytein And &HF) + &H30)
                If hex_char > &H39 Then
                    hex_char += &H7
                End If

                rec_array(ctr) = Chr(hex_char)
                ctr += 1
            Loop

            modbus_reply = New String(rec_array, 0, ctr)

            If modbus_Display(modbus_reply, False) = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Accepts or rejects a hex frame from either route and stores an accepted one in r_buff. The
    ''' CRC recomputed over all but the last four of the first num_bytes characters must match those
    ''' four, and the frame must differ from the last serial request. The header parse throws on a
    ''' frame too short for its own fields, which returns False; for a 03 reply the text after the
    ''' byte count must be at least twice that count long.
    ''' </summary>
    Function modbus_Display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean

        Dim addr As String 'module address
        Dim slave_ID As String 'slave ID 
        Dim start_ptr As Integer = 0
        Dim cmd_data As String = ""
        Dim data_array(2) As Byte  'data byte1, byte2
        Dim cmd_byte As String 'cmd byte
        Dim moduleAddress As UShort
        Dim length As UShort
        Dim cmd As UShort
        Dim reg_array As String = ""
        Dim temp_string As String = ""
        Dim reg_size As UShort
        Dim checksum_str As String = ""
        Dim tempStr As String = ""
        Dim payload_idx As Integer = 0

        Try
            ' A 14-character frame leaves 10 characters to recompute the CRC over, and appendCRC's
            ' result must then equal the first 14 characters; num_bytes under 4 throws and returns
            ' False.
            tempStr = Buffer.Substring(0, num_bytes - 4)
            checksum_str = appendCRC(tempStr)

            If checksum_str <> Buffer.Substring(0, num_bytes) Then
                Return False
            End If

            If global_modbus_command = checksum_str Then
                Return False
            End If

            ' A reply starting with F8 carries a four-character length after it, and one starting
            ' with FA (Device Address mode) a four-character address, so its function code starts at
            ' character 6. Otherwise a one-byte address puts the function code at character 2.
            If Buffer.Substring(0, 2) = "F8" Or Buffer.Substring(0, 2) = "FA" Then
                start_ptr = 6
                length = CUShort(Int("&H" & Buffer.Substring(2, 4)))
            Else
                start_ptr = 2
                moduleAddress = CUShort(Int("&H" & Buffer.Substring(0, 2)))
            End If

            cmd_byte = Buffer.Substring(start_ptr, 2)

            If cmd_byte = "03" Then
                cmd = CUShort(Int("&H" & Buffer.Substring(start_ptr + 2, 2)))
                reg_array = Buffer.Substring(start_ptr + 4, cmd * 2)
            ElseIf cmd_byte = "10" Then
                cmd = CUShort(Int("&H" & Buffer.Substring(start_ptr + 2, 2)))
            End If
            ' The whole Buffer is kept, CRC included, for callers to read through rxBuffer.
            r_buff = Buffer
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Modbus CRC-16 over the first lbuf bytes: start at &amp;HFFFF and XOR in each byte. Then
    ''' shift right one bit eight times, XORing with &amp;HA001 whenever the bit shifted out was 1.
    ''' The result fits in 16 bits.
    ''' </summary>
    Function CRC(ByVal buf() As Byte, ByVal lbuf As Integer) As Integer
        'local vars
        Dim n As Integer
        Dim LSB As Integer
        Dim i As Integer

        'preset register to FFFF
        CRC = &HFFFF

        'check each byte in the message
        For n = 0 To lbuf - 1
            'xor lsb of crc by next byte of message
            CRC = CRC Xor buf(n)

            'rotate crc 8 times 
            For i = 0 To 7
                LSB = (CRC And 1)
                ' Shift right by one: clearing bit 0 makes the division by 2 exact, and the mask
                ' keeps 15 bits.
                CRC = CInt(CLng((CRC And &HFFFE) / 2) And &H7FFF&)
                'see if bit shifted out of crc was set, if so -xor crc w/ 'a001
                If LSB > 0 Then CRC = CRC Xor &HA001
            Next i
        Next n
    End Function

    ''' <summary>
    ''' Appends the CRC of a hex string as four hex characters, low byte first as Modbus sends it; a
    ''' CRC of &amp;H1234 adds 3412.
    ''' </summary>
    Function appendCRC(ByVal command As String) As String
        Dim n As Integer = CRC(CType(str2hex(command), Byte()), CInt(Len(command) / 2))
        Dim crcH As Integer = n >> 8
        Dim crcL As Integer = n And &HFF
        command += Hex(crcL).PadLeft(2, "0"c) & Hex(crcH).PadLeft(2, "0"c)
        Return command
    End Function

    Private Sub DisplaycpError(ByVal sMsg As String)
        MsgBox(sMsg)
    End Sub

    ''' <summary>
    ''' Same hex-to-byte conversion as modbus_transmit, used for CRC input, except that an invalid
    ''' character shows a message and counts as nibble 1 instead of stopping. The result is returned
    ''' untyped, and appendCRC casts it to a byte array.
    ''' </summary>
    Function str2hex(ByVal str)
        Dim an_array(Len(str) - 1) As Byte
        Dim bytedata(Len(str) \ 2 - 1) As Byte
        Dim i As Integer = 0
        Dim n As Integer = 0
        Dim this_byte As Byte
        For i = 0 To str.Length - 1
            If str(i) = "0" Then
                an_array(i) = &H0
            ElseIf str(i) = "1" Then
                an_array(i) = &H1
            ElseIf str(i) = "2" Then
                an_array(i) = &H2
            ElseIf str(i) = "3" Then
                an_array(i) = &H3
            ElseIf str(i) = "4" Then
                an_array(i) = &H4
            ElseIf str(i) = "5" Then
                an_array(i) = &H5
            ElseIf str(i) = "6" Then
                an_array(i) = &H6
            ElseIf str(i) = "7" Then
                an_array(i) = &H7
            ElseIf str(i) = "8" Then
                an_array(i) = &H8
            ElseIf str(i) = "9" Then
                an_array(i) = &H9
            ElseIf str(i) = "a" Then
                an_array(i) = &HA
            ElseIf str(i) = "b" Then
                an_array(i) = &HB
            ElseIf str(i) = "c" Then
                an_array(i) = &HC
            ElseIf str(i) = "d" Then
                an_array(i) = &HD
            ElseIf str(i) = "e" Then
                an_array(i) = &HE
            ElseIf str(i) = "f" Then
                an_array(i) = &HF
            ElseIf str(i) = "A" Then
                an_array(i) = &HA
            ElseIf str(i) = "B" Then
                an_array(i) = &HB
            ElseIf str(i) = "C" Then
                an_array(i) = &HC
            ElseIf str(i) = "D" Then
                an_array(i) = &HD
            ElseIf str(i) = "E" Then
                an_array(i) = &HE
            ElseIf str(i) = "F" Then
                an_array(i) = &HF
            Else
                MsgBox("Please enter a valid command")
                an_array(i) = &H1
            End If
        Next

        For n = 0 To bytedata.Length - 1
            this_byte = CByte(an_array(2 * n) << 4)
            this_byte += CByte(an_array(2 * n + 1))
            bytedata(n) = this_byte
        Next
        str2hex = bytedata
    End Function

    ''' <summary>
    ''' Only err_index 1 has a message, built from the form's slave ID; any other index, or an
    ''' exception, gives an empty string, which set_error shows as ERROR.
    ''' </summary>
    Function return_error(ByVal err_index As Integer, Optional ByVal mod_index As Integer = 0) As String
        Try
            If err_index = 1 Then
                return_error = "ERROR: Modbus Slave " & frmMain.slave_id.Value.ToString & " is not responding."
            Else
                return_error = ""
            End If
        Catch ex As Exception
            return_error = ""
        End Try
        Exit Function
    End Function

    ''' <summary>
    ''' Each set_ method shows one status label and hides the rest. set_init, set_sending_get and
    ''' set_sending mark a busy state with the wait cursor and a reset progress bar, while
    ''' set_clear, set_error and set_success restore the default cursor.
    ''' </summary>
    Function set_init() As Boolean
        frmMain.Cursor = Cursors.WaitCursor
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = True
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        set_vals(True)
    End Function

    Function set_sending_get() As Boolean
        frmMain.Cursor = Cursors.WaitCursor
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = True
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        ' Calls the form's set_vals rather than the one in this class.
        frmMain.set_vals(True)
    End Function

    Function set_sending() As Boolean
        frmMain.Cursor = Cursors.WaitCursor
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = True
        frmMain.status_success_1.Visible = False
        set_vals(True)
    End Function

    Function set_clear() As Boolean
        frmMain.Cursor = Cursors.Default
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = False
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        set_vals(False)
    End Function

    ''' <summary>
    ''' An empty message shows the generic ERROR text; the progress maximum is also reset to 100.
    ''' </summary>
    Function set_error(ByVal msg As String) As Boolean
        If msg = "" Then
            frmMain.status_error_1.Text = "ERROR"
        Else
            frmMain.status_error_1.Text = msg
        End If
        frmMain.Cursor = Cursors.Default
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

    Function set_success() As Boolean
        frmMain.Cursor = Cursors.Default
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
    ''' True while an operation runs: shows the progress bar and disables the form's send, read,
    ''' write and browse controls; False re-enables them and hides the bar.
    ''' </summary>
    Function set_vals(ByVal vFlag As Boolean) As Boolean
        frmMain.ToolStripProgressBar2.Visible = vFlag
        frmMain.send_button.Enabled = Not vFlag
        frmMain.hex_write.Enabled = Not vFlag
        frmMain.hex_read.Enabled = Not vFlag
        frmMain.write_hex_browse.Enabled = Not vFlag
        frmMain.write_ee_browse.Enabled = Not vFlag
        frmMain.ee_write.Enabled = Not vFlag
        frmMain.ee_read.Enabled = Not vFlag
        frmMain.read_hex_browse.Enabled = Not vFlag
        frmMain.read_ee_browse.Enabled = Not vFlag
        frmMain.read_firm_file.Enabled = Not vFlag
        frmMain.read_firm_dev.Enabled = Not vFlag
        frmMain.read_ee_file.Enabled = Not vFlag
        frmMain.read_ee_dev.Enabled = Not vFlag
    End Function

End Class
