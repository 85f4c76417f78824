' Builds the register payload for one SDI-12 input panel and writes it over Modbus through a
' Connection object. The constructor loads device register templates from an embedded XML
' resource. The panel's current device lives in dDev: the template checkboxes and the edit dialog
' copy register lists into it, and get_sdi_device picks the checkbox that matches. On submit,
' parse_node validates the settings against the other panels in ioPanelList. It then walks the
' group nodes in data_node and, for each group whose control_index equals the panel's Tag, writes
' the payload from build_payload_string to that group's register range. The remaining handlers
' keep dependent controls enabled, snap timing values and expand or collapse the panel.
Imports System.IO.Ports
Imports System.BitConverter
Imports System.Xml


Public Class SDIInput
    ''' <summary>
    ''' Serial port shared with conn; assigning COMport replaces it in both places.
    ''' </summary>
    Private cp As New IO.Ports.SerialPort
    ''' <summary>
    ''' Device configuration XML; parse_node reads io_parameters/param_sections/group nodes from it,
    ''' so it must be set before submit.
    ''' </summary>
    Private gNode As XmlNode = Nothing
    ''' <summary>
    ''' Frame length in seconds; sample interval and warm-up are sent as counts of this unit.
    ''' </summary>
    Private g_frame As Double = 0.0
    ''' <summary>
    ''' True only while conn.write_registers runs for this panel.
    ''' </summary>
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    Private sp_state As New ArrayList
    Private _input_reg_list As New List(Of String)
    Private ioPanelList As New ArrayList
    Private MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Sent unchanged as the seventh register of the "Input" payload.
    ''' </summary>
    Private s_ext_input As UInt16 = 0
    ''' <summary>
    ''' Expanded state of the panel: True at 200 pixels tall, False at 30.
    ''' </summary>
    Private gIsBig As Boolean = False
    ''' <summary>
    ''' Device templates parsed from the SDI_DEVICES resource in the constructor.
    ''' </summary>
    Private SDIdeviceTemplate As New XmlDocument
    Private NULL_LIST As New ArrayList
    ''' <summary>
    ''' The device being configured. Its RegList supplies the SDI-12 payload, and its Address holds
    ''' the character code of the selected address digit.
    ''' </summary>
    Private dDev As New sdiDevice
    ''' <summary>
    ''' One sdiDevice per device element, in document order; index 0 and index 1 back the two named
    ''' template checkboxes.
    ''' </summary>
    Private dev_list As New ArrayList
    Private conn As New Connection

