' Manages the serial connection and version reading for the main form. COMPort is opened,
' configured and closed from the port, baud and parity selections. Version text is read either
' from parsed firmware and EEPROM files or from the device itself over the same port. Connect and
' OpenComPort both fall back to reset_coms on any failure, which unlocks the selection controls
' again. get_dev_pn optionally enters command mode and resets the device, switches COMPort to
' 19200 baud for a byte-level exchange, and puts the user's rate back on each exit after that
' switch. Shared flags are raised only around a single exchange and cleared afterwards, and radio
' and check-box handlers copy their state into shared fields such as gAddressingMode and
' isAutoBoot.
Option Explicit On

Imports MultiHop_Configuration_Tool.Radio_Config_Strings
Imports System.Text
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



#Region "Form Controlling"

    ''' <summary>
    ''' Asks the device for the version block chosen by type, "EEPROM" or "HEX" in any case. An
    ''' unknown type is rejected only after the first 19200-baud exchange has already been sent. The
    ''' progress bar moves 25, 50 and then 75, and set_error or set_success reports the outcome.
    ''' </summary>
    Public Function get_dev_pn(ByVal type As String) As Boolean

        Dim cmd_string As String = ""
        Dim first_pass As Boolean = True
        Dim userBaudRate As Integer
        Dim version_str As String = ""

        ' Saved so that every exit after the switch to 19200 baud below can restore the user's
        ' rate.
        userBaudRate = COMPort.BaudRate

        set_sending(0)
        ToolStripProgressBar2.Maximum = 100
        ToolStripProgressBar2.Value = 25

        ' TIME_CONSTANT is shared timing state. It is 50 for the command-mode exchanges, is raised
        ' to 200 or 650 below, and keeps its last value after return.
        TIME_CONSTANT = 50
        ' With auto boot the device is first put into command mode and then sent ATRM. A failure
        ' in either step returns before the baud rate is changed, so nothing needs restoring
        ' there.
        If isAutoBoot Then

            cmd_string = getCommandSequence()

            ' enter_flag stays raised only for this one exchange and is cleared on both outcomes;
            ' reset_flag below follows the same pattern.
            enter_flag = True
            If (Not ascii_txrx(cmd_string, 10)) Then
                set_error("")
                enter_flag = False
                Exit Function
            End If
            enter_flag = False

            cmd_string = "ATRM"
            reset_flag = True
            If (Not ascii_txrx(cmd_string, 1)) Then
                set_error("")
                reset_flag = False
                Exit Function
            End If
            reset_flag = False

        End If

        ' This rate is fixed for the byte-level exchange, whatever rate the user selected.
        COMPort.BaudRate = 19200

        ' The frame is the command text followed by the checksum that ComputeChecksum derives from
        ' that text.
        cmd_string = "F4" + "40260000"
        cmd_string += ComputeChecksum(cmd_string)

        ToolStripProgressBar2.Value = 50
        ' The body runs at most once, because first_pass is cleared right after the first send.
        While first_pass

            ' The first exchange gets a long timeout of 300, and its failure is reported to the
            ' user as a signature mismatch.
            If (Not byte_txrx(cmd_string, 300)) Then
                set_error("")
                MsgBox("Device signature does not match.  The device cannot be read.")
                COMPort.BaudRate = userBaudRate
                Exit Function
            End If

            first_pass = False

            If type.ToUpper = "EEPROM" Then
                ' The block number becomes four hex digits with its two bytes swapped, low byte
                ' first. For example, &H1A2 gives "1A2", is padded to "01A2" and is sent as
                ' "A201". A value above &HFFFF would keep only its first four digits.
                version_str = Hex(EE_VER_BLOCK)
                version_str = version_str.PadLeft(4, Chr(&H30))
                version_str = version_str.Substring(2, 2) + version_str.Substring(0, 2)
                cmd_string = "F4" + "40220200" + version_str
                ' The EEPROM read gets the larger time constant of 650, and get_ee_pn is raised
                ' for the duration of this exchange.
                TIME_CONSTANT = 650
                get_ee_pn = True
            ElseIf type.ToUpper = "HEX" Then
                version_str = Hex(RF_VER_BLOCK)
                version_str = version_str.PadLeft(4, Chr(&H30)) ' Chr(&H30) = "0"
                version_str = version_str.Substring(2, 2) + version_str.Substring(0, 2)
                cmd_string = "F4" + "40200200" + version_str
                TIME_CONSTANT = 200
                get_hex_pn = True
            Else
                ' For an unknown type the baud rate is restored and False is returned without
                ' calling set_error.
                COMPort.BaudRate = userBaudRate
                get_dev_pn = False
                Exit Function
            End If

            cmd_string += ComputeChecksum(cmd_string)

            ToolStripProgressBar2.Value = 75
            ' Both read flags are cleared on failure as well as on success, so neither stays
            ' raised for later exchanges.
            If (Not byte_txrx(cmd_string, 5)) Then
                set_error("")
                get_hex_pn = False
                get_ee_pn = False
                COMPort.BaudRate = userBaudRate
                Exit Function
            End If

            get_ee_pn = False
            get_hex_pn = False
        End While

        ' Reached only after the single loop pass has succeeded.
        COMPort.BaudRate = userBaudRate
        set_success()

    End Function

    ''' <summary>
    ''' Reads six bytes at text offsets &amp;H410 to &amp;H41A, stepping by 2 because each byte is
    ''' two hex characters. Each byte must be an ASCII digit, code 48 to 57, and the first non-digit
    ''' returns "". With isReadVer the bytes go into read_firm_file_box from VER_HEX_BUF and "" is
    ''' returned; otherwise the six digits read from HEX_BUF are returned.
    ''' </summary>
    Private Function try_other_addressing_hex(ByVal isReadVer As Boolean) As String

        Dim index As Integer = 0
        Dim version_digits As String = ""

        If isReadVer Then

            ' Cleared first so that text appended by the caller's failed attempt does not remain.
            ' A non-digit found here still leaves the box partly filled.
            read_firm_file_box.Text = ""

            index = &H410
            While index <= &H41A

                ' Int applied to "&H" plus two characters parses one hex byte; for example, "35"
                ' gives 53, which is the digit 5.
                If (Int("&H" & VER_HEX_BUF.ToString(index, 2)) < 48 Or _
                   Int("&H" & VER_HEX_BUF.ToString(index, 2)) > 57) Then
                    Return ""
                End If

                read_firm_file_box.AppendText(Chr(Int("&H" & VER_HEX_BUF.ToString(index, 2))))
                index += 2

            End While

            ' The second range, &H400 to &H40A, is appended after a space without any digit check.
            read_firm_file_box.AppendText(" ")
            index = &H400
            While index <= &H40A
                read_firm_file_box.AppendText(Chr(Int("&H" & VER_HEX_BUF.ToString(index, 2))))
                index += 2
            End While

        Else
            ' The same digit rule applies here, but the result is collected and returned instead
            ' of displayed.
            index = &H410
            While index <= &H41A

                If (Int("&H" & HEX_BUF.ToString(index, 2)) < 48 Or _
                   Int("&H" & HEX_BUF.ToString(index, 2)) > 57) Then
                    Return ""
                End If

                version_digits += Chr(Int("&H" & HEX_BUF.ToString(index, 2)))
                index += 2

            End While
            Return version_digits
        End If


        Return ""

    End Function

    ''' <summary>
    ''' The EEPROM counterpart of try_other_addressing_hex, with the same offsets: it reads
    ''' VER_EE_BUF and writes read_ee_file_box.
    ''' </summary>
    Private Function try_other_addressing_ee(ByVal isReadVer As Boolean) As String

        Dim index As Integer = 0
        Dim version_digits As String = ""

        If isReadVer Then

            read_ee_file_box.Text = ""

            index = &H410
            While index <= &H41A

                ' When called from read_ee_file_Click, a buffer shorter than the offset plus two
                ' makes ToString throw, and that handler's Catch then shows its parse error.
                If (Int("&H" & VER_EE_BUF.ToString(index, 2)) < 48 Or _
                   Int("&H" & VER_EE_BUF.ToString(index, 2)) > 57) Then
                    Return ""
                End If

                read_ee_file_box.AppendText(Chr(Int("&H" & VER_EE_BUF.ToString(index, 2))))
                index += 2

            End While

            read_ee_file_box.AppendText(" ")
            index = &H400
            While index <= &H40A
                read_ee_file_box.AppendText(Chr(Int("&H" & VER_EE_BUF.ToString(index, 2))))
                index += 2
            End While

        Else
            index = &H410
            While index <= &H41A

                If (Int("&H" & HEX_BUF.ToString(index, 2)) < 48 Or _
                   Int("&H" & HEX_BUF.ToString(index, 2)) > 57) Then
                    Return ""
                End If

                version_digits += Chr(Int("&H" & HEX_BUF.ToString(index, 2)))
                index += 2

            End While
            Return version_digits
        End If


        Return ""

    End Function

    ''' <summary>
    ''' Parses the chosen Intel HEX file into VER_HEX_BUF and displays six digits at &amp;H210 to
    ''' &amp;H21A, a space, then the bytes at &amp;H200 to &amp;H20A. If any of the six is not a
    ''' digit, the &amp;H410 and &amp;H400 layout is used instead.
    ''' </summary>
    Private Sub read_firm_file_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_firm_file.Click

        Dim openFile As New OpenFileDialog
        Dim index As Integer = 0

        openFile.Filter = "Intel HEX File|*.hex"
        openFile.AddExtension = True

        Try

            If openFile.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' A fresh buffer for each file keeps text from an earlier file out of this parse.
                VER_HEX_BUF = New StringBuilder

                read_firm_file_box.Text = ""
                If (Not parseHexFile(VER_HEX_BUF, openFile.FileName, "HEX", True)) Then
                    MsgBox("This program encountered a problem attempting to open and" + Environment.NewLine + "parse the given file.")
                    Exit Sub
                End If

                read_firm_file_box.Text = ""
                index = &H210

                While index <= &H21A

                    If (Int("&H" & VER_HEX_BUF.ToString(index, 2)) < 48 Or _
                       Int("&H" & VER_HEX_BUF.ToString(index, 2)) > 57) Then
                        ' The fallback writes the box itself, its return value is ignored, and
                        ' Exit Sub skips the &H200 range.
                        Call try_other_addressing_hex(True) 'Modbus addressing mode: try reading at 0410-041A and 0400-040A
                        Exit Sub
                    End If

                    read_firm_file_box.AppendText(Chr(Int("&H" & VER_HEX_BUF.ToString(index, 2))))
                    index += 2

                End While
                read_firm_file_box.AppendText(" ")
                index = &H200
                ' These bytes are not checked, so any byte value is shown as its character.
                While index <= &H20A
                    read_firm_file_box.AppendText(Chr(Int("&H" & VER_HEX_BUF.ToString(index, 2))))
                    index += 2
                End While

            End If

        Catch ex As Exception

            ' Any exception ends here with the same message, including offsets past the end of the
            ' parsed buffer, and the box may keep partial text.
            MsgBox("There was an error parsing the file.")

        End Try
    End Sub

    Private Sub read_firm_dev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_firm_dev.Click

        read_firm_dev_box.Text = ""
        get_dev_pn("HEX")

    End Sub

    ''' <summary>
    ''' The EEPROM counterpart of read_firm_file_Click reads digits at &amp;H5C4 to &amp;H5CE and
    ''' then builds a version suffix from three single bytes.
    ''' </summary>
    Private Sub read_ee_file_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_ee_file.Click

        Dim openFile As New OpenFileDialog
        Dim index As Integer = 0

        openFile.Filter = "EEPROM File|*.eep"
        openFile.AddExtension = True

        Try

            If openFile.ShowDialog = Windows.Forms.DialogResult.OK Then

                VER_EE_BUF = New StringBuilder

                read_ee_file_box.Text = ""
                If (Not parseHexFile(VER_EE_BUF, openFile.FileName, "EEPROM", True)) Then
                    MsgBox("This program encountered a problem attempting to open and" + Environment.NewLine + "parse the given file.")
                    Exit Sub
                End If

                read_ee_file_box.Text = ""
                index = &H5C4

                While index <= &H5CE

                    If (Int("&H" & VER_EE_BUF.ToString(index, 2)) < 48 Or _
                       Int("&H" & VER_EE_BUF.ToString(index, 2)) > 57) Then
                        Call try_other_addressing_ee(True)
                        Exit Sub
                    End If

                    read_ee_file_box.AppendText(Chr(Int("&H" & VER_EE_BUF.ToString(index, 2))))
                    index += 2

                End While
                ' Appends " V", the byte at &H5D0, a dot, then the bytes at &H5D2 and &H5D4. For
                ' example, the bytes "1", "2" and "3" give " V1.23", and none of the three is
                ' checked as a digit.
                read_ee_file_box.AppendText(" V" + Chr(Int("&H" & VER_EE_BUF.ToString(&H5D0, 2))) + "." + Chr(Int("&H" & VER_EE_BUF.ToString(&H5D2, 2))) + Chr(Int("&H" & VER_EE_BUF.ToString(&H5D4, 2))))
            End If

        Catch ex As Exception
            MsgBox("There was an error parsing the file.")
        End Try
    End Sub

    Private Sub read_ee_dev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_ee_dev.Click

        read_ee_dev_box.Text = ""
        get_dev_pn("EEPROM")
    End Sub

    ''' <summary>
    ''' Replaces COMPort with a new SerialPort configured from the selections, closing an open port
    ''' first. Any failure ends in the outer Catch, including the optional "0" write when bSendPing
    ''' is set. That Catch clears valid_com and calls reset_coms with bShowErrors, swallowing errors
    ''' from reset_coms itself.
    ''' </summary>
    Private Sub OpenComPort(Optional ByVal bShowErrors As Boolean = True, Optional ByVal bSendPing As Boolean = False)
        Try

            If Not COMPort Is Nothing Then

                If COMPort.IsOpen Then
                    CloseComPort()
                    ' DoEvents and the 200 ms pause come after the close and before the port name
                    ' is opened again.
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(200)
                End If

                Try
                Catch
                End Try
            End If

            COMPort = New System.IO.Ports.SerialPort
            COMPort.PortName = ComPortsBox.Text
            COMPort.WriteTimeout = 2000
            ' An empty or non-numeric selection makes this assignment throw, and the outer Catch
            ' then resets the form.
            COMPort.BaudRate = BaudRateBox.SelectedItem
            ' Index 0 selects odd parity, 1 even and 2 none; any other index leaves the SerialPort
            ' default.
            If parity_box.SelectedIndex = 0 Then
                COMPort.Parity = System.IO.Ports.Parity.Odd
            ElseIf parity_box.SelectedIndex = 1 Then
                COMPort.Parity = System.IO.Ports.Parity.Even
            ElseIf parity_box.SelectedIndex = 2 Then
                COMPort.Parity = System.IO.Ports.Parity.None
            End If

            Try
                COMPort.Open()

                ' Both inner Catch blocks rethrow, so cleanup happens only once, in the outermost
                ' Catch.
                Try
                    If bSendPing Then
                        COMPort.Write("0")
                    End If
                Catch ex2 As Exception
                    Throw
                End Try

            Catch ex1 As Exception
                Throw
            End Try

        Catch ex As Exception

            Try
                valid_com = False
                reset_coms(bShowErrors)
            Catch

            End Try

        End Try
    End Sub

    Private Sub CloseComPort()
        If Not COMPort Is Nothing Then
            COMPort.Close()
        End If
    End Sub

