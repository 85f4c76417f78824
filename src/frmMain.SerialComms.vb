' Drives the main form's serial link to a device and handles the replies. A command given as hex
' text is turned into bytes by byte_transmit or modbus_transmit once stale input is drained, and
' is written to COMPort. byte_receive waits for the reply, converts it back to uppercase hex text
' and hands it to byte_Display, which checks it against ComputeChecksum and routes F440 records by
' the writeout, get_hex_pn and get_ee_pn flags to appendToHexFile, get_chip_pn or
' check_hex_buffer. byte_receive leaves the reply length in num_bytes for byte_Display, and
' appendToHexFile keeps the current segment in H_ADDR_OFFSET across calls. The txrx methods open
' the port, retry, and close it after each serial exchange, while the closing handlers save
' settings and release the port.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Global Forms"
    'Global form input var
#End Region

    ''' <summary>
    ''' Handles FormClosing, saving the IP and COM port choice.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stores the address text and the chosen port in My.Settings; set_cp stores the same two
        ' values each time the port settings are applied.
        My.Settings.ip = ip_addr_box.Text
        My.Settings.comport = Me.ComPortsBox.SelectedItem
    End Sub

    Public Function set_dev_param_panel_vals() As Boolean
        ' Each inner panel is pinned at (0, 25) with its minimum, maximum and current size all
        ' equal, so its 790 wide size cannot change; the second panel is 200 high and the other
        ' two are 100 high.
        Me.dpInnerPanel1.Location = New System.Drawing.Point(0, 25)
        Me.dpInnerPanel1.MaximumSize = New System.Drawing.Size(790, 100)
        Me.dpInnerPanel1.MinimumSize = New System.Drawing.Size(790, 100)
        Me.dpInnerPanel1.Size = New System.Drawing.Size(790, 100)

        ' ExpandedHeight is set while the panel is closed and the panel is then expanded, so it
        ' opens at the new height, 100 here, before being hidden.
        Me.dp_cPanel_1.PanelState = StaffDotNet.CollapsiblePanel.PanelStateOptions.Closed
        Me.dp_cPanel_1.ExpandedHeight = 100
        Me.dp_cPanel_1.PanelState = StaffDotNet.CollapsiblePanel.PanelStateOptions.Expanded
        Me.dp_cPanel_1.Visible = False

        Me.dpInnerPanel2.Location = New System.Drawing.Point(0, 25)
        Me.dpInnerPanel2.MaximumSize = New System.Drawing.Size(790, 200)
        Me.dpInnerPanel2.MinimumSize = New System.Drawing.Size(790, 200)
        Me.dpInnerPanel2.Size = New System.Drawing.Size(790, 200)

        Me.dp_cPanel_2.PanelState = StaffDotNet.CollapsiblePanel.PanelStateOptions.Closed
        Me.dp_cPanel_2.ExpandedHeight = 200
        Me.dp_cPanel_2.PanelState = StaffDotNet.CollapsiblePanel.PanelStateOptions.Expanded
        Me.dp_cPanel_2.Visible = False

        Me.dpInnerPanel3.Location = New System.Drawing.Point(0, 25)
        Me.dpInnerPanel3.MaximumSize = New System.Drawing.Size(790, 100)
        Me.dpInnerPanel3.MinimumSize = New System.Drawing.Size(790, 100)
        Me.dpInnerPanel3.Size = New System.Drawing.Size(790, 100)

        Me.dp_cPanel_3.PanelState = StaffDotNet.CollapsiblePanel.PanelStateOptions.Closed
        Me.dp_cPanel_3.ExpandedHeight = 100
        Me.dp_cPanel_3.PanelState = StaffDotNet.CollapsiblePanel.PanelStateOptions.Expanded
        Me.dp_cPanel_3.Visible = False

    End Function


    ''' <summary>
    ''' Closing handler: releases the serial port, clears animate on each panel in devicePanelList
    ''' and ends the application.
    ''' </summary>
    Private Sub program_onunload(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim index As Integer = 0
        ' Application.Exit raises Closing again on this form under Mono; the second time is skipped.
        If unloading_flag Then Return
        ' The flag is set before any cleanup, so a second Closing event returns at once instead of
        ' disposing the port twice.
        unloading_flag = True
        Try
            COMPort.Dispose()

            'give a few panels a chance to shut down its threads
            For index = 0 To Me.devicePanelList.Count - 1
                ' Each panel has its own Try, so one failing panel does not stop animate being
                ' cleared on the rest.
                Try
                    devicePanelList(index).animate = False
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
            ' If disposing the port throws, the panel loop is skipped and the application exits
            ' from here.
            System.Windows.Forms.Application.Exit()
        End Try
        System.Windows.Forms.Application.Exit()
    End Sub

    ''' <summary>
    ''' Compare buffer to EEPROM or Flash Image
    ''' Called from read and check function
    ''' </summary>
    ''' <param name="str"></param>
    ''' <param name="type"></param>
    ''' <returns></returns>
    Public Function check_hex_buffer(ByVal str As String, ByVal type As String) As Boolean
        ' Expects str as a reply in hex text: chars 0-5 the tag, 6-9 a little-endian length, 10-13
        ' a little-endian block number, data from 14. Example: chars 6-9 "2200" give 0x0022 = 34,
        ' minus 2 for the block number bytes, so 32 bytes or 64 characters are compared; chars
        ' 10-13 "0300" give block 3, compared against the buffer from character 3 * BLOCK_SIZE *
        ' 2.
        Dim num_bytes_to_write As Integer = 0
        Dim num_bytes_to_compare As Integer = 0
        Dim address As Integer = 0
        Dim current_start_address As Integer = 0
        Dim value_to_compare As String = ""

        Try
            'find the number of bytes to copy from buffer to current start address - HEX(12-13) + HEX(10-11)
            num_bytes_to_write = Int("&H" & str.Substring(12, 2) & str.Substring(10, 2))

            'find the number of bytes to add to the array buffer - HEX(6-7) & HEX(8-9) - 2 for hex 12-13 & hex-10-11
            num_bytes_to_compare = Int("&H" & str.Substring(8, 2) & str.Substring(6, 2)) - 2

            'Grab only the values to compare inside the HEX record line (skip first 7 bytes)
            value_to_compare = str.Substring(14, num_bytes_to_compare * 2)

            ' Prints the expected and received text to the debug output for block 1 only.
            If num_bytes_to_write = 1 Then
                Debug.Print(Environment.NewLine & _
                            HEX_BUF.ToString(num_bytes_to_write * (BLOCK_SIZE * 2), num_bytes_to_compare * 2) & Environment.NewLine & _
                            value_to_compare & Environment.NewLine & _
                            Environment.NewLine)
            End If
            'Check against current buffer contents
            If type.ToUpper = "HEX" Then
                ' Buffers hold two hex characters per byte, so block start and length are doubled;
                ' a mismatch, an unknown type, or a str or buffer too short for the substring
                ' (caught below) gives False.
                If HEX_BUF.ToString(num_bytes_to_write * (BLOCK_SIZE * 2), num_bytes_to_compare * 2) = value_to_compare Then
                    Return True
                Else
                    Return False
                End If
            ElseIf type.ToUpper = "EEPROM" Then
                If EE_BUF.ToString(num_bytes_to_write * (BLOCK_SIZE * 2), num_bytes_to_compare * 2) = value_to_compare Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Read in the part number from the appropriate HEX/EEPROM source.
    ''' </summary>
    ''' <param name="str"></param>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks>Only EEPROM info is on F1850</remarks>
    Public Function get_chip_pn(ByVal str As String, ByVal type As String) As Boolean


        ' Reads the part number from a reply with the same layout as check_hex_buffer and shows
        ' it; EE_VER_INDEX and RF_VER_INDEX are positions in hex characters within the data.
        Dim num_bytes_to_write As Integer = 0
        Dim num_bytes_to_compare As Integer = 0
        Dim current_start_address As Integer = 0
        Dim value_to_compare As String = ""
        Dim index As Integer = 0
        Dim temp_string As String = ""
        Dim hex_temp_string As String
        Dim hex_buffer_length As Integer

        hex_temp_string = ""
        temp_string = ""
        hex_buffer_length = 0
        Try
            'find the number of bytes to copy from buffer to current start address - HEX(12-13) + HEX(10-11)
            num_bytes_to_write = Int("&H" & str.Substring(10, 2) & str.Substring(12, 2))

            'find the number of bytes to add to the array buffer - HEX(6-7) & HEX(8-9) - 2 for hex 12-13 & hex-10-11
            num_bytes_to_compare = Int("&H" & str.Substring(8, 2) & str.Substring(6, 2)) - 2

            'Grab only the values to compare inside the HEX record line (skip first 7 bytes)
            value_to_compare = str.Substring(14, num_bytes_to_compare * 2)
            hex_buffer_length = value_to_compare.Length

            ' EEPROM: six bytes from EE_VER_INDEX become six characters kept in g_eePN, then the
            ' bytes at +12, +14 and +16 form a version; bytes 0x31, 0x32, 0x33 there would add "
            ' V1.23".
            If type.ToUpper = "EEPROM" Then
                For index = EE_VER_INDEX To EE_VER_INDEX + 10 Step 2
                    hex_temp_string = hex_temp_string & Chr(CInt("&H" & value_to_compare.Substring(index, 2)))
                Next
                ' g_eePN is set before the version bytes are converted, so if they fail it is
                ' updated while the text box keeps its old value.
                g_eePN = hex_temp_string.Substring(0, 6)
                hex_temp_string = hex_temp_string & " V" & Chr(CInt("&H" & value_to_compare.Substring(EE_VER_INDEX + 12, 2))) & "." & Chr(CInt("&H" & value_to_compare.Substring(EE_VER_INDEX + 14, 2))) & Chr(CInt("&H" & value_to_compare.Substring(EE_VER_INDEX + 16, 2)))
                read_ee_dev_box.Text = hex_temp_string
            ElseIf type.ToUpper = "HEX" Then
                ' HEX: seven bytes are read from RF_VER_INDEX but only the first six go into
                ' g_hexPN with a trailing space; five more bytes starting 16 characters earlier
                ' are appended for display.
                For index = RF_VER_INDEX To RF_VER_INDEX + 12 Step 2
                    hex_temp_string = hex_temp_string & Chr(CInt("&H" & value_to_compare.Substring(index, 2)))
                Next
                g_hexPN = hex_temp_string.Substring(0, 6) & " "
                For index = RF_VER_INDEX - 16 To RF_VER_INDEX - 8 Step 2
                    temp_string = temp_string & Chr(CInt("&H" & value_to_compare.Substring(index, 2)))
                Next
                read_firm_dev_box.Text = g_hexPN & temp_string
            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Update HEX and EEPROM global string array with HEX records...new records will overwrite old records if rewritten (due to Upgrade tool)
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function appendToHexFile(ByVal iFilename As String, _
                                    ByVal str As String) As Boolean
        ' Writes the data of one reply as Intel HEX style records, appending when the file exists
        ' and creating it otherwise.
        Dim FileWriteControl As StreamWriter = Nothing
        Dim FileReadControl As FileStream
        Dim num_bytes_to_write As Integer = 0
        Dim num_bytes_to_compare As Integer = 0
        Dim current_start_address As Integer = 0
        Dim value_to_compare As String = ""
        Dim index As Integer = 0
        Dim temp_string As String = ""
        Dim top_add As String = ""
        Dim topadd As String = ""

        Try
            If IO.File.Exists(iFilename) = True Then
                FileReadControl = New FileStream(iFilename, FileMode.Open, FileAccess.Write)
                FileWriteControl = New StreamWriter(FileReadControl)
                ' Nothing has been written yet, so seeking the base stream to its end makes every
                ' line below land after the existing records.
                FileWriteControl.BaseStream.Seek(0, SeekOrigin.End)
            Else
                FileReadControl = New FileStream(iFilename, FileMode.Create, FileAccess.Write)
                FileWriteControl = New StreamWriter(FileReadControl)
                FileWriteControl.BaseStream.Seek(0, SeekOrigin.Begin)

            End If

            'find the number of bytes to copy from buffer to current start address - HEX(12-13) + HEX(10-11)
            current_start_address = Int("&H" & str.Substring(10, 2) & str.Substring(12, 2))
            ' Unlike check_hex_buffer, chars 10-13 are read high byte first here, and the single
            ' digit at char 13 is taken as the segment. Example: "0021" gives address 0x0021 and
            ' segment 1.
            topadd = str.Substring(13, 1)

            'find the number of bytes to add to the array buffer - HEX(6-7) & HEX(8-9) - 2 for hex 12-13 & hex-10-11
            num_bytes_to_compare = Int("&H" & str.Substring(8, 2) & str.Substring(6, 2)) - 2
            'Grab only the values to compare inside the HEX record line (skip first 7 bytes)
            value_to_compare = str.Substring(14, num_bytes_to_compare * 2)

            'if needed add address offset to hex file
            If Not (Int("&H" & topadd) = H_ADDR_OFFSET) Then
                ' When the segment digit changes, a type 02 extended segment record comes first:
                ' for segment 1 the text is "020000021000" plus checksum, prefixed with a colon.
                ' H_ADDR_OFFSET persists across calls, so a new file whose first segment equals
                ' the stored one gets no such record.
                H_ADDR_OFFSET = Int("&H" & topadd)
                top_add = "02000002" & Hex(H_ADDR_OFFSET).PadLeft(1, "0") & "000"
                ' The checksum is computed on the record text before the colon is added.
                top_add = top_add & hexFileChecksum(top_add, 2)
                top_add = ":" & top_add

                FileWriteControl.Write(top_add)
                FileWriteControl.Write(System.Environment.NewLine)
                H_ADDR_OFFSET = Int("&H" & topadd) 'add new address offset to reflect the offset on the unit (top-add)
            End If
            ' The segment digit is subtracted from the address; in the example 0x0021 - 1 gives
            ' 0x0020.
            current_start_address = current_start_address - H_ADDR_OFFSET
            ' Writes one 16-byte data record per 32 characters: for 32 data bytes index is 0 and
            ' 32, giving records at 0x0020 and 0x0030. Characters past the last full 32 are not
            ' written, and with fewer than 16 bytes no record is written.
            For index = 0 To Int(num_bytes_to_compare * 2) - 32 Step 32
                temp_string = "10" & Hex(current_start_address + (index / 2)).PadLeft(4, "0") & "00"
                temp_string = temp_string & value_to_compare.Substring(index, 32)
                temp_string = temp_string & hexFileChecksum(temp_string, 16)
                temp_string = ":" & temp_string
                FileWriteControl.Write(temp_string)
                FileWriteControl.Write(System.Environment.NewLine)
            Next
            FileWriteControl.Close()
            FileWriteControl.Dispose()
        Catch ex As Exception
            ' On failure the writer is closed if it was created, the message is shown and False is
            ' returned.
            If FileWriteControl IsNot Nothing Then FileWriteControl.Close()
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one hex-text command and waits for a reply, either straight over COMPort or, when the
    ''' serial box is unchecked, through passthrough_tcp_txrx.
    ''' </summary>
    Public Function byte_txrx(ByVal modbus_command As String, ByVal retry_count As Integer) As Boolean
        Dim retry_command As Boolean = False
        Dim count As Integer = 0
        Dim command_to_mh As String = ""
        Dim first_try As Boolean

        If modB_serial_cb.Checked = True Then
            ' The port is opened with whatever settings it already has; unlike modbus_txrx this
            ' path does not call set_cp.
            If Not (COMPort.IsOpen = True) Then
                Try
                    COMPort.Open()

                Catch ex As Exception
                    COMPort.Close()
                    Return False
                End Try
            End If
            modbus_command_length = modbus_command.Length
            global_modbus_command = modbus_command
            first_try = True
            ' Runs retry_count + 1 attempts: a transmit failure ends at once with False, only a
            ' missing or rejected reply is retried, and the port is closed on each exit.
            For count = 0 To retry_count
                'enque packet into to tx
                If Not byte_transmit(modbus_command, first_try) Then
                    COMPort.Close()
                    Return False
                End If
                'de-queue response from device
                If Not byte_receive(first_try) Then
                    retry_command = False
                Else
                    retry_command = True
                    COMPort.Close()
                    Return True
                End If
                first_try = False
            Next
            If Not retry_command = True Then
                COMPort.Close()
                Return False
            Else
                COMPort.Close()
                Return True
            End If


        Else
            ''==========================================================================================================
            'MHOP - Format with Address/Length/Timeout through MultiHop for Byte Mode
            'MHOP_BYTE - "CMD0007,100,20,1,1,030300000068" - RX/TX
            ''===========================================================================================================
            command_to_mh = "CMD0007"
            ' The character count of the command, twice its byte count, follows CMD0007 directly;
            ' for "030300000068" the text starts "CMD000712," then TIME_CONSTANT, DEAD_TIME, "1,",
            ' "1," and the command.
            command_to_mh = command_to_mh & modbus_command.Length.ToString & ","
            command_to_mh = command_to_mh & TIME_CONSTANT.ToString & ","
            command_to_mh = command_to_mh & DEAD_TIME.ToString & ","
            command_to_mh = command_to_mh & "1,"
            command_to_mh = command_to_mh & "1,"
            command_to_mh = command_to_mh & modbus_command

            ' On failure set_error is called with an empty string before False is returned.
            If Not passthrough_tcp_txrx(command_to_mh, "BYTE", retry_count) Then
                set_error("")
                Return False
            Else
                Return True
            End If

        End If
    End Function

    ''' <summary>
    ''' Converts the hex text to bytes, two characters each, and writes them. Example: "0303"
    ''' becomes the bytes 0x03, 0x03; an odd last character is ignored, and a non-hex pair throws
    ''' and gives False.
    ''' </summary>
    Public Function byte_transmit(ByVal command As String, Optional ByVal bLogErrors As Boolean = False) As Boolean
        Dim tx_buffer() As Byte
        'tag used to send
        Dim sendBuffer(2047) As Byte
        Dim index As Integer = 0
        Dim count As Integer = 0
        Dim temp As Byte
        Dim Tempstring(Len(command) - 1) As UInteger

        ReDim tx_buffer(Len(command) \ 2 - 1)
        Try
            'Clear read buffer
            System.Windows.Forms.Application.DoEvents()
            If COMPort.IsOpen Then
                For index = 0 To command.Length - 2 Step 2
                    tx_buffer(index / 2) = Convert.ToByte(command.Substring(index, 2), 16)
                Next
                ' Drains bytes left from earlier traffic so they are not taken as part of the
                ' reply to this command.
                While COMPort.BytesToRead
                    temp = COMPort.ReadByte
                End While
                temp = 0
                Try
                    COMPort.Write(tx_buffer, 0, tx_buffer.Length)
                Catch ex As Exception
                    Return False
                End Try
            Else
                ' With the port closed the error is shown, set_clear is called and nothing is
                ' sent.
                DisplayComPortError("COM port is closed. Please select a COM port")
                set_clear()
                Return False
            End If
            Return True
        Catch ex As Exception
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Waits for a reply, reads all of it, turns it into uppercase hex text and returns the result
    ''' of byte_Display on that text.
    ''' </summary>
    Public Function byte_receive(Optional ByVal bLog As Boolean = False) As Boolean
        Dim Interval As Integer = 25
        Dim receivebuffer() As Char
        Dim receiveIndex As Integer = 0
        Dim tempbytes As Integer
        Dim timeout As Integer
        Dim receiveByte As Byte
        Dim asciiByte As Byte
        Dim count As Integer
        Dim receive_temp As String
        Dim prev_condition As Integer
        Dim m_dwReceived As Integer
        ReDim receivebuffer(2047)

        Try
            'check to see if com port exists
            If Not COMPort.IsOpen Then
                Return False
            End If

            'De-Queue response packet 
            count = 0
            ' First wait: polls every 5 ms for up to TIME_CONSTANT ms until any byte is waiting.
            While count < TIME_CONSTANT
                System.Threading.Thread.Sleep(5)
                If Not (COMPort.BytesToRead = 0) Then
                    Exit While
                End If 'No characters to read; skip
                count = count + 5
            End While

            'Wait for character to arrive
            While (timeout < TIME_CONSTANT)
                ' The second wait polls every 25 ms for up to TIME_CONSTANT more; if bytes already
                ' arrived it ends after one sleep, so with no reply the method waits about twice
                ' TIME_CONSTANT before giving up.
                System.Threading.Thread.Sleep(Interval)
                tempbytes = COMPort.BytesToRead
                If Not (tempbytes = 0) Then
                    tempbytes = COMPort.BytesToRead
                    Exit While 'Skip to continue
                End If
                timeout = timeout + Interval
            End While
            'add 25 ms
            If COMPort.BytesToRead = 0 Then
                Return False
            End If
            System.Threading.Thread.Sleep(Interval)
            ' Samples BytesToRead 25 ms apart until two counts match, so the whole reply has
            ' arrived before it is read.
            While Not (tempbytes = prev_condition)
                tempbytes = COMPort.BytesToRead
                System.Threading.Thread.Sleep(Interval)
                prev_condition = COMPort.BytesToRead
            End While
            If COMPort.BytesToRead = 0 Then
                Return False
            End If
            ' num_bytes holds the reply length in hex characters, two per byte, which byte_Display
            ' uses to split off the checksum; a reply over 1024 bytes overflows receivebuffer and
            ' ends in the catch below.
            num_bytes = COMPort.BytesToRead * 2
            ''Read buffer into receivebuffer
            While (receiveIndex < num_bytes)
                System.Windows.Forms.Application.DoEvents()
                receiveByte = COMPort.ReadByte

                'get High byte and convert it to ASCII
                asciiByte = CByte((receiveByte >> 4) + 48)
                If asciiByte > 57 Then asciiByte = CByte(asciiByte + 7)
                receivebuffer(receiveIndex) = Chr(asciiByte)
                receiveIndex = receiveIndex + 1

                'Get Low byte and convert it to ASCII
                asciiByte = CByte((receiveByte And 15) + 48)
                If asciiByte > 57 Then asciiByte = CByte(asciiByte + 7)
                receivebuffer(receiveIndex) = Chr(asciiByte)
                receiveIndex = receiveIndex + 1
            End While

            receive_temp = New String(receivebuffer, 0, receiveIndex)

            If tFlag Then
                m_dwReceived = 0
            End If

            If Not byte_Display(receive_temp, False) Then
                Return False
            End If

            Return (True)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Validates one reply in hex text and acts on it by its tag.
    ''' </summary>
    Public Function byte_Display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean
        Dim data_y As String = ""
        Dim data_y_crc(2) As Byte
        Dim data_y_crc_string As String = ""
        Dim checksum As String = ""
        Dim temp_str As String
        'tag if we recieve packets other then what we expect do no print them or append to file
        Try

            ' The last four characters, two bytes, are the received checksum, and the rest is
            ' checked against ComputeChecksum; num_bytes comes from byte_receive, and a buffer
            ' shorter than it or than four characters throws and gives False.
            data_y = Buffer.Substring(0, num_bytes - 4)
            checksum = ComputeChecksum(data_y)

            '-------------------------------------------------------
            ' CRC may or may not be present....for now, lets check if the CRC is present
            temp_str = appendCRC(data_y)

            ' Do we have a CRC
            If five_byte_flag = True Then
                ' While five_byte_flag is True the reply is accepted here, before the checksum
                ' comparison and the tag dispatch.
                Return True
            End If

            '-------------------------------------------------------
            ''Check the bytes...4/18/12  compare with a checksum
            If (Not data_y & checksum = Buffer.Substring(0, num_bytes)) Then
                Return False
            End If

            ' Only replies starting with F440 are dispatched, and any other reply that passes the
            ' checksum is accepted as is. Characters 4-5 pick the action: 21, 23 and 2F are
            ' accepted with no further work, 26 goes to get_signature, and an unknown code gives
            ' False.
            If (Buffer.Substring(0, 4) = "F440") Then

                ' For 20 (HEX) and 22 (EEPROM) the flags are tried in order: writeout saves the
                ' record to a file, ignoring its result, then the part number flag, then
                ' comparison with the stored buffer.
                If (Buffer.Substring(4, 2) = "20") Then
                    If writeout = True Then
                        appendToHexFile(read_hex_filename, Buffer)
                    ElseIf get_hex_pn = True Then
                        If Not get_chip_pn(Buffer, "HEX") Then
                            Return False
                        End If
                    ElseIf Not check_hex_buffer(Buffer, "HEX") Then
                        Return False
                    End If
                    'make sure we have an EEPROM COMMAND TAG
                ElseIf (Buffer.Substring(4, 2) = "21") Then
                    Return True
                ElseIf (Buffer.Substring(4, 2) = "22") Then
                    If writeout = True Then
                        appendToHexFile(read_ee_filename, Buffer)
                    ElseIf get_ee_pn = True Then
                        If Not get_chip_pn(Buffer, "EEPROM") Then
                            Return False
                        End If
                    ElseIf Not check_hex_buffer(Buffer, "EEPROM") Then
                        Return False
                    End If
                    'Next 2 lines (get_ee_pn and get_hex_pn)...determine if we want to read the HEX or EEPROM filename, and ower write if so.

                ElseIf (Buffer.Substring(4, 2) = "23") Then
                    Return True
                ElseIf (Buffer.Substring(4, 2) = "26") Then
                    If Not get_signature(Buffer) Then
                        Return False
                    End If
                ElseIf (Buffer.Substring(4, 2) = "2F") Then
                    Return True
                Else
                    Return False
                End If
            End If

            Return (True)
        Catch ex As Exception
            Return False
        End Try

    End Function


    'SERIAL PORT OPEN/CLOSE

    Public Sub set_cp()
        ' Applies the form's port name, baud rate and parity to COMPort; parity index 0 is Odd, 1
        ' Even, 2 None, and any other index leaves the parity as it was.
        COMPort.PortName = ComPortsBox.SelectedItem
        COMPort.BaudRate = BaudRateBox.SelectedItem
        If parity_box.SelectedIndex = 0 Then
            COMPort.Parity = IO.Ports.Parity.Odd
        ElseIf parity_box.SelectedIndex = 1 Then
            COMPort.Parity = IO.Ports.Parity.Even
        ElseIf parity_box.SelectedIndex = 2 Then
            COMPort.Parity = IO.Ports.Parity.None
        End If

        My.Settings.ip = ip_addr_box.Text
        My.Settings.comport = ComPortsBox.SelectedItem
    End Sub

    Public Function modbus_txrx(ByVal modbus_command As String, ByVal retry_count As Integer) As Boolean
        Dim retry_command As Boolean = False
        Dim count As Integer = 0
        Dim first_try As Boolean

        ' The port is reopened with the current form settings, closing it first if open; an open
        ' failure is only shown, and modbus_transmit then reports the closed port.
        If Not (COMPort.IsOpen = True) Then
            Try
                set_cp()
                COMPort.Open()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            Try
                COMPort.Close()
                set_cp()
                COMPort.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        modbus_command_length = modbus_command.Length
        global_modbus_command = modbus_command
        first_try = True
        ' Same retry rule as byte_txrx: retry_count + 1 attempts, a transmit failure ends at once,
        ' and the port is closed on each exit.
        For count = 0 To retry_count

            'enque packet into to tx
            If Not modbus_transmit(modbus_command, first_try) Then
                COMPort.Close()
                Return False
            End If

            'de-queue response from device
            If Not modbus_receive(modbus_command, first_try) Then
                retry_command = False
            Else
                retry_command = True
                COMPort.Close()
                Return True
            End If

            first_try = False

        Next
        If Not retry_command = True Then
            COMPort.Close()
            Return False
        Else
            COMPort.Close()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same conversion and input drain as byte_transmit, without the DoEvents call first.
    ''' </summary>
    Public Function modbus_transmit(ByVal command As String, Optional ByVal bLogErrors As Boolean = False) As Boolean
        Dim tx_buffer() As Byte
        'tag used to send
        Dim sendBuffer(2047) As Byte
        Dim index As Integer = 0
        Dim count As Integer = 0
        Dim temp As Byte
        Dim Tempstring(Len(command) - 1) As UInteger

        ReDim tx_buffer(Len(command) \ 2 - 1)
        Try
            If COMPort.IsOpen Then
                For index = 0 To command.Length - 2 Step 2
                    tx_buffer(index / 2) = Convert.ToByte(command.Substring(index, 2), 16)
                Next
                While COMPort.BytesToRead
                    temp = COMPort.ReadByte
                End While
                temp = 0
                Try
                    COMPort.Write(tx_buffer, 0, tx_buffer.Length)
                Catch ex As Exception
                    Return False
                End Try
            Else
                DisplayComPortError("COM port is closed. Please select a COM port")
                set_clear()
                Return False
            End If
            Return True
        Catch ex As Exception
            Return (False)
        End Try
    End Function

End Class
