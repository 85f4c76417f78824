' Provides a collapsible settings panel for one output channel and writes its values to a Modbus
' device. When the user clicks submit, parse_node walks the group elements in data_node, picks
' each group whose control_index equals this control's Tag, builds a hex register payload from the
' form fields, and sends it through a Connection object. The COMport and modbusTimeout properties
' are passed on to that Connection, so both must be set before submitting. Clicking the header
' areas switches the panel between a collapsed and an expanded height.
Imports System.IO.Ports
Imports System.Xml
Imports StaffDotNet.CollapsiblePanel
Imports System.Drawing
Public Class AnalogOutput
    ''' <summary>
    ''' The port assigned through COMport replaces this default and is also handed to conn, so both
    ''' hold the same SerialPort.
    ''' </summary>
    Dim cp As SerialPort = New SerialPort
    Dim gNode As XmlNode = Nothing
    Dim g_frame As Double = 0
    ''' <summary>
    ''' True only while write_registers is running inside parse_node, and reset whether the write
    ''' succeeds or fails.
    ''' </summary>
    Dim write_device_params As Boolean
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    ''' <summary>
    ''' Filled with six entries on Load and exposed through SwitchPowerState; nothing else in this
    ''' class reads it.
    ''' </summary>
    Dim sp_state As New ArrayList
    Dim ioPanelList As New ArrayList
    Dim MB_TIMEOUT As Integer = 0 'decimal
    Dim s_ext_input As UInt16 = 0 'decimal
    ''' <summary>
    ''' Every register write and every sending, success or error status in this class goes through
    ''' this one Connection.
    ''' </summary>
    Dim conn As New Connection
    ''' <summary>
    ''' True when the panel is expanded to height 200 and False when it is collapsed to height 30.
    ''' </summary>
    Dim gIsBig As Boolean = False
    Public Property SwitchPowerState() As ArrayList
        Get
            Return sp_state
        End Get
        Set(ByVal value As ArrayList)
            sp_state = value
        End Set
    End Property
    Public Property data_node() As XmlNode
        Get
            Return gNode
        End Get
        Set(ByVal value As XmlNode)
            gNode = value
        End Set
    End Property
    Public Property global_frame() As Double
        Get
            Return g_frame
        End Get
        Set(ByVal value As Double)
            g_frame = value
        End Set
    End Property
    Public Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            ' The timeout is stored here and also pushed to conn, because conn is what waits for
            ' the device.
            conn.modbusTimeout = value
        End Set
    End Property
    Public Property ext_input_params() As UInt16
        Get
            Return s_ext_input
        End Get
        Set(ByVal value As UInt16)
            s_ext_input = value
        End Set
    End Property
    Public Property COMport() As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As SerialPort)
            cp = value
            conn.COMport = cp
        End Set
    End Property
    Public Property iPanelList() As ArrayList
        Get
            Return ioPanelList
        End Get
        Set(ByVal value As ArrayList)
            ioPanelList = value
        End Set
    End Property
    ''' <summary>
    ''' Maps a voltage to a code between 1 and 255 that falls as the voltage rises, using clamps at
    ''' both ends and a rational curve in between.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16
        Dim voltage_code As Double

        If (Vout >= 28.5) Then
            Return 1
        ElseIf (Vout <= 4.5) Then
            Return 255
        Else
            ' Worked example for Vout = 12: -34.68 * (12 - 28.9388) = 587.44, and dividing by (12
            ' - 1.255) = 10.745 gives 54.67.
            voltage_code = (-34.68) * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            ' The cap keeps the code at 255 or below, and the conversion to UInt16 rounds, so
            ' 54.67 is returned as 55.
            Return Math.Min(voltage_code, 255)
        End If
    End Function
    ''' <summary>
    ''' parse_node reports its own progress and success, so this handler only needs to set the error
    ''' status when parse_node fails.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        If (parse_node() = False) Then
            conn.set_error("")
        End If
    End Sub
    Public Function parse_node() As Boolean
        Try
            Dim quant_reg_2_write As Integer = 0
            Dim start_address As Integer = 0
            Dim pkt As String = ""
            Dim cntrl_index As Integer = 0
            Dim right_parent As String = ""
            Dim payload As String = ""
            Dim progress_increment As Double = 0
            Dim sendReciveRatio As Integer = 0
            ' Needs data_node to contain io_parameters/param_sections. If it is missing, the
            ' exception is caught below and shown in a message box.
            Dim param_section As XmlElement = gNode.Item("io_parameters").Item("param_sections")
            Dim groupList As XmlNodeList = param_section.GetElementsByTagName("group")
            Dim group As XmlNode
            ' The progress bar's range is split evenly across all groups, including groups that
            ' belong to other channels.
            progress_increment = frmMain.ToolStripProgressBar2.Maximum / groupList.Count
            conn.set_sending()
            For Each group In groupList
                cntrl_index = Int(group.Item("control_index").InnerText)
                ' Only groups whose control_index text matches this control's Tag are written. All
                ' the others only advance the progress bar.
                If (cntrl_index = Int(Me.Tag)) Then
                    start_address = Int(group.Item("start_addr").InnerText)
                    ' The first attribute of the group's parent element gives the channel kind,
                    ' such as "Input", "Output" or "Analog Output".
                    right_parent = group.ParentNode.Attributes(0).InnerText
                    ' The address range is inclusive: start_addr 10 and end_addr 14 give 5
                    ' registers. For "Input" the count is reduced by one.
                    quant_reg_2_write = Int(group.Item("end_addr").InnerText) - start_address + 1
                    If (right_parent = "Input") Then
                        quant_reg_2_write = quant_reg_2_write - 1
                    End If
                    ' Only "Output" and "Analog Output" produce a payload. Any other kind, or a
                    ' count that does not match, returns an empty string and stops the whole
                    ' submit.
                    payload = build_payload_string(quant_reg_2_write, right_parent)
                    If (payload = "") Then
                        Return False
                    End If
                    write_device_params = True
                    If (conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), start_address, quant_reg_2_write, payload, 1, 0) = False) Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False
                End If
                ' A failure to update the progress bar, for example a value above Maximum, is
                ' ignored so that it cannot stop the writes.
                Try
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + progress_increment
                Catch ex As Exception

                End Try
            Next
            ' Success is reported only after every group has been processed without an early
            ' return.
            conn.set_success()
        Catch ex As Exception
            MsgBox(ex.Message())
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Each field adds four hex digits, which is one 16-bit register. "Output" gives 3 registers
    ''' and "Analog Output" gives 5, in the order they are appended here.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim data_str As String = ""
        Dim fpattern As String = ""
        Dim field_count As Integer = 0
        Try

            Dim num As UInt16
            If (control_key = "Output") Then
                If enable_box.Checked = True Then
                    data_str = data_str + "0001"
                Else
                    data_str = data_str + "0000"
                End If
                If enable_fp_ON.Checked = True Then
                    data_str = data_str + "0001"
                Else
                    data_str = data_str + "0000"
                End If
                ' SelectedIndex is -1 when nothing is selected, and index 0 is sent then.
                num = Math.Max(fp_dropdown.SelectedIndex, 0)

                ' The selected flash-pattern index is sent as four hex digits. For example, index
                ' 3 becomes "0003".
                data_str = data_str + Hex(get_flash_pattern_index(num)).PadLeft(4, "0")


            ElseIf (control_key = "Analog Output") Then
                ' If a numeric value is outside 0 to 65535, Convert throws. The catch below then
                ' shows the message and returns an empty payload.
                num = Convert.ToUInt16(max_value.Value)
                ' The value is padded to a fixed width. For example, max_value 100 gives Hex "64",
                ' which is padded to "0064".
                data_str = data_str + Hex(num).PadLeft(4, "0")
                num = Convert.ToUInt16(min_value.Value)
                data_str = data_str + Hex(num).PadLeft(4, "0")


                If fullscale_on.Checked = True Then
                    data_str = data_str + "0001"
                Else
                    data_str = data_str + "0000"
                End If

                If hold_state_ON.Checked = True Then
                    data_str = data_str + "0001"
                Else
                    data_str = data_str + "0000"
                End If


                num = CType(df_output.Value, UInt16)
                data_str = data_str + Hex(num).PadLeft(4, "0")

            Else
                Return ""
            End If

            ' The register count taken from the XML must equal the payload length divided by 4. A
            ' 20-character Analog Output payload matches only a count of 5.
            If (quant_reg <> (data_str.Length) / 4) Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message())
            Return ""
        End Try

        Return data_str
    End Function
    ''' <summary>
    ''' Indexes 0 through 10 map to themselves. Any other index gives -1.
    ''' </summary>
    Function get_flash_pattern_index(ByVal num As UInt16) As Integer

        If (num = 0) Then
            Return 0
        ElseIf (num = 1) Then
            Return 1
        ElseIf (num = 2) Then
            Return 2
        ElseIf (num = 3) Then
            Return 3
        ElseIf (num = 4) Then
            Return 4
        ElseIf (num = 5) Then
            Return 5
        ElseIf (num = 6) Then
            Return 6
        ElseIf (num = 7) Then
            Return 7
        ElseIf (num = 8) Then
            Return 8
        ElseIf (num = 9) Then
            Return 9
        ElseIf (num = 10) Then
            Return 10

        Else
            Return -1
        End If

    End Function
    ''' <summary>
    ''' Unchecking enable_box greys out every other setting. enable_box itself is not touched, so it
    ''' stays clickable and can turn the settings back on.
    ''' </summary>
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If (enable_box.Checked = True) Then
            enable_form()
        Else

            disable_form()
        End If
    End Sub
    Public Function disable_form() As Boolean
        hold_state_OFF.Enabled = False
        hold_state_ON.Enabled = False
        df_output.Enabled = False
        fullscale_off.Enabled = False
        fullscale_on.Enabled = False
        min_value.Enabled = False
        max_value.Enabled = False
        enable_fp_OFF.Enabled = False
        enable_fp_ON.Enabled = False
        fp_dropdown.Enabled = False
    End Function
    Public Function enable_form() As Boolean
        hold_state_OFF.Enabled = True
        hold_state_ON.Enabled = True
        df_output.Enabled = True
        fullscale_off.Enabled = True
        fullscale_on.Enabled = True
        min_value.Enabled = True
        max_value.Enabled = True
        enable_fp_OFF.Enabled = True
        enable_fp_ON.Enabled = True
        fp_dropdown.Enabled = True
    End Function

    ''' <summary>
    ''' Appends four False values, then 0, then False. Because Load adds to the list instead of
    ''' replacing it, it grows if Load runs again.
    ''' </summary>
    Private Sub AnalogOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(0)
        sp_state.Add(False)
    End Sub


    ''' <summary>
    ''' Clicking these background panels moves focus to a link label on frmMain, away from the input
    ''' fields.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        frmMain.LinkLabel2.Select()
    End Sub


    ''' <summary>
    ''' Switches between collapsed (790 x 30) and expanded (790 x 200) and changes the plus/minus
    ''' icon to match. The control click, the IO_Name click and Panel3 repeat the same toggle.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If
    End Sub
    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click

        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' The setter changes only the flag, not the size or the icon. The next click then toggles
    ''' starting from the value set here.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            gIsBig = value
        End Set
    End Property


    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If

        ' Besides toggling, Panel3 also moves focus to the frmMain link label, the same way the
        ' other panels do.
        frmMain.LinkLabel2.Select()
    End Sub
End Class