#End Region

#Region "Configuration Startup Sequence"

    ''' <summary>
    ''' Unlike OpenComPort, this reconfigures and reopens the existing COMPort object instead of
    ''' creating one. If COMPort is Nothing, the IsOpen check throws and the first Catch resets the
    ''' form. Failures during setup, during Open or during the "0" write all clear valid_com and
    ''' call reset_coms with messages shown, and reset_coms also restores the cursor.
    ''' </summary>
    Private Sub connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connect.Click

        ' Set before trying, and cleared again on every failure path.
        valid_com = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        Try 'try to open the COMPort
            If COMPort.IsOpen Then
                COMPort.Close()
                Application.DoEvents()
                System.Threading.Thread.Sleep(200)
            End If

            COMPort.PortName = ComPortsBox.Text
            COMPort.WriteTimeout = 2000
            COMPort.BaudRate = BaudRateBox.SelectedItem

            If parity_box.SelectedIndex = 0 Then
                COMPort.Parity = System.IO.Ports.Parity.Odd
            ElseIf parity_box.SelectedIndex = 1 Then
                COMPort.Parity = System.IO.Ports.Parity.Even
            ElseIf parity_box.SelectedIndex = 2 Then
                COMPort.Parity = System.IO.Ports.Parity.None
            End If

        Catch ex As Exception 'can not open the COMPort

            valid_com = False
            reset_coms(True)

            Exit Sub 'terminate the Connect Function

        End Try

        Try

            COMPort.Open()
            Try
                ' Writing one byte shows that the port accepts output within the 2000 ms
                ' WriteTimeout.
                COMPort.Write("0")
            Catch ex As Exception

                valid_com = False
                reset_coms(True)

                Exit Sub 'terminate the Connect Function
            End Try

        Catch ex As Exception

            valid_com = False
            reset_coms(True)
            Exit Sub 'terminate the Connect Function

        End Try
        ' Echoes the rate that was actually applied to the port.
        BaudRateBox.Text = COMPort.BaudRate.ToString
        ' The selection controls stay locked while connected; reset_coms and disconnect_Click
        ' unlock them again.
        connect.Enabled = False
        ComPortsBox.Enabled = False
        BaudRateBox.Enabled = False
        parity_box.Enabled = False
        status_com_1.Text = COMPort.PortName

        set_success()

        Me.Cursor = Cursors.Default
        valid_com = True

    End Sub


    Private Sub mTimeout_box_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTimeout_box.ValueChanged
        ' Convert.ToInt32 rounds the Decimal value to the nearest integer, with ties going to the
        ' even number.
        MODBUS_TIMEOUT = Convert.ToInt32(mTimeout_box.Value)
    End Sub

    ''' <summary>
    ''' Returns the form to its disconnected look after a failure, and leaves the status label
    ''' unchanged when modB_tcp_cb is checked. It touches neither COMPort nor valid_com, so callers
    ''' clear valid_com themselves.
    ''' </summary>
    Public Function reset_coms(Optional ByVal bShowErrors As Boolean = True) As Boolean

        connect.Enabled = True
        ComPortsBox.Enabled = True
        BaudRateBox.Enabled = True
        parity_box.Enabled = True

        If (Not modB_tcp_cb.Checked) Then
            status_com_1.Text = "Device Not Connected"
        End If

        If bShowErrors Then
            MsgBox("Communication Timeout.  Ensure Device is connected to the selected communication port.")
        End If

        manual_coms_config = False
        Me.Cursor = Cursors.Default
        send_button.Enabled = False

    End Function

    ''' <summary>
    ''' Enters command mode, waits one second, sends "AT FD", and then sends "atcn" unless at_1
    ''' shows "RM". Unlike get_dev_pn, a failure only calls set_error and the sequence carries on.
    ''' </summary>
    Private Sub restore_defaults_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim cmd_string As String = ""

        set_sending(0)
        at_recv.Text = "---"
        at_recv.ForeColor = Color.Black
        ToolStripProgressBar2.Value = 20

        cmd_string = getCommandSequence()

        enter_flag = True
        If (Not ascii_txrx(cmd_string, 5)) Then 'go into AT command mode
            set_error("")
            enter_flag = False
        End If
        enter_flag = False

        ToolStripProgressBar2.Value = 40
        ' This sleep blocks the UI thread for one second between entering command mode and sending
        ' the next command.
        Threading.Thread.Sleep(1000)

        ToolStripProgressBar2.Value = 60
        cmd_string = "AT FD"
        If (Not ascii_txrx(cmd_string, 10)) Then
            set_error("")
        End If

        ' When at_1 reads "RM" in any case, exit_flag is never raised, the exit command is not
        ' sent, and success is reported directly.
        If at_1.Text.ToUpper = "RM" Then

            set_success()

        Else

            ToolStripProgressBar2.Value = 80
            cmd_string = "atcn"
            exit_flag = True
            If (Not ascii_txrx(cmd_string, 10)) Then
                set_error("")
                exit_flag = False
            Else
                ToolStripProgressBar2.Value = 95
                exit_flag = False
                set_success()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Closes the port and retries while it still reports open, counting only Close calls that
    ''' throw, up to 10 of them. Errors are swallowed, and the form is reset through set_clear
    ''' without the timeout message that reset_coms shows.
    ''' </summary>
    Private Sub disconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disconnect.Click

        Dim kounter As Integer = 0
        Me.Cursor = Cursors.WaitCursor

        Try
            CloseComPort()
        Catch ex As Exception
        End Try

        While COMPort.IsOpen And kounter < 10
            Try
                CloseComPort()
            Catch ex As Exception
                kounter += 1
            End Try
        End While

        If Not modB_tcp_cb.Checked Then
            status_com_1.Text = "Device Not Connected"
        End If

        set_clear()
        send_button.Enabled = False
        status_success_1.Visible = False
        connect.Enabled = True
        ComPortsBox.Enabled = True
        BaudRateBox.Enabled = True
        parity_box.Enabled = True
        Me.Cursor = Cursors.Default

        valid_com = False
    End Sub

    Private Sub BaudRateSelection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaudRateBox.SelectedIndexChanged
        ' The text is converted to Integer and applied to the current COMPort at once, even while
        ' the port is open.
        COMPort.BaudRate = BaudRateBox.Text
    End Sub

    Private Sub PortSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region

