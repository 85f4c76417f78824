' Provides the form's helpers for talking to a device by ASCII commands over a serial port or a
' TCP passthrough, for checking and displaying the replies, and for computing checksums and CRCs.
' ascii_txrx picks the transport from the serial check box. On serial it calls ascii_transmit and
' then ascii_receive, and ascii_receive hands the reply text to ascii_Display. ascii_Display
' judges the reply by form-wide mode flags (reset, initialization, enter, exit, set or get baud)
' that callers must set before the exchange. Chip and device parameters are looked up in loaded
' XML documents and copied into shared globals. The set_* status routines switch the status strip
' and lock or unlock the controls through set_vals.
Imports System.IO.Ports
Imports System.Xml
Imports System.Xml.XPath
Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Environment.SpecialFolder
Imports DraleNia.BT
Imports Microsoft.Win32
Imports System.Xml.XPath.XPathDocument
Imports System.Xml.XPath.XPathNavigator
Imports System.Diagnostics
Imports StaffDotNet.CollapsiblePanel.CollapsiblePanel
Imports StaffDotNet.CollapsiblePanel.CollapsiblePanelTrigger

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Utility Functions"
    ''' <summary>
    ''' Sets the selected panel's enable box to the opposite value and then back. Because each
    ''' assignment changes the value, CheckedChanged fires twice and the box ends in its original
    ''' state. Any exception, such as gControlIndex being outside ioPanelList, is swallowed.
    ''' </summary>
    Public Function reCheck_enable_box() As Boolean
        Try
            If ioPanelList.Item(gControlIndex).enable_box.Checked = True Then
                ioPanelList.Item(gControlIndex).enable_box.Checked = False
                ioPanelList.Item(gControlIndex).enable_box.Checked = True
            Else
                ioPanelList.Item(gControlIndex).enable_box.Checked = True
                ioPanelList.Item(gControlIndex).enable_box.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Function
    Public Function get_voltage_value(ByVal num As UShort) As Double
        Dim num_d As Double = 0

        ' Both 0 and &HFF are treated as no reading and give 0.
        If num = 0 Or num = &HFF Then
            Return (0)
        Else
            ' Worked example: num = 128 gives 6.8 + 25.098 = 31.898. Then 1 + 150 / 31.898 =
            ' 5.7025, and 5.7025 * 1.255 is about 7.157.
            num_d = (6.8 + ((num / 255) * 50))
            num_d = 1 + 150 / num_d
            num_d = num_d * 1.255

            Return num_d
        End If

    End Function

    ''' <summary>
    ''' Codes 0 to 10 map to the same index, so 7 returns 7. Any other code returns -1, and callers
    ''' must check for it before indexing the image list.
    ''' </summary>
    Public Function get_flash_pattern_index(ByVal num As UShort) As Integer
        ' This function returns the index of the matching picture in the pattern image list
        If num = 0 Then ' Off
            Return 0
        ElseIf num = 1 Then
            Return 1
        ElseIf num = 2 Then ' Green on
            Return 2
        ElseIf num = 3 Then ' Green pulse
            Return 3
        ElseIf num = 4 Then ' Green strobe
            Return 4
        ElseIf num = 5 Then ' Red on
            Return 5
        ElseIf num = 6 Then ' Red pulse
            Return 6
        ElseIf num = 7 Then ' Red strobe
            Return 7
        ElseIf num = 8 Then ' Amber 1
            Return 8
        ElseIf num = 9 Then ' Amber 2
            Return 9
        ElseIf num = 10 Then ' Amber 3
            Return 10
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Reads a 4-byte part number from fixed positions in a signature reply, finds the matching
    ''' chip element in xmlDoc, and loads that chip's limits into the shared globals. It returns
    ''' True on the first match. With no match it returns False and leaves the globals unchanged.
    ''' </summary>
    Public Function get_signature(ByVal Buffer As String) As Boolean
        Dim xmlList As XmlNodeList = xmlDoc.GetElementsByTagName("chip")
        Dim node As XmlNode
        'Sample String: 0x3535020100103DEC-809FC735
        'Convert hex to decimal -number tacked onto the end is unique identification number for the module
        Dim part_number As Long =
            Int("&H" & Buffer.Substring(16, 2) & Buffer.Substring(14, 2) & Buffer.Substring(12, 2) & Buffer.Substring(10, 2))
        For Each node In xmlList
            ' The XML part_number is read as decimal, while max_ee, max_firmware and eeprom_size
            ' below are read as hex. The block fields are decimal.
            If part_number = Int(node.Item("part_number").InnerText) Then
                'APPLY STANDARD PARAMS
                MAX_EE_ADDR = Int("&H" & node.Item("max_ee").InnerText)
                MAX_HEX_ADDR = Int("&H" & node.Item("max_firmware").InnerText)
                SIGNATURE = Int(node.Item("part_number").InnerText)
                EE_SIZE = Int("&H" & node.Item("eeprom_size").InnerText)
                BLOCK_SIZE = Int(node.Item("blck_size").InnerText)
                'set block and index on EE and RF firmware
                RF_VER_BLOCK = Int(node.Item("rf_block_num").InnerText)
                RF_VER_INDEX = Int(node.Item("rf_block_index").InnerText)
                EE_VER_BLOCK = Int(node.Item("ee_block_num").InnerText)
                EE_VER_INDEX = Int(node.Item("ee_block_index").InnerText)
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns the first device element in deviceTemplate that lists data_num among its
    ''' part_numbers/part_number children, or Nothing if none does. Each device element is expected
    ''' to have a part_numbers child.
    ''' </summary>
    Public Function get_device_part_number(ByVal data_num As Integer) As XmlNode
        Dim node As XmlNode
        Dim search_node As XmlNode
        Dim xmlList As XmlNodeList = deviceTemplate.GetElementsByTagName("device")
        Dim part_node As XmlNodeList

        For Each node In xmlList
            part_node = node.Item("part_numbers").GetElementsByTagName("part_number")
            For Each search_node In part_node
                If data_num = Int(search_node.InnerText) Then
                    Return node
                End If
            Next
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Loads the per-user variables file from the roaming application-data folder on every call and
    ''' returns the device child of the first template whose name matches exactly, which is
    ''' case-sensitive. It returns Nothing if no template matches. A missing or malformed file
    ''' throws out of Load, because this function has no Try block.
    ''' </summary>
    Public Function get_custom_device_part_number(ByVal name As String) As XmlNode
        'THE VARIABLES
        Dim dev_node As XmlNodeList
        Dim template_node As XmlNode
        Dim userTemplate As New XmlDocument
        Dim variblesPath As String = Environment.GetFolderPath(ApplicationData) & _
                "\EvvoVio\UserVariables.xml"
        userTemplate.Load(variblesPath)
        'GET THE DEVICES FROM THE USER TYPES
        dev_node = userTemplate.GetElementsByTagName("template")
        'IS THE NODE A MATCHING NODE?
        For Each template_node In dev_node
            If template_node.Item("name").InnerText = name Then
                Return template_node.Item("device")
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Sums the input taken as hex byte pairs, keeps the low 16 bits, takes the ones' complement
    ''' and returns it low byte first. Example: "0102" sums to 3, which gives "0003", then NOT gives
    ''' FFFC, returned as "FCFF". A trailing odd character is ignored.
    ''' </summary>
    Public Function ComputeChecksum(ByVal str As String) As String
        Dim checksum As Long = 0
        Dim i As Integer = 0
        Dim ushort_val As UShort
        Dim temp_byte(2) As Byte
        Dim str_val As String = ""
        For i = 0 To str.Length - 2 Step 2
            ushort_val = CInt("&H" & str.Substring(i, 2))
            checksum = checksum + ushort_val
        Next

        str_val = Hex(checksum).PadLeft(10, "0")

        ' Keeping only the last four hex digits drops any carry above 16 bits.
        str_val = str_val.Substring(str_val.Length - 4, 4)
        ushort_val = Int("&H" & str_val.Substring(0, 4))
        ushort_val = Not ushort_val
        str_val = Hex(ushort_val).PadLeft(4, "0")

        Return str_val.Substring(2, 2) & str_val.Substring(0, 2)
    End Function

    ''' <summary>
    ''' Sends an ASCII command and reports whether an acceptable reply came back. The serial branch
    ''' opens the port if needed and always closes it before returning. The TCP branch wraps the
    ''' command in a CMD0007 frame for passthrough_tcp_txrx.
    ''' </summary>
    Public Function ascii_txrx(ByVal modbus_command As String, _
                                  ByVal retry_count As Integer) As Boolean
        Dim mRtrn As Boolean = False
        Dim i As Integer = 0
        Dim tcp_cmd As String = ""

        If modB_serial_cb.Checked = True Then
            'SERIAL
            If COMPort.IsOpen = False Then
                Try
                    COMPort.Open()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

            Dim write_flag As Boolean = True
            ' The loop runs retry_count + 1 times. A send failure ends it at once with no retry.
            ' The first accepted reply returns True.
            For i = 0 To retry_count
                If ascii_transmit(modbus_command, COMPort, write_flag) = False Then
                    COMPort.Close()
                    Return (False)
                End If
                If ascii_receive(COMPort, modbus_command, write_flag) = False Then
                    mRtrn = False
                Else
                    mRtrn = True
                    COMPort.Close()
                    Return (True)
                End If
                ' Only the first attempt passes True in the logging flag to transmit and receive.
                write_flag = False
            Next

            If mRtrn = False Then
                ' Leaving the loop means no reply was accepted. The error status is shown unless
                ' initialization_flag is set.
                If initialization_flag = False Then
                    set_error("")
                End If
                COMPort.Close()
                Return False
            Else
                COMPort.Close()
                Return True
            End If
        Else
            'TCP
            Dim tcp_timeout As Integer = TIME_CONSTANT
            ' Ordinary commands get a line ending here, because the frame carries the command text
            ' itself. The command sequence goes without one and gets longer timing instead. The
            ' DEAD_TIME change is kept in the global after this call.
            If modbus_command <> getCommandSequence() Then
                modbus_command &= Environment.NewLine
            Else
                DEAD_TIME = 1200
                tcp_timeout = 2000
            End If

            tcp_cmd = "CMD0007"
            ' The length is counted after the line ending is added. For example, "ATVR" plus CRLF
            ' gives "CMD00076,<timeout>,<dead time>,0,1,ATVR" followed by CRLF.
            tcp_cmd &= modbus_command.Length.ToString & ","
            tcp_cmd &= tcp_timeout.ToString & ","
            tcp_cmd &= DEAD_TIME.ToString & ","
            tcp_cmd &= "0" & ","
            tcp_cmd &= "1" & ","
            tcp_cmd &= modbus_command


            If passthrough_tcp_txrx(tcp_cmd, "ASCII", retry_count) = False Then
                set_error("")
                Return (False)
            End If

            Return (True)
        End If
    End Function


    ''' <summary>
    ''' Writes one command to the port and adds a line ending unless it is the command sequence. It
    ''' returns False if the port cannot be opened, is closed or the write fails. A write failure
    ''' also sets the error status.
    ''' </summary>
    Public Function ascii_transmit(ByVal command As String, ByVal port As SerialPort, Optional ByVal bLogErrors As Boolean = False) As Boolean

        Dim rx_data(2047) As Byte
        Dim cmd_array(Len(command) - 1) As Char
        Dim temp As Byte = 0

        If command <> getCommandSequence() Then
            command &= Environment.NewLine
        End If

        Try

            ' Lets the form repaint and handle input before the blocking serial work starts.
            Application.DoEvents()
            '---------------------------Transmit---------------------------------'
            If port.IsOpen = False Then
                Try
                    port.Open()
                Catch ex As Exception
                    Return False
                End Try
            End If
            If port.IsOpen = True Then
                'Anything in the receive buffer? Dump it.
                While (port.BytesToRead)
                    temp = port.ReadByte
                End While
                temp = 0
                'Looks good, send it.
                Try
                    ' When write_at_cmd_flag is set, the outgoing text is echoed to the log box.
                    ' ascii_receive echoes the reply the same way.
                    If write_at_cmd_flag = True Then
                        RichTextBox2.AppendText(command)
                    End If
                    port.Write(command)
                Catch ex As Exception
                    set_error("")
                    Return False
                End Try
            Else
                DisplayComPortError("COM port is closed. Please select a COM port")
                set_clear()
                Return False
            End If

            Return (True)
        Catch ex As Exception
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Waits a fixed time and then reads whatever has arrived. It does not wait for a terminator,
    ''' so a reply that is still arriving after the wait is cut short. The command sequence waits
    ''' two seconds in total, and other commands wait one.
    ''' </summary>
    Public Function ascii_receive(ByVal port As SerialPort, ByVal cmd As String, Optional ByVal bLog As Boolean = False) As Boolean
        Dim rx_msg As String = ""
        Try

            If COMPort.IsOpen = False Then
                Return False
            End If

            If cmd = getCommandSequence() Then
                Thread.Sleep(1000)
            End If

            ' In reset mode the reply is not read and the call counts as a success. ascii_Display
            ' makes the same exception.
            If reset_flag = True Then
                Return True
            Else
                Thread.Sleep(1000)
            End If
            If port.BytesToRead = 0 Then
                Return False
            Else
                rx_msg = port.ReadExisting()
                If write_at_cmd_flag = True Then
                    RichTextBox2.AppendText(rx_msg)
                End If
                ' Trailing carriage returns are removed before ascii_Display splits or matches the
                ' text.
                rx_msg = rx_msg.TrimEnd(vbCr)
                If ascii_Display(rx_msg) = False Then
                    Return False
                Else
                    Return (True)
                End If
            End If
        Catch ex As Exception
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Decides whether a reply is acceptable for the current mode and shows it where needed. The
    ''' flags are checked in order, so reset, then initialization or manual configuration, then
    ''' enter, exit, set baud and get baud, and the first flag that is set decides. Any exception
    ''' returns False.
    ''' </summary>
    Public Function ascii_Display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean
        Dim signature As String = ""
        Dim byte_array(2) As Byte
        Dim i As UShort
        Dim device_name As String = ""
        Dim s, s2 As String

        Dim enter_search() As String


        Try
            If reset_flag = True Then
                Return True
            End If
            If (initialization_flag = True) Or (manual_coms_config = True) Then
                If Buffer.Contains("ENTER CMD MODE") Then
                    Return True
                Else
                    Return False
                End If
            ElseIf enter_flag = True Then
                ' In enter and exit modes only a missing marker fails. Otherwise control falls
                ' through to the final Return True.
                If Buffer.Contains("ENTER CMD MODE") = False Then
                    Return False
                End If
            ElseIf exit_flag = True Then
                If Buffer.Contains("EXIT CMD MODE") = False Then
                    Return False
                End If
            ElseIf gSetBaud = True Then
                s = ""
                ' A reply is rejected if any of its CR-separated lines contains ERROR.
                enter_search = Buffer.Split(vbCr)

                For Each s In enter_search
                    If s.Contains("ERROR") Then
                        Return False
                    End If
                Next

                Return (True)
            ElseIf gGetBaud = True Then
                s2 = ""
                enter_search = Buffer.Split(vbCr)

                For Each s2 In enter_search
                    If s2.Contains("ERROR") Then
                        Return False
                    End If
                Next

                ' The first line holds a four-digit code that is mapped to a baud-rate entry. For
                ' example, "0007" selects 115200. An unknown code leaves the selection unchanged
                ' but still returns True.
                If enter_search(0) = "0000" Then
                    cbDevBaudRate.SelectedItem = "19200"
                ElseIf enter_search(0) = "0001" Then
                    cbDevBaudRate.SelectedItem = "9600"
                ElseIf enter_search(0) = "0002" Then
                    cbDevBaudRate.SelectedItem = "38400"
                ElseIf enter_search(0) = "0004" Then
                    cbDevBaudRate.SelectedItem = "1200"
                ElseIf enter_search(0) = "0005" Then
                    cbDevBaudRate.SelectedItem = "57600"
                ElseIf enter_search(0) = "0007" Then
                    cbDevBaudRate.SelectedItem = "115200"
                ElseIf enter_search(0) = "000B" Then
                    cbDevBaudRate.SelectedItem = "2400"
                End If

                Return (True)

            Else
                ' The reply color is set with the reply it belongs to, so the ATCN that follows
                ' does not turn an ERROR green again.
                If Buffer.Contains("ERROR") Then
                    at_recv.ForeColor = Color.Red
                Else
                    at_recv.ForeColor = Color.LimeGreen
                End If
                ' With no mode flag set, the reply is shown in the AT reply label, red if it
                ' contains ERROR and green otherwise.
                at_recv.Text = Buffer
            End If
            Return True
        Catch ex As Exception
            Return (False)
        End Try
    End Function

#End Region


#Region " Website Links"

    ''' <summary>
    ''' Opens the link in the default browser. Any failure to start it is ignored.
    ''' </summary>
    Private Sub Co_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start("http://www.zaldefen.com/")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the link in the default browser. Any failure to start it is ignored.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            Process.Start("http://www.pelvelin.com/")
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "CRC +Checksum Functions"
    ''' <summary>
    ''' Computes the reflected CRC-16 used by Modbus, with preset FFFF and polynomial A001, over the
    ''' first lbuf bytes of buf. Each byte is XORed into the low bits and then shifted right eight
    ''' times. Each time a 1 bit is shifted out, the value is XORed with the polynomial.
    ''' </summary>
    Public Function CRC(ByVal buf() As Byte, ByVal lbuf As Integer) As Integer
        Dim crc_val As Integer
        Dim i As Integer
        Dim j As Integer
        Dim icarry As Integer
        Const CRC_PRESET As Integer = &HFFFF
        Const CRC_POLYNOMIAL As Integer = &HA001

        crc_val = CRC_PRESET
        For i = 0 To lbuf - 1
            crc_val = crc_val Xor buf(i)
            j = 0
            Do
                icarry = crc_val And &H1
                ' This is a right shift by one bit. Masking bit 0 first makes the division exact,
                ' and the mask with 7FFF keeps the result to 15 bits.
                crc_val = (crc_val And &HFFFE) / 2 And &H7FFF
                If icarry > 0 Then crc_val = crc_val Xor CRC_POLYNOMIAL
                j = j + 1
            Loop Until j > 7
        Next
        Return (crc_val)
    End Function
    ''' <summary>
    ''' Treats command as hex byte pairs and appends their CRC low byte first, as Modbus frames
    ''' require. For example, "010300000001" becomes "010300000001840A", because the CRC is 0A84.
    ''' </summary>
    Public Function appendCRC(ByVal command As String) As String
        Dim tempcrc As Integer
        Dim crchi As Integer
        Dim crclo As Integer
        Dim i As Integer = 0
        Dim cmd_array(Len(command) - 1) As UInteger
        Dim cmd_bytes(Len(command) \ 2 - 1) As Byte

        For i = 0 To command.Length - 2 Step 2
            cmd_bytes(i / 2) = Convert.ToByte(command.Substring(i, 2), 16)
        Next

        tempcrc = CRC(cmd_bytes, Len(command) / 2)
        crchi = tempcrc >> 8
        crclo = tempcrc And &HFF

        command &= Hex(crclo).PadLeft(2, "0") & Hex(crchi).PadLeft(2, "0")
        Return command
    End Function

#End Region

#Region "Global Screen Lock Functions"
    ''' <summary>
    ''' Each set_* routine below sets the cursor, the progress bar and exactly one visible status
    ''' label. It then calls set_vals, with True to lock the controls during work and False to
    ''' release them.
    ''' </summary>
    Public Function set_init() As Boolean
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ToolStripProgressBar2.Value = 0
        ToolStripProgressBar2.Visible = True
        status_init_1.Visible = True
        status_getting_1.Visible = False
        status_error_1.Visible = False
        status_sending_1.Visible = False
        status_success_1.Visible = False
        set_vals(True)
    End Function
    Public Function set_sending_get() As Boolean
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ToolStripProgressBar2.Value = 0
        ToolStripProgressBar2.Visible = True
        status_init_1.Visible = False
        status_getting_1.Visible = True
        status_error_1.Visible = False
        status_sending_1.Visible = False
        status_success_1.Visible = False
        ' The status shows the IP address in TCP mode and the COM port name otherwise.
        If (modB_tcp_cb.Checked = True) Then
            status_com_1.Text = ip_addr_box.Text
        Else
            status_com_1.Text = COMPort.PortName
        End If
        set_vals(True)
    End Function
    Public Function set_sending(Optional ByVal pMin As Integer = 0) As Boolean
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' A pMin outside the bar's range makes the Value setter throw, so the bar starts at its
        ' Minimum instead.
        Try
            ToolStripProgressBar2.Value = pMin
        Catch ex As Exception
            ToolStripProgressBar2.Value = ToolStripProgressBar2.Minimum
        End Try
        ToolStripProgressBar2.Visible = True
        status_init_1.Visible = False
        status_getting_1.Visible = False
        status_error_1.Visible = False
        status_sending_1.Visible = True
        status_success_1.Visible = False
        If (modB_tcp_cb.Checked = True) Then
            status_com_1.Text = ip_addr_box.Text
        Else
            status_com_1.Text = COMPort.PortName
        End If
        set_vals(True)
    End Function
    Public Function set_clear() As Boolean
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ToolStripProgressBar2.Value = 0
        ToolStripProgressBar2.Visible = False
        status_init_1.Visible = False
        status_getting_1.Visible = False
        status_error_1.Visible = False
        status_sending_1.Visible = False
        status_success_1.Visible = False
        set_vals(False)
    End Function
    ''' <summary>
    ''' When g_NO_RESPONSE is set, nothing changes. "NONE" also leaves the status as it is, and an
    ''' empty message shows the text "ERROR".
    ''' </summary>
    Public Function set_error(ByVal msg As String) As Boolean
        If g_NO_RESPONSE = True Then
            Return False
        End If
        If msg = "" Then
            status_error_1.Text = "ERROR"
        ElseIf msg = "NONE" Then
            Return (False)
        Else
            status_error_1.Text = msg
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ToolStripProgressBar2.Value = 0
        ' Maximum is reset to 100 here and in set_success, so a custom range from a long operation
        ' does not carry over to the next one.
        ToolStripProgressBar2.Maximum = 100
        ToolStripProgressBar2.Visible = False
        status_init_1.Visible = False
        status_getting_1.Visible = False
        status_error_1.Visible = True
        status_sending_1.Visible = False
        status_success_1.Visible = False
        set_vals(False)

    End Function
    Public Function set_success() As Boolean
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ToolStripProgressBar2.Maximum = 100
        ToolStripProgressBar2.Value = 0
        status_init_1.Visible = False
        status_getting_1.Visible = False
        status_error_1.Visible = False
        status_sending_1.Visible = False
        status_success_1.Visible = True
        set_vals(False)
    End Function
    ''' <summary>
    ''' vFlag True means busy. Every listed control is disabled and the progress bar is shown, and
    ''' False reverses this. The send button follows this only while AT mode is enabled.
    ''' </summary>
    Public Function set_vals(ByVal vFlag As Boolean) As Boolean
        ToolStripProgressBar2.Visible = vFlag

        If enable_AT_cb.Checked = True Then
            send_button.Enabled = Not vFlag
        End If
        hex_write.Enabled = Not vFlag
        hex_read.Enabled = Not vFlag
        write_hex_browse.Enabled = Not vFlag
        write_ee_browse.Enabled = Not vFlag
        ee_write.Enabled = Not vFlag
        ee_read.Enabled = Not vFlag
        read_hex_browse.Enabled = Not vFlag
        read_ee_browse.Enabled = Not vFlag
        read_firm_file.Enabled = Not vFlag
        read_firm_dev.Enabled = Not vFlag
        read_ee_file.Enabled = Not vFlag
        read_ee_dev.Enabled = Not vFlag
        query_network_button.Enabled = Not vFlag
        query_network_box.Enabled = Not vFlag
        rr_submit_button.Enabled = Not vFlag
        get_sig_quality_box.Enabled = Not vFlag
        get_factory_box.Enabled = Not vFlag
        TreeListView1.Enabled = Not vFlag
        cfgSubmit.Enabled = Not vFlag
        sConfigBrowse.Enabled = Not vFlag
        ConfigSaveButton.Enabled = Not vFlag
        lConfigBrowse.Enabled = Not vFlag
        ConfigLoadButton.Enabled = Not vFlag
        offset_get.Enabled = Not vFlag
        offset_send.Enabled = Not vFlag
        disconnect.Enabled = Not vFlag
        wr_submit_button.Enabled = Not vFlag
        TabPage7.Enabled = Not vFlag 'TabPage7 = commands tab
        slave_id.Enabled = Not vFlag
        restore_default_io_configuration.Enabled = Not vFlag
        restore_default_system_configuration.Enabled = Not vFlag
        restore_from_sn.Enabled = Not vFlag
        btnTestCon.Enabled = Not vFlag
        GroupBox23.Enabled = Not vFlag
        GroupBox25.Enabled = Not vFlag
        GroupBox24.Enabled = Not vFlag
        nudRegMapping.Enabled = Not vFlag
        gbMappingVals.Enabled = Not vFlag
        gbRegMapping.Enabled = Not vFlag
        ' Repaints at once so the lock or unlock shows before the caller's blocking serial or TCP
        ' work.
        Application.DoEvents()
    End Function

    Private Sub DisplayComPortError(ByVal sMsg As String)
        MsgBox(sMsg)
    End Sub
#End Region

End Class
