' Lets the user edit one analog input channel, encode its settings as 16-bit Modbus registers
' written as four hex digits each, and write them to the device through the shared Connection. The
' submit button runs parse_node. It checks that the warm-up time fits the frame period and that no
' switch power is claimed twice across iPanelList. It then finds the XML groups in data_node whose
' control_index equals this panel's Tag, builds each payload with build_payload_string and sends
' it with conn.write_registers. The host has to set data_node, global_frame, COMport,
' modbusTimeout, iPanelList and the register lists before a submit, because these paths read them.
' The checkbox handlers decide which fields can be edited, and clicks on the header collapse or
' expand the panel.
Imports System.IO.Ports
Imports System.Math
Imports System.Xml
Imports libSXI


Public Class AnalogInput
    ''' <summary>
    ''' Serial port passed to the extended-input dialog; the COMport setter also hands it to conn,
    ''' so reads and writes share one port.
    ''' </summary>
    Dim cp As New SerialPort
    ''' <summary>
    ''' Device description XML; parse_node and LinkLabel1_LinkClicked read
    ''' io_parameters/param_sections/group under it, so it must be set before either runs.
    ''' </summary>
    Private gNode As XmlNode = Nothing
    ''' <summary>
    ''' Frame period in seconds; the sample interval and warm-up time are sent as counts of it. A
    ''' zero value makes the warm-up check in parse_node fail, because Mod by zero gives NaN.
    ''' </summary>
    Dim g_frame As Double = 0
    ''' <summary>
    ''' True only while write_registers runs inside parse_node.
    ''' </summary>
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    ''' <summary>
    ''' Filled on Load with six entries (four Booleans, an integer, a Boolean) and exposed through
    ''' SwitchPowerState.
    ''' </summary>
    Private sp_state As ArrayList = New ArrayList
    ''' <summary>
    ''' Every IO panel on the main form, accessed late-bound by check_for_multiple_switchpowers.
    ''' </summary>
    Private ioPanelList As New ArrayList
    ''' <summary>
    ''' Kept in step with conn.modbusTimeout by the property setter and handed to the extended-input
    ''' dialog.
    ''' </summary>
    Private MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Extended input word from Dialog1; sent as the last switch-power register of an Input
    ''' payload.
    ''' </summary>
    Private s_ext_input As UInt16 = 0
    Private conn As New Connection
    ''' <summary>
    ''' Current register values as hex strings, indexed by register offset; build_payload_string
    ''' copies offsets 3-6, 10-14 and 18-19 unchanged into the Analog Input payload, so each entry
    ''' must be four hex digits or the length check fails.
    ''' </summary>
    Private _reg_list As New List(Of String)
    ''' <summary>
    ''' Same idea for the Input section: offsets 3-6 are copied unchanged when this panel's Name is
    ''' neither DigitalInput nor AnalogInput.
    ''' </summary>
    Private _input_reg_list As New List(Of String)
    ''' <summary>
    ''' True when the panel is expanded to 275 pixels high, False when it is collapsed to 30.
    ''' </summary>
    Private gIsBig As Boolean = False

    Property InputRegList() As List(Of String)
        Get
            Return _input_reg_list
        End Get
        Set(ByVal value As List(Of String))
            _input_reg_list = value
        End Set
    End Property

    Property SwitchPowerState() As ArrayList
        Get
            Return sp_state
        End Get
        Set(ByVal value As ArrayList)
            sp_state = value
        End Set
    End Property

    Property data_node() As XmlNode
        Get
            Return gNode
        End Get
        Set(ByVal Value As XmlNode)
            gNode = Value
        End Set
    End Property

    Property global_frame() As Double
        Get
            Return g_frame
        End Get
        Set(ByVal Value As Double)
            g_frame = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter also pushes the value into conn so the next write uses it.
    ''' </summary>
    Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal Value As Integer)
            MB_TIMEOUT = Value
            conn.modbusTimeout = Value
        End Set
    End Property

    Property ext_input_params() As UInt16
        Get
            Return s_ext_input
        End Get
        Set(ByVal Value As UInt16)
            s_ext_input = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter rebinds conn to the new port as well as this panel.
    ''' </summary>
    Public Property COMport() As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal Value As SerialPort)
            cp = Value
            conn.COMport = cp
        End Set
    End Property

    Property iPanelList() As ArrayList
        Get
            Return ioPanelList
        End Get
        Set(ByVal Value As ArrayList)
            ioPanelList = Value
        End Set
    End Property

    Property RegList() As List(Of String)
        Get
            Return _reg_list
        End Get
        Set(ByVal Value As List(Of String))
            _reg_list = Value
        End Set
    End Property

    ''' <summary>
    ''' Turns a desired switch-power voltage into an 8-bit code that falls as the voltage rises:
    ''' 34.68*(28.9388-V)/(V-1.255). For V=12 this gives 587.44/10.745 ≈ 54.67, which becomes 55
    ''' when it is converted to UInt16. At or above 28.5 the code is fixed at 1, and at or below 4.5
    ''' at 255.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16

        Dim voltage_code As Double

        If (Vout >= 28.5) Then
            voltage_code = 1
        ElseIf Vout <= 4.5 Then
            voltage_code = 255
        Else
            voltage_code = (-34.68 * (Vout - 28.9388))
            voltage_code = voltage_code / (Vout - 1.255)
        End If

        ' Just above 4.5 the formula exceeds 255 (4.51 gives about 260), so Min is needed; the
        ' Double result is rounded on conversion to the UInt16 return type.
        Return Math.Min(voltage_code, 255)

    End Function

    ''' <summary>
    ''' parse_node shows its own message boxes; an empty error string is then passed to conn to mark
    ''' the failed send.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        If (Me.parse_node() = False) Then
            conn.set_error("")
        End If

    End Sub

    ''' <summary>
    ''' Returns False, after a message box, when this enabled channel would share a switch power.
    ''' Each of the four e_sp lists gathers one entry per panel whose matching box is both checked
    ''' and enabled.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim i As Integer = 0
        Dim e_sp As New ArrayList
        e_sp.Add(New ArrayList)
        e_sp.Add(New ArrayList)
        e_sp.Add(New ArrayList)
        e_sp.Add(New ArrayList)

        Dim sp_output_enabled As Boolean = False

        For i = 0 To ioPanelList.Count - 1
            ' If a panel lacks one of these late-bound members, the access throws and the empty
            ' Catch moves on to the next panel; anything set before the failure, such as
            ' sp_output_enabled, still counts.
            Try
                If (ioPanelList(i).Name = "HBridgeSwitchPowerOutput" Or ioPanelList(i).Name = "SwitchPowerOutput") Then
                    If (ioPanelList(i).enable_box.Checked) Then
                        sp_output_enabled = True
                    End If
                End If

                If (ioPanelList(i).enable_sp_1.Checked = True And ioPanelList(i).enable_sp_1.Enabled) Then
                    e_sp(0).Add(True)
                End If
                If (ioPanelList(i).enable_sp_2.Checked = True And ioPanelList(i).enable_sp_2.Enabled) Then
                    e_sp(1).Add(True)
                End If
                If (ioPanelList(i).enable_sp_3.Checked = True And ioPanelList(i).enable_sp_3.Enabled) Then
                    e_sp(2).Add(True)
                End If
                If (ioPanelList(i).enable_sp_4.Checked = True And ioPanelList(i).enable_sp_4.Enabled) Then
                    e_sp(3).Add(True)
                End If
            Catch ex As Exception

            End Try

        Next

        ' Enforced only while this channel is enabled. A switch power claimed by two panels is
        ' refused, and so is a single claim when any switch power output panel is enabled; for
        ' example, two panels ticking enable_sp_2 give e_sp(1).Count = 2.
        If (enable_box.Checked = True) Then
            For i = 0 To e_sp.Count - 1
                If (e_sp(i).Count > 1) Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." & Environment.NewLine & _
                           "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                ElseIf ((e_sp(i).Count = 1) And (sp_output_enabled = True)) Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." & Environment.NewLine & _
                           "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
            Next

        End If

        Return True
    End Function

    Public Function parse_node() As Boolean
        Dim start_addr As Integer = 0
        Dim num_bytes As Integer = 0
        Dim ctrl_key As String = ""
        Dim actual_idx As Integer = 0
        Dim pLength As String = ""
        Dim f_str As String = ""
        Dim step_inc As Double = 0

        Try
            ' Floating Mod can give a value just under g_frame for an exact multiple (with g_frame
            ' 0.04, 0.12 Mod 0.04 rounds to 0.04), so both 0 and g_frame are accepted as aligned.
            If (Math.Round(Convert.ToDouble(Me.sp_warm_up.Value) Mod g_frame, 2) <> 0 And _
                Math.Round(Convert.ToDouble(Me.sp_warm_up.Value) Mod g_frame, 2) <> g_frame) Then
                MsgBox("Warm-up time must be in " + g_frame.ToString + " second increments. Please correct and re-send.")
                Return False
            End If

            If (check_for_multiple_switchpowers() = False) Then
                Return False
            End If

            Dim groupNodes As XmlElement = gNode.Item("io_parameters").Item("param_sections")
            Dim param_list As XmlNodeList = groupNodes.GetElementsByTagName("group")
            ' The progress bar steps once per group, matched or not; if a step would pass Maximum,
            ' the error is swallowed below.
            step_inc = (frmMain.ToolStripProgressBar2.Maximum / param_list.Count)

            ' The sending state is set once before the loop; success is set only after every group
            ' has been processed.
            conn.set_sending()

            For Each groupNode As XmlNode In param_list
                ' Groups are matched to this panel through their control_index and the panel's
                ' Tag; every matching group is written separately.
                actual_idx = Conversion.Int(groupNode.Item("control_index").InnerText)
                If (actual_idx = Conversion.Int(Me.Tag)) Then
                    start_addr = Conversion.Int(groupNode.Item("start_addr").InnerText)
                    ' The first attribute of the group's parent element selects the payload
                    ' layout, either "Input" or "Analog Input".
                    ctrl_key = groupNode.ParentNode.Attributes.Item(0).InnerText
                    ' Inclusive register count, e.g. start 100 and end 107 give 8;
                    ' build_payload_string must return exactly that many four-digit words.
                    num_bytes = (Conversion.Int(groupNode.Item("end_addr").InnerText) - start_addr) + 1
                    f_str = build_payload_string(num_bytes, ctrl_key)
                    ' An empty payload means an unknown key, a length mismatch or an exception.
                    ' Sending stops here, but groups already written stay written.
                    If (f_str = "") Then
                        Return False
                    End If

                    write_device_params = True

                    If (conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), start_addr, _
                                             num_bytes, f_str, 1, 0) = False) Then
                        Me.write_device_params = False
                        Return False
                    End If

                    write_device_params = False

                End If

                Try
                    frmMain.ToolStripProgressBar2.Value = (frmMain.ToolStripProgressBar2.Value + step_inc)
                Catch ex As Exception

                End Try

            Next
            conn.set_success()

        Catch er As Exception
            MsgBox(er.Message)
            Return False
        End Try


        Return True

    End Function

    ''' <summary>
    ''' Builds the hex payload for one parameter section, four hex digits per register, with field
    ''' order matching register offsets. Input is 8 registers: enable, a 32-bit sample interval over
    ''' two words, four switch-power words and out-of-sync. Analog Input is 20: max, min, fullscale,
    ''' pass-through 3-6, threshold, hysteresis, delta, pass-through 10-14, sample high and low,
    ''' change-of-state, pass-through 18-19. Returns "" on failure.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim formatted_string As String = ""
        Dim temp_str As String = ""
        Dim s_val As UInt16 = 0

        Try
            If (control_key = "Input") Then

                If (Me.enable_box.Checked = True) Then
                    formatted_string = formatted_string + "0001"
                Else
                    formatted_string = formatted_string + "0000"
                End If

                Dim t_val As UInt32
                ' The interval is sent as a frame count; with g_frame 0.04, 1.0 s gives 25 and
                ' "00000019". A negative or overflowing count throws and yields "".
                t_val = (Convert.ToDouble(Me.sample_interval.Value)) / g_frame
                temp_str = Conversion.Hex(t_val).PadLeft(8, "0")
                formatted_string = formatted_string + temp_str

                ' Only this kind of panel supplies its own switch-power words; other panels pass
                ' offsets 3-6 through from InputRegList.
                If (Me.Name = "DigitalInput" Or Me.Name = "AnalogInput") Then
                    s_val = 0
                    ' Switch powers form a bit mask with sp1 as bit 0; ticking sp1 and sp3 gives
                    ' 5, sent as "0005".
                    If (Me.enable_sp_1.Checked = True) Then
                        s_val = s_val + 1
                    End If
                    If (Me.enable_sp_2.Checked = True) Then
                        s_val = s_val + 2
                    End If
                    If (Me.enable_sp_3.Checked = True) Then
                        s_val = s_val + 4
                    End If
                    If (Me.enable_sp_4.Checked = True) Then
                        s_val = s_val + 8
                    End If

                    formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                    ' Warm-up time becomes a frame count, rounded on assignment to UInt16.
                    s_val = (Convert.ToDouble(Me.sp_warm_up.Value) / g_frame)
                    formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                    s_val = calc_voltage(Convert.ToDouble(Me.sp_voltage.Value))
                    formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                    ' Offset 6, the register Dialog1 is pointed at in LinkLabel1_LinkClicked.
                    s_val = s_ext_input
                    formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                Else
                    formatted_string = formatted_string + InputRegList(3) + InputRegList(4) + InputRegList(5) + InputRegList(6)
                End If

                If (Me.out_of_synch_box.Checked = True) Then
                    formatted_string = formatted_string + "0001"
                Else
                    formatted_string = formatted_string + "0000"
                End If

            ElseIf (control_key = "Analog Input") Then

                ' Convert.ToUInt16 rounds decimals and throws on negatives or values above 65535;
                ' the Catch turns that into an empty result.
                s_val = Convert.ToUInt16(Me.max_value.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                s_val = Convert.ToUInt16(Me.min_value.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")

                If (Me.fullscale_on.Checked = True) Then
                    formatted_string = formatted_string + "0001"
                Else
                    formatted_string = formatted_string + "0000"
                End If

                formatted_string = formatted_string + RegList(3) + RegList(4) + RegList(5) + RegList(6)

                s_val = Convert.ToUInt16(Me.threshold.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                s_val = Convert.ToUInt16(Me.hysteresis.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                s_val = Convert.ToUInt16(Me.delta.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")

                formatted_string = formatted_string + RegList(10) + RegList(11) + RegList(12) + RegList(13) + RegList(14)

                s_val = Convert.ToUInt16(Me.sample_high.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")
                s_val = Convert.ToUInt16(Me.sample_low.Value)
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")

                If (Me.cos_box.Checked = True) Then
                    s_val = 1
                Else
                    s_val = 0
                End If
                formatted_string = formatted_string + Conversion.Hex(s_val).PadLeft(4, "0")

                formatted_string = formatted_string + RegList(18) + RegList(19)

            Else
                Return ""
            End If

            ' Length divided by 4 is a Double, so a payload whose length is not a multiple of four
            ' can never match; a mismatch returns "" without a message.
            If (quant_reg <> (formatted_string.Length / 4)) Then
                Return ""
            End If

        Catch ex As Exception
            ' Shown here and reported as "", so parse_node aborts without writing this section.
            MsgBox(ex.Message)
            Return ""
        End Try


        Return formatted_string
    End Function

    ''' <summary>
    ''' Every editable field follows the channel enable box.
    ''' </summary>
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If (enable_box.Checked = True) Then
            Me.enable_form()
        Else
            Me.disable_form()
        End If
    End Sub

    ''' <summary>
    ''' Also disables the switch-power boxes; check_for_multiple_switchpowers ignores disabled
    ''' boxes, so a panel disabled this way makes no switch-power claims.
    ''' </summary>
    Public Function disable_form() As Boolean

        Me.sample_interval.Enabled = False
        Me.sample_high.Enabled = False
        Me.sample_low.Enabled = False

        Me.fullscale_off.Enabled = False
        Me.fullscale_on.Enabled = False
        Me.min_value.Enabled = False
        Me.max_value.Enabled = False


        Me.enable_sp_1.Enabled = False
        Me.enable_sp_2.Enabled = False
        Me.enable_sp_3.Enabled = False
        Me.enable_sp_4.Enabled = False

        ' Passing False disables the voltage and warm-up fields whatever switch powers are ticked.
        check_sp_vals(False)

        Me.threshold.Enabled = False
        Me.delta.Enabled = False
        Me.hysteresis.Enabled = False

        Me.cos_box.Enabled = False

        Me.out_of_synch_box.Enabled = False

    End Function

    Public Function enable_form() As Boolean

        Me.sample_interval.Enabled = True
        Me.sample_high.Enabled = True
        Me.sample_low.Enabled = True

        Me.fullscale_off.Enabled = True
        Me.fullscale_on.Enabled = True
        Me.min_value.Enabled = True
        Me.max_value.Enabled = True

        Me.enable_sp_1.Enabled = True
        Me.enable_sp_2.Enabled = True
        Me.enable_sp_3.Enabled = True
        Me.enable_sp_4.Enabled = True

        ' Voltage and warm-up become editable only if at least one switch power is ticked.
        check_sp_vals(True)

        Me.threshold.Enabled = True
        Me.delta.Enabled = True
        Me.hysteresis.Enabled = True

        Me.cos_box.Enabled = True
        Me.out_of_synch_box.Enabled = True

    End Function

    ''' <summary>
    ''' Each switch-power box re-evaluates the voltage and warm-up fields against the current
    ''' channel enable state.
    ''' </summary>
    Private Sub enable_sp_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_sp_1.CheckedChanged
        check_sp_vals(enable_box.Checked)
    End Sub

    Private Sub enable_sp_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_sp_2.CheckedChanged
        check_sp_vals(enable_box.Checked)
    End Sub

    Private Sub enable_sp_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_sp_3.CheckedChanged
        check_sp_vals(enable_box.Checked)
    End Sub

    Private Sub enable_sp_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_sp_4.CheckedChanged
        check_sp_vals(enable_box.Checked)
    End Sub

    ''' <summary>
    ''' Voltage and warm-up can be edited only when val is True and at least one of the four switch
    ''' powers is checked; otherwise both are disabled.
    ''' </summary>
    Public Function check_sp_vals(ByVal val As Boolean) As Boolean
        If (val = False) Then
            sp_voltage.Enabled = False
            sp_warm_up.Enabled = False
        Else
            If (Me.enable_sp_1.Checked = True Or Me.enable_sp_2.Checked = True Or Me.enable_sp_3.Checked = True Or Me.enable_sp_4.Checked = True) Then
                sp_voltage.Enabled = True
                sp_warm_up.Enabled = True
            Else
                sp_voltage.Enabled = False
                sp_warm_up.Enabled = False
            End If
        End If
    End Function

    Private Sub sp_voltage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_voltage.ValueChanged
        ' Red marks values in (0, 4.5], where calc_voltage pins the code at 255.
        If (Me.sp_voltage.Value > 0 And Me.sp_voltage.Value <= 4.5) Then
            sp_voltage.ForeColor = Color.Red
        Else
            sp_voltage.ForeColor = Color.Black
        End If
    End Sub

    Private Sub AnalogInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(0)
        sp_state.Add(False)

    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Moves focus to a control on the main form.
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Opens the extended input dialog preloaded with this panel's port, frame, timeout and current
    ''' extended value. The panel writes nothing itself here; the value accepted with OK goes out
    ''' with the next submit.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim start_addr As Integer = 0
        Dim num_bytes As Integer = 0
        Dim ctrl_key As String = ""
        Dim actual_idx As Integer = 0
        Dim pLength As String = ""
        Dim f_str As String = ""

        Dim nodal As XmlNode
        Using e_dlg As New Dialog1

            e_dlg.COMport = cp
            e_dlg.global_frame = g_frame
            e_dlg.modbusTimeout = MB_TIMEOUT
            e_dlg.ext_input_vals = s_ext_input
            e_dlg.Text = "Extended Control Input"

            Dim groupNodes As XmlElement = gNode.Item("io_parameters").Item("param_sections")
            Dim param_list As XmlNodeList = groupNodes.GetElementsByTagName("group")
            For Each nodal In param_list
                actual_idx = Conversion.Int(nodal.Item("control_index").InnerText)
                If (actual_idx = Conversion.Int(Me.Tag)) Then

                    ctrl_key = nodal.ParentNode.Attributes.Item(0).InnerText
                    ' Only an Input section sets the dialog register, at start_addr + 6, the
                    ' offset build_payload_string fills from s_ext_input; if no Input group
                    ' matches, s_reg keeps the dialog's own value.
                    If (ctrl_key = "Input") Then
                        e_dlg.s_reg = Conversion.Int(nodal.Item("start_addr").InnerText) + 6
                    End If

                End If
            Next

            If (e_dlg.ShowDialog() = DialogResult.OK) Then
                Me.ext_input_params = e_dlg.ext_input_vals
            End If
        End Using


    End Sub

    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim remainder As Double = Math.Round((Convert.ToDouble(Me.sample_interval.Value) Mod g_frame), 2)

        If (remainder <> 0) Then
            If (remainder = 0.03) Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.01
            ElseIf (remainder = 0.02) Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.02
            ElseIf (remainder = 0.01) Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.03
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rounds warm-up up to the next frame multiple when the remainder is 0.01, 0.02 or 0.03; with
    ''' g_frame 0.04, 0.10 leaves 0.02 and becomes 0.12. Setting Value raises this handler again,
    ''' and that pass makes no further change for an aligned value; other remainders are left alone.
    ''' </summary>
    Private Sub sp_warm_up_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_warm_up.ValueChanged

        Dim remainder As Double = Math.Round((Convert.ToDouble(Me.sp_warm_up.Value) Mod g_frame), 2)

        If (remainder <> 0) Then
            If (remainder = 0.03) Then
                Me.sp_warm_up.Value = Convert.ToDouble(Me.sp_warm_up.Value) + 0.01
            ElseIf (remainder = 0.02) Then
                Me.sp_warm_up.Value = Convert.ToDouble(Me.sp_warm_up.Value) + 0.02
            ElseIf (remainder = 0.01) Then
                Me.sp_warm_up.Value = Convert.ToDouble(Me.sp_warm_up.Value) + 0.03
            End If

        End If

    End Sub

    ''' <summary>
    ''' Toggles between collapsed (30 px high, plus icon) and expanded (275 px, minus icon),
    ''' updating gIsBig to match.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If (gIsBig = True) Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If (gIsBig = True) Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If (gIsBig = True) Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)
            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' Setting the property applies the same size and icon as a click, without toggling.
    ''' </summary>
    Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal Value As Boolean)
            If (Value = False) Then
                Me.PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Point(790, 30)
                gIsBig = False
            Else
                Me.PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Point(790, 275)
                gIsBig = True
            End If
        End Set
    End Property


    ''' <summary>
    ''' Toggles like the header click, then moves focus to the main form.
    ''' </summary>
    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If (gIsBig = True) Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)
            gIsBig = True
        End If
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub fullscale_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fullscale_on.CheckedChanged

    End Sub

    ''' <summary>
    ''' Same frame alignment as sp_warm_up_ValueChanged, applied to the sample interval that
    ''' build_payload_string turns into a frame count.
    ''' </summary>
    Private Sub sample_interval_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        Dim remainder As Double = Math.Round((Convert.ToDouble(Me.sample_interval.Value) Mod g_frame), 2)

        If (remainder <> 0) Then
            If (remainder = 0.03) Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.01
            ElseIf (remainder = 0.02) Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.02
            ElseIf (remainder = 0.01) Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.03
            End If

        End If
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