#Region "Addressing Mode Selection"

    ''' <summary>
    ''' gAddressingMode 0 selects Modbus, capping the address inputs at 247, the highest Modbus
    ''' unicast slave address. Mode 1 selects DR addressing with a 16-bit cap of 65535. The labels
    ''' for the active mode are shown and the other mode's labels are hidden.
    ''' </summary>
    Private Sub modbus_addressing_mode_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modbus_addressing_mode.CheckedChanged

        Dim i As Integer = 0
        If modbus_addressing_mode.Checked Then ' Modbus Addressing Mode
            gAddressingMode = 0
            m_addressing_label.Visible = True
            dr_addressing_label.Visible = False
            sConfig_extended_addr.Visible = False
            sConfig_modbus_addr.Visible = True
            lConfig_extended_addr.Visible = False
            lConfig_modbus_addr.Visible = True
            network_modbus_label.Visible = True
            network_dr_addressing_label.Visible = False
            nv_dr_addressing_label.Visible = False
            nv_modbus_addressing_label.Visible = True
            offset_modbus_label.Visible = True
            offset_dr_label.Visible = False
            lbl_mapping_addressing.Visible = True
            lbl_mapping_addressing_label.Visible = False

            query_network_box.Maximum = 247
            slave_id.Maximum = 247
            sConfig_dev_addr.Maximum = 247
            offset_addr.Maximum = 247

            ' Each control in config_dev_addr_list gets the same cap.
            While i <= config_dev_addr_list.Count - 1
                config_dev_addr_list.Item(i).Maximum = 247
                i = i + 1
            End While
            nudRegMapping.Maximum = 247

        Else ' DR Addressing Mode
            gAddressingMode = 1
            m_addressing_label.Visible = False
            dr_addressing_label.Visible = True
            sConfig_extended_addr.Visible = True
            sConfig_modbus_addr.Visible = False
            lConfig_extended_addr.Visible = True
            lConfig_modbus_addr.Visible = False
            network_modbus_label.Visible = False
            network_dr_addressing_label.Visible = True
            nv_dr_addressing_label.Visible = True
            nv_modbus_addressing_label.Visible = False
            offset_modbus_label.Visible = False
            offset_dr_label.Visible = True
            lbl_mapping_addressing.Visible = False
            lbl_mapping_addressing_label.Visible = True

            query_network_box.Maximum = 65535
            slave_id.Maximum = 65535
            sConfig_dev_addr.Maximum = 65535
            offset_addr.Maximum = 65535
            While i <= config_dev_addr_list.Count - 1
                config_dev_addr_list.Item(i).Maximum = 65535
                i = i + 1
            End While
            nudRegMapping.Maximum = 65535
        End If

    End Sub

    ''' <summary>
    ''' Branches on modbus_addressing_mode.Checked rather than on its own control, so both handlers
    ''' pick the same mode. This one also caps reg_view_addr but leaves query_network_box and the
    ''' network labels unchanged.
    ''' </summary>
    Private Sub data_radio_addressing_mode_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles data_radio_addressing_mode.CheckedChanged

        Dim i As Integer = 0
        If modbus_addressing_mode.Checked Then ' Modbus Addressing Mode
            gAddressingMode = 0
            m_addressing_label.Visible = True
            dr_addressing_label.Visible = False
            lbl_mapping_addressing.Visible = True
            lbl_mapping_addressing_label.Visible = False
            sConfig_extended_addr.Visible = False
            sConfig_modbus_addr.Visible = True
            lConfig_extended_addr.Visible = False
            lConfig_modbus_addr.Visible = True
            nv_dr_addressing_label.Visible = False
            nv_modbus_addressing_label.Visible = True
            offset_modbus_label.Visible = True
            offset_dr_label.Visible = False
            slave_id.Maximum = 247
            sConfig_dev_addr.Maximum = 247
            reg_view_addr.Maximum = 247
            offset_addr.Maximum = 247
            While i <= config_dev_addr_list.Count - 1
                config_dev_addr_list.Item(i).Maximum = 247
                i = i + 1
            End While
            nudRegMapping.Maximum = 247
        Else ' DR Addressing Mode
            gAddressingMode = 1
            m_addressing_label.Visible = False
            dr_addressing_label.Visible = True
            sConfig_extended_addr.Visible = True
            sConfig_modbus_addr.Visible = False
            lConfig_extended_addr.Visible = True
            lConfig_modbus_addr.Visible = False
            nv_dr_addressing_label.Visible = True
            nv_modbus_addressing_label.Visible = False
            offset_modbus_label.Visible = False
            offset_dr_label.Visible = True
            lbl_mapping_addressing.Visible = False
            lbl_mapping_addressing_label.Visible = True
            slave_id.Maximum = 65535
            sConfig_dev_addr.Maximum = 65535
            reg_view_addr.Maximum = 65535
            offset_addr.Maximum = 65535
            While i <= config_dev_addr_list.Count - 1
                config_dev_addr_list.Item(i).Maximum = 65535
                i = i + 1
            End While
            nudRegMapping.Maximum = 65535
        End If

    End Sub

