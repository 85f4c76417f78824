Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Math
Imports System.Runtime.InteropServices
''' <summary>
''' Collapsible panel for one H-bridge switch-power output. Send checks for conflicting assignments,
''' then writes the register groups whose control_index equals this panel's Tag.
''' </summary>
Public Class HBridgeSwitchPowerOutput

    'new device type for MH
    Dim cp As New SerialPort    'COMportID

    Dim gNode As Xml.XmlNode = Nothing
    ''' <summary>
    ''' Starts at 0. global_frame must hold the frame period before a send or a timing edit, since
    ''' both divide by it.
    ''' </summary>
    Dim g_frame As Double = Nothing 'frame period for MH network, in seconds
    Dim write_device_params As Boolean = False
    Dim num_bytes As Integer = 0 'size of the data to be received, in bytes.
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim sp_enable_list As New ArrayList

    Dim ioPanelList As New ArrayList
    Dim dpPanelList As New ArrayList

    Dim conn As New Connection()
    Dim MB_TIMEOUT As Integer = 0

    Public Property data_node As Xml.XmlNode
        Set(node As System.Xml.XmlNode)
            gNode = node
        End Set
        Get
            Return gNode
        End Get
    End Property

    Public Property global_frame As Double
        Set(ByVal value As Double)
            g_frame = value
        End Set
        Get
            Return g_frame
        End Get
    End Property

    Public Property sp_list As ArrayList
        Set(ByVal value As ArrayList)
            sp_enable_list = value
        End Set
        Get
            Return sp_enable_list
        End Get
    End Property

    ''' <summary>
    ''' The register value runs opposite to voltage: 28.5 V and above send 1, and 4.5 V and below
    ''' send 255. sp_voltage passes a Decimal, which widens to Double here.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16
        'Voltage is calculated to support flash pattern amplitude field (up to 28.5V). Register settings are for voltage
        'Data: Register Value 999=V(out)>=28.9388; Register Value 10200=V(out)<=1.255; Register Value 63836=V(out)<=30.9523; Register Value 1=V(out)>=28.5; Register Value 2054=V(out)<=28.5;Register Value 12454=V(out)<=4.8188; Register Value 3105=V(out)<=5; Register Value 255=V(out)<=4.5; Register Value 65279=V(out)<=28.91
        If Vout >= 28.5 Then
            Return 1
        ElseIf Vout <= 4.5 Then
            Return 255
        Else
            ' Between the clamps the register falls as voltage rises. For example, 12 V gives
            ' (-34.68 * -16.9388) / 10.745 = 54.67, and 5 V gives 221.68.
            Dim voltage_code As Double = (-34.68 * (Vout - 28.9388)) / (Vout - 1.255)
            ' CType rounds to the nearest whole number, so 12 V is sent as 55 and 5 V as 222. At
            ' the 0.1 V steps of sp_voltage, 4.6 V gives 252.
            Return CType(Math.Min(voltage_code, 255), UInt16)
        End If
    End Function

    ''' <summary>
    ''' Forwarded to conn, which performs the register writes. Setting MB_TIMEOUT alone would not
    ''' reach it.
    ''' </summary>
    Public Property modbusTimeout() As Integer
        Set(value As Integer)
            MB_TIMEOUT = value
            conn.modbusTimeout = value
        End Set
        Get
            Return MB_TIMEOUT
        End Get
    End Property

    ''' <summary>
    ''' As with modbusTimeout, the port must reach conn as well.
    ''' </summary>
    Public Property COMport As SerialPort
        Set(value As SerialPort)
            cp = value
            conn.COMport = cp
        End Set
        Get
            Return cp
        End Get
    End Property

    Public Property iPanelList() As ArrayList
        Set(value As ArrayList)
            ioPanelList = value
        End Set
        Get
            Return ioPanelList
        End Get
    End Property

    Public Property dPanelList() As ArrayList
        Set(value As ArrayList)
            dpPanelList = value
        End Set
        Get
            Return dpPanelList
        End Get
    End Property

    ''' <summary>
    ''' set_error is called here for every failure, so parse_node leaves that to its caller.
    ''' </summary>
    Private Sub submit_Click(sender As Object, e As EventArgs) Handles submit.Click
        If parse_node() = False Then
            conn.set_error("")
        End If
    End Sub

    ''' <summary>
    ''' Shows a message and returns False on a conflict. Otherwise it returns True, including when
    ''' this panel is disabled.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim inputCount As Integer = 0
        ' inputs_used(i) gets one entry per input panel that has switch power i+1 checked and enabled.
        Dim inputs_used As New ArrayList
        inputs_used.Add(New ArrayList)
        inputs_used.Add(New ArrayList)
        inputs_used.Add(New ArrayList)
        inputs_used.Add(New ArrayList)


        'check input list for modules that may have been enable and already assigned a switch power
        Dim sp_output_enabled = False
        For inputCount = 0 To ioPanelList.Count - 1
            Try
                ' Any enabled panel of either switch-power kind sets this flag.
                If ioPanelList(inputCount).Name = "HBridgeSwitchPowerOutput" Or ioPanelList(inputCount).Name = "SwitchPowerOutput" Then
                    If ioPanelList(inputCount).enable_box.Checked = True Then
                        sp_output_enabled = True
                    End If
                End If

                ' Late-bound: a panel without these members throws, and the Catch skips the rest
                ' of that panel. A flag already set above still counts.
                If ioPanelList(inputCount).enable_sp_1.Checked = True And ioPanelList(inputCount).enable_sp_1.Enabled Then
                    inputs_used(0).Add(True)
                End If
                If ioPanelList(inputCount).enable_sp_2.Checked = True And ioPanelList(inputCount).enable_sp_2.Enabled Then
                    inputs_used(1).Add(True)
                End If
                If ioPanelList(inputCount).enable_sp_3.Checked = True And ioPanelList(inputCount).enable_sp_3.Enabled Then
                    inputs_used(2).Add(True)
                End If
                If ioPanelList(inputCount).enable_sp_4.Checked = True And ioPanelList(inputCount).enable_sp_4.Enabled Then
                    inputs_used(3).Add(True)
                End If
            Catch ex As Exception

            End Try
        Next

        ' Applied only while this panel is enabled: a switch power may serve at most one input,
        ' and none while any switch-power panel is enabled.
        If enable_box.Checked = True Then
            For i As Integer = 0 To inputs_used.Count - 1
                If inputs_used(i).Count > 1 Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
                If inputs_used(i).Count = 1 And sp_output_enabled Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
            Next
        End If
        Return True
    End Function

    Public Function parse_node() As Boolean
        'inputs: tabpage object (tag equal to device name) that has been reference to it
        'outputs: will send all configuration information for each node to the MH device
        'purpose: iterates through tabpage object and grabs information from the global g_config_file

        Dim start_addr As Integer = 0      'each reg is 2 bytes.
        Dim quant_reg As Integer = 0       'number of registers in the group
        Dim payload_str As String = ""      'variable will hold the encoded payload for each device parameter
        Dim control_index As Integer = 0   'variable used to compare with tag associated with tabcontrol

        Dim sectionName As String = ""         'name of the section defined in the xml
        Dim interval As Double = 0              'size of one portion (group) of total progressbar
        Dim nodeList As Xml.XmlNodeList = Nothing              'list of parameter nodes in XML for a particular module

        Dim sec_node As Xml.XmlNode = Nothing
        Dim param_node As Xml.XmlElement = Nothing

        Try

            'first check ot make sure there wasn't multiple switch powers defined in config file
            If enable_box.Checked = True Then
                If check_for_multiple_switchpowers() = False Then
                    Return False
                End If
            End If

            ' data_node must be set before Send. If it or either child element is missing, the
            ' exception lands in the outer Catch and nothing is written.
            param_node = gNode("io_parameters")("param_sections")

            'creates a list of all the individual parameters for a module by taking the sub-nodes of the section node
            nodeList = param_node.GetElementsByTagName("group")
            'caclulates the interval of the progress bar based on the number of parameter groups in the file (received from XML)
            interval = frmMain.ToolStripProgressBar2.Maximum / nodeList.Count

            ' set_success is reached only after every group has passed. Any False return makes
            ' submit_Click call set_error.
            conn.set_sending()

            'first parses through all the groups in the XML file
            For Each sec_node In nodeList

                'compare the current nodes control number to see if it matches the pages tag
                control_index = Int(sec_node("control_index").InnerText)

                'if it matches, then begin parsing and sending data
                If control_index = Int(Me.Tag) Then

                    start_addr = Int(sec_node("start_addr").InnerText)
                    ' Addresses are inclusive, so start 100 and end 102 make 3 registers.
                    quant_reg = Int(sec_node("end_addr").InnerText) - start_addr + 1

                    'parses and converts the XML to a single, concatenated string for modbus packets
                    sectionName = sec_node.ParentNode.Attributes(0).InnerText
                    ' The group's parent must carry "Output" or "HBridge Switch Power" as its
                    ' first attribute, or no payload is built.
                    payload_str = build_payload_string(quant_reg, sectionName)

                    'error check payload
                    If (payload_str = "") Then
                        Return False
                    End If

                    ' write_device_params is True only while write_registers runs, and it is
                    ' cleared on both outcomes.
                    write_device_params = True

                    If conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), start_addr, quant_reg, payload_str, 1, 0) = False Then
                        write_device_params = False
                        Return False
                    Else
                        write_device_params = False
                    End If

                End If

                'increase the global progress bar at the interval for each group
                Try
                    ' Advances for every group, matching or not. Rounding can push Value past
                    ' Maximum; that exception is swallowed so it never aborts the write.
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + interval

                Catch ex As Exception
                    'do nothing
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
    ''' Each field is four hex digits, one 16-bit register. "Output" builds 3 registers: enable,
    ''' flash enable and pattern index. "HBridge Switch Power" builds 6: voltage, default state,
    ''' hold, H-bridge enable, warm-up frames and on-time frames. Any other key, an exception or a
    ''' count unequal to quant_reg returns "", which parse_node treats as failure. For example,
    ''' enabled, flash on and the second pattern item give "000100010001".
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim message As String = ""
        Dim temp_str As String = ""
        Dim i As Integer = 0

        Try
            If control_key = "Output" Then
                If (enable_box.Checked) Then
                    message += "0001"          'set enable bit to 1 and disable bit to 0
                Else
                    message += "0000"          'set enable bit to 0 and disable bit to 1
                End If
                If (enable_fp_ON.Checked) Then
                    message += "0001"          'set enable flash pattern bit to 1
                Else
                    message += "0000"          'set enable flash pattern bit to 0
                End If
                ' SelectedIndex, not the item text, picks the pattern: item "1" sends index 0 and
                ' item "2" sends 1. With nothing selected the index is -1, and index 0 is sent.
                Dim temp As UInt16 = Math.Max(fp_dropdown.SelectedIndex, 0)
                message += Hex(get_flash_pattern_index(temp)).PadLeft(4, "0")   'insert flash pattern index. added 11.26.12
            ElseIf control_key = "HBridge Switch Power" Then
                ' 12 V becomes register 55, sent as "0037".
                Dim voltage_reg As UInt16 = calc_voltage(sp_voltage.Value)
                message += Hex(voltage_reg).PadLeft(4, "0")
                If (df_ON.Checked) Then
                    message += "0001"          'set default state bit to 1 and disable bit to 0
                Else
                    message += "0000"          'set default state bit to 0 and disable bit to 1
                End If
                If (hold_state_ON.Checked) Then
                    message += "0001"          'set hold last state to 1
                Else
                    message += "0000"          'set hold last state to 0
                End If
                If (hbridge_enable.Checked) Then   'set hbridge enabled
                    message += "0001"
                Else
                    message += "0000"
                End If
                ' Seconds become whole frames, rounded by the UInt16 conversion. With a 0.04 s
                ' frame, 1.00 s is 25 frames, sent as "0019". The count must fit in 16 bits, which
                ' at 0.04 s caps the time at 2621.4 s. A g_frame of 0 gives no finite count.
                Dim warmup As UInt16 = Convert.ToDouble(hbridge_warmup.Value) / g_frame      'number of frames
                temp_str = Hex(warmup).PadLeft(4, "0")          'pad numeric values less than four digits with zeros
                message += temp_str
                Dim ontime As UInt16 = Convert.ToDouble(hbridge_ontime.Value) / g_frame        'number of frames
                temp_str = Hex(ontime).PadLeft(4, "0")          'pad numeric values less than four digits with zeros
                message += temp_str
            Else
                Return ""
            End If


            ' The register count from the XML must match the fields built here: 6 registers need
            ' 24 digits.
            If quant_reg <> (message.Length / 4) Then
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

        Return message
    End Function

    ''' <summary>
    ''' Passes 0 to 10 through unchanged and returns -1 for anything else. Hex(-1) is "FFFFFFFF",
    ''' eight digits, which the register count check in build_payload_string rejects.
    ''' </summary>
    Public Function get_flash_pattern_index(ByVal num As UInt16) As Integer
        If num = 0 Then         'solid color, index = 0
            Return 0
        ElseIf num = 1 Then     'pulses, 0.5 second
            Return 1
        ElseIf num = 2 Then     'pulses, 0.05 second
            Return 2
        ElseIf num = 3 Then     'pulses, progressive
            Return 3
        ElseIf num = 4 Then     'pulses, progressive reverse
            Return 4
        ElseIf num = 5 Then     'pulses, sine wave
            Return 5
        ElseIf num = 6 Then
            Return 6
        ElseIf num = 7 Then
            Return 7
        ElseIf num = 8 Then
            Return 8
        ElseIf num = 9 Then
            Return 9
        ElseIf num = 10 Then
            Return 10
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' The warning never blocks, since the form is enabled either way. It repeats for each
    ''' DefaultConditions panel that has no condition checked.
    ''' </summary>
    Private Sub enable_box_CheckedChanged(sender As Object, e As EventArgs) Handles enable_box.CheckedChanged
        Dim dex As Integer = 0

        If enable_box.Checked = True Then
            If df_OFF.Checked = False Then
                For dex = 0 To dpPanelList.Count - 1
                    Try
                        If dpPanelList(dex).Name = "DefaultConditions" Then
                            If dpPanelList(dex).df_out_of_synch.Checked = False And dpPanelList(dex).df_start_up.Checked = False And dpPanelList(dex).df_comms_to.Checked = False Then
                                MsgBox("WARNING: A device Default Condition (see Device Parameters) must be set to allow Switch Power to function properly.")
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    ''' <summary>
    ''' Has no Return, so callers always get False. check_sp_vals greys the H-bridge controls as
    ''' well.
    ''' </summary>
    Public Function disable_form() As Boolean
        hold_state_OFF.Enabled = False
        hold_state_ON.Enabled = False
        df_ON.Enabled = False
        df_OFF.Enabled = False
        enable_fp_OFF.Enabled = False
        enable_fp_ON.Enabled = False
        fp_dropdown.Enabled = False
        sp_voltage.Enabled = False
        hbridge_enable.Enabled = False
        check_sp_vals(False)
    End Function

    Public Function enable_form() As Boolean
        hold_state_OFF.Enabled = True
        hold_state_ON.Enabled = True
        df_ON.Enabled = True
        df_OFF.Enabled = True
        enable_fp_OFF.Enabled = True
        enable_fp_ON.Enabled = True
        fp_dropdown.Enabled = True
        sp_voltage.Enabled = True
        hbridge_enable.Enabled = True
        check_sp_vals(True)
    End Function

    ''' <summary>
    ''' Default state is editable only while hold last voltage is OFF. A switch raises
    ''' CheckedChanged on both radio buttons, so both handlers read hold_state_OFF.
    ''' </summary>
    Private Sub hold_state_off_CheckedChanged(sender As Object, e As EventArgs) Handles hold_state_OFF.CheckedChanged
        If hold_state_OFF.Checked = False Then
            df_ON.Enabled = False
            df_OFF.Enabled = False
        Else
            If enable_box.Checked = True Then
                df_ON.Enabled = True
                df_OFF.Enabled = True
            End If
        End If
    End Sub

    Private Sub hold_state_ON_CheckedChanged(sender As Object, e As EventArgs) Handles hold_state_ON.CheckedChanged
        If hold_state_OFF.Checked = False Then
            df_ON.Enabled = False
            df_OFF.Enabled = False
        Else
            df_ON.Enabled = True
            df_OFF.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The pattern choice is editable only while flashing is not OFF. Both handlers read
    ''' enable_fp_OFF for the same reason as the hold-state pair.
    ''' </summary>
    Private Sub enable_fp_OFF_CheckedChanged(sender As Object, e As EventArgs) Handles enable_fp_OFF.CheckedChanged
        If enable_fp_OFF.Checked = False Then
            fp_dropdown.Enabled = True
        Else
            fp_dropdown.Enabled = False
        End If
    End Sub

    Private Sub enable_fp_ON_CheckedChanged(sender As Object, e As EventArgs) Handles enable_fp_ON.CheckedChanged
        If enable_fp_OFF.Checked = False Then
            fp_dropdown.Enabled = True
        Else
            fp_dropdown.Enabled = False
        End If
    End Sub

    Private Sub sp_voltage_ValueChanged(sender As Object, e As EventArgs) Handles sp_voltage.ValueChanged
        ' calc_voltage encodes every setting at or below 4.5 V the same as 4.5 V, so values in
        ' this range are shown in red.
        If sp_voltage.Value > 0 And sp_voltage.Value <= 4.5 Then
            sp_voltage.ForeColor = System.Drawing.Color.Red
        Else
            sp_voltage.ForeColor = System.Drawing.Color.Black
        End If
    End Sub

    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel2_Click(sender As Object, e As EventArgs) Handles Panel2.Click
        frmMain.LinkLabel2.Select()
    End Sub
    Private Sub Panel3_Click(sender As Object, e As EventArgs) Handles Panel3.Click
        frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Passes the panel's enable state, so unchecking H-bridge greys the timing controls even while
    ''' the panel is on.
    ''' </summary>
    Private Sub hbridge_enable_CheckedChanged(sender As Object, e As EventArgs) Handles hbridge_enable.CheckedChanged
        check_sp_vals(enable_box.Checked)
    End Sub

    ''' <summary>
    ''' The H-bridge timing and edge choices need both val (the panel enable) and hbridge_enable to
    ''' be checked.
    ''' </summary>
    Public Function check_sp_vals(ByVal val As Boolean) As Boolean
        If val = False Then
            hbridge_warmup.Enabled = False
            hbridge_ontime.Enabled = False
            re_sp1.Enabled = False
            re_do1.Enabled = False
            re_sp2.Enabled = False
            re_do2.Enabled = False
            fe_sp1.Enabled = False
            fe_do1.Enabled = False
            fe_sp2.Enabled = False
            fe_do2.Enabled = False
        Else
            If hbridge_enable.Checked = True Then  'enable H-Bridge settings
                hbridge_warmup.Enabled = True
                hbridge_ontime.Enabled = True
                re_sp1.Enabled = True
                re_do1.Enabled = True
                re_sp2.Enabled = True
                re_do2.Enabled = True
                fe_sp1.Enabled = True
                fe_do1.Enabled = True
                fe_sp2.Enabled = True
                fe_do2.Enabled = True
            Else
                hbridge_warmup.Enabled = False
                hbridge_ontime.Enabled = False
                re_sp1.Enabled = False
                re_do1.Enabled = False
                re_sp2.Enabled = False
                re_do2.Enabled = False
                fe_sp1.Enabled = False
                fe_do1.Enabled = False
                fe_sp2.Enabled = False
                fe_do2.Enabled = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Rising and falling edge always take opposite sides: rising SP1 forces falling SP2 and the
    ''' reverse, and the same holds for DO1/DO2. CheckedChanged fires only on a real change, so
    ''' these mutual handlers settle after one round instead of looping.
    ''' </summary>
    Private Sub re_sp1_CheckedChanged(sender As Object, e As EventArgs) Handles re_sp1.CheckedChanged
        If re_sp1.Checked = True Then
            fe_sp2.Checked = True
        Else
            fe_sp1.Checked = True
        End If
    End Sub
    Private Sub re_sp2_CheckedChanged(sender As Object, e As EventArgs) Handles re_sp2.CheckedChanged
        If re_sp2.Checked = True Then
            fe_sp1.Checked = True
        Else
            fe_sp2.Checked = True
        End If
    End Sub

    Private Sub re_do1_CheckedChanged(sender As Object, e As EventArgs) Handles re_do1.CheckedChanged
        If re_do1.Checked = True Then
            fe_do2.Checked = True
        Else
            fe_do1.Checked = True
        End If
    End Sub
    Private Sub re_do2_CheckedChanged(sender As Object, e As EventArgs) Handles re_do2.CheckedChanged
        If re_do2.Checked = True Then
            fe_do1.Checked = True
        Else
            fe_do2.Checked = True
        End If
    End Sub

    Private Sub fe_sp1_CheckedChanged(sender As Object, e As EventArgs) Handles fe_sp1.CheckedChanged
        If fe_sp1.Checked = True Then
            re_sp2.Checked = True
        Else
            re_sp1.Checked = True
        End If
    End Sub
    Private Sub fe_sp2_CheckedChanged(sender As Object, e As EventArgs) Handles fe_sp2.CheckedChanged
        If fe_sp2.Checked = True Then
            re_sp1.Checked = True
        Else
            re_sp2.Checked = True
        End If
    End Sub

    Private Sub fe_do1_CheckedChanged(sender As Object, e As EventArgs) Handles fe_do1.CheckedChanged
        If fe_do1.Checked = True Then
            re_do2.Checked = True
        Else
            re_do1.Checked = True
        End If
    End Sub
    Private Sub fe_do2_CheckedChanged(sender As Object, e As EventArgs) Handles fe_do2.CheckedChanged
        If fe_do2.Checked = True Then
            re_do1.Checked = True
        Else
            re_do2.Checked = True
        End If
    End Sub

    Private Sub hbridge_warmup_ValueChanged(sender As Object, e As EventArgs) Handles hbridge_warmup.ValueChanged
        ' With a 0.04 s frame this rounds the time up to the next frame by its remainder: 1.01 s
        ' leaves 0.01 and becomes 1.04. Setting Value raises this handler again, and the remainder
        ' is then 0. Remainders other than 0.01 to 0.03 are left alone.
        Dim mod_value As Double = Round(hbridge_warmup.Value Mod g_frame, 2)
        If mod_value = 0 Then 'test if current value is an integer multiple of the frame period
        ElseIf mod_value = 0.03 Then 'if  value is two words above integer multiple increment by 0.01
            hbridge_warmup.Value = hbridge_warmup.Value + 0.01
        ElseIf mod_value = 0.02 Then
            hbridge_warmup.Value = hbridge_warmup.Value + 0.02
        ElseIf mod_value = 0.01 Then
            hbridge_warmup.Value = hbridge_warmup.Value + 0.03
        End If
    End Sub

    Private Sub hbridge_ontime_ValueChanged(sender As Object, e As EventArgs) Handles hbridge_ontime.ValueChanged
        ' Same snapping as hbridge_warmup_ValueChanged.
        Dim mod_value As Double = Round(hbridge_ontime.Value Mod g_frame, 2)
        If mod_value = 0 Then
        ElseIf mod_value = 0.03 Then
            hbridge_ontime.Value = hbridge_ontime.Value + 0.01
        ElseIf mod_value = 0.02 Then
            hbridge_ontime.Value = hbridge_ontime.Value + 0.02
        ElseIf mod_value = 0.01 Then
            hbridge_ontime.Value = hbridge_ontime.Value + 0.03
        End If
    End Sub

    ''' <summary>
    ''' 30 px leaves only the header strip, since Panel8 is 30 high; 200 px shows all panels. gIsBig
    ''' must match the current size, because every click flips it.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click(sender As Object, e As System.EventArgs) Handles Me.Click

        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click1(sender As Object, e As EventArgs) Handles IO_Name.Click
        If gIsBig = True Then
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
    ''' Starts False, so the first toggle sizes the panel to 200 px.
    ''' </summary>
    Dim gIsBig As Boolean = False
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(value As Boolean)
            gIsBig = value
        End Set
    End Property

    Private Sub Panel8_Click(sender As Object, e As EventArgs) Handles Panel8.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If

        frmMain.LinkLabel2.Select()
    End Sub

End Class
