' Sends and receives Modbus frames over a serial port and shows a returned bit pattern as checkbox
' states on this control. Commands are hex text: modbus_transmit packs each pair of digits into a
' byte and writes the result. modbus_receive waits for a reply, turns its bytes back into
' uppercase hex text and passes that text to modbus_Display. modbus_Display checks the CRC through
' appendCRC and CRC. When get_led_vals is set and write_device_params is not, it passes the reply
' to parse_LED. modbus_receive sets num_bytes, and modbus_Display reads it, so a receive must come
' before each display.
Option Explicit On

Imports System.IO.Ports

Partial Public Class FlashPattern
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns True once the packed bytes are written. Returns False on a bad hex digit, a closed
    ''' port or any exception, and writes nothing in those cases. For example, "0103" becomes the
    ''' two bytes 01 and 03; an odd last digit is dropped because txbuf holds Len\2 bytes.
    ''' </summary>
    Public Function modbus_transmit(ByVal command As String, ByVal port As System.IO.Ports.SerialPort, Optional ByVal bLogErrors As Boolean = False) As Boolean

        Dim buf As Byte() = New Byte(2047) {}
        Dim txbuf() As Byte
        Dim txbyte As Byte
        Dim i As Integer
        Dim j As Integer
        Dim p As Integer
        Dim bytes As UInteger()
        Dim byte_val As Byte

        j = 0
        p = 0
        ' Holds one nibble value for each character of the command, so that the next loop can
        ' combine them in pairs.
        ReDim bytes(Len(command) - 1)  ' number of command bytes

        ReDim txbuf((Len(command) \ 2) - 1)

        Try

            Application.DoEvents()

            ' check to see if the com port is open
            If port.IsOpen = True Then

                ' convert the hex to bytes
                For i = 0 To command.Length - 1

                    ' Both upper- and lower-case hex digits are accepted. The first other
                    ' character stops the whole send before anything reaches the port.
                    If command(i) = "0" Then
                        bytes(i) = &H0
                    ElseIf command(i) = "1" Then
                        bytes(i) = &H1
                    ElseIf command(i) = "2" Then
                        bytes(i) = &H2
                    ElseIf command(i) = "3" Then
                        bytes(i) = &H3
                    ElseIf command(i) = "4" Then
                        bytes(i) = &H4
                    ElseIf command(i) = "5" Then
                        bytes(i) = &H5
                    ElseIf command(i) = "6" Then
                        bytes(i) = &H6
                    ElseIf command(i) = "7" Then
                        bytes(i) = &H7
                    ElseIf command(i) = "8" Then
                        bytes(i) = &H8
                    ElseIf command(i) = "9" Then
                        bytes(i) = &H9
                    ElseIf command(i) = "a" Then
                        bytes(i) = &HA
                    ElseIf command(i) = "b" Then
                        bytes(i) = &HB
                    ElseIf command(i) = "c" Then
                        bytes(i) = &HC
                    ElseIf command(i) = "d" Then
                        bytes(i) = &HD
                    ElseIf command(i) = "e" Then
                        bytes(i) = &HE
                    ElseIf command(i) = "f" Then
                        bytes(i) = &HF
                    ElseIf command(i) = "A" Then
                        bytes(i) = &HA
                    ElseIf command(i) = "B" Then
                        bytes(i) = &HB
                    ElseIf command(i) = "C" Then
                        bytes(i) = &HC
                    ElseIf command(i) = "D" Then
                        bytes(i) = &HD
                    ElseIf command(i) = "E" Then
                        bytes(i) = &HE
                    ElseIf command(i) = "F" Then
                        bytes(i) = &HF
                    Else
                        DisplaycpError("The command entered is not valid. Please enter a valid command.")
                        Return False
                    End If
                Next

                For j = 0 To (txbuf.Length - 1)

                    ' Shifts the even-indexed nibble into the high half and adds the next nibble,
                    ' so "3C" gives 0x30 + 0x0C = 0x3C.
                    byte_val = CType((bytes(2 * j) << 4), Byte)
                    byte_val = CType((byte_val + bytes((2 * j) + 1)), Byte)
                    txbuf(j) = byte_val

                Next

                ' Any nonzero count of waiting bytes counts as True. Draining leftover input here
                ' keeps stale bytes out of the reply that modbus_receive reads next.
                Do While port.BytesToRead
                    txbyte = CType(port.ReadByte(), Byte)
                Loop

                ' init the byte that is received to zero
                txbyte = 0

                Try

                    port.Write(txbuf, 0, txbuf.Length)

                Catch ex As System.Exception

                    Return False

                End Try

            Else

                ' the com port is closed, alert the user
                DisplaycpError("COM port is closed. Please select a COM port")
                ' Runs set_clear only on the closed-port path, after the message is shown.
                set_clear()

                Return False

            End If

            Return True

        Catch ex As System.Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when a reply arrives in time and modbus_Display accepts it. Returns False
    ''' on a closed port, a timeout, a rejected reply or any exception.
    ''' </summary>
    Public Function modbus_receive(ByVal port As System.IO.Ports.SerialPort, Optional ByVal bLog As Boolean = False) As Boolean

        ' Two hex characters are stored for each received byte, so this buffer fits at most 1024
        ' bytes. A longer reply throws, and the Catch turns that into False.
        Dim buf As Char() = New Char(2047) {}
        Dim a_byte As Byte
        Dim hex_char As Byte
        Dim i As Integer
        Dim j As Integer
        Dim count As Integer = 0
        Dim temp_count As Integer
        Dim Buffer As String

        i = 0
        j = 0

        Try

            ' the com port is closed, return
            If cp.IsOpen = False Then
                Return False
            End If

            ' wait for the response
            temp_count = 0
            ' Polls every 10 ms and adds 10 to the counter each time, so the wait lasts about
            ' MB_TIMEOUT milliseconds. It ends early as soon as the first byte arrives.
            Do While temp_count < MB_TIMEOUT
                System.Threading.Thread.Sleep(10)
                If port.BytesToRead <> 0 Then
                    Exit Do
                End If
                temp_count += 10
            Loop

            ' wait a little longer
            System.Threading.Thread.Sleep(100)

            If (port.BytesToRead = 0) Then
                Return False
            End If

            ' Fixes the frame length as twice the number of bytes buffered after the extra 100 ms
            ' pause; bytes that arrive later are not read. modbus_Display relies on this shared
            ' value.
            num_bytes = port.BytesToRead * 2

            Do While i < num_bytes

                Application.DoEvents()

                ' get a byte, and then convert to hex ascii
                a_byte = CType(port.ReadByte(), Byte)

                ' Turns the high nibble into an ASCII digit. For values 10–15, adding 7 moves past
                ' the punctuation between '9' and 'A': nibble 12 gives 48+12=60, then 67, which is
                ' 'C'. The output is therefore always uppercase.
                hex_char = CType(((a_byte >> 4) + Asc("0")), Byte)
                If (hex_char > Asc("9")) Then
                    hex_char = CType((hex_char + 7), Byte)
                End If

                buf(i) = Chr(hex_char)
                i += 1

                hex_char = CType(((a_byte And &HF) + Asc("0")), Byte)
                If (hex_char > Asc("9")) Then
                    hex_char = CType((hex_char + 7), Byte)
                End If

                buf(i) = Chr(hex_char)
                i += 1

            Loop

            Buffer = New String(buf, 0, i)

            If (modbus_Display(Buffer) = False) Then
                Return False
            End If

            Return True

        Catch ex As System.Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks and sorts a hex-text reply of num_bytes characters, whose last four characters are
    ''' the CRC. Returns False when the CRC does not match, when the reply equals the command that
    ''' was sent, or when parse_LED fails.
    ''' </summary>
    Public Function modbus_Display(ByVal Buffer As String, Optional ByVal bLog As Boolean = False) As Boolean

        Dim Checksum As String = ""
        Dim temp(2) As Byte
        Dim i As Integer = 0
        Dim action As String = ""
        Dim bin_conv As String
        Dim Start As UInt16
        Dim result_Nbytes As UInt16
        Dim slave_id As UInt16
        Dim register_values As String = ""
        Dim value16 As String = ""
        Dim value_count As UInt16
        Dim comp_buf As String = ""
        Dim j As Integer = 0

        Try

            ' Takes the reply without its 4-character CRC and rebuilds the full frame with
            ' appendCRC. The comparison below then covers both the data and the CRC.
            comp_buf = Buffer.Substring(0, num_bytes - 4)
            Checksum = appendCRC(comp_buf)
            ' Check the checksum
            If Checksum <> Buffer.Substring(0, num_bytes) Then
                Return False
            End If

            ' If the transmitted command is equivalent to the received command, return error
            If global_modbus_command = Checksum Then
                Return False
            End If

            ' Check if a transmit acknowledgement has been received
            If (Buffer.Substring(0, 2) = "F8") Then
                ' A frame starting with F8 has a two-byte value after it, so the function code
                ' starts at character 6. Otherwise a one-byte slave id comes first and the
                ' function code starts at character 2.
                i = 6
                Start = CType(Int("&H" & Buffer.Substring(2, 4)), UInt16)
            Else
                i = 2
                slave_id = CType(Int("&H" & Buffer.Substring(0, 2)), UInt16)
            End If

            action = Buffer.Substring(i, 2)

            ' For function 03, the byte after the function code is a byte count, and twice that
            ' many hex characters of register data follow. For example, "0103" + "04" reads 8
            ' characters starting at i+4.
            If (action = "03") Then
                value_count = CType(Int("&H" & Buffer.Substring(i + 2, 2)), UInt16)
                register_values = Buffer.Substring((i + 4), (value_count * 2))
            ElseIf (action = "10") Then
                value_count = CType(Int("&H" & Buffer.Substring(i + 2, 2)), UInt16)
            End If

            ' While write_device_params is set, a reply with a good CRC is accepted without
            ' updating the checkboxes.
            If (write_device_params = True) Then
                Return True
            End If

            If (get_led_vals = True) Then
                If (parse_LED(Buffer) = False) Then
                    Return False
                End If
            End If

            Return True

        Catch ex As System.Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Rebuilds the register data from the frame header, as modbus_Display does, and writes every
    ''' bit of it into cbList.
    ''' </summary>
    Public Function parse_LED(ByVal Buffer As String) As Boolean

        Dim i As Integer
        Dim temp As String
        Dim device_addr As UInt16
        Dim index As Integer
        Dim flash_pattern As String
        Dim iCount As Integer
        Dim action As String
        Dim slave_id As UInt16
        Dim register_values As String = ""
        Dim value16 As String
        Dim value_count As UInt16
        Dim j As Integer

        flash_pattern = ""
        iCount = 0
        index = 0
        i = 0
        action = ""

        ' F8 and FA (Device Address mode) replies both carry a two-byte address before the function.
        If (Buffer.Substring(0, 2) = "F8" Or Buffer.Substring(0, 2) = "FA") Then
            i = 6
            device_addr = CType(Int("&H" & Buffer.Substring(2, 4)), UInt16)
        Else
            i = 2
            slave_id = CType(Int("&H" & Buffer.Substring(0, 2)), UInt16)
        End If

        action = Buffer.Substring(i, 2)

        If (action = "03") Then
            value_count = CType(Int("&H" & Buffer.Substring(i + 2, 2)), UInt16)
            register_values = Buffer.Substring((i + 4), (value_count * 2))
        ElseIf (action = "10") Then
            value_count = CType(Int("&H" & Buffer.Substring(i + 2, 2)), UInt16)
        End If

        Try
            ' Converts the register data in 8-character (32-bit) chunks. A trailing chunk shorter
            ' than 8 characters is skipped. Data under 8 characters, or a function other than 03,
            ' leaves the pattern empty, so no checkbox changes.
            For iCount = 0 To (register_values.Length - 8) Step 8

                temp = register_values.Substring(iCount, 8)
                flash_pattern = flash_pattern + HexToBinary(temp)

            Next

            ' Reads the bit string from its end, so cbList(0) takes the lowest bit of the last
            ' chunk. For example, "00000005" checks cbList(0) and cbList(2) and clears the other
            ' 30. If cbList has fewer entries than bits, the index error is caught and False is
            ' returned.
            For index = 0 To flash_pattern.Length - 1
                If (flash_pattern.Substring(flash_pattern.Length - 1 - index, 1) = "0") Then
                    cbList(index).Checked = False
                Else
                    cbList(index).Checked = True
                End If
            Next

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Maps each uppercase hex digit to four binary characters. Any other character, including
    ''' lower-case letters, adds nothing. Replies from modbus_receive are always uppercase, so they
    ''' map fully.
    ''' </summary>
    Private Function HexToBinary(ByVal buff As String) As String
        Dim m As Integer = 0
        Dim output As String = ""

        For m = 0 To buff.Length - 1

            If buff.Substring(m, 1) = "0" Then
                output = output + "0000"
            ElseIf buff.Substring(m, 1) = "1" Then
                output = output + "0001"
            ElseIf buff.Substring(m, 1) = "2" Then
                output = output + "0010"
            ElseIf buff.Substring(m, 1) = "3" Then
                output = output + "0011"
            ElseIf buff.Substring(m, 1) = "4" Then
                output = output + "0100"
            ElseIf buff.Substring(m, 1) = "5" Then
                output = output + "0101"
            ElseIf buff.Substring(m, 1) = "6" Then
                output = output + "0110"
            ElseIf buff.Substring(m, 1) = "7" Then
                output = output + "0111"
            ElseIf buff.Substring(m, 1) = "8" Then
                output = output + "1000"
            ElseIf buff.Substring(m, 1) = "9" Then
                output = output + "1001"
            ElseIf buff.Substring(m, 1) = "A" Then
                output = output + "1010"
            ElseIf buff.Substring(m, 1) = "B" Then
                output = output + "1011"
            ElseIf buff.Substring(m, 1) = "C" Then
                output = output + "1100"
            ElseIf buff.Substring(m, 1) = "D" Then
                output = output + "1101"
            ElseIf buff.Substring(m, 1) = "E" Then
                output = output + "1110"
            ElseIf buff.Substring(m, 1) = "F" Then
                output = output + "1111"
            End If

        Next

        Return output

    End Function


    ''' <summary>
    ''' Computes the standard Modbus CRC-16 over the first lbuf bytes: it starts at FFFF, uses the
    ''' reflected polynomial A001, and shifts eight times per byte.
    ''' </summary>
    Public Function CRC(ByVal buf() As Byte, ByVal lbuf As Integer) As Integer

        ' code based on pseudo-code written by Modicon in AEG Schneider Guide
        ' to Modbus.  Main difference is that 16-bit rather than 8 to speed
        ' things up on a PC (based on information of various Internet sites that
        ' basically copied directly from Modicon's document).

        Dim i As Integer    ' 1 byte in buffer
        Dim cntr As Integer ' bit counter
        Dim flag As Integer
        Dim tbit As Integer
        Dim crc16 As Integer

        crc16 = &HFFFF ' preset to all 1's; and don't mistake CRC16 for 
        ' polynomial

        For i = 0 To lbuf - 1   ' for each byte in the buffer

            ' Each byte is folded into the low 8 bits before its eight shift steps.
            crc16 = crc16 Xor buf(i)    ' exclusive OR byte with CRC16
            cntr = 0 ' reset bit counter

            Do
                ' get value of bit 0
                flag = crc16 And 1
                ' divide by 2
                crc16 = (crc16 And &HFFFE) / 2 And &H7FFF
                ' if flag is non-zero, then exclusive OR CRC16 with preset val
                ' 1010 0000 0000 0001 b
                If (flag > 0) Then
                    ' XORs in A001 only when the bit shifted out was 1. The earlier step clears
                    ' bit 0 before dividing by 2, so the division is exact and acts as a one-bit
                    ' right shift.
                    crc16 = crc16 Xor &HA001
                End If

                cntr += 1

            Loop Until cntr > 7

        Next

        Return crc16

    End Function

    ''' <summary>
    ''' Returns the command with four hex characters of CRC added, so an 8-character command becomes
    ''' 12 characters. The CRC covers Len/2 bytes.
    ''' </summary>
    Public Function appendCRC(ByVal command As String) As String

        Dim crcres As Integer
        Dim CRCHigh As Integer
        Dim CRCLow As Integer

        crcres = CRC(str2hex(command), CType((Len(command) / 2), Int32))

        ' extract high order and low order bytes
        CRCHigh = (crcres >> 8)
        ' Places the low byte before the high byte, as Modbus sends it, so a CRC of 1234 is
        ' appended as "3412". Hex gives uppercase digits, and PadLeft keeps each byte two
        ' characters wide.
        CRCLow = (crcres And &HFF)

        ' byte swap
        command = command & Hex(CRCLow).PadLeft(2, "0") & Hex(CRCHigh).PadLeft(2, "0")

        Return command

    End Function


    ''' <summary>
    ''' Shows the text in a modal message box and returns after the user closes it.
    ''' </summary>
    Private Sub DisplaycpError(ByVal sMsg As String)

        MsgBox(sMsg)

    End Sub

    ''' <summary>
    ''' Packs hex text into bytes the same way modbus_transmit does, returning a Byte array of Len\2
    ''' entries. It does not stop on a bad character: it shows a message and uses the nibble value 1
    ''' in its place.
    ''' </summary>
    Public Function str2hex(ByVal str)

        Dim bytes() As Byte
        Dim txbuf() As Byte
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim p As Integer
        Dim byte_val As Byte

        Dim resultArray(Len(str) - 1) As Byte
        ReDim txbuf(Len(str) \ 2 - 1)

        i = 0
        j = 0

        For i = 0 To str.Length - 1

            If (str(i) = "0") Then
                resultArray(i) = CType(&H0, Byte)
            ElseIf str(i) = "1" Then
                resultArray(i) = CType(&H1, Byte)
            ElseIf str(i) = "2" Then
                resultArray(i) = CType(&H2, Byte)
            ElseIf str(i) = "3" Then
                resultArray(i) = CType(&H3, Byte)
            ElseIf str(i) = "4" Then
                resultArray(i) = CType(&H4, Byte)
            ElseIf str(i) = "5" Then
                resultArray(i) = CType(&H5, Byte)
            ElseIf str(i) = "6" Then
                resultArray(i) = CType(&H6, Byte)
            ElseIf str(i) = "7" Then
                resultArray(i) = CType(&H7, Byte)
            ElseIf str(i) = "8" Then
                resultArray(i) = CType(&H8, Byte)
            ElseIf str(i) = "9" Then
                resultArray(i) = CType(&H9, Byte)

                ' Lower case
            ElseIf str(i) = "a" Then
                resultArray(i) = CType(&HA, Byte)
            ElseIf str(i) = "b" Then
                resultArray(i) = CType(&HB, Byte)
            ElseIf str(i) = "c" Then
                resultArray(i) = CType(&HC, Byte)
            ElseIf str(i) = "d" Then
                resultArray(i) = CType(&HD, Byte)
            ElseIf str(i) = "e" Then
                resultArray(i) = CType(&HE, Byte)
            ElseIf str(i) = "f" Then
                resultArray(i) = CType(&HF, Byte)

                ' Upper case
            ElseIf str(i) = "A" Then
                resultArray(i) = CType(&HA, Byte)
            ElseIf str(i) = "B" Then
                resultArray(i) = CType(&HB, Byte)
            ElseIf str(i) = "C" Then
                resultArray(i) = CType(&HC, Byte)
            ElseIf str(i) = "D" Then
                resultArray(i) = CType(&HD, Byte)
            ElseIf str(i) = "E" Then
                resultArray(i) = CType(&HE, Byte)
            ElseIf str(i) = "F" Then
                resultArray(i) = CType(&HF, Byte)
            Else
                MsgBox("Please enter a valid command")
                resultArray(i) = CType(1, Byte)
            End If

        Next

        ' Pairs nibbles as high and low halves, so "A001" gives the bytes A0 and 01. An odd final
        ' digit is dropped.
        For j = 0 To (txbuf.Length - 1)

            byte_val = CType((resultArray(2 * j) << 4), Byte)

            byte_val = CType(byte_val + resultArray((2 * j) + 1), Byte)
            txbuf(j) = byte_val

        Next

        Return txbuf

    End Function

    ''' <summary>
    ''' Only index 1 gives text, a not-responding message that includes the current value of
    ''' frmMain.slave_id. Any other index, or an exception while the text is built, gives an empty
    ''' string.
    ''' </summary>
    Public Function return_error(ByVal err_index As Integer) As String

        Dim result As String

        Try

            If (err_index = 1) Then
                result = "ERROR: Modbus Slave " + frmMain.slave_id.Value.ToString() + " is not responding."
            Else
                result = ""
            End If

        Catch ex As System.Exception
            Return ""
        End Try

        Return result

    End Function

End Class