#End Region

#Region "Reset Button"

    ''' <summary>
    ''' send_button follows this box, but reset_coms and disconnect_Click disable it whatever the
    ''' box shows.
    ''' </summary>
    Private Sub enable_AT_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_AT_cb.CheckedChanged

        If enable_AT_cb.Checked Then
            send_button.Enabled = True
        Else
            send_button.Enabled = False
        End If

    End Sub

#End Region

#Region "Change Boot Strategy Button"


    ''' <summary>
    ''' get_dev_pn reads isAutoBoot to decide whether command mode and ATRM come before the version
    ''' request.
    ''' </summary>
    Private Sub auto_boot_button_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles auto_boot_button.CheckedChanged

        If auto_boot_button.Checked Then
            isAutoBoot = True
        Else
            isAutoBoot = False
        End If

    End Sub

    ''' <summary>
    ''' Writes the opposite of its own check state into the same flag, so it agrees with
    ''' auto_boot_button when the two toggle together.
    ''' </summary>
    Private Sub manual_boot_button_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manual_boot_button.CheckedChanged

        If manual_boot_button.Checked Then
            isAutoBoot = False
        Else
            isAutoBoot = True
        End If

    End Sub

    Private Sub check_version_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check_version.CheckedChanged

        If check_version.Checked Then
            check_version_flag = True
        Else
            check_version_flag = False
        End If

    End Sub
#End Region

#Region "Offset Calibration Button"

    ''' <summary>
    ''' Reads one register from the device at offset_addr in the current addressing mode; it is the
    ''' same register number that offset_send_Click writes. get_mod_offset_flag stays raised only
    ''' for this read and is cleared on both outcomes.
    ''' </summary>
    Private Sub offset_get_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offset_get.Click

        set_sending_get()
        get_mod_offset_flag = True


        If (Not read_registers(gAddressingMode, offset_addr.Value, 6502, 1, 6, 0)) Then
            set_error(return_error(6, 0))
            get_mod_offset_flag = False
            Exit Sub
        End If

        get_mod_offset_flag = False
        ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
        set_success()

    End Sub

    Private Sub offset_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offset_send.Click
        set_sending_get()

        ' The offset is sent as at least four hex digits; for example, 300 becomes "12C" and then
        ' "012C". On failure this handler returns without calling set_error or set_success.
        If (Not write_registers(gAddressingMode, offset_addr.Value, 6502, 1, Hex(dev_offset_box.Value).PadLeft(4, Chr(&H30)), 6, 0)) Then
            Exit Sub
        End If

        ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
        set_success()

    End Sub
#End Region

End Class