#Region "Properties"
    Public Property InputRegList() As List(Of String)
        Get
            Return _input_reg_list
        End Get
        Set(ByVal value As List(Of String))
            _input_reg_list = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as four False values, a 0 and a False, seeded in the constructor; this class only
    ''' stores it.
    ''' </summary>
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

    ''' <summary>
    ''' Also pushed into conn, so the timeout used by writes follows this setter.
    ''' </summary>
    Public Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            conn.modbusTimeout = value
        End Set
    End Property

    Public Property COMport() As IO.Ports.SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As IO.Ports.SerialPort)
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

    Public Property ext_input_params() As UInt16
        Get
            Return s_ext_input
        End Get
        Set(ByVal value As UInt16)
            s_ext_input = value
        End Set
    End Property

    ''' <summary>
    ''' The setter copies only the register list from the given device, then reselects the matching
    ''' checkbox and shows the address. Address is a character code: 48 to 57 are '0' to '9', so 51
    ''' displays 3, and anything else shows -1. A changed box value fires
    ''' sdi_address_box_ValueChanged, which writes the code back into dDev.Address after any
    ''' checkbox handler has run.
    ''' </summary>
    Public Property setVals() As sdiDevice
        Get
            Return dDev
        End Get
        Set(ByVal value As sdiDevice)
            dDev.setRegs = value.RegList
            get_sdi_device()
            If (value.Address >= 48 And value.Address <= 57) Then
                sdi_address_box.Value = CInt(Chr(value.Address).ToString)
            Else
                sdi_address_box.Value = -1
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Each template starts as 101 zero registers (indices 0 to 100). Then each register element's
    ''' value is stored at its number, and a number above 100 raises an error.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Dim SDIelementList As XmlNodeList
        Dim SDIelement As XmlNode
        Dim regNumber As UInt16
        Dim sdi_reg_list As New ArrayList

        regNumber = 0

        Const ZERO As UInt16 = 0

        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(0)
        sp_state.Add(False)
        SDIdeviceTemplate.LoadXml(My.Resources.SDI_DEVICES)
        SDIelementList = SDIdeviceTemplate.GetElementsByTagName("device")

        For Each SDIelement In SDIelementList
            ' The same list object is cleared and refilled for each device before being handed to
            ' setRegs.
            sdi_reg_list.Clear()
            regNumber = 0
            Do
                sdi_reg_list.Add(ZERO)
                regNumber += 1
            Loop Until regNumber > 100

            ' Expects registers directly under each device; number and value are parsed as
            ' integers, and value is narrowed to UInt16.
            Dim reglist As XmlNodeList = SDIelement.Item("registers").GetElementsByTagName("register")
            Dim reg As XmlNode
            Dim tmpReg As UInt16
            For Each reg In reglist
                tmpReg = CType(reg.Item("value").InnerText, Integer)
                sdi_reg_list.Item(CType(reg.Item("number").InnerText, Integer)) = tmpReg
            Next
            dev_list.Add(New sdiDevice)
            dev_list.Item(dev_list.Count - 1).setRegs = sdi_reg_list
        Next
    End Sub

    ''' <summary>
    ''' Compares dDev's registers with template 0, then template 1, and checks the first matching
    ''' checkbox, falling back to the "other" checkbox. Checking a template checkbox fires its
    ''' handler, which reloads dDev from that template and resets the address from the box. No
    ''' return value is assigned, so callers get 0.
    ''' </summary>
    Public  Function get_sdi_device() As Integer
        If dev_list.Item(0).isEqual(dDev.RegList) Then
            sdi_acclima_cb.Checked = True
        ElseIf (dev_list.Item(1).isEqual(dDev.RegList)) Then
            sdi_decagon_cb.Checked = True
        Else
            sdi_other_cb.Checked = True
        End If
    End Function

    ''' <summary>
    ''' Maps a requested voltage to a one-byte code: 28.5 and above gives 1, and 4.5 and below gives
    ''' 255. Between them the formula result is capped at 255 and rounded on conversion. For Vout =
    ''' 12 the result is 587.44 / 10.745 = 54.67, sent as 55 (hex 0037).
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16
        If (Vout >= 28.5) Then
            Return 1
        ElseIf (Vout <=4.5) Then
            Return &HFF
        Else
            Dim voltage_code As Double = -34.68 * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            Return CType(Math.Min(voltage_code, 255), UInt16)
        End If
    End Function

    ''' <summary>
    ''' A False result from parse_node, whether from validation or a failed write, is reported to
    ''' conn with an empty message.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        If Not parse_node() Then 'calls function which parses information entered into dropdown fields and then sends those values to the multihop
            conn.set_error("")
        End If
    End Sub

    ''' <summary>
    ''' Counts, for each of the four switch-power lines, how many panels in ioPanelList have that
    ''' checkbox both checked and enabled, and notes whether any switch-power output panel is
    ''' enabled. Panels are reached by late binding, so a panel lacking a member throws, and the
    ''' empty Catch skips the rest of its checks. The limits apply only while this panel is enabled:
    ''' a line claimed by two inputs fails, and a line claimed by one input fails when a
    ''' switch-power output is also enabled.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim sPanel As Integer = 0
        Dim sp_array As New ArrayList
        ' One list per switch-power line; only their counts matter.
        sp_array.Add(New ArrayList)
        sp_array.Add(New ArrayList)
        sp_array.Add(New ArrayList)
        sp_array.Add(New ArrayList)
        Dim sp_output_enabled As Boolean = False
        For sPanel = 0 To ioPanelList.Count - 1
            Try
                If ioPanelList(sPanel).Name = "HBridgeSwitchPowerOutput" Or ioPanelList(sPanel).Name = "SwitchPowerOutput" Then
                    If (ioPanelList(sPanel).enable_box.Checked) Then sp_output_enabled = True
                End If
                If (ioPanelList(sPanel).enable_sp_1.Checked = True And ioPanelList(sPanel).enable_sp_1.Enabled) Then
                    sp_array(0).Add(True)

                End If
                If (ioPanelList(sPanel).enable_sp_2.Checked = True And ioPanelList(sPanel).enable_sp_2.Enabled) Then
                    sp_array(1).Add(True)

                End If
                If (ioPanelList(sPanel).enable_sp_3.Checked = True And ioPanelList(sPanel).enable_sp_3.Enabled) Then
                    sp_array(2).Add(True)

                End If
                If (ioPanelList(sPanel).enable_sp_4.Checked = True And ioPanelList(sPanel).enable_sp_4.Enabled) Then
                    sp_array(3).Add(True)

                End If
            Catch ex As Exception

            End Try

        Next

        If enable_box.Checked Then
            For sPanel = 0 To sp_array.Count - 1
                If sp_array(sPanel).Count > 1 Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                ElseIf sp_array(sPanel).Count = 1 And sp_output_enabled Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs the checks first: counter conflict (only when enabled), then warm-up as a multiple of
    ''' g_frame, then switch-power conflicts. A rejected setting therefore sends nothing. The method
    ''' then visits every group and writes only those whose control_index equals this panel's Tag. A
    ''' group's register count is end_addr - start_addr + 1, so start 10 and end 17 gives 8
    ''' registers.
    ''' </summary>
    Public  Function parse_node() As Boolean
        Dim startAddress As Integer = 0
        Dim quantReg As Integer = 0
        Dim control_key As String = ""
        Dim control_id As Integer = 0
        Dim control_type As String = ""

        Dim payload_string As String = ""

        Dim Prog_increment As Double = 0.0

        Try
            If enable_box.Checked Then
                If Not check_for_counter_enable() Then
                    Return False
                End If
            End If
            If (Not (Math.Round(Convert.ToDouble(sp_warm_up.Value) Mod g_frame, 2) = 0) And Not (Math.Round(Convert.ToDouble(sp_warm_up.Value) Mod g_frame, 2) = g_frame)) Then
                'if sp_warm_up is not divisible by g_frame and Mod isn't returning g_frame as a result.
                'i.e. 0.03 comes back as a result in VB, so in order to clarify and control operations on warm-up, this line was added.
                MsgBox("Warm-up time must be in " + g_frame.ToString + " second increments. Please correct and re-send.")
                Return False
            End If
            If check_for_multiple_switchpowers() = False Then
                Return False
            End If
            Dim param_section As XmlElement = Me.gNode.Item("io_parameters").Item("param_sections")
            Dim groupNodes As XmlNodeList = param_section.GetElementsByTagName("group")
            ' Every group advances the bar by the same share, matched or not. Setting Value past
            ' Maximum throws, and the inner Try ignores that.
            Prog_increment = My.Forms.frmMain.ToolStripProgressBar2.Maximum / groupNodes.Count
            conn.set_sending()
            For Each node As XmlNode In groupNodes
                control_id = Int(node.Item("control_index").InnerText)
                If control_id = Int(Me.Tag) Then
                    startAddress = Int(node.Item("start_addr").InnerText)
                    quantReg = Int(node.Item("end_addr").InnerText) - startAddress + 1
                    ' The parent element's first attribute selects the payload layout.
                    control_type = node.ParentNode.Attributes.Item(0).InnerText
                    If control_type = "SDI-12 Input" Then
                        ' SDI-12 groups also pass read_index, which picks the block of device
                        ' registers to send.
                        payload_string = build_payload_string(quantReg, control_type, Int(node.Item("read_index").InnerText))
                    Else
                        payload_string = build_payload_string(quantReg, control_type)
                    End If
                    ' An empty payload means a length mismatch or an unknown type. The method
                    ' stops here, and groups before this one stay written.
                    If payload_string = "" Then
                        Return False
                    End If

                    write_device_params = True
                    ' Writes the hex payload to the group's range on the slave selected in the
                    ' main form; a failed write ends the loop after clearing the flag.
                    If Not conn.write_registers(My.Forms.frmMain.AddressingMode, Convert.ToInt32(My.Forms.frmMain.slave_id.Value), startAddress, quantReg, payload_string, 1, 0) Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False
                End If
                Try
                    My.Forms.frmMain.ToolStripProgressBar2.Value += Prog_increment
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
    ''' Builds the payload as concatenated four-digit hex registers, with the layout chosen by
    ''' control_key; only "Input" and "SDI-12 Input" are recognised.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String, Optional ByVal read_index As Integer = -1) As String
        Dim ret_val As String = ""
        Dim unf_data As String = ""
        Dim idx As Integer = 0

        Try
            If control_key = "Input" Then
                If enable_box.Checked Then 'mode
                    ret_val += "0001"
                Else
                    ret_val += "0000"
                End If
                'build non_flag_switch_power and sample_interval
                Dim samp_int As UInt32 = CUInt(Convert.ToDouble(sample_interval.Value) / g_frame)
                unf_data = Hex(samp_int).PadLeft(8, "0")
                ret_val += unf_data
                ' Only a panel named SDIInput fills the switch-power registers; any other name
                ' sends four zero registers in their place.
                If Me.Name = "SDIInput" Then
                    'the next is build_switchPower
                    Dim sp_pack As UInt16 = 0
                    If (enable_sp_1.Checked) Then
                        sp_pack = sp_pack + 1
                    End If

                    If (enable_sp_2.Checked) Then
                        sp_pack += 2
                    End If

                    If (enable_sp_3.Checked) Then
                        sp_pack += 4
                    End If

                    If (enable_sp_4.Checked) Then
                        sp_pack += 8
                    End If
                    ret_val += Hex(sp_pack).PadLeft(4, "0")

                    ' Warm-up is also counted in frames: 2 seconds with g_frame 0.5 sends 0004.
                    sp_pack = CType(Convert.ToDouble(sp_warm_up.Value) / g_frame, UInt16)
                    ret_val += Hex(sp_pack).PadLeft(4, "0")

                    sp_pack = calc_voltage(Convert.ToDouble(sp_voltage.Value))
                    ret_val += Hex(sp_pack).PadLeft(4, "0")
                    ret_val += Hex(s_ext_input).PadLeft(4, "0")
                Else
                    ret_val += "0000000000000000"
                End If

                If (out_of_synch_box.Checked) Then
                    ret_val += "0001"
                Else
                    ret_val += "0000"
                End If
            ElseIf control_key = "SDI-12 Input" Then
                ' Block 0 sends register 0 as zero, and register 1 only when it holds a digit code
                ' from 48 to 57. Registers 2 through quant_reg-1 follow unchanged.
                If read_index = 0 Then
                    ret_val = "0000"
                    If dDev.RegList(1) < 48 Or dDev.RegList(1) > 57 Then
                        ret_val += "0000"
                    Else
                        ret_val += Hex(dDev.RegList(1)).PadLeft(4, "0")
                    End If
                    For idx = 2 To quant_reg - 1
                        ret_val += Hex(dDev.RegList(idx)).PadLeft(4, "0")
                    Next
                Else
                    ' Later blocks start at read_index*25, so read_index 2 with 25 registers sends
                    ' entries 50 to 74. An entry past the list raises an error, which ends in an
                    ' empty result.
                    For idx = 0 To quant_reg - 1
                        ret_val += Hex(dDev.RegList(idx + read_index * 25)).PadLeft(4, "0")
                    Next
                End If

            Else
                Return ""
            End If

            ' Each register is four hex digits, so the payload must be exactly quant_reg*4
            ' characters. Any other length returns "" and parse_node writes nothing. For this
            ' panel's "Input" group that is 8 registers: mode, two for the interval, switch-power
            ' mask, warm-up, voltage code, extended input and out-of-synch.
            If (Not quant_reg = ret_val.Length / 4) Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
        Return ret_val
    End Function

    ''' <summary>
    ''' Checking the box unlocks the editable controls, and unchecking locks them; the voltage and
    ''' warm-up boxes also depend on the switch-power checkboxes.
    ''' </summary>
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    Public Function disable_form() As Boolean
        sample_interval.Enabled = False
        enable_sp_1.Enabled = False
        enable_sp_2.Enabled = False
        enable_sp_3.Enabled = False
        enable_sp_4.Enabled = False
        sdi_address_box.Enabled = False
        sdi_acclima_cb.Enabled = False
        sdi_decagon_cb.Enabled = False
        sdi_other_cb.Enabled = False
        sdi_edit.Enabled = False
        out_of_synch_box.Enabled = False
        check_sp_vals(False)
    End Function

    Public Function enable_form() As Boolean
        sample_interval.Enabled = True
        enable_sp_1.Enabled = True
        enable_sp_2.Enabled = True
        enable_sp_3.Enabled = True
        enable_sp_4.Enabled = True
        sdi_address_box.Enabled = True
        sdi_acclima_cb.Enabled = True
        sdi_decagon_cb.Enabled = True
        sdi_other_cb.Enabled = True
        sdi_edit.Enabled = True
        out_of_synch_box.Enabled = True
        check_sp_vals(True)
    End Function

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
    ''' Voltage and warm-up are editable only when val is True and at least one switch-power line is
    ''' checked. Each switch-power checkbox passes the panel's enabled state here.
    ''' </summary>
    Public Function check_sp_vals(ByVal val As Boolean) As Boolean
        If Not val Then
            sp_voltage.Enabled = False
            sp_warm_up.Enabled = False
        ElseIf (enable_sp_1.Checked Or enable_sp_2.Checked Or enable_sp_3.Checked Or enable_sp_4.Checked) Then
            sp_voltage.Enabled = True
            sp_warm_up.Enabled = True
        Else
            sp_voltage.Enabled = False
            sp_warm_up.Enabled = False
        End If
    End Function

    ''' <summary>
    ''' Red marks values in (0, 4.5], where calc_voltage returns 255 instead of a computed code.
    ''' </summary>
    Private Sub sp_voltage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_voltage.ValueChanged
        If (sp_voltage.Value > 0 And sp_voltage.Value <= 4.5) Then
            sp_voltage.ForeColor = Color.Red
        Else
            sp_voltage.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Clicking any of these panels moves focus to a link label on the main form.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel1.Click
        My.Forms.frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel2.Click
        My.Forms.frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel3.Click
        My.Forms.frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' The dialog receives dDev. On OK, its registers are copied back, the address is refreshed
    ''' from the box, and the checkbox matching the new registers is selected.
    ''' </summary>
    Private Sub sdi_edit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles sdi_edit.LinkClicked
        Using otherDialog As New otherSDI
            otherDialog.Device = dDev
            If otherDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                dDev.setRegs = otherDialog.Device.RegList
                dDev.Address = Asc(sdi_address_box.Value)
                get_sdi_device()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Snaps the interval upward when the rounded remainder against g_frame is 0.01, 0.02 or 0.03,
    ''' adding 0.03, 0.02 or 0.01 so that each case lands 0.04 past the remainder. Other remainders
    ''' leave the value as it is. Assigning Value raises this event again with the new value.
    ''' </summary>
    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        Dim remainder As Double = Math.Round(Convert.ToDouble(sample_interval.Value) Mod g_frame, 2)
        If (Not remainder = 0) Then
            If remainder = 0.03 Then
                sample_interval.Value += 0.01
            ElseIf remainder = 0.02 Then
                sample_interval.Value += 0.02
            ElseIf remainder = 0.01 Then
                sample_interval.Value += 0.03
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same snapping as for the sample interval; parse_node still rejects a warm-up that is not a
    ''' multiple of g_frame.
    ''' </summary>
    Private Sub sp_warm_up_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_warm_up.ValueChanged
        Dim remainder As Double = Math.Round(Convert.ToDouble(sp_warm_up.Value) Mod g_frame, 2)
        If (Not remainder = 0) Then
            If remainder = 0.03 Then
                sp_warm_up.Value += 0.01
            ElseIf remainder = 0.02 Then
                sp_warm_up.Value += 0.02
            ElseIf remainder = 0.01 Then
                sp_warm_up.Value += 0.03
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads template 0 into dDev when checked. Unchecking does nothing, so dDev keeps those
    ''' registers until another source replaces them.
    ''' </summary>
    Private Sub sdi_acclima_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sdi_acclima_cb.CheckedChanged
        If sdi_acclima_cb.Checked Then
            dDev.setRegs = dev_list.Item(0).RegList
            dDev.Address = Asc(sdi_address_box.Value)
        End If
    End Sub

    ''' <summary>
    ''' Loads template 1 into dDev when checked, with the address taken from the box.
    ''' </summary>
    Private Sub sdi_decagon_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sdi_decagon_cb.CheckedChanged
        If sdi_decagon_cb.Checked Then
            dDev.setRegs = dev_list.Item(1).RegList
            dDev.Address = Asc(sdi_address_box.Value)
        End If
    End Sub

    ''' <summary>
    ''' Stores the address as a character code: Asc takes the first character of the value's text,
    ''' so 3 becomes 51.
    ''' </summary>
    Private Sub sdi_address_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sdi_address_box.ValueChanged
        dDev.Address = Asc(sdi_address_box.Value)
    End Sub

    ''' <summary>
    ''' Returns False, after a message, when any enabled panel named CounterInput exists alongside
    ''' any enabled panel named SDIInput in ioPanelList. A panel without the members used throws and
    ''' is skipped.
    ''' </summary>
    Public Function check_for_counter_enable() As Boolean
        Dim sPanel As Integer = 0
        Dim cPanel As Integer = 0
        Dim ctr_enabled As Boolean = False
        For sPanel = 0 To ioPanelList.Count - 1
            Try
                If ioPanelList(sPanel).Name = "CounterInput" Then
                    If ioPanelList(sPanel).enable_box.Checked = True Then
                        For cPanel = 0 To ioPanelList.Count - 1
                            If ioPanelList(cPanel).Name = "SDIInput" Then
                                If ioPanelList(cPanel).enable_box.Checked = True Then
                                    ctr_enabled = True
                                End If
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
        If (ctr_enabled) Then
            MsgBox("Counter Input and H-Bridge Output cannot be enabled at the same time." + Environment.NewLine + "Please select Counter Input -OR- H-Bridge Output and re-send.")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Toggles between the collapsed 790x30 and expanded 790x200 sizes and swaps the plus/minus
    ''' icon; the panel, its name label and Panel8 use the same toggle.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If (gIsBig) Then
            Me.PictureBox2.Image = My.Resources.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.Resources.small_black_minus_sign
            Me.Size = New Size(790, 200)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If (gIsBig) Then
            Me.PictureBox2.Image = My.Resources.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.Resources.small_black_minus_sign
            Me.Size = New Size(790, 200)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If (gIsBig) Then
            Me.PictureBox2.Image = My.Resources.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.Resources.small_black_minus_sign
            Me.Size = New Size(790, 200)
            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' Setting IsBig changes only the flag, not the size or icon, so the next click toggles from
    ''' the new value.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            gIsBig = value
        End Set
    End Property

    ''' <summary>
    ''' After toggling, also moves focus to the main form's link label.
    ''' </summary>
    Private Sub Panel8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel8.Click
        If (gIsBig) Then
            Me.PictureBox2.Image = My.Resources.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.Resources.small_black_minus_sign
            Me.Size = New Size(790, 200)
            gIsBig = True
        End If
        My.Forms.frmMain.LinkLabel2.Select()
    End Sub

End Class
