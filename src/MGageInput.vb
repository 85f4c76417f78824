' A collapsible settings panel for one device input: its control values become a string of
' four-digit hex register values, which are written to the device through a Connection. Submitting
' runs parse_node, which finds the XML groups whose control_index equals this panel's Tag. For
' each such group it takes the register range and the layout name, gets the matching payload from
' build_payload_string and writes it, advancing the main form's progress bar for every group. Set
' data_node, global_frame, COMport and modbusTimeout before submitting; the last two are also
' passed to the connection.
Imports System.Drawing.Drawing2D

Public Class MGageInput

    Private cp As New System.IO.Ports.SerialPort 'this serial port should be created ONCE per application lifetime
    Private gNode As Xml.XmlNode = Nothing
    ''' <summary>
    ''' Frame length that sample intervals are counted in. It divides the interval in
    ''' build_payload_string and sets the snap step in sample_interval_ValueChanged_1, so it must be
    ''' nonzero before either runs.
    ''' </summary>
    Private g_frame As Double = 0.0
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    Private sp_state As New ArrayList
    ''' <summary>
    ''' Sibling I/O panels, read by late binding in check_for_multiple_switchpowers.
    ''' </summary>
    Private ioPanelList As New ArrayList

    Private MB_TIMEOUT As Integer = 0
    Private s_ext_input As UInt16 = 0

    Private conn As New Connection

    ''' <summary>
    ''' Register text copied unchanged into the payload at the slot equal to its index: entries 3 to
    ''' 6 for the Input layout.
    ''' </summary>
    Private _reg_list As New List(Of String)
    ''' <summary>
    ''' Same for the Mgage Input layout, using entries 0, 1, 6 and 10.
    ''' </summary>
    Private _m_reg_list As New List(Of String)


    Public Property data_node() As Xml.XmlNode
        Get
            Return gNode

        End Get
        Set(ByVal value As Xml.XmlNode)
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
            ' Also handed to the connection, which performs the register writes.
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
    Public Property COMport() As System.IO.Ports.SerialPort
        Get
            Return cp

        End Get
        Set(ByVal value As System.IO.Ports.SerialPort)
            cp = value
            ' The connection gets the same port object, so after assignment the panel and the
            ' connection refer to one port.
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

    Public Property InputRegList() As List(Of String)
        Get
            Return _reg_list

        End Get
        Set(ByVal value As List(Of String))
            _reg_list = value
        End Set
    End Property

    Public Property MgageRegList() As List(Of String)
        Get
            Return _m_reg_list

        End Get
        Set(ByVal value As List(Of String))
            _m_reg_list = value
        End Set
    End Property

    ''' <summary>
    ''' Maps a voltage to a code that falls as the voltage rises: 28.5 or above gives 1, 4.5 or
    ''' below gives 255. In between it computes -34.68·(V−28.9388)/(V−1.255), rounds it and caps it
    ''' at 255. For 12 V: -34.68 × -16.9388 = 587.44, and 587.44 / 10.745 = 54.67, which rounds to
    ''' 55.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16

        Dim voltage_code As Double

        If Vout >= 28.5 Then
            calc_voltage = 1
        ElseIf Vout <= 4.5 Then
            calc_voltage = 255
        Else
            voltage_code = -34.68 * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            calc_voltage = Math.Min(Math.Round(voltage_code), 255)
        End If


    End Function


    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Shows a message and returns False when this panel is enabled and a switch power channel is
    ''' used by more than one input. It also does so when a channel is used by one input while any
    ''' switch power output panel is enabled. Otherwise it returns True.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim i As Integer = 0
        Dim sp_checker As New ArrayList
        sp_checker.Add(New ArrayList)
        sp_checker.Add(New ArrayList)
        sp_checker.Add(New ArrayList)
        sp_checker.Add(New ArrayList)

        Dim is_sp_enabled As Boolean = False

        ' Members are resolved at run time. A panel lacking a member throws, and the empty Catch
        ' skips the rest of that panel. A switch power output panel therefore still sets
        ' is_sp_enabled before any failure on the enable_sp_ boxes.
        For i = 0 To ioPanelList.Count - 1
            Try
                If ioPanelList(i).Name = "HBridgeSwitchPowerOutput" Or ioPanelList(i).Name = "SwitchPowerOutput" Then
                    If ioPanelList(i).enable_box.Checked Then
                        is_sp_enabled = True
                    End If
                End If

                ' A box counts only when it is both checked and enabled. Each of the four lists
                ' collects one entry per input using that channel.
                If ioPanelList(i).enable_sp_1.Checked = True And ioPanelList(i).enable_sp_1.Enabled Then
                    sp_checker(0).Add(True)
                End If
                If ioPanelList(i).enable_sp_2.Checked = True And ioPanelList(i).enable_sp_2.Enabled Then
                    sp_checker(1).Add(True)
                End If
                If ioPanelList(i).enable_sp_3.Checked = True And ioPanelList(i).enable_sp_3.Enabled Then
                    sp_checker(2).Add(True)
                End If
                If ioPanelList(i).enable_sp_4.Checked = True And ioPanelList(i).enable_sp_4.Enabled Then
                    sp_checker(3).Add(True)
                End If
            Catch ex As Exception

            End Try

        Next

        ' Conflicts are reported only when this panel's own enable box is checked. For example,
        ' two panels with enable_sp_2 ticked put two entries in list 1, and the check fails.
        If enable_box.Checked = True Then
            For i = 0 To sp_checker.Count - 1
                If sp_checker(i).Count > 1 Then
                    'stop and say abort
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                ElseIf sp_checker(i).Count = 1 And is_sp_enabled Then
                    'stop and say abort
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If

            Next
        End If


        Return True
    End Function

    ''' <summary>
    ''' Writes this panel's settings for every matching group. It returns False on an empty payload,
    ''' a failed write or any exception, which is shown in a message box, and True once all groups
    ''' are done.
    ''' </summary>
    Public Function parse_node() As Boolean
        Dim quant_reg, reg_section As Integer
        Dim start_addr, address As Integer
        Dim digital_bytes As String
        Dim control_key As String = ""
        Dim control_index As Integer
        Dim payload_string As String = ""
        Dim progress_incrementer As Double = 0.0
        Dim count As Integer = 0
        quant_reg = 0
        address = 0
        start_addr = 0
        control_index = 0
        digital_bytes = ""
        Dim doc As Xml.XmlElement
        Dim nodes As Xml.XmlNodeList
        Dim n As Xml.XmlNode


        ' ============ PARSE XML EVENT =============== 
        Try
            ' data_node must contain io_parameters/param_sections; if either element is missing,
            ' the code throws and the outer Catch reports it.
            doc = gNode.Item("io_parameters").Item("param_sections")
            nodes = doc.GetElementsByTagName("group")
            ' Every group, matching or not, advances the bar by an equal share of its Maximum.
            progress_incrementer = frmMain.ToolStripProgressBar2.Maximum / nodes.Count
            ' set_success is reached only on the full path. Early returns leave the status to
            ' submit_Click_1, which calls set_error.
            conn.set_sending()
            For Each n In nodes
                control_index = Int(n("control_index").InnerText)
                ' Tag holds this panel's control_index, so groups for other panels are skipped.
                If control_index = Int(Me.Tag) Then
                    start_addr = Int(n("start_addr").InnerText)
                    ' The parent's first attribute names the register layout, Input or Mgage
                    ' Input, that build_payload_string switches on.
                    control_key = n.ParentNode.Attributes(0).InnerText

                    ' The range is inclusive: start 10 and end 17 give 8 registers.
                    quant_reg = (Int(n("end_addr").InnerText) - start_addr) + 1
                    payload_string = build_payload_string(quant_reg, control_key)
                    ' An empty payload means one of three things: the layout was unknown, the
                    ' length did not match the range, or a control value failed to convert.
                    If payload_string = "" Then
                        Return False
                    End If
                    ' This flag is true only while the write call runs.
                    write_device_params = True
                    If conn.write_registers(frmMain.AddressingMode, frmMain.slave_id.Value, start_addr, quant_reg, payload_string, 1, 0) = False Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False
                End If
                ' After rounding, the sum can exceed Maximum. The inner Catch keeps that from
                ' aborting the remaining writes.
                Try
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + progress_incrementer
                Catch ex As Exception

                End Try
            Next
            conn.set_success()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Builds consecutive four-digit hex register values in device order. It returns "" on an
    ''' unknown layout, a length mismatch or an exception.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim final_string As String = ""
        Dim interval_hex As String = ""
        Dim i As Integer = 0

        Try
            ' Input layout, slot by slot: the enable flag, the interval as a 32-bit frame count
            ' over two registers, InputRegList entries 3 to 6, then the out-of-synch flag.
            If control_key = "Input" Then
                If enable_box.Checked Then
                    final_string = final_string + "0001"
                Else
                    final_string = final_string + "0000"
                End If

                Dim frame_count As UInt32
                ' The interval is converted to whole frames. With an interval of 0.5 and a frame
                ' of 0.01 this gives 50, written as 00000032. A zero frame, or a result outside
                ' the UInt32 range, throws and is caught below.
                frame_count = sample_interval.Value / g_frame
                interval_hex = Hex(frame_count).PadLeft(8, "0")

                final_string = final_string + interval_hex
                final_string = final_string & InputRegList(3) & InputRegList(4) & InputRegList(5) & InputRegList(6)


                If out_of_synch_box.Checked Then
                    final_string += "0001"
                Else
                    final_string += "0000"
                End If
            ElseIf control_key = "Mgage Input" Then
                ' The Mgage Input layout fills slots 0 to 12 when each list entry holds one
                ' register. The order is: entries 0 and 1, median flag, median tau, sample high,
                ' sample low, entry 6, delta, threshold, hysteresis, entry 10, drift threshold and
                ' drift tau.
                final_string = MgageRegList(0) + MgageRegList(1)

                ' The median flag is inverted: 0000 when median is checked, 0001 when it is not.
                If cbMedian.Checked = True Then
                    final_string += "0000"
                Else
                    final_string += "0001"
                End If

                ' Going through UInt16 limits each value to 0–65535; anything else throws and is
                ' caught. Hex then gives at most four digits, so PadLeft yields exactly one
                ' register; for example, 300 becomes 012C.
                Dim hex_var As UInt16
                'median tau
                hex_var = nudMedianTau.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                hex_var = sample_high.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                hex_var = sample_low.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                final_string = final_string + MgageRegList(6)

                hex_var = delta.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                hex_var = threshold.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                hex_var = hysteresis.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                final_string = final_string + MgageRegList(10)

                hex_var = nudDriftThreshold.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")

                hex_var = nudDriftTau.Value
                final_string = final_string & Hex(hex_var).PadLeft(4, "0")
            Else
                Return ""
            End If

            ' Each register is four hex characters, so the string must hold exactly quant_reg of
            ' them. A length not divisible by 4 gives a fraction here that never matches.
            If quant_reg <> final_string.Length / 4 Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
        Return final_string

    End Function

    ''' <summary>
    ''' Turns the interval, sample, threshold, delta, hysteresis and out-of-synch controls on or
    ''' off; neither helper touches the median or drift controls.
    ''' </summary>
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked = True Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    Public Function disable_form() As Boolean
        sample_interval.Enabled = False
        sample_high.Enabled = False
        sample_low.Enabled = False
        threshold.Enabled = False
        delta.Enabled = False
        hysteresis.Enabled = False
        out_of_synch_box.Enabled = False

    End Function
    Public Function enable_form() As Boolean
        sample_interval.Enabled = True
        sample_high.Enabled = True
        sample_low.Enabled = True

        threshold.Enabled = True
        delta.Enabled = True
        hysteresis.Enabled = True

        out_of_synch_box.Enabled = True
    End Function


    Private Sub AnalogInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(0)
        sp_state.Add(False)


    End Sub
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mod_val As Double

        mod_val = Math.Round(sample_interval.Value Mod g_frame, 2)
        If mod_val <> 0 Then
            If mod_val = 3 / 100 Then 'looks like we have 3 mod x remainder
                sample_interval.Value = sample_interval.Value + (1 / 100)
            ElseIf mod_val = 2 / 100 Then 'we have 2 mod x remainder
                sample_interval.Value = sample_interval.Value + (2 / 100)
            ElseIf mod_val = 1 / 100 Then
                sample_interval.Value = sample_interval.Value + (3 / 100)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles between the collapsed 790×30 and expanded 790×275 sizes and swaps the plus and minus
    ''' icons; gIsBig records which size is shown.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 275)
            gIsBig = True

        End If


    End Sub

    ''' <summary>
    ''' Starts False, so the first toggle expands the panel.
    ''' </summary>
    Private gIsBig As Boolean

    ''' <summary>
    ''' Clicking the panel background toggles it the same way as the icon does.
    ''' </summary>
    Private Sub io_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If gIsBig Then
            'transform into small panel
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 275)
            gIsBig = True

        End If

    End Sub

    ''' <summary>
    ''' Clicking the name label toggles it too.
    ''' </summary>
    Private Sub io_click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig Then
            'transform into small panel
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 275)
            gIsBig = True

        End If

    End Sub
    ''' <summary>
    ''' True expands the panel and False collapses it.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            ' Unlike the click handlers, this sets the state directly instead of toggling, so
            ' assigning the current value changes nothing visible.
            If Not value Then
                'transform into small panel
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New System.Drawing.Point(790, 30)
                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New System.Drawing.Point(790, 275)
                gIsBig = True

            End If


        End Set
    End Property

    ''' <summary>
    ''' Toggles like the other handlers, then moves focus to the main form's link label.
    ''' </summary>
    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If gIsBig Then
            'transform into small panel
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 275)
            gIsBig = True

        End If
        frmMain.LinkLabel2.Select()

    End Sub

    Private Sub sample_interval_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        Dim mod_val As Double

        ' Rounding to two decimals absorbs floating-point error in the remainder. Remainders of
        ' 0.01, 0.02 and 0.03 get 0.03, 0.02 and 0.01 added, which lands on the next multiple when
        ' the frame is 0.04: 0.05, 0.06 and 0.07 all become 0.08. Other remainders are left as
        ' they are. Setting Value raises this handler again, and that call finds a remainder of 0.
        mod_val = Math.Round(sample_interval.Value Mod g_frame, 2)
        If mod_val <> 0 Then
            If mod_val = 3 / 100 Then 'looks like we have 3 mod x remainder
                sample_interval.Value = sample_interval.Value + (1 / 100)
            ElseIf mod_val = 2 / 100 Then 'we have 2 mod x remainder
                sample_interval.Value = sample_interval.Value + (2 / 100)
            ElseIf mod_val = 1 / 100 Then
                sample_interval.Value = sample_interval.Value + (3 / 100)
            End If
        End If

    End Sub

    Private Sub submit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        ' A failed parse_node sets the connection's error state, passing an empty message.
        If parse_node() = False Then
            conn.set_error("")
        End If
    End Sub
End Class
