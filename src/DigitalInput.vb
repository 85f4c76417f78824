' A WinForms user control that edits the settings of one digital input channel and writes them to
' a device as Modbus holding registers. Its Tag holds a control index that is matched against the
' group entries of the XML node supplied through data_node. The matching group gives the register
' range and a control kind, and the kind picks one of three payload layouts. parse_node validates
' the timing and switch-power settings, build_payload_string encodes the form values as
' 4-hex-digit words, and the Connection object writes them while the main form's progress bar
' advances per group. The host must set global_frame, COMport and modbusTimeout first, because
' times are sent as frame counts.
Imports System.Xml
Public Class DigitalInput

    ''' <summary>
    ''' This port reaches conn only through the COMport setter, so the host should assign it there
    ''' rather than rely on this default instance.
    ''' </summary>
    Dim cp As New IO.Ports.SerialPort
    Dim gNode As XmlNode = Nothing
    ''' <summary>
    ''' Frame period in seconds. Sample interval and warm-up times are divided by it to get frame
    ''' counts and are snapped to multiples of it, so it must be nonzero before any of those
    ''' handlers or parse_node run.
    ''' </summary>
    Dim g_frame As Double = 0.0
    Dim write_device_params As Boolean = False
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim sp_state As New ArrayList
    Dim ioPanelList As New ArrayList
    Dim MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Word written as register offset 6 of the Input layout. It is filled from the extended-input
    ''' dialog in LinkLabel1_LinkClicked.
    ''' </summary>
    Dim s_ext_input As UInt16 = 0
    Dim conn As New Connection
    ''' <summary>
    ''' Only indices 3 to 6 are read here. They supply the hex words for register offsets 3 to 6
    ''' when the control's Name is neither DigitalInput nor AnalogInput.
    ''' </summary>
    Dim _input_reg_list As New List(Of String)
    Dim gIsBig As Boolean = False   '-- Variable used to keep track of panel expanded or collapsed state

    '-- InputRegList is a list of strings to store just the Ext Input fields
    Public Property InputRegList() As List(Of String)
        Get
            Return _input_reg_list
        End Get
        Set(ByVal value As List(Of String))
            _input_reg_list = value
        End Set
    End Property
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
            ' Both setters push the new value into conn as well, so the writes made by parse_node
            ' use the same timeout and port the host assigned.
            MB_TIMEOUT = value
            conn.modbusTimeout = value
        End Set
    End Property
    Public Property COMport As IO.Ports.SerialPort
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
    ''' Maps a switch-power output voltage to a device code where a higher voltage gives a lower
    ''' code: 28.5 V or more gives 1, and 4.5 V or less gives 255.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16
        Dim voltage_code As Double

        If Vout >= 28.5 Then
            '-- set to max voltage
            Return 1
        ElseIf Vout <= 4.5 Then
            '-- set to lowest voltage output
            Return 255
        Else
            voltage_code = -34.68 * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            ' Math.Min returns a Double, and converting it to UInt16 rounds to the nearest value.
            ' For example, 12 V gives -34.68*(12-28.9388)/(12-1.255) = 587.44/10.745 ≈ 54.67,
            ' which becomes 55.
            Return Math.Min(voltage_code, 255)
        End If

    End Function
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        ' parse_node may already have called set_sending before it failed, so the error status is
        ' reported here.
        If parse_node() = False Then
            conn.set_error("")
        End If
    End Sub
    ''' <summary>
    ''' Makes sure each of the four switch-power channels is claimed by at most one input panel, and
    ''' by no panel at all when a switch-power output panel is enabled.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim i As Integer = 0
        Dim sw_device As New ArrayList
        sw_device.Add(New ArrayList)
        sw_device.Add(New ArrayList)
        sw_device.Add(New ArrayList)
        sw_device.Add(New ArrayList)
        Dim sp_output_enabled As Boolean = False

        ' Panel members are reached late-bound. A panel without enable_sp_* members throws, the
        ' empty Catch swallows it, and the rest of that panel is skipped.
        For i = 0 To ioPanelList.Count - 1
            Try
                If (ioPanelList.Item(i).Name = "HBridgeSwitchPowerOutput") Or (ioPanelList.Item(i).Name = "SwitchPowerOutput") Then
                    'Do I have that odd SP on the digital input
                    If (ioPanelList.Item(i).enable_box.Checked) Then
                        sp_output_enabled = True
                    End If
                End If
                'Check to see if SP's overlap
                'SP 1
                If (ioPanelList.Item(i).enable_sp_1.Checked = True) And (ioPanelList.Item(i).enable_sp_1.Enabled) Then
                    ' Boxes with Enabled False are not counted. disable_form clears Enabled, so
                    ' panels whose enable_box is off never claim a channel.
                    sw_device(0).Add(True)
                End If
                'SP 2
                If (ioPanelList.Item(i).enable_sp_2.Checked = True) And (ioPanelList.Item(i).enable_sp_2.Enabled) Then
                    sw_device(1).Add(True)
                End If
                'SP 3
                If (ioPanelList.Item(i).enable_sp_3.Checked = True) And (ioPanelList.Item(i).enable_sp_3.Enabled) Then
                    sw_device(2).Add(True)
                End If
                'SP4
                If (ioPanelList.Item(i).enable_sp_4.Checked = True) And (ioPanelList.Item(i).enable_sp_4.Enabled) Then
                    sw_device(3).Add(True)
                End If
            Catch ex As Exception

            End Try
        Next

        ' The check only applies when this control itself is enabled. Otherwise it always passes.
        If enable_box.Checked = True Then
            For i = 0 To sw_device.Count - 1
                If sw_device(i).Count > 1 Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." & Environment.NewLine & "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                ElseIf (sw_device(i).Count = 1) And sp_output_enabled Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." & Environment.NewLine & "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Validates the form, then writes the payload for every XML group whose control_index equals
    ''' this control's Tag. It returns False on any validation, build or write failure, and shows
    ''' the exception text for unexpected errors.
    ''' </summary>
    Public Function parse_node() As Boolean
        Dim s_addr As Integer = 0, quant_regs As Integer = 0, G_SECTION As String = "", control_index As Integer = 0, control_key As String = ""
        Dim param_section As XmlElement, i_node As XmlNode, data_string As String = "", progress_step As Double = 0.0

        Try
            ' Floating-point Mod can return almost the whole frame for an exact multiple. For
            ' example, if g_frame were 0.04, 0.12 Mod 0.04 gives about 0.039999, which rounds to
            ' 0.04, so a remainder equal to g_frame is also accepted.
            If (Math.Round(Convert.ToDouble(sp_warm_up.Value) Mod g_frame, 2) <> 0) And (Math.Round(Convert.ToDouble(sp_warm_up.Value) Mod g_frame, 2) <> g_frame) Then
                MsgBox("Warm-up time must be in " & g_frame.ToString & " second increments. Please correct and re-send.")
                Return False
            End If

            '--- confirm that the switch power settings are not associated to more than one input control
            If check_for_multiple_switchpowers() = False Then
                Return False
            End If

            ' A missing data_node or element throws here, and the outer Catch turns that into a
            ' message and a False result.
            param_section = gNode.Item("io_parameters").Item("param_sections")
            Dim node_list As XmlNodeList = param_section.GetElementsByTagName("group")
            ' The bar advances once for every group, matching or not, so it reaches about its
            ' Maximum after the loop.
            progress_step = frmMain.ToolStripProgressBar2.Maximum / node_list.Count

            conn.set_sending()

            For Each i_node In node_list
                control_index = Int(i_node.Item("control_index").InnerText)

                ' Tag must hold this control's index as text convertible by Int.
                If control_index = Int(Me.Tag) Then
                    '-- matched the parameter data to the control
                    s_addr = Int(i_node.Item("start_addr").InnerText)
                    ' The range is inclusive. For example, start_addr 100 and end_addr 107 give 8
                    ' registers, so the payload must be 32 hex digits.
                    quant_regs = (Int(i_node.Item("end_addr").InnerText) - s_addr) + 1
                    ' The first attribute of the group's parent element names the control kind
                    ' that selects the payload layout in build_payload_string.
                    control_key = i_node.ParentNode.Attributes(0).InnerText

                    '-- Walk the attributes of the element and assemble the data payload
                    data_string = build_payload_string(quant_regs, control_key)
                    If data_string = "" Then
                        'error reading controls.. exit
                        Return False
                    End If
                    '---- Send the data to the modbus client ----
                    write_device_params = True
                    ' On a failed write the method returns before set_success, leaving
                    ' submit_Click to report the error.
                    If conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), s_addr, quant_regs, data_string, 1, 0) = False Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False
                End If

                Try
                    ' Setting Value past Maximum throws, and rounding of progress_step can push
                    ' the total past Maximum. The empty Catch keeps that from aborting the send.
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + progress_step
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
    ''' Builds the register payload as hex text, four digits per 16-bit register. It returns an
    ''' empty string for an unknown kind, a length that does not match quant_reg, or any exception.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim data_string As String = ""
        Dim my_string As String = ""
        Dim my_value As Integer = 0
        Dim my_number As UInt16 = 0

        Try
            If control_key = "Input" Then
                If enable_box.Checked = True Then
                    data_string &= "0001"
                Else
                    data_string &= "0000"
                End If

                'Change the sample interval to reflect g_frames
                Dim my_num As UInt32 = Convert.ToDouble(sample_interval.Value) / g_frame
                ' The interval is sent as a frame count filling two registers. For example, with a
                ' frame of 0.04, an interval of 1.0 gives 25, which becomes "00000019".
                my_string = Hex(my_num).PadLeft(8, "0")
                data_string &= my_string

                'add switch power settings
                If (Me.Name = "DigitalInput") Or (Me.Name = "AnalogInput") Then
                    my_number = 0
                    If enable_sp_1.Checked = True Then
                        my_number += 1
                    End If
                    If enable_sp_2.Checked = True Then
                        my_number += 2
                    End If
                    If enable_sp_3.Checked = True Then
                        my_number += 4
                    End If
                    If enable_sp_4.Checked = True Then
                        my_number += 8
                    End If
                    ' Bit mask of the selected channels. For example, channels 1 and 3 give 1+4 =
                    ' 5, which becomes "0005".
                    data_string &= Hex(my_number).PadLeft(4, "0")

                    ' Warm-up is sent as a frame count. parse_node has already checked that it is
                    ' a multiple of g_frame.
                    my_number = Convert.ToDouble(sp_warm_up.Value) / g_frame
                    data_string &= Hex(my_number).PadLeft(4, "0")

                    my_number = calc_voltage(Convert.ToDouble(sp_voltage.Value))
                    data_string &= Hex(my_number).PadLeft(4, "0")

                    my_number = s_ext_input
                    ' This is register offset 6 of the Input layout: enable 0, interval 1–2, mask
                    ' 3, warm-up 4, voltage 5, extended input 6, out-of-sync 7. That makes 8
                    ' registers in total.
                    data_string &= Hex(my_number).PadLeft(4, "0")
                Else
                    data_string &= InputRegList(3) & InputRegList(4) & InputRegList(5) & InputRegList(6)
                End If

                If out_of_synch_box.Checked = True Then
                    data_string &= "0001"
                Else
                    data_string &= "0000"
                End If


            ElseIf control_key = "Discrete Input" Then
                If pnp_button.Checked = True Then
                    data_string &= "0001"
                Else
                    data_string &= "0000"
                End If

                my_number = Convert.ToUInt16(sample_high.Value)
                data_string &= Hex(my_number).PadLeft(4, "0")

                my_number = Convert.ToUInt16(sample_low.Value)
                data_string &= Hex(my_number).PadLeft(4, "0")

                If push_on_cos.Checked = True Then
                    data_string &= "0001"
                Else
                    data_string &= "0000"
                End If

                ' The text is appended as typed, so it must supply exactly the hex digits that the
                ' check below still expects after the four words above.
                data_string &= regs_5_9.Text


            ElseIf control_key = "Discrete Input Active Count" Then
                If time_active_counter.Checked = True Then
                    data_string &= "0001"
                Else
                    data_string &= "0000"
                End If

            Else
                'unknown control type
                Return ""
            End If

            ' Length/4 is a Double, so a length that is not a multiple of 4 never matches and is
            ' rejected like a wrong register count.
            If quant_reg <> (data_string.Length / 4) Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

        Return data_string
    End Function
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked = True Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub
    ''' <summary>
    ''' Greys out every setting while the input is disabled. check_sp_vals(False) also locks the
    ''' voltage and warm-up fields regardless of channel selection.
    ''' </summary>
    Public Function disable_form() As Boolean

        sample_interval.Enabled = False
        sample_high.Enabled = False
        sample_low.Enabled = False
        npn_button.Enabled = False
        pnp_button.Enabled = False
        enable_sp_1.Enabled = False
        enable_sp_2.Enabled = False
        enable_sp_3.Enabled = False
        enable_sp_4.Enabled = False
        check_sp_vals(False)

        push_on_cos.Enabled = False
        time_active_counter.Enabled = False
        out_of_synch_box.Enabled = False


    End Function
    Public Function enable_form() As Boolean

        sample_interval.Enabled = True
        sample_high.Enabled = True
        sample_low.Enabled = True
        npn_button.Enabled = True
        pnp_button.Enabled = True
        enable_sp_1.Enabled = True
        enable_sp_2.Enabled = True
        enable_sp_3.Enabled = True
        enable_sp_4.Enabled = True
        check_sp_vals(True)

        push_on_cos.Enabled = True
        time_active_counter.Enabled = True
        out_of_synch_box.Enabled = True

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
    ''' The voltage and warm-up fields are editable only when the input is enabled and at least one
    ''' switch-power channel is checked.
    ''' </summary>
    Public Function check_sp_vals(ByVal val As Boolean) As Boolean
        If val = False Then
            sp_voltage.Enabled = False
            sp_warm_up.Enabled = False
        Else
            If (enable_sp_1.Checked = True) Or (enable_sp_2.Checked = True) Or (enable_sp_3.Checked = True) Or (enable_sp_4.Checked = True) Then
                sp_voltage.Enabled = True
                sp_warm_up.Enabled = True
            Else
                sp_voltage.Enabled = False
                sp_warm_up.Enabled = False
            End If
        End If


    End Function
    Private Sub sp_voltage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_voltage.ValueChanged
        ' Values in (0, 4.5] are shown in red because calc_voltage clamps them to the
        ' lowest-output code 255.
        If (sp_voltage.Value > 0) And (sp_voltage.Value <= 4.5) Then
            sp_voltage.ForeColor = Color.Red
        Else
            sp_voltage.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Seeds SwitchPowerState with six entries: four Booleans, an Integer and a Boolean. Code that
    ''' reads it by index depends on this order.
    ''' </summary>
    Private Sub DigitalInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(False)
        sp_state.Add(0)
        sp_state.Add(False)
    End Sub

    ''' <summary>
    ''' This handler runs on Paint as well as Click, so focus moves to the main form's link label on
    ''' every repaint of Panel1.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click, Panel1.Paint
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim s_addr As Integer = 0, quant_regs As Integer = 0, G_SECTION As String = "", control_index As Integer = 0, control_key As String = "", data_string As String = ""
        Dim i_node As XmlNode, param_section As XmlElement

        ' Opens the extended-input dialog with this control's port, frame, timeout and current
        ' extended-input word, and keeps the word only if the user confirms.
        Using myDialogBox As New Dialog1
            myDialogBox.COMport = cp
            myDialogBox.global_frame = g_frame 'Passing the g_frame Information to Dialog1
            myDialogBox.modbusTimeout = MB_TIMEOUT 'Pass the modbus timeout value
            myDialogBox.ext_input_vals = s_ext_input  'Save and load the settings for the ext in
            myDialogBox.Text = "Extended Control Input"
            'The control to be extended is this control

            param_section = gNode.Item("io_parameters").Item("param_sections")
            Dim node_list As XmlNodeList = param_section.GetElementsByTagName("group")
            For Each i_node In node_list
                control_index = Int(i_node.Item("control_index").InnerText)
                If control_index = Int(Me.Tag) Then
                    control_key = i_node.ParentNode.Attributes(0).InnerText
                    If control_key = "Input" Then 'Only works for input right now
                        ' Offset 6 is the extended-input register in the Input layout built by
                        ' build_payload_string. If no Input group matches this Tag, s_reg is left
                        ' unset.
                        myDialogBox.s_reg = Int(i_node.Item("start_addr").InnerText) + 6 'The first reg of the extened input control
                    End If
                End If
            Next
            If (myDialogBox.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' The new word is only stored here. It reaches the device on the next submit,
                ' through build_payload_string.
                ext_input_params = myDialogBox.ext_input_vals
            End If
        End Using
    End Sub

    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        ' Rounds the value up to the next frame multiple when the rounded remainder is 0.01, 0.02
        ' or 0.03. For example, with a frame of 0.04, 0.13 leaves 0.01 and becomes 0.16. Other
        ' remainders are left alone. Setting Value raises this event again, which then finds no
        ' remainder to fix.
        Dim val As Double = Math.Round(Convert.ToDouble(sample_interval.Value) Mod g_frame, 2)
        If (val <> 0) Then
            If val = 0.03 Then
                sample_interval.Value = Convert.ToDouble(sample_interval.Value) + 0.01
            ElseIf val = 0.02 Then
                sample_interval.Value = Convert.ToDouble(sample_interval.Value) + 0.02
            ElseIf val = 0.01 Then
                sample_interval.Value = Convert.ToDouble(sample_interval.Value) + 0.03
            End If
        End If
    End Sub

    Private Sub sp_warm_up_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sp_warm_up.ValueChanged
        ' Uses the same snapping as sample_interval, so that the frame-multiple check in
        ' parse_node normally passes.
        Dim val As Double = Math.Round(Convert.ToDouble(sp_warm_up.Value) Mod g_frame, 2)
        If (val <> 0) Then
            If val = 0.03 Then
                sp_warm_up.Value = Convert.ToDouble(sp_warm_up.Value) + 0.01
            ElseIf val = 0.02 Then
                sp_warm_up.Value = Convert.ToDouble(sp_warm_up.Value) + 0.02
            ElseIf val = 0.01 Then
                sp_warm_up.Value = Convert.ToDouble(sp_warm_up.Value) + 0.03
            End If
        End If
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        '-- This sub will handle toggling of the expand/collapse of each dragged control
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            ' Collapsed height is 30 and expanded height is 200, with the width fixed at 790. The
            ' same toggle is repeated in the handlers below, so all of them must change together.
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking the control body toggles expansion just as the plus/minus picture does.
    ''' </summary>
    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        '-- This sub will handle toggling of the expand/collapse of each dragged control
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking the name label toggles expansion too.
    ''' </summary>
    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        '-- This sub will handle toggling of the expand/collapse of each dragged control
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub
    '-- the public variable will be used in the configurator to ensure only one control is expanded at a given time
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            gIsBig = value
        End Set
    End Property
    Private Sub Panel4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4.Click
        '-- This sub will handle toggling of the expand/collapse of each dragged control
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
        ' After toggling, focus moves to the main form's link label, as in the other panel click
        ' handlers.
        frmMain.LinkLabel2.Select()
    End Sub
End Class
