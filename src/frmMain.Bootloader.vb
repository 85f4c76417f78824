' Moves firmware (HEX) and EEPROM images between Intel HEX files and the device over the serial
' port, and also sends restore-to-defaults register writes and single AT commands. When writing,
' the chosen file is parsed into a StringBuilder holding two hex characters per byte from address
' 0 up, then sent block by block. When reading, the device is asked for each block in turn, and an
' end-of-file record is appended to the output file. Both directions share one sequence:
' optionally enter AT command mode and send "atrm", switch COMPort to 19200 baud, send the
' signature command, then run the block commands. Flags such as enter_flag, reset_flag, writeout,
' tFlag, get_hex_pn and get_ee_pn are raised around a single ascii_txrx or byte_txrx call and
' lowered afterwards, on success or failure. COMPort's original baud rate and TIME_CONSTANT are
' put back when the run ends.
Imports System.IO
Imports System.IO.Ports
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Global Variables"
    '****************************************************************************
    '*** Global Variables
    '****************************************************************************

    'BUFF_FILE = EEPROM or FIRMWARE file to be written onto the device

    'Filenames when write button is clicked


#End Region

#Region "Controls"
#End Region


    ''' <summary>
    ''' Clears IsBig on every entry of devicePanelList and then moves focus to LinkLabel2.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim i As Integer
        For i = 0 To devicePanelList.Count - 1
            devicePanelList(i).IsBig = False
        Next
        LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Sends the restore-defaults request: a block of three option registers, then a command value
    ''' in the register just below them.
    ''' </summary>
    Private Sub restore_dev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restore_dev.Click

        Dim dataString As String = ""

        ' One warning dialog is reused for both questions, so with both boxes checked the user
        ' confirms twice; declining either exits before anything is sent.
        Using warning As New warning
            If restore_default_system_configuration.Checked Then
                warning.Label1.Text = "The following action will overwrite all binding codes." & Environment.NewLine & Environment.NewLine & "Continue?"
                If warning.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If
            End If

            If restore_default_io_configuration.Checked Then
                warning.Label1.Text = "The following action will set all I/O to factory defaults." & Environment.NewLine & Environment.NewLine & "Continue?"
                If warning.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If
            End If
        End Using

        'Set Windows to Sending state
        set_sending_get()

        ' Each option is one 4-digit register value; with I/O checked, system unchecked and
        ' restore_from_sn checked, dataString becomes "0001" & "0000" & "0000" = "000100000000".
        If restore_default_io_configuration.Checked Then
            dataString += "0001"
        Else : dataString += "0000"
        End If

        If restore_default_system_configuration.Checked Then
            dataString += "0001"
        Else : dataString += "0000"
        End If

        ' This flag is inverted: a checked box sends "0000" and an unchecked one sends "0001".
        If restore_from_sn.Checked Then
            dataString += "0000"
        Else : dataString += "0001"
        End If

        'Write Data to TX3/RX4 Serial Number
        If Not write_registers(gAddressingMode, Convert.ToInt32(slave_id.Value), 4152, _
                        3, dataString, 1, 0) Then
            Exit Sub
        End If

        ' The "0010" command goes to register 4151 only after the three option registers at 4152
        ' were accepted, so the device sees the options before the command.
        If Not write_registers(gAddressingMode, Convert.ToInt32(slave_id.Value), 4151, _
                        1, "0010", 1, 0) Then
            Exit Sub
        End If

        ' The checkboxes are cleared only when both writes succeed; a failure leaves them set so
        ' the user can retry.
        restore_default_io_configuration.Checked = False
        restore_default_system_configuration.Checked = False
        restore_from_sn.Checked = False

        set_success()

    End Sub

    ''' <summary>
    ''' Sends one AT command typed into at_0, at_1 and at_2: enter command mode, send the command,
    ''' then leave with "atcn" unless the command was RM.
    ''' </summary>
    Private Sub send_button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles send_button.Click
        Dim combuf As String = ""

        set_sending(0)

        at_recv.Text = "---"
        at_recv.ForeColor = Color.Black
        ToolStripProgressBar2.Value = 20

        combuf = getCommandSequence()
        ' enter_flag is raised only for the command-mode entry exchange and lowered on both
        ' outcomes.
        enter_flag = True
        If ascii_txrx(combuf, 5) = False Then
            set_error("")
            enter_flag = False
            Exit Sub
        End If
        enter_flag = False
        ToolStripProgressBar2.Value = 40
        ToolStripProgressBar2.Value = 60

        ' A space separates the command from its parameter only when a parameter is present; for
        ' example "at" & "ID" & " " & "5" gives "atID 5".
        If at_2.Text = "" Then
            combuf = at_0.Text & at_1.Text & at_2.Text
        Else
            combuf = at_0.Text & at_1.Text & " " & at_2.Text
        End If

        ' A failure here is reported, but the code still goes on and tries to leave command mode.
        If ascii_txrx(combuf, 10) = False Then
            set_error("")
        End If

        ' RM is the reset command, sent as "atrm" elsewhere in this file, so no "atcn" is sent
        ' after it.
        If at_1.Text.ToUpper = "RM" Then
            set_success()
        Else
            'EXIT CONFIG MODE
            ToolStripProgressBar2.Value = 80
            combuf = "atcn"
            exit_flag = True
            If ascii_txrx(combuf, 10) = False Then
                set_error("")
                exit_flag = False
            Else
                ToolStripProgressBar2.Value = 95
                exit_flag = False
                set_success()
            End If
        End If
    End Sub

    '****************************************************************************
    '*** Parse Hex File
    '****************************************************************************
    Public Function parseHexFile(ByVal buff As StringBuilder, ByVal iFilename As String, ByVal type As String, ByVal isReadFile As Boolean) As Boolean

        ' Fills buff with the image from an Intel HEX file: two hex characters per byte, with the
        ' position in buff equal to the byte address times two. It returns False when the file
        ' can't be read, a checksum differs, a record type is unknown or a record throws. When a
        ' type 01 record is met, buff is padded to a whole number of blocks before returning True.
        Dim data_array() As String = Nothing
        Dim dataLine As String
        Dim byte_array(2) As Byte
        Dim currByte As Integer
        Dim recordLength As UShort = 0
        Dim bAddress As UShort = 0
        Dim recordData As String = ""
        Dim checksum_append As String = ""
        Dim checksum_file As String = ""
        Dim record_type As String = ""
        Dim fp As FileStream
        Dim sr As StreamReader
        Dim addressOffset As Integer = 0

        Try
            fp = New FileStream(iFilename, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(fp)

            ' Splitting on ':' leaves each record without its colon, so the fields start at index
            ' 0; the line break stays at the end of each piece, where no field is read.
            data_array = sr.ReadToEnd().Split(New [Char]() {":"c})

            sr.Close()
            sr.Dispose()
        Catch ex As Exception
            Return False
        End Try

        For Each dataLine In data_array

            Try
                ' The text before the first colon is empty and is skipped here.
                If dataLine = "" Then
                    Continue For
                End If

                dataLine.Replace(System.Environment.NewLine, "")

                recordLength = 0
                bAddress = 0
                recordData = ""
                ' The record layout is: byte count at 0–1, address at 2–5, type at 6–7, then
                ' count×2 data characters and a 2-character checksum.
                record_type = dataLine.Substring(6, 2)

                'Byte Count is in Hex
                recordLength = CType("&H" & dataLine.Substring(0, 2), Integer)

                'Address is in Hex
                bAddress = (CType("&H" & dataLine.Substring(2, 4), Integer))

                'Data is in Hex and handled as a String
                recordData = dataLine.Substring(8, recordLength * 2)

                ' This is a text comparison against the uppercase result of hexFileChecksum, so a
                ' checksum written in lowercase in the file will not match.
                checksum_file = dataLine.Substring(8 + recordLength * 2, 2)
                checksum_append = hexFileChecksum(dataLine, recordLength)
                If checksum_file <> checksum_append Then
                    Return False
                End If

                'Gets EEPROM Part Number from the EE File
                If Not isReadFile Then
                    Try
                        ' With isZenremex unchecked and when writing, a record that runs past the
                        ' device limit is cut down to what fits, and is then handled as the end of
                        ' file.
                        If isZenremex.Checked = False Then
                            'Makes sure you're not looking for the PN where it will come out of bounds
                            'Loops through Byte Count backwards to find last data storing data i.e.
                            If (bAddress + addressOffset + recordLength > MAX_EE_ADDR) And (type.ToUpper = "EEPROM") Then
                                Dim y As Integer = recordLength * 2

                                For y = y To 0 Step -2
                                    If recordData.Substring(0, y).Length + buff.Length <= MAX_EE_ADDR * 2 Then
                                        buff.Append(recordData.Substring(0, y))
                                    End If
                                Next

                                record_type = "01"
                            End If

                            ' For firmware, this applies only when the record's address equals
                            ' MAX_HEX_ADDR exactly.
                            If (bAddress + addressOffset) = MAX_HEX_ADDR And (type.ToUpper = "HEX") Then
                                Dim z As Integer = recordLength * 2

                                For z = z To 0 Step -2
                                    If (recordData.Substring(0, z)).Length + buff.Length <= MAX_HEX_ADDR * 2 Then
                                        buff.Append(recordData.Substring(0, z))
                                    End If
                                Next

                                record_type = "01"
                            End If

                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If

                'If Record Type is 01, End of File
                If record_type = "01" Then
                    Try
                        ' Pads with "00" until the length is a multiple of BLOCK_SIZE*2
                        ' characters, so bootload_write's block loop can send the last block
                        ' whole.
                        While buff.Length Mod (BLOCK_SIZE * 2) <> 0
                            buff.Append("00")
                        End While
                    Catch ex As Exception
                    End Try

                    ' Jumping to the return means any records after the end-of-file record are
                    ' never read.
                    GoTo WriteHAddressAndOffset
                End If

                'If the Record Type is 00, Data Record
                If record_type = "00" Then
                    ' This is the character position of the record's first byte: address &H0010
                    ' with offset 0 gives 32, so a buffer of 20 characters gets six "00" pairs
                    ' first; padding only grows the buffer, so data at an address already passed
                    ' is appended at the current end.
                    currByte = (bAddress + addressOffset) * 2
                    While buff.Length < currByte
                        buff.Append("00")
                    End While

                    buff.Append(recordData)
                    'If the Record Type is 02, Extended Segment Address Record
                ElseIf record_type = "02" Then
                    ' A segment record's data is shifted left four bits: data "1000" gives &H1000
                    ' * 16 = &H10000, which is added to the addresses of the data records that
                    ' follow.
                    addressOffset = Int("&H" & recordData) * 16
                    'If the Record Type is 03, Start Segment Address Record
                ElseIf record_type = "03" Then
                    ' Start-segment, linear-address and start-linear records are accepted but
                    ' ignored, so type 04 addresses do not move the data.
                    Continue For
                    'If the Record Type is 04, Extended Linear Address Record
                ElseIf record_type = "04" Then
                    Continue For
                    'If the Record Type is 05, Start Linear Address Record
                ElseIf record_type = "05" Then
                    Continue For
                Else
                    ' Any other record type rejects the whole file.
                    Return False
                End If

            Catch ex As Exception
                ' An exception in one record, such as a line too short for its byte count, shows a
                ' message and rejects the file.
                MsgBox(ex.Message)
                Return False
            End Try
        Next

WriteHAddressAndOffset:
        Return True

    End Function

    '****************************************************************************
    '*** Create HEX File
    '****************************************************************************
    Public Function writeHexFile(ByVal iFilename As String, ByVal type As String) As Boolean
        ' Reads the device's firmware or EEPROM into iFilename. The file is first recreated empty,
        ' then every block is requested from the device, and the Intel end-of-file record is
        ' appended last.
        Dim ret_val As String = ""
        Dim success As Boolean = True
        Dim currLine As Integer = 0
        Dim block_addr_hex As String = ""
        Dim max_addr As Integer = 0
        Dim num_blocks As Integer
        'Local Variable that holds the Original BaudRate
        Dim origBaud As Integer = COMPort.BaudRate
        Dim sw As StreamWriter
        Dim fp As FileStream

        'Checks to see if File exists and that files have been set for the Read from Dev controls
        If (type = "HEX" And read_hex_textbox.Text = "") Or (type = "EEPROM" And read_ee_textbox.Text = "") Then
            MsgBox("Invalid Filename.  Please select a valid file to be written.")
            Return False
        End If

        'Verify overwrite existing Output Files or on Load
        Using warning As New warning
            warning.Label1.Text = "The following action will overwrite the selected file." & Environment.NewLine & Environment.NewLine & "Continue?"
            If warning.ShowDialog() <> DialogResult.OK Then
                Return False
            End If
        End Using

        Try
            'Controller Creates a New Empty File for Filename
            If File.Exists(iFilename) Then
                File.Delete(iFilename)
            End If

            ' Creating the empty file here lets the later open with FileMode.Open and a seek to
            ' the end append to it.
            fp = New FileStream(iFilename, FileMode.Create, FileAccess.Write)
            sw = New StreamWriter(fp)
            sw.BaseStream.Seek(0, SeekOrigin.Begin)
            sw.Close()
            sw.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        Try
            'Set Windows to Sending State
            set_sending(0)

            ' TIME_CONSTANT is kept short for the command-mode steps and raised to 200 for the
            ' block reads.
            TIME_CONSTANT = 25

            'Determines if Firmware is being Read from Device via BootLoader or Normal Mode
            If isAutoBoot = True Then
                ' In auto-boot mode the running firmware is put in command mode and reset with
                ' "atrm" so that the bootloader answers the commands that follow.
                ret_val = getCommandSequence()

                'Enter AT Command Mode
                enter_flag = True
                If ascii_txrx(ret_val, 10) = False Then
                    set_error("")
                    sw.Close()
                    enter_flag = False
                    Return False
                End If
                enter_flag = False

                'Reset Firmware to Enter into Bootloader Mode
                ret_val = "atrm"
                reset_flag = True
                If ascii_txrx(ret_val, 1) = False Then
                    set_error("")
                    sw.Close()
                    reset_flag = False
                    Return False
                End If
                reset_flag = False
            End If

            ' The bootloader exchange runs at 19200 baud; origBaud is restored on every exit after
            ' this point, including the catch.
            COMPort.BaudRate = 19200

            ret_val = "F440260000"
            ret_val = ret_val & ComputeChecksum(ret_val)

            H_ADDR_OFFSET = -1

            ' success is set False at the end of the first pass, so the body runs once.
            While success = True
                'Send/Receive Device Signature
                If byte_txrx(ret_val, 300) = False Then
                    set_error("")
                    COMPort.BaudRate = origBaud
                    Return False
                End If

                If type.ToUpper = "HEX" Then
                    ' The block count comes from floating-point division and is rounded to the
                    ' nearest integer by CType when the size is not an exact multiple.
                    ToolStripProgressBar2.Maximum = CType(MAX_HEX_ADDR / BLOCK_SIZE, Integer)
                    num_blocks = CType(MAX_HEX_ADDR / BLOCK_SIZE, Integer)
                ElseIf type.ToUpper = "EEPROM" Then
                    ToolStripProgressBar2.Maximum = CType(EE_SIZE / BLOCK_SIZE, Integer)
                    num_blocks = CType(EE_SIZE / BLOCK_SIZE, Integer)
                End If

                For currLine = 0 To num_blocks - 1
                    step_tBar(1)
                    ' Block numbers are sent low byte first: block 300 is Hex "12C", padded to
                    ' "012C", and sent as "2C01".
                    block_addr_hex = (Hex(currLine)).PadLeft(4, "0"c)

                    TIME_CONSTANT = 200

                    If type.ToUpper = "HEX" Then
                        ret_val = "F440200200"
                    ElseIf type.ToUpper = "EEPROM" Then
                        ret_val = "F440220200"
                    Else
                        set_error("")
                        COMPort.BaudRate = origBaud
                        Return False
                    End If

                    ret_val = ret_val & block_addr_hex.Substring(2, 2) & block_addr_hex.Substring(0, 2)
                    ret_val = ret_val & ComputeChecksum(ret_val)

                    ' writeout is raised only for each block's read exchange.
                    writeout = True
                    If byte_txrx(ret_val, 5) = False Then
                        set_error("")
                        writeout = False
                        COMPort.BaudRate = origBaud
                        Return False
                    End If
                    writeout = False
                Next

                ' ":00000001FF" is the standard Intel HEX end-of-file record and is written with
                ' no line break.
                fp = New FileStream(iFilename, FileMode.Open, FileAccess.Write)
                sw = New StreamWriter(fp)
                sw.BaseStream.Seek(0, SeekOrigin.End)
                sw.Write(":00000001FF")
                sw.Close()
                sw.Dispose()

                success = False

            End While
        Catch ex As Exception
            MsgBox(ex.Message)
            set_error("")
            COMPort.BaudRate = origBaud
            Return False
        End Try

        TIME_CONSTANT = 200
        COMPort.BaudRate = origBaud
        set_success()

        Return True

    End Function

    '****************************************************************************
    '*** HEX File Checksum
    '****************************************************************************
    Public Function hexFileChecksum(ByVal str As String, ByVal len As Integer) As String
        ' Computes the Intel HEX checksum of a record given without its colon, as two uppercase
        ' hex characters. For "0300300002337A1E", the bytes 03+00+30+00+02+33+7A sum to &HE2; the
        ' negation -226 gives Hex "FF1E", and the last two characters "1E" match the record.
        Dim i As Integer = 0
        Dim sum As Integer = 0
        Dim tmp As Short = 0
        Dim hex_str As String = ""
        ' With len data bytes, i runs 0, 2, …, 6+len*2, which covers the count, two address bytes,
        ' the type and each data byte, and stops before the checksum.
        For i = 0 To (6 + len * 2) Step 2
            tmp = CType("&H" & str.Substring(i, 2), Integer)
            sum += tmp
        Next
        hex_str = (Hex(sum)).PadLeft(10, "0"c)
        ' Only the low 16 bits of the sum are kept, as four hex digits.
        hex_str = hex_str.Substring(hex_str.Length - 4, 4)
        tmp = (CType("&H" & hex_str.Substring(0, 4), Integer)) * -1
        hex_str = (Hex(tmp)).PadLeft(4, "0"c)
        ' Hex of a negative Short gives four digits of two's complement, and the last two are the
        ' low byte.
        Return hex_str.Substring(2, 2)

    End Function

    '****************************************************************************
    '*** Write HEX or EEPROM to Device
    '****************************************************************************
    Public Function bootload_write(ByVal BUFF As StringBuilder, ByVal BUFF_FIlE As String, ByVal type As String) As Boolean
        ' Writes a HEX or EEPROM file to the device. After confirmation and the bootloader entry
        ' sequence, it parses the file into BUFF and can compare part numbers. Each block is then
        ' written and requested back in turn. It stops at the first failed exchange.
        Dim ret_val As String = ""
        Dim success As Boolean = True
        Dim currLine As Integer = 0
        Dim block_addr_hex As String = ""
        Dim packet_len_hex As String = ""

        'Verify overwrite existing Output Files or on Load
        If (type = "HEX" And hex_text_box.Text = "") Or (type = "EEPROM" And ee_text_box.Text = "") Then
            MsgBox("Invalid File.  Please select a file to load onto the device.")

            Exit Function
        Else
            Using warning As New warning
                If type = "HEX" Then
                    warning.Label1.Text = "The following action will overwrite the MultiHop Radio Firmware." & Environment.NewLine & Environment.NewLine & "Continue?"
                Else : warning.Label1.Text = "The following action will overwrite the MultiHop Radio EEPROM." & Environment.NewLine & Environment.NewLine & "Continue?"
                End If

                If warning.ShowDialog() <> DialogResult.OK Then
                    Exit Function
                End If
            End Using
        End If

        'Set Windows to Sending State
        set_sending(0)

        TIME_CONSTANT = 25

        'Determines if Firmware is being written to Device via BootLoader or Normal Mode
        If isAutoBoot = True Then
            ' The command-mode entry and "atrm" reset run at the port's current rate; origBaud is
            ' captured only after them.
            ret_val = getCommandSequence()

            'Enter AT Command Mode
            enter_flag = True
            If ascii_txrx(ret_val, 10) = False Then
                set_error("")
                enter_flag = False
                Exit Function
            End If
            enter_flag = False

            'Reset Firmware to Enter into Bootloader Mode
            ret_val = "atrm"
            reset_flag = True
            If ascii_txrx(ret_val, 1) = False Then
                set_error("")
                reset_flag = False
                Exit Function
            End If
            reset_flag = False
        End If

        'Local Variable that holds the Original BaudRate
        Dim origBaud As Integer = COMPort.BaudRate
        ' Every exit from here on puts origBaud back before returning.
        COMPort.BaudRate = 19200

        ret_val = "F440260000"
        ret_val = ret_val & ComputeChecksum(ret_val)

        Dim startingAddress As Integer
        Dim file_pn As String = ""

        While success = True

            'Send/Receive Device Signature
            If byte_txrx(ret_val, 300) = False Then
                MsgBox("Device signature does not match.  The device cannot be written.")
                set_error("")
                COMPort.BaudRate = origBaud
                Exit Function
            End If

            TIME_CONSTANT = 400

            'Parses the given File for Use
            If parseHexFile(BUFF, BUFF_FIlE, type, False) = False Then
                MsgBox("This program encountered a problem attempting to open and" & Environment.NewLine & _
                    "parse the given file.")
                set_error("")
                COMPort.BaudRate = origBaud
                Exit Function
            End If

            ' The progress bar gets one step per BLOCK_SIZE-byte block in the parsed buffer.
            ToolStripProgressBar2.Maximum = CType(BUFF.Length / (BLOCK_SIZE * 2), Integer)
            Try
                'This Checks the First Element of the Buff to Read the Part Number
                If check_version.Checked Then
                    ' The part number is read from HEX_BUF or EE_BUF; the Load handlers pass those
                    ' same builders in as BUFF, so it comes from the image just parsed.
                    Dim i As Integer
                    ret_val = ret_val & ComputeChecksum(ret_val)
                    If type.ToUpper = "HEX" Then
                        g_hexPN = ""
                        file_pn = ""
                        startingAddress = 528
                        ' Reads the six bytes starting at character 528 (byte 264) as ASCII; a
                        ' byte outside '0'–'9' replaces the whole result with
                        ' try_other_addressing_hex(False).
                        For i = startingAddress To startingAddress + 10 Step 2
                            'If the 1st 4 bytes don't contain any numbers, end statement
                            If Int("&H" & HEX_BUF.ToString(i, 2)) < &H30 Or _
                                Int("&H" & HEX_BUF.ToString(i, 2)) > &H39 Then

                                'Calls Function to Get Changed Addressing Offset
                                file_pn = try_other_addressing_hex(False)
                            Else
                                file_pn = file_pn & Chr(CType("&H" & HEX_BUF.ToString(i, 2), Integer))
                            End If
                        Next


                        'Splices out the PN, since long PNs need to be sliced
                        file_pn = file_pn.Substring(0, 6)

                        'Send/Receive Firmware Part Number and Firmware Version
                        Dim hex_index As String
                        ' The version block number is sent low byte first in the same way as the
                        ' block reads.
                        hex_index = (Hex(RF_VER_BLOCK).PadLeft(4, "0"c))
                        hex_index = hex_index.Substring(2, 2) & hex_index.Substring(0, 2)

                        ret_val = "F440200200" & hex_index
                        ret_val = ret_val & ComputeChecksum(ret_val)

                        'Gets Firmware PN        
                        get_hex_pn = True
                        ' g_hexPN was cleared above, and the comparison after this exchange uses
                        ' its value.
                        If byte_txrx(ret_val, 5) = False Then
                            set_error("")
                            get_hex_pn = False
                            COMPort.BaudRate = origBaud
                            Exit Function
                        End If
                        get_hex_pn = False

                        read_firm_dev_box.Text = ""
                        ' Part numbers are compared as numbers, so leading zeros or spacing
                        ' differences still match; non-numeric text throws and ends up in the
                        ' mismatch message below.
                        If Int(file_pn) <> Int(g_hexPN) Then
                            MsgBox("Device Part Number and File Part Number do not match." & Environment.NewLine & _
                                "The device will not be programmed.")
                            set_error("")
                            COMPort.BaudRate = origBaud
                            Exit Function
                        End If


                    ElseIf type.ToUpper = "EEPROM" Then
                        g_eePN = ""
                        file_pn = ""
                        ' The EEPROM part number is the six bytes from character &H5C4 (byte 738),
                        ' taken as ASCII with no digit check.
                        startingAddress = &H5C4
                        For i = startingAddress To startingAddress + 10 Step 2
                            file_pn = file_pn & Chr(CType("&H" & EE_BUF.ToString(i, 2), Integer))
                        Next

                        'Splices out the PN, since long PNs need to be sliced
                        file_pn = file_pn.Substring(0, 6)

                        Dim hex_index As String
                        hex_index = (Hex(EE_VER_BLOCK).PadLeft(4, "0"c))
                        hex_index = hex_index.Substring(2, 2) & hex_index.Substring(0, 2)

                        ret_val = "F440220200" & hex_index
                        ret_val = ret_val & ComputeChecksum(ret_val)

                        'Gets EEPROM PN
                        get_ee_pn = True
                        If byte_txrx(ret_val, 5) = False Then
                            set_error("")
                            get_ee_pn = False
                            COMPort.BaudRate = origBaud
                            Exit Function
                        End If
                        get_ee_pn = False

                        read_ee_dev_box.Text = ""
                        If Int(file_pn) <> Int(g_eePN) Then
                            MsgBox("Device Part Number and File Part Number do not match." & Environment.NewLine & _
                                "The device will not be programmed.")
                            set_error("")
                            COMPort.BaudRate = origBaud
                            Exit Function
                        End If


                    Else
                        set_error("")
                        COMPort.BaudRate = origBaud
                        Exit Function
                    End If


                End If
            Catch exc As Exception
                ' Any exception in the check, such as a part number shorter than six characters or
                ' text that is not a number, is reported as a part-number mismatch.
                MsgBox("Device Part Number and File Part Number do not match." & Environment.NewLine & _
                                "The device will not be programmed.")
                set_error("")
                COMPort.BaudRate = origBaud
                Exit Function
            End Try

            'Loops through the buffer to be written to the device
            For currLine = 0 To BUFF.Length - (BLOCK_SIZE * 2) Step BLOCK_SIZE * 2
                ' currLine steps a whole block of characters at a time and stops while a full
                ' block remains, so a trailing partial block would not be sent; parseHexFile's
                ' end-of-file padding prevents that.
                step_tBar(1)
                ' If BLOCK_SIZE were 128, currLine 768 would give block 3, "0003", sent as "0300".
                block_addr_hex = (Hex(currLine / (BLOCK_SIZE * 2))).PadLeft(4, "0"c)
                ' The packet length is the block's data bytes plus the two address bytes; with
                ' BLOCK_SIZE 128 this is 130, "0082", sent as "8200".
                packet_len_hex = Hex(BLOCK_SIZE + (block_addr_hex.Length / 2)).PadLeft(4, "0"c)

                If type.ToUpper = "HEX" Then
                    ' Firmware and EEPROM blocks use different write commands, and EEPROM gets a
                    ' longer TIME_CONSTANT for the exchange.
                    ret_val = "F44021"
                    TIME_CONSTANT = 200
                ElseIf type.ToUpper = "EEPROM" Then
                    ret_val = "F44023"
                    TIME_CONSTANT = 750
                Else
                    set_error("")
                    COMPort.BaudRate = origBaud
                    Exit Function
                End If

                ret_val = ret_val & packet_len_hex.Substring(2, 2) & packet_len_hex.Substring(0, 2)
                ' The packet is command, length (low byte first), block address (low byte first),
                ' then the block's hex text from BUFF.
                ret_val = ret_val & block_addr_hex.Substring(2, 2) & block_addr_hex.Substring(0, 2) & BUFF.ToString(currLine, BLOCK_SIZE * 2)
                ret_val = ret_val & ComputeChecksum(ret_val)

                If byte_txrx(ret_val, 5) = False Then
                    set_error("")
                    COMPort.BaudRate = origBaud
                    Exit Function
                End If

                ' The block just written is then requested back with tFlag raised around that
                ' exchange; a failure there ends the write.
                TIME_CONSTANT = 200
                If type.ToUpper = "HEX" Then
                    ret_val = "F440200200"
                ElseIf type.ToUpper = "EEPROM" Then
                    ret_val = "F440220200"
                Else
                    set_error("")
                    COMPort.BaudRate = origBaud
                    Exit Function
                End If

                ret_val = ret_val & block_addr_hex.Substring(2, 2) & block_addr_hex.Substring(0, 2)
                ret_val = ret_val & ComputeChecksum(ret_val)

                tFlag = True

                If byte_txrx(ret_val, 5) = False Then
                    tFlag = False
                    set_error("")
                    COMPort.BaudRate = origBaud
                    Exit Function
                End If
                tFlag = False
            Next

            ' As in writeHexFile, the While body runs once.
            success = False
        End While

        COMPort.BaudRate = origBaud
        TIME_CONSTANT = 200
        set_success()

    End Function

    '****************************************************************************
    '*** Load Button
    '****************************************************************************
    Private Sub hex_write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hex_write.Click
        ' A new builder is needed because parseHexFile places data by the builder's current
        ' length, so leftover content from a previous run would shift every address.
        HEX_BUF = New StringBuilder()
        bootload_write(HEX_BUF, hex_filename, "HEX")
    End Sub

    Private Sub ee_write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ee_write.Click
        EE_BUF = New StringBuilder()
        bootload_write(EE_BUF, ee_filename, "EEPROM")
    End Sub

    ''' <summary>
    ''' The chosen path goes into hex_filename, which bootload_write parses; the text box is what it
    ''' checks for emptiness.
    ''' </summary>
    Private Sub write_hex_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles write_hex_browse.Click
        Dim hex_dlg As New OpenFileDialog()
        hex_dlg.Filter = "Intel HEX File|*.hex"
        hex_dlg.AddExtension = True

        If hex_dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            hex_filename = hex_dlg.FileName
            hex_text_box.Text = hex_filename
        End If
    End Sub
    Private Sub write_ee_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles write_ee_browse.Click
        Dim ee_dlg As New OpenFileDialog()
        ee_dlg.Filter = "EEPROM File|*.eep"
        ee_dlg.AddExtension = True

        If ee_dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ee_filename = ee_dlg.FileName
            ee_text_box.Text = ee_filename
        End If
    End Sub

    '****************************************************************************
    '*** Read Button
    '****************************************************************************
    Private Sub read_hex_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_hex_browse.Click
        ' A save dialog is used because the chosen file is the destination for data read from the
        ' device.
        Dim hex_dlg As New SaveFileDialog()
        hex_dlg.Filter = "Intel HEX File|*.hex"
        hex_dlg.AddExtension = True

        If hex_dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            read_hex_filename = hex_dlg.FileName
            read_hex_textbox.Text = read_hex_filename
        End If
    End Sub

    Private Sub read_ee_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_ee_browse.Click
        Dim ee_dlg As New SaveFileDialog()
        ee_dlg.Filter = "EEPROM File|*.eep"
        ee_dlg.AddExtension = True

        If ee_dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            read_ee_filename = ee_dlg.FileName
            read_ee_textbox.Text = read_ee_filename
        End If
    End Sub

    ''' <summary>
    ''' The read path is taken from the text box itself, not from read_hex_filename.
    ''' </summary>
    Private Sub hex_read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hex_read.Click
        writeHexFile(read_hex_textbox.Text, "HEX")
    End Sub

    Private Sub ee_read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ee_read.Click
        writeHexFile(read_ee_textbox.Text, "EEPROM")
    End Sub

End Class
