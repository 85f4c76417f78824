' Decodes one Modbus reply held as hex text and routes its register data into form state.
' modbus_display first checks the frame's trailing check characters through appendCRC and drops
' replies identical to global_modbus_command. It then uses the first two characters to find where
' the function code starts, and for function 03 cuts out the register data using the reply's byte
' count. The reply itself does not say which request it answers: a chain of form-level flags is
' tested in a fixed order, and the first flag that is set decides where the data goes
' (NetworkTable entries at gDeviceAddressIndex, parameter lists, globals or controls). The result
' is True unless a check fails, a lookup gives Nothing, or any step throws.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Modbus Display"
    ''' <returns>Returns True if displaying is successful and False is unsuccessful</returns>
    Public Function modbus_display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean
        ' Find the received message check sum.
        Dim ReceivedCheckSumString As String = ""
        Dim CheckSumHalf(2) As Byte
        Dim DataStartIndex As Integer = 0
        Dim ModbusFunc As String = ""
        Dim tmp As String = ""
        Dim unit_id As UShort
        Dim function_code As Integer
        Dim valid_response As Boolean
        Dim address As UShort
        Dim bytes As String = ""
        Dim data As String = ""
        Dim buffer_length As Integer = 0
        Dim temp As Integer = 0
        Dim byte_count As UShort
        Dim temp_short As UShort
        Dim i As Integer

        ' Try block for all string manipulations.  If something goes wrong, stop.
        Try
            ' num_bytes is the number of characters of Buffer that make up the frame, and the last
            ' four of them are the check characters. appendCRC applied to the rest must therefore
            ' reproduce the whole frame. Characters past num_bytes are ignored, and a Buffer
            ' shorter than num_bytes throws into the Catch.
            bytes = Buffer.Substring(0, num_bytes - 4)
            Dim CheckSumString As String = appendCRC(bytes)

            ' If the received checksum does not match the calculated checksum
            ' then display an error message.
            If (CheckSumString <> Buffer.Substring(0, num_bytes)) Then
                ' Throw out this received data since the checksum is in error.
                Return False
            ElseIf (global_modbus_command = CheckSumString) Then ' Checks if the response is an echo of the command.
                ' Such a reply gives False even though its check characters are valid.
                Return False
            Else
                ' If the response has the proper check sum then display the table values.
                If (Buffer.Substring(0, 2) = "FA") Then
                    ' With an FA prefix, two prefix characters and four address characters come
                    ' before the function code, so the code starts at index 6.
                    DataStartIndex = 6

                    address = Int("&H" + Buffer.Substring(2, 4))
                ElseIf (Buffer.Substring(0, 2) = "FB") Then
                    ' With FB, the function code starts at index 4, and characters 2 and 3 are not
                    ' read.
                    DataStartIndex = 4
                Else
                    ' Any other first byte is taken as the unit ID, so the function code follows
                    ' at index 2.
                    DataStartIndex = 2

                    'Unit ID
                    unit_id = Int("&H" + Buffer.Substring(0, 2))
                End If
                'Modbus Function
                ModbusFunc = Buffer.Substring(DataStartIndex, 2)
                ' Only function 03 fills data. For any other function, including 10, data stays
                ' empty. Looping branches below then do nothing, and branches that take fixed
                ' substrings throw and return False.
                If (ModbusFunc = "03") Then
                    'Low byte of bytes to follow
                    byte_count = Int("&H" + Buffer.Substring(DataStartIndex + 2, 2))
                    ' byte_count comes from the reply, so data holds twice that many
                    ' hex characters. A count of 04 gives 8 characters, or two registers.
                    data = Buffer.Substring(DataStartIndex + 4, byte_count * 2)
                ElseIf (ModbusFunc = "10") Then
                    byte_count = Int("&H" + Buffer.Substring(DataStartIndex + 2, 2))
                End If

                ' The flags are tested in this order and only the first one that is set is
                ' handled, so any later flags that are also set are ignored for this reply.
                If (get_device_pn) Then
                    buffer_length = data.Length
                    ' Text is decoded from the end of data backward, one byte at a time, so the
                    ' byte order comes out reversed: data 4142 yields B and then A, giving BA.
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    GLOBAL_DEVICE_PN = tmp
                    ' Int(tmp) converts the decoded text to a number, and text that is not numeric
                    ' throws, which the Catch turns into False. If get_device_part_number finds no
                    ' match, the result is also False, but GLOBAL_DEVICE_PN already holds the text
                    ' by then.
                    gDeviceNode = get_device_part_number(Int(tmp))
                    If (gDeviceNode Is Nothing) Then
                        Return False
                    End If
                    Return True
                ElseIf (get_save_device_pn) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    ' The decoding is the same as above, but the number goes to gSaveDev instead
                    ' of GLOBAL_DEVICE_PN. gDeviceNode is still replaced.
                    gSaveDev = Int(tmp)
                    gDeviceNode = get_device_part_number(Int(tmp))
                    If (gDeviceNode Is Nothing) Then
                        Return False
                    End If
                    Return True
                ElseIf (check_all_pns_flag) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    ' A matching part number does not return here; it falls through to the final
                    ' Return True.
                    If (Int(tmp) <> gDevPN) Then
                        Return False
                    End If
                ElseIf (get_frame_size) Then
                    'frame_size
                    temp_short = Int("&H" + data.Substring(0, 4))
                    ' The first register plus one is scaled and rounded to two places: 0FFF is
                    ' 4095, which gives 4096 × 0.000244 = 0.999424, stored as 1.
                    GLOBAL_FRAME_SIZE = ((temp_short + 1) * 0.000244)
                    GLOBAL_FRAME_SIZE = Math.Round(GLOBAL_FRAME_SIZE, 2)
                ElseIf (get_device_params) Then
                    ' update_device_params receives only the register data, and its result decides
                    ' the return value directly.
                    If (update_device_params(data) = False) Then
                        Return False
                    End If
                    Return True
                ElseIf (save_io_parameters) Then
                    ' Each four-character register becomes a two-item ArrayList holding its
                    ' register address and its raw hex text, with addresses counting up from
                    ' gStartAddr. For example, gStartAddr 100 and data 00010002 add [100, 0001]
                    ' and [101, 0002]. Entries are appended without clearing, so the list grows
                    ' across replies, and a trailing group shorter than four characters is
                    ' dropped.
                    i = gStartAddr : temp = 0
                    While temp <= data.Length - 4
                        io_parameters_list.Add(New ArrayList)
                        io_parameters_list.Item(io_parameters_list.Count - 1).Add(i) ' modbus address
                        io_parameters_list.Item(io_parameters_list.Count - 1).Add(data.Substring(temp, 4))
                        i = i + 1
                        temp = temp + 4
                    End While

                ElseIf (save_device_parameters) Then
                    ' This uses the same layout and appending as io_parameters_list, with
                    ' device_parameters_list as the target.
                    i = gStartAddr : temp = 0
                    While temp <= data.Length - 4
                        device_parameters_list.Add(New ArrayList)
                        device_parameters_list.Item(device_parameters_list.Count - 1).Add(i) ' modbus address
                        device_parameters_list.Item(device_parameters_list.Count - 1).Add(data.Substring(temp, 4))
                        i = i + 1
                        temp = temp + 4
                    End While

                ElseIf (save_radio_parameters) Then
                    ' This uses the same layout as io_parameters_list, appended to
                    ' radio_parameters_list.
                    i = gStartAddr : temp = 0
                    While temp <= data.Length - 4
                        radio_parameters_list.Add(New ArrayList)
                        radio_parameters_list.Item(radio_parameters_list.Count - 1).Add(i) ' modbus address
                        radio_parameters_list.Item(radio_parameters_list.Count - 1).Add(data.Substring(temp, 4))
                        i = i + 1
                        temp = temp + 4
                    End While

                ElseIf (save_network_parameters) Then
                    ' This uses the same layout as io_parameters_list, appended to
                    ' network_parameters_list.
                    i = gStartAddr : temp = 0
                    While temp <= data.Length - 4
                        network_parameters_list.Add(New ArrayList)
                        network_parameters_list.Item(network_parameters_list.Count - 1).Add(i) ' modbus address
                        network_parameters_list.Item(network_parameters_list.Count - 1).Add(data.Substring(temp, 4))
                        i = i + 1
                        temp = temp + 4
                    End While

                ElseIf (save_application_parameters) Then
                    ' This uses the same layout as io_parameters_list, appended to
                    ' application_parameters_list.
                    i = gStartAddr : temp = 0
                    While temp <= data.Length - 4
                        application_parameters_list.Add(New ArrayList)
                        application_parameters_list.Item(application_parameters_list.Count - 1).Add(i) ' modbus address
                        application_parameters_list.Item(application_parameters_list.Count - 1).Add(data.Substring(temp, 4))
                        i = i + 1
                        temp = temp + 4
                    End While

                ElseIf (get_device_name) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    ' The decoded name goes both to the panel at dDPControlIndex and to
                    ' DeviceName.
                    devicePanelList(dDPControlIndex).dev_name_box.Text = tmp
                    DeviceName.Text = tmp
                ElseIf (get_push_reg_defs) Then
                    ' False from setPushRegisterDefinitions ends the call with False, while True
                    ' falls through to the final Return True.
                    If (setPushRegisterDefinitions(data) = False) Then
                        Return False
                    End If
                ElseIf (get_push_reg_timing) Then
                    ' setPushRegisterTiming is treated the same way: False returns False, and True
                    ' falls through.
                    If (setPushRegisterTiming(data) = False) Then
                        Return False
                    End If
                ElseIf (get_unknown_name) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    g_unknown_dev_name = tmp
                ElseIf (get_g_dev_addr_list) Then
                    temp = 0
                    While temp <= data.Length - 4
                        ' Register k is written to NetworkTable entry k. temp is always a multiple
                        ' of 4, so temp / 4 gives an exact index. More registers than table
                        ' entries throws into the Catch.
                        NetworkTable(temp / 4).ExtendedAddress = Int("&H" + data.Substring(temp, 4))
                        temp = temp + 4
                    End While
                ElseIf (get_isMaster) Then
                    ' The whole data field is read as one number: any nonzero value clears
                    ' g_net_view, and zero sets it.
                    If (Int("&H" + data) > 0) Then
                        g_net_view = False
                    Else
                        g_net_view = True
                    End If
                ElseIf (get_testConn) Then
                    If (Int("&H" + data) > 0) Then
                        ' This replaces the label text, while the address and radio ID branches
                        ' below append to it, so this reply has to be handled before those two. A
                        ' zero value leaves the label unchanged.
                        lblConStatus.Text = "Connected to MultiHop Master" + System.Environment.NewLine
                        lblConStatus.ForeColor = Color.LimeGreen
                    End If
                ElseIf (get_testConn_deviceAddr) Then
                    lblConStatus.Text = lblConStatus.Text + "Device Address: " + Int("&H" + data).ToString() + System.Environment.NewLine
                ElseIf (get_testConn_slave) Then
                    lblConStatus.Text = lblConStatus.Text + "MultiHop Radio ID: " + Int("&H" + data).ToString() + System.Environment.NewLine
                ElseIf (get_device_type) Then
                    ' Register 0 (characters 0 to 3) is the master flag and register 3 (characters
                    ' 12 to 15) is the repeater flag; registers 1 and 2 are skipped. Master wins
                    ' over repeater when both are nonzero, and data shorter than 16 characters
                    ' throws.
                    If (Int("&H" + data.Substring(0, 4)) > 0) Then
                        NetworkTable(gDeviceAddressIndex).isMaster = True
                    Else
                        NetworkTable(gDeviceAddressIndex).isMaster = False
                    End If
                    If (Int("&H" + data.Substring(12, 4)) > 0) Then
                        NetworkTable(gDeviceAddressIndex).isRepeater = True
                    Else
                        NetworkTable(gDeviceAddressIndex).isRepeater = False
                    End If

                    If (NetworkTable(gDeviceAddressIndex).isMaster) Then
                        NetworkTable(gDeviceAddressIndex).DeviceType = "Master"
                    ElseIf (NetworkTable(gDeviceAddressIndex).isRepeater) Then
                        NetworkTable(gDeviceAddressIndex).DeviceType = "Repeater"
                    Else
                        ' This test is always true within this branch, so a device that is neither
                        ' master nor repeater becomes Slave.
                        If (NetworkTable(gDeviceAddressIndex).isRepeater = False) Then
                            NetworkTable(gDeviceAddressIndex).DeviceType = "Slave"
                        End If
                    End If
                ElseIf (get_device_type_dev_page) Then
                    ' The decoding is the same as the branch above, but the results go to
                    ' gMHDevice instead of a NetworkTable entry.
                    If (Int("&H" + data.Substring(0, 4)) > 0) Then
                        gMHDevice.isMaster = True
                    Else
                        gMHDevice.isMaster = False
                    End If
                    If (Int("&H" + data.Substring(12, 4)) > 0) Then
                        gMHDevice.isRepeater = True
                    Else
                        gMHDevice.isRepeater = False
                    End If

                    If (gMHDevice.isMaster) Then
                        gMHDevice.DeviceType = "Master"
                    ElseIf (gMHDevice.isRepeater) Then
                        gMHDevice.DeviceType = "Repeater"
                    Else
                        If (gMHDevice.isRepeater = False) Then
                            gMHDevice.DeviceType = "Slave"
                        End If
                    End If
                ElseIf (get_num_devs_in_ft) Then
                    gDeviceAddressLength = Int("&H" + data)
                ElseIf (get_dev_addr_list) Then
                    temp = 0
                    While temp <= data.Length - 4
                        ' Every register is appended to DeviceAddressList, which is not cleared
                        ' here, and the first register also sets ExtendedAddress.
                        NetworkTable(gDeviceAddressIndex).DeviceAddressList.Add(Int("&H" + data.Substring(temp, 4)))
                        If (temp = 0) Then
                            NetworkTable(gDeviceAddressIndex).ExtendedAddress = Int("&H" + data.Substring(temp, 4))
                        End If
                        temp = temp + 4
                    End While
                ElseIf (get_next_hop_list) Then
                    temp = 0
                    While temp <= data.Length - 4
                        ' Registers are appended to NextHopList in order, with no clearing
                        ' beforehand.
                        NetworkTable(gDeviceAddressIndex).NextHopList.Add(Int("&H" + data.Substring(temp, 4)))
                        temp = temp + 4
                    End While
                ElseIf (get_software_info) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        temp_short = Int("&H" + data.Substring(buffer_length - 2, 2))
                        ' Bytes outside 32 to 122 become spaces, so each one still takes one
                        ' character and the fixed-width slicing below keeps its positions.
                        If temp_short >= 32 And temp_short <= 122 Then
                            tmp = tmp + Chr(temp_short)
                        Else
                            tmp = tmp + " "
                        End If
                        buffer_length = buffer_length - 2
                    End While

                    temp = 0
                    ' The text is read in ten-character blocks, and only the first four blocks are
                    ' stored. Each block is rearranged as characters 4 to 9, a space, then
                    ' characters 3 and 0, a dot, then 1 and 2: block 1020ABCDEF becomes ABCDEF
                    ' 01.02. A trailing block shorter than ten characters is skipped.
                    While temp <= tmp.Length - 10
                        If (temp = 0) Then
                            NetworkTable(gDeviceAddressIndex).LCDEEprom = tmp.Substring(temp + 4, 6) + " " + tmp.Substring(temp + 3, 1) + tmp.Substring(temp, 1) + "." + tmp.Substring(temp + 1, 1) + tmp.Substring(temp + 2, 1)
                        ElseIf (temp = 10) Then
                            NetworkTable(gDeviceAddressIndex).LCDFirmware = tmp.Substring(temp + 4, 6) + " " + tmp.Substring(temp + 3, 1) + tmp.Substring(temp, 1) + "." + tmp.Substring(temp + 1, 1) + tmp.Substring(temp + 2, 1)
                        ElseIf (temp = 20) Then
                            NetworkTable(gDeviceAddressIndex).RFEEprom = tmp.Substring(temp + 4, 6) + " " + tmp.Substring(temp + 3, 1) + tmp.Substring(temp, 1) + "." + tmp.Substring(temp + 1, 1) + tmp.Substring(temp + 2, 1)
                        ElseIf (temp = 30) Then
                            NetworkTable(gDeviceAddressIndex).RFFirmware = tmp.Substring(temp + 4, 6) + " " + tmp.Substring(temp + 3, 1) + tmp.Substring(temp, 1) + "." + tmp.Substring(temp + 1, 1) + tmp.Substring(temp + 2, 1)
                        End If
                        temp = temp + 10
                    End While

                ElseIf (get_software_info1) Then
                    ' This flag returns True at once and stores nothing.
                    Return True

                ElseIf (get_model_num_nt) Then
                    ' This branch and the next two use the same reversed decoding and store the
                    ' text on the NetworkTable entry at gDeviceAddressIndex.
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    NetworkTable(gDeviceAddressIndex).ModelNumber = tmp
                ElseIf (get_device_name_in_nt) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    NetworkTable(gDeviceAddressIndex).Name = tmp
                ElseIf (get_serial_num_nt) Then
                    buffer_length = data.Length
                    While buffer_length >= 2
                        tmp = tmp + Chr(Int("&H" + data.Substring(buffer_length - 2, 2)))
                        buffer_length = buffer_length - 2
                    End While
                    NetworkTable(gDeviceAddressIndex).SerialNumber = tmp
                ElseIf (reg_view_read_flag) Then
                    temp = 0
                    While temp <= data.Length - 4
                        ' Register k fills the second control of row k in rrList, either as raw
                        ' hex text or as a decimal value, depending on which checkbox is ticked.
                        ' With neither ticked, the rows are left unchanged.
                        If (hex_dt_cb.Checked) Then
                            rrList(temp / 4)(1).Text = data.Substring(temp, 4)
                        ElseIf (int_dt_cb.Checked) Then
                            rrList(temp / 4)(1).Text = Int("&H" + data.Substring(temp, 4))
                        End If
                        temp = temp + 4
                    End While

                ElseIf (get_mod_offset_flag) Then
                    ' Only the first register is used here and for the device-count box below.
                    dev_offset_box.Value = Int("&H" + data.Substring(0, 4))
                ElseIf (get_num_devs_flag) Then
                    max_dev_box.Value = Int("&H" + data.Substring(0, 4))
                ElseIf (test_debug) Then
                    ' This shows the whole frame, including prefix and check characters, not just
                    ' the data.
                    MsgBox(Buffer)
                ElseIf (get_rygm) Then
                    ' The four registers, in order, give the green, yellow, red and missed counts.
                    ' valid_rygm becomes True only when their sum exceeds 95: 50, 30, 10 and 5 add
                    ' up to 95 and give False, while one more gives True.
                    NetworkTable(gDeviceAddressIndex).GreenCount = Int("&H" + data.Substring(0, 4))
                    NetworkTable(gDeviceAddressIndex).YellowCount = Int("&H" + data.Substring(4, 4))
                    NetworkTable(gDeviceAddressIndex).RedCount = Int("&H" + data.Substring(8, 4))
                    NetworkTable(gDeviceAddressIndex).MissedCount = Int("&H" + data.Substring(12, 4))
                    If (NetworkTable(gDeviceAddressIndex).GreenCount + _
                    NetworkTable(gDeviceAddressIndex).YellowCount + _
                    NetworkTable(gDeviceAddressIndex).RedCount + _
                    NetworkTable(gDeviceAddressIndex).MissedCount <= 95) Then
                        valid_rygm = False
                    Else
                        valid_rygm = True
                    End If
                ElseIf (get_mod_addr) Then
                    ' temp is still 0 here, since only other branches change it, so this reads the
                    ' first register.
                    NetworkTable(gDeviceAddressIndex).ModbusAddress = Int("&H" + data.Substring(temp, 4))
                ElseIf (get_master_table_flag) Then
                    ' HandleMasterTableRX gets the full Buffer, including prefix and check
                    ' characters, rather than the extracted data.
                    HandleMasterTableRX(Buffer)
                ElseIf (get_RegMappingVals) Then
                    temp = 0
                    ' Each list item takes the register at its own position. If data holds fewer
                    ' registers than the list has items, Substring throws and the call returns
                    ' False, with the earlier items already updated.
                    While temp <= regMapppingList.Count - 1
                        regMapppingList(temp).Value = Int("&H" + data.Substring(temp * 4, 4))
                        temp = temp + 1
                    End While
                ElseIf (get_RegMapping) Then
                    temp = 0
                    While temp <= regMappValueList.Count - 1
                        ' This is the same walk as above, but each stored value is the register
                        ' plus one, so 0000 shows as 1.
                        regMappValueList(temp).Value = Int("&H" + data.Substring(temp * 4, 4)) + 1
                        temp = temp + 1
                    End While
                End If
            End If

            ' This is reached by every flag branch that did not return earlier, and also when no
            ' flag is set at all.
            Return True

        Catch ex As Exception

            ' Any exception gives False, for example from a short buffer, non-hex text, a
            ' non-numeric part number or an index past a table. State changed before the throw
            ' stays changed.
            Return False

        End Try
    End Function

#End Region

End Class
