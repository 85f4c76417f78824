' Builds Modbus read (function 03) and write (function 10) requests as hex strings and sends them
' one of two ways: through modbus_txrx when modB_serial_cb is checked, or wrapped in a "CMD0007"
' passthrough command over TCP port 8844 to the host in ip_addr_box. The TCP senders write one
' ASCII command, read one comma-separated reply and branch on its first field: "RSP" hands the
' payload to a display routine that accepts or rejects it, while "IPC", "QFULL" and anything else
' lead to a resend. cfgSubmit_Click drives a full device read in a fixed order: enable auto-setup,
' identify the device, read its type and frame size, build the panels, fill their values, then
' disable auto-setup. Around each read it raises a boolean field and clears it afterwards on both
' the success and the failure path.
Imports System.Xml
Imports System.Net.Sockets
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.IO
Imports MultiHop_Configuration_Tool.frmUnknownDeviceToEEPROM
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'global values used during TX and RX of data

                                                                    'the first thing due to the encryption negotiation required for any table outside address.

    Public Function modbus_tcp_txrx(ByVal cmd As String, ByVal addressing_mode As Integer, ByVal m_addr As Integer, ByVal starting_reg As Integer, ByVal num_regs As Integer, ByVal funcCode As String) As Boolean
        ' A new client is created on every call, and each return path below closes it, including
        ' the Catch block.
        Dim tcpClientA As New System.Net.Sockets.TcpClient()
        Dim networkStream As NetworkStream
        ' A VB array bound is the last index, so the buffer holds ReceiveBufferSize + 1 bytes;
        ' Read never asks for more than ReceiveBufferSize of them.
        Dim receive_buffer(tcpClientA.ReceiveBufferSize) As Byte
        Dim string_captured, result_string, packet_string, valid_number_string_holder, sent_text As String
        Dim retries, error_count As Integer
        Dim tryNum As UInt16
        Dim result_bytes() As Byte
        Dim bRes As Boolean
        Dim holding_object As Object
        holding_object = ""
        string_captured = ""
        result_string = ""
        sent_text = ""
        valid_number_string_holder = ""
        packet_string = ""
        retries = 0
        error_count = 0
        ' A failed Connect, a write error or a read timeout all land in the outer Catch, which
        ' shows the message and returns False without trying again.
        Try
            'connect to TCP socket
            tcpClientA.Connect(ip_addr_box.Text, 8844)
            'loop until success or number of retries is reached
            Do While retries < NUM_RETRIES And error_count < 10
                'setup the network stream
                networkStream = tcpClientA.GetStream()
                ' The whole command is rewritten on every pass, so each retry sends the full
                ' request again over the same connection.
                result_bytes = System.Text.Encoding.ASCII.GetBytes(cmd)
                networkStream.Write(result_bytes, 0, result_bytes.Length)
                Try
                    'flag to see if the reset command is being sent
                    If starting_reg = 6451 Then
                        ' A start register of 6451 gets no reply: the socket is closed straight
                        ' after the write and True is returned without reading.
                        tcpClientA.Close()
                        Return True
                    End If
                Catch except As Exception
                    MsgBox(except.Message)
                End Try
                'get TCP response
                networkStream.ReadTimeout = MODBUS_TIMEOUT * 4
                ' ReadTimeout is in milliseconds, four times MODBUS_TIMEOUT. A timeout raises
                ' IOException into the outer Catch. One Read takes whatever has arrived so far, so
                ' only that first part of a reply is parsed.
                Dim bytes_read As Integer = networkStream.Read(receive_buffer, 0, tcpClientA.ReceiveBufferSize)
                string_captured = System.Text.Encoding.ASCII.GetString(receive_buffer, 0, bytes_read)
                'if first byte is empty then request was invalid
                If string_captured = "" Then
                    ' Read returns 0 when the peer has closed the connection, which gives an empty
                    ' string; this ends the call with False instead of counting a retry.
                    tcpClientA.Close()
                    Return False
                End If
                ' A reply such as "RSP,10,65535" splits into "RSP", "10" and "65535"; the later
                ' fields are decimal register values.
                Dim result_array() As String = string_captured.Split(",")
                'first value in array will be either the error code or the command type
                result_string = result_array(0)
                If result_string.StartsWith("IPC", StringComparison.Ordinal) Then   'incomplete packet
                    retries += 1
                ElseIf result_string.StartsWith("RSP", StringComparison.Ordinal) Then   'response
                    ' The address prefix is rebuilt the same way as in read_registers. For
                    ' example, mode 0 with m_addr 5 gives "05", and mode 1 with m_addr 300 gives
                    ' "FA012C". Mode 2 uses the current nudSystemPing value after "FB".
                    If addressing_mode = 0 Then     'config device
                        holding_object = Hex(m_addr).PadLeft(2, "0")
                    ElseIf addressing_mode = 1 Then     'unconfig device
                        holding_object = "FA" & Hex(m_addr).PadLeft(4, "0")
                    ElseIf addressing_mode = 2 Then     'ping device
                        holding_object = "FB" & Hex(nudSystemPing.Value).PadLeft(2, "0")
                    End If
                    If funcCode = "03" Then     'read registers
                        ' Function code and byte count follow the address. num_regs 2 gives byte
                        ' count "04".
                        holding_object = holding_object + "03"
                        holding_object = holding_object + Hex(num_regs * 2).PadLeft(2, "0")     'packet length
                        packet_string = ""
                        ' Any field whose text equals the first field is skipped by value. Fields
                        ' that do not parse as UInt16 (negative, above 65535, blank or
                        ' non-numeric) are also dropped, so the data can come out shorter than the
                        ' byte count says.
                        For Each valid_number_string_holder In result_array     'loop through the array, skipping invalid values
                            If valid_number_string_holder = result_string Then
                                Continue For
                            End If
                            bRes = UInt16.TryParse(valid_number_string_holder, tryNum)
                            If bRes = True Then
                                ' Each value becomes four hex digits. With mode 0, address 1,
                                ' num_regs 2 and reply "RSP,10,65535", the frame so far is
                                ' "010304000AFFFF".
                                packet_string = packet_string + Hex(tryNum).PadLeft(4, "0")
                            Else
                                Continue For
                            End If
                        Next
                        holding_object = holding_object + packet_string
                        holding_object = appendCRC(holding_object)
                        ' num_bytes is set to the length of the finished hex string, which is
                        ' twice the byte count, before modbus_display sees the frame.
                        num_bytes = holding_object.Length
                        ' When modbus_display rejects the rebuilt frame, it counts as a retry and
                        ' the loop sends cmd again.
                        If modbus_display(holding_object, False) = False Then
                            retries += 1
                            Continue Do
                        Else
                            tcpClientA.Close()
                            Return True
                        End If
                    ElseIf funcCode = "10" Then     'write registers
                        ' A write reply is rebuilt as an echo: address, "10", start register and
                        ' register count. starting_reg is used here exactly as passed in, while
                        ' write_registers sends starting_reg - 1.
                        holding_object = holding_object + "10"
                        holding_object = holding_object + Hex(starting_reg).PadLeft(4, "0")
                        holding_object = holding_object + Hex(num_regs).PadLeft(4, "0")
                        holding_object = appendCRC(holding_object)
                        num_bytes = holding_object.Length
                        If modbus_display(holding_object, False) = False Then
                            retries += 1
                            Continue Do
                        Else
                            tcpClientA.Close()
                            Return True
                        End If
                    Else
                        ' A function code other than "03" or "10" ends the call with False as soon
                        ' as an RSP arrives.
                        tcpClientA.Close()
                        Return False
                    End If
                ElseIf result_string.StartsWith("QFULL", StringComparison.Ordinal) Then
                    ' QFULL raises only error_count and not retries, and the loop resends at once
                    ' with no delay. Ten QFULL replies end the loop.
                    error_count += 1
                Else                                'error
                    ' Any unrecognised first field, including an error code, counts as one retry.
                    retries += 1
                    Continue Do
                End If
            Loop
        Catch except As Exception
            MsgBox(except.Message)
            Try
                tcpClientA.Close()
            Catch closeEx As Exception
            End Try
            Return False
        End Try
        'close TCP socket and exit
        tcpClientA.Close()
        Return False
    End Function

    ''' <summary>
    ''' Uses the same reply handling as modbus_tcp_txrx, but the caller sets the retry limit and the
    ''' payload is passed on as received rather than rebuilt.
    ''' </summary>
    Public Function passthrough_tcp_txrx(ByVal cmd As String, ByVal cmdType As String, ByVal retry_count As Integer) As Boolean
        Dim tcpClientA As New System.Net.Sockets.TcpClient()
        Dim networkStream As NetworkStream
        Dim receive_buffer(tcpClientA.ReceiveBufferSize) As Byte
        Dim string_captured, data_obtained, result_string, sent_text, length_text, returned_checksum As String
        Dim holding_int, retries, error_count, x As Integer
        data_obtained = ""
        string_captured = ""
        result_string = ""
        sent_text = ""
        length_text = ""
        returned_checksum = ""
        retries = 0
        error_count = 0
        holding_int = 0
        x = 0
        Try
            'connect to TCP socket
            tcpClientA.Connect(ip_addr_box.Text, 8844)
            'loop until success or number of retries is reached
            While retries < retry_count And error_count < 10
                'setup the network stream
                networkStream = tcpClientA.GetStream()

                'send Modbus request
                Dim sendBytes As [Byte]() = System.Text.Encoding.ASCII.GetBytes(cmd)
                networkStream.Write(sendBytes, 0, sendBytes.Length)

                'get TCP response
                If reset_flag = True Then
                    ' When the shared reset_flag is set, the command is treated as fire-and-forget
                    ' and counts as a success without waiting for a reply.
                    tcpClientA.Close()
                    Return True
                End If

                networkStream.ReadTimeout = MODBUS_TIMEOUT * 4
                ' The timeout and single-read behaviour match modbus_tcp_txrx: a timeout goes to
                ' the outer Catch and returns False.
                Dim bytes_read As Integer = networkStream.Read(receive_buffer, 0, tcpClientA.ReceiveBufferSize)
                string_captured = System.Text.Encoding.ASCII.GetString(receive_buffer, 0, bytes_read)

                'if first byte is empty then request was invalid
                If string_captured = "" Then
                    tcpClientA.Close()
                    Return False
                End If
                'separate response string into array
                Dim result_array() As String = string_captured.Split(",")
                'first value in array will be either the error code or the command type

                result_string = result_array(0)
                If result_string.StartsWith("IPC", StringComparison.Ordinal) Then   'incomplete packet
                    retries += 1
                    Continue While

                ElseIf result_string.StartsWith("RSP", StringComparison.Ordinal) Then   'response
                    Dim counter As Integer = 0
                    ' The status token can carry a length after the prefix. For "RSP000716",
                    ' characters 3 to 6 are "0007" and the digits after index 7 set num_bytes to
                    ' 16. A token shorter than seven characters, such as bare "RSP", makes
                    ' Substring throw, and the outer Catch returns False.
                    If result_string.Substring(3, 4) = "0007" Then
                        num_bytes = Int(result_string.Substring(7, result_string.Length - 7))
                    End If
                    ' The second comma field is the payload. A reply with no comma makes
                    ' result_array(1) throw into the outer Catch.
                    If cmdType = "BYTE" Then
                        data_obtained = result_array(1)
                        ' Each display routine gets the raw payload. A False result counts as one
                        ' retry, and True closes the socket and returns success.
                        If byte_Display(data_obtained, False) = False Then
                            retries += 1
                            Continue While
                        Else
                            tcpClientA.Close()
                            Return True
                        End If
                    ElseIf cmdType = "ASCII" Then
                        data_obtained = result_array(1)
                        If ascii_Display(data_obtained, False) = False Then
                            retries += 1
                            Continue While
                        Else
                            tcpClientA.Close()
                            Return True
                        End If
                    ElseIf cmdType = "MODBUS" Then
                        data_obtained = result_array(1)
                        If modbus_display(data_obtained, False) = False Then
                            retries += 1
                            Continue While
                        Else
                            tcpClientA.Close()
                            Return True
                        End If
                    End If
                ElseIf result_string.StartsWith("QFULL", StringComparison.Ordinal) Then
                    ' QFULL is counted separately, as in modbus_tcp_txrx, and ends the loop after
                    ' ten.
                    error_count += 1
                Else                                'error
                    retries += 1
                    Continue While
                End If

            End While
        Catch except As Exception
            MsgBox(except.Message)
            Try
                tcpClientA.Close()
            Catch closeEx As Exception
            End Try
            Return False
        End Try

        'close TCP socket and exit
        tcpClientA.Close()
        Return False
    End Function

    ''' <summary>
    ''' Builds a function-03 request, sends it over the link chosen by modB_serial_cb, and returns
    ''' True only when the reply was sent and accepted by the transport routine.
    ''' </summary>
    Public Function read_registers(ByVal addressing_mode As Integer, ByVal m_addr As Integer, ByVal starting_reg As Integer, ByVal num_regs As Integer, ByVal err_index As Integer, Optional ByVal mod_index As Integer = 0) As Boolean
        Dim send_str = ""
        Dim res_str, holding_str As String
        Dim holding_object As Object    'used since the Hex function returns an object
        Dim hold_int As Integer
        'Modbus Byte Level Data
        holding_object = "03"           'read function code
        ' The checkbox chooses the link. When it is checked, the frame goes to modbus_txrx;
        ' otherwise it is wrapped for the TCP passthrough.
        If modB_serial_cb.Checked Then
            If addressing_mode = 0 Then     'config device
                send_str = Hex(m_addr).PadLeft(2, "0")
            ElseIf addressing_mode = 1 Then     'unconfig device
                send_str = "FA" & Hex(m_addr).PadLeft(4, "0")
            ElseIf addressing_mode = 2 Then     'ping device
                send_str = "FB" & Hex(nudSystemPing.Value).PadLeft(2, "0")
            End If
            send_str = send_str + holding_object
            ' The address sent is one less than the register number the caller passes. For
            ' example, 4111 goes out as 4110, which is "100E". Slave 1 in mode 0 reading 3
            ' registers therefore gives "0103100E0003" before the CRC.
            send_str = send_str + Hex(starting_reg - 1).PadLeft(4, "0")
            send_str = send_str + Hex(num_regs).PadLeft(4, "0")
            send_str = appendCRC(send_str)

            ' On failure this returns False without reporting anything; callers such as
            ' cfgSubmit_Click call set_error themselves.
            If modbus_txrx(send_str, NUM_RETRIES) = False Then
                Return False
            End If
        Else
            If addressing_mode = 0 Then     'config device
                send_str = Hex(m_addr).PadLeft(2, "0")
            ElseIf addressing_mode = 1 Then     'unconfig device
                send_str = "FA" & Hex(m_addr).PadLeft(4, "0")
            ElseIf addressing_mode = 2 Then     'ping device
                send_str = "FB" & Hex(nudSystemPing.Value).PadLeft(2, "0")
            End If
            send_str = send_str + holding_object
            send_str = send_str + Hex(starting_reg - 1).PadLeft(4, "0")
            send_str = send_str + Hex(num_regs).PadLeft(4, "0")
            send_str = appendCRC(send_str)

            holding_str = send_str

            ' The envelope is "CMD0007", then the frame length in hex characters with no
            ' separator, then the timeout, dead time, two fields fixed at 1, and the frame itself.
            ' A 16-character frame starts "CMD000716,".
            send_str = "CMD0007"
            send_str = send_str & holding_str.Length.ToString & ","
            send_str = send_str & MODBUS_TIMEOUT.ToString & ","
            send_str = send_str & DEAD_TIME.ToString & ","
            send_str = send_str & "1" & ","
            send_str = send_str & "1" & ","
            send_str = send_str & holding_str

            If passthrough_tcp_txrx(send_str, "MODBUS", NUM_RETRIES) = False Then
                Return False
            End If
            Return True
        End If

        ' Only the serial path reaches this line, after modbus_txrx succeeded.
        Return True
    End Function

    ''' <summary>
    ''' payload must already be hex holding 2 bytes per register, which is 4 characters each. The
    ''' byte-count field is computed from num_regs and not from payload, so the two must agree.
    ''' </summary>
    Public Function write_registers(ByVal addressing_mode As Integer, ByVal m_addr As Integer, ByVal starting_reg As Integer, ByVal num_regs As Integer, ByVal payload As String, ByVal err_index As Integer, Optional ByVal mod_index As Integer = 0) As Boolean
        Dim send_str = ""
        Dim res_str, holding_str As String
        Dim holding_object As Object    'used since the Hex function returns an object
        Dim hold_int, x As Integer
        'Modbus Byte Level Data
        holding_object = "10"           'write function code
        x = 0
        If modB_serial_cb.Checked Then
            If addressing_mode = 0 Then     'config device
                send_str = Hex(m_addr).PadLeft(2, "0")
            ElseIf addressing_mode = 1 Then     'unconfig device
                send_str = "FA" & Hex(m_addr).PadLeft(4, "0")
            ElseIf addressing_mode = 2 Then     'ping device
                send_str = "FB" & Hex(nudSystemPing.Value).PadLeft(2, "0")
            End If
            ' In cfgSubmit_Click, the call write_registers(2, 0, 6329, 1, "0001", 1) produces "FB"
            ' plus the ping address, "10", "18B8" (6328), "0001", "02" and "0001", followed by the
            ' CRC.
            send_str = send_str + "10"
            send_str = send_str + Hex(starting_reg - 1).PadLeft(4, "0")
            send_str = send_str + Hex(num_regs).PadLeft(4, "0")
            send_str = send_str + Hex(num_regs * 2).PadLeft(2, "0")     'packet length
            send_str = send_str + payload
            send_str = appendCRC(send_str)

            If modbus_txrx(send_str, NUM_RETRIES) = False Then
                ' Serial failures report the message chosen by err_index and mod_index.
                set_error(return_error(err_index, mod_index))
                Return False
            End If
        Else
            If addressing_mode = 0 Then     'config device
                send_str = Hex(m_addr).PadLeft(2, "0")
            ElseIf addressing_mode = 1 Then     'unconfig device
                send_str = "FA" & Hex(m_addr).PadLeft(4, "0")
            ElseIf addressing_mode = 2 Then     'ping device
                send_str = "FB" & Hex(nudSystemPing.Value).PadLeft(2, "0")
            End If
            send_str = send_str + "10"
            send_str = send_str + Hex(starting_reg - 1).PadLeft(4, "0")
            send_str = send_str + Hex(num_regs).PadLeft(4, "0")
            send_str = send_str + Hex(num_regs * 2).PadLeft(2, "0")     'packet length
            send_str = send_str + payload
            send_str = appendCRC(send_str)

            holding_str = send_str

            send_str = "CMD0007"
            send_str = send_str & holding_str.Length.ToString & ","
            send_str = send_str & MODBUS_TIMEOUT.ToString & ","
            send_str = send_str & DEAD_TIME.ToString & ","
            send_str = send_str & "1" & ","
            send_str = send_str & "1" & ","
            send_str = send_str & holding_str

            If passthrough_tcp_txrx(send_str, "MODBUS", NUM_RETRIES) = False Then
                ' TCP failures call set_error with an empty string and ignore err_index.
                set_error("")

                Return False
            End If
            Return True
        End If

        Return True
    End Function

    ''' <summary>
    ''' Maps an error code to a message that reads the current value of the matching form control at
    ''' the moment it is called. Code 7 returns "NONE", unknown codes return an empty string, and
    ''' any exception also gives an empty string, for example a mod_index outside
    ''' config_dev_addr_list.
    ''' </summary>
    Public Function return_error(ByVal err_index As Integer, Optional ByVal mod_index As Integer = 0) As String
        Try
            If err_index = 1 Then
                Return "ERROR: Modbus Slave " & slave_id.Value.ToString & " is not responding."
            ElseIf err_index = 2 Then
                Return "ERROR: Modbus Slave " & config_dev_addr_list(mod_index).Value.ToString & " is not responding."
            ElseIf err_index = 3 Then
                Return "ERROR: The given Modbus Device is not a Modbus Master."
            ElseIf err_index = 4 Then
                Return "ERROR: Modbus Device " & query_network_box.Value.ToString & " is not responding."
            ElseIf err_index = 5 Then
                Return "ERROR: Modbus Device " & reg_view_addr.Value.ToString & " is not responding."
            ElseIf err_index = 6 Then
                Return "ERROR: Modbus Device " & offset_addr.Value.ToString & " is not responding."
            ElseIf err_index = 7 Then
                Return "NONE"
            ElseIf err_index = 8 Then
                Return "ERROR: Modbus Device " & nudRegMapping.Value.ToString & " is not responding."
            ElseIf err_index = 9 Then
                Return "ERROR: Modbus Slave " & sConfig_dev_addr.Value.ToString & " is not responding."
            Else
                Return ""
            End If
        Catch Except As Exception
            Return ""
        End Try
    End Function

    Private Sub cfgSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cfgSubmit.Click
        Dim index As Integer = 0
        'first clear anything visible
        set_sending_get()

        ' Panels and restore options are hidden before anything is read, so any early exit below
        ' leaves them hidden.
        io_group_box.Visible = False
        sys_param_group_box.Visible = False
        restore_dev_group_box.Visible = False
        restore_default_io_configuration.Checked = False
        restore_default_system_configuration.Checked = False
        restore_from_sn.Checked = False

        lblDeviceName.Visible = False
        DeviceName.Visible = False
        DeviceName.Text = "---"

        If cbFullMacWhen.Checked = True Then
            ' Auto-setup is switched on in addressing mode 2 by writing 1 to register 6329. If
            ' this fails, the handler exits without calling set_error.
            If write_registers(2, 0, 6329, 1, "0001", 1) = False Then Exit Sub   'Enable Auto-Setup
        End If

        'check for device PN
        get_device_pn = True
        ' Reads three registers from 4111 while get_device_pn is raised. If this read fails, the
        ' device is treated as unknown and the code falls back to reading nine registers from
        ' 4201.
        If read_registers(gAddressingMode, slave_id.Value, 4111, 3, 1) = False Then
            get_device_pn = False
            set_sending(0)

            'Get unknown address and place in combo box
            get_unknown_name = True
            If read_registers(gAddressingMode, slave_id.Value, 4201, 9, 1) = False Then
                get_unknown_name = False
                set_error(return_error(1))
                Exit Sub
            Else
                get_unknown_name = False
                ' The dialog shows the part number and name gathered by the fallback read. OK
                ' picks the device template from the dialog. Cancel writes 0 to 6329 and ends the
                ' handler as a success.
                Using aUnknownDevice As New frmUnknownDevice
                    aUnknownDevice.PartNumber = GLOBAL_DEVICE_PN
                    aUnknownDevice.DeviceName = g_unknown_dev_name
                    aUnknownDevice.UpdateLabels()
                    If aUnknownDevice.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        gDeviceNode = get_custom_device_part_number(aUnknownDevice.DeviceTemplate)
                    Else
                        If write_registers(2, 0, 6329, 1, "0000", 1) = False Then Exit Sub   'Disable Auto-Setup
                        set_success()
                        Exit Sub
                    End If
                End Using
            End If
        End If
        get_device_pn = False

        get_device_type_dev_page = True
        ' This read uses AddressingMode rather than gAddressingMode. Its error code is 7, so a
        ' failure reports "NONE".
        If read_registers(AddressingMode, slave_id.Value, 6001, 4, 7) = False Then
            get_device_type_dev_page = False
            set_error(return_error(7))
            Exit Sub
        Else
            get_device_type_dev_page = False
        End If

        get_frame_size = True
        ' The frame-size read must come before add_IO_panels. Its flag is cleared on both
        ' outcomes.
        If read_registers(gAddressingMode, slave_id.Value, 6327, 1, 1) = False Then
            set_error(return_error(1))
            get_frame_size = False
            Exit Sub
        End If
        get_frame_size = False
        If add_IO_panels() = False Then
            set_error("")
            Exit Sub
        End If

        ' The parameter and restore groups are shown only after the I/O panels have been built.
        sys_param_group_box.Visible = True
        restore_dev_group_box.Visible = True

        If add_DP_panels(False) = False Then
            set_error("")
            Exit Sub
        End If

        ' If either value fill fails, the handler returns at once and skips the cross-linking, the
        ' write of 0 to 6329 and set_success.
        If add_IO_vals() = False Then
            Exit Sub  'values wont be updated
        End If
        If add_DP_vals() = False Then
            Exit Sub  'values wont be updated
        End If

        ' Each I/O panel gets a reference to the shared panel lists. A panel that throws is
        ' skipped, so the rest still get linked.
        For index = 0 To (ioPanelList.Count - 1)
            Try
                ioPanelList(index).iPanelList = ioPanelList
            Catch ex As Exception
            End Try

        Next
        For index = 0 To (ioPanelList.Count - 1)
            Try
                ioPanelList(index).dPanelList = devicePanelList
            Catch ex As Exception
            End Try
        Next

        'Disable auto-setup
        If write_registers(2, 0, 6329, 1, "0000", 1) = False Then Exit Sub   'Disable Auto-Setup
        ' The success status is set only after auto-setup has been switched off.
        set_success()
        Exit Sub
    End Sub


    ''' <summary>
    ''' Rebuilds devTbl from scratch. The panel order decides the index passed to
    ''' set_device_parameters_control_parameters, so panels must be added and configured in step.
    ''' </summary>
    Public Function add_DP_panels(Optional ByVal [override] As Boolean = False) As Boolean
        Try
            RemoveRows(devTbl)
            Me.devicePanelList.Clear()
            Try
                ' A d_params text of "NOIO" or "MGAGE" gives three panels: DefaultConditions,
                ' DeviceName and PushRegisters. Any other value adds FlashPattern, and BatteryRead
                ' as well unless the part number is 150655 or 150656.
                If gDeviceNode.Item("d_params").InnerText = "NOIO" Or gDeviceNode.Item("d_params").InnerText = "MGAGE" Then
                    Me.devicePanelList.Add(New DefaultConditions())
                    Me.set_device_parameters_control_parameters(0)
                    Me.devicePanelList.Add(New DeviceName())
                    Me.set_device_parameters_control_parameters(1)
                    Me.devicePanelList.Add(New PushRegisters())
                    Me.set_device_parameters_control_parameters(2)
                Else
                    Me.devicePanelList.Add(New DefaultConditions())
                    Me.set_device_parameters_control_parameters(0)
                    Me.devicePanelList.Add(New FlashPattern())
                    Me.set_device_parameters_control_parameters(1)
                    Me.devicePanelList.Add(New DeviceName())
                    Me.set_device_parameters_control_parameters(2)
                    If Not (GLOBAL_DEVICE_PN = 150655 Or GLOBAL_DEVICE_PN = 150656) Then
                        Me.devicePanelList.Add(New BatteryRead())
                        Me.set_device_parameters_control_parameters(3)
                        Me.devicePanelList.Add(New PushRegisters())
                        Me.set_device_parameters_control_parameters(4)
                        ' The PushRegisters panel is always the last one added, so Count - 1
                        ' reaches it to attach ivList.
                        Me.devicePanelList(Me.devicePanelList.Count - 1).IVList = Me.ivList
                    Else
                        Me.devicePanelList.Add(New PushRegisters())
                        Me.set_device_parameters_control_parameters(3)
                        Me.devicePanelList(Me.devicePanelList.Count - 1).IVList = Me.ivList
                    End If
                End If
            Catch
                ' When gDeviceNode or its d_params element cannot be read, the full panel set is
                ' built here instead, with the same part-number rule.
                Me.devicePanelList.Add(New DefaultConditions())
                Me.set_device_parameters_control_parameters(0)
                Me.devicePanelList.Add(New FlashPattern())
                Me.set_device_parameters_control_parameters(1)
                Me.devicePanelList.Add(New DeviceName())
                Me.set_device_parameters_control_parameters(2)
                If Not (GLOBAL_DEVICE_PN = 150655 Or GLOBAL_DEVICE_PN = 150656) Then
                    Me.devicePanelList.Add(New BatteryRead())
                    Me.set_device_parameters_control_parameters(3)
                    Me.devicePanelList.Add(New PushRegisters())
                    Me.set_device_parameters_control_parameters(4)
                    Me.devicePanelList(Me.devicePanelList.Count - 1).IVList = Me.ivList
                Else
                    Me.devicePanelList.Add(New PushRegisters())
                    Me.set_device_parameters_control_parameters(3)
                    Me.devicePanelList(Me.devicePanelList.Count - 1).IVList = Me.ivList
                End If
            End Try
        Catch ex As Exception
            ' Only failures outside the inner Try reach this block, which shows the message and
            ' reports False.
            MsgBox(ex.Message)
            Return False
        End Try
        lblDeviceName.Visible = True
        Me.DeviceName.Visible = True
        Return True
    End Function

    Public Sub RemoveRow(ByVal tableLayoutPanel As TableLayoutPanel, ByVal rowNumber As Integer)
        Dim tblControl As Control

        ' The controls are copied into an ArrayList first, so removing them does not change the
        ' collection being looped over.
        For Each tblControl In New ArrayList(tableLayoutPanel.Controls)
            Dim r As Integer = tableLayoutPanel.GetRow(tblControl)
            If r = rowNumber Then tableLayoutPanel.Controls.Remove(tblControl)
        Next
        ' Removing the RowStyle shifts the styles of later rows up by one.
        tableLayoutPanel.RowStyles.RemoveAt(rowNumber)
        ' Controls below the removed row move up one. Removing row 2 from five rows puts the
        ' controls of rows 3 and 4 into rows 2 and 3.
        For Each tblControl In tableLayoutPanel.Controls
            Dim r As Integer = tableLayoutPanel.GetRow(tblControl)
            If r > rowNumber Then tableLayoutPanel.SetRow(tblControl, r - 1)
        Next
    End Sub

    Public Sub RemoveRows(ByVal tableLayoutPanel As TableLayoutPanel)
        ' Clearing controls, styles and RowCount leaves the table empty, ready for add_DP_panels
        ' to fill it again.
        tableLayoutPanel.Controls.Clear()
        tableLayoutPanel.RowStyles.Clear()
        tableLayoutPanel.RowCount = 0
    End Sub
End Class
