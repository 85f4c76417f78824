' Collapsible settings panel for a battery-read function. It turns its controls into four 16-bit
' Modbus registers and writes them through a Connection object to the slave selected on frmMain.
' There are two write paths. The submit button writes a fixed block of four registers at 6051.
' parse_node instead finds this panel's register range in the XML held in gNode, matching groups
' to the panel's Tag. Both paths build the same hex payload and skip the write when its length
' does not match the register count. COMport and modbusTimeout pass their values on to the
' Connection used by both paths.
Imports System.Xml
Imports System.Windows.Forms
Imports System.IO.Ports

Public Class BatteryRead

    'General Private variables
    Private cp As New IO.Ports.SerialPort
    ''' <summary>
    ''' Assigned through data_node; parse_node reads its io_parameters/param_sections child, so it
    ''' must be set before parse_node runs, otherwise the lookup throws and parse_node returns
    ''' False.
    ''' </summary>
    Private gNode As XmlNode = Nothing
    Private g_frame As Double = 0
    ''' <summary>
    ''' Set to True only while conn.write_registers runs, and reset to False on every exit path of
    ''' both write routines.
    ''' </summary>
    Private write_device_params As Boolean = False

    'General modbus variables and connection class
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""

    ''' <summary>
    ''' Sibling IO panels supplied through iPanelList; their members are reached by late binding, so
    ''' an element lacking a member used below throws inside the per-panel Try.
    ''' </summary>
    Private ioPanelList As New ArrayList

    Private MB_TIMEOUT As Integer = 0
    Private s_ext_input As UInt16 = 0
    ''' <summary>
    ''' Values of 28.5 or more give 1 and values of 4.5 or less give 255. Between them the code is
    ''' -34.68*(V-28.9388)/(V-1.255), capped at 255 and rounded by CUShort. For 12: 587.44/10.745 =
    ''' 54.67, giving 55, so the code falls as the voltage rises.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16

        Dim voltage_code As Double
        Dim result_code As UInt16

        If Vout >= 28.5 Then
            result_code = 1
        ElseIf Vout <= 4.5 Then
            result_code = 255
        Else
            voltage_code = -(34.68) * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            result_code = CUShort(Math.Min(voltage_code, 255))

        End If
        calc_voltage = result_code
    End Function
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        Dim payload_string As String = ""

        ' On each exit the controls are re-enabled only when enable_box is checked, which matches
        ' the state enable_box_CheckedChanged would set.
        conn.set_sending()
        Me.disable_form()
        payload_string = build_sys_param_payload_string(4)
        If (payload_string = "") Then
            conn.set_error("")
            If enable_box.Checked Then Me.enable_form()
            Exit Sub
        End If

        write_device_params = True
        ' The payload built above must cover exactly the 4 registers written here, starting at
        ' 6051.
        If (Not conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), 6051, 4, payload_string, 1, 0)) Then
            write_device_params = False
            If enable_box.Checked Then Me.enable_form()
            Exit Sub
        End If
        write_device_params = False
        conn.set_success()
        If enable_box.Checked Then Me.enable_form()

    End Sub
    ''' <summary>
    ''' Counts, per switch-power input 1 to 4, how many panels have that input ticked and enabled,
    ''' and notes whether any switch power output panel is enabled. It returns False with a message
    ''' when this panel is enabled and an input is claimed twice.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean

        Dim i As Integer = 0
        Dim inputs_used As New ArrayList

        inputs_used.Add(New ArrayList)
        inputs_used.Add(New ArrayList)
        inputs_used.Add(New ArrayList)
        inputs_used.Add(New ArrayList)

        Dim sp_output_enabled As Boolean = False

        For i = 0 To ioPanelList.Count - 1
            Try
                ' Or and And evaluate both sides. A panel missing an enable_sp member throws, and
                ' the empty Catch skips its remaining checks. The name test runs first, so it
                ' still counts.
                If ioPanelList(i).Name = "HBridgeSwitchPowerOutput" Or ioPanelList(i).Name = "SwitchPowerOutput" Then
                    If ioPanelList(i).enable_box.Checked Then
                        sp_output_enabled = True
                    End If
                End If
                If ioPanelList(i).enable_sp_1.Checked = True And ioPanelList(i).enable_sp_1.Enabled Then
                    inputs_used(0).Add(True)
                End If
                If ioPanelList(i).enable_sp_2.Checked = True And ioPanelList(i).enable_sp_2.Enabled Then
                    inputs_used(1).Add(True)
                End If
                If ioPanelList(i).enable_sp_3.Checked = True And ioPanelList(i).enable_sp_3.Enabled Then
                    inputs_used(2).Add(True)
                End If
                If ioPanelList(i).enable_sp_4.Checked = True And ioPanelList(i).enable_sp_4.Enabled Then
                    inputs_used(3).Add(True)
                End If
            Catch ex As Exception

            End Try
            'determine number of inputs used.
        Next


        ' Only checked when this panel is enabled. Example: input 2 ticked on two panels gives a
        ' count of 2 and is rejected. Input 1 ticked once while a switch power output panel is
        ' enabled is also rejected.
        If enable_box.Checked = True Then
            For i = 0 To inputs_used.Count - 1
                If (inputs_used(i).Count > 1) Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
                If (inputs_used(i).Count = 1 And sp_output_enabled) Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." + Environment.NewLine + "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                End If
            Next
        End If
        Return True


    End Function
    ''' <summary>
    ''' Walks every group in the configuration, writes the register range of each group whose
    ''' control_index equals this panel's Tag, and advances the progress bar for every group. Any
    ''' exception shows its message and returns False.
    ''' </summary>
    Public Function parse_node() As Boolean
        Dim node_enumerator As XmlNodeList
        Dim node As XmlNode

        Dim param_section As XmlElement
        Dim reg_start_address As Integer = 0
        Dim reg_quantity As Integer = 0
        Dim node_control_index As Integer = 0
        Dim node_control_type As String = ""
        Dim payload_string As String = ""
        Dim progress As Double = 0

        Try
            param_section = gNode("io_parameters")("param_sections")
            node_enumerator = param_section.GetElementsByTagName("group")
            ' Step per group; with Maximum 100 and 3 groups each step is 33.33. With no groups the
            ' Double division yields Infinity without throwing, and the loop never runs.
            progress = frmMain.ToolStripProgressBar2.Maximum / node_enumerator.Count
            conn.set_sending()
            For Each node In node_enumerator
                node_control_index = Int(node("control_index").InnerText)
                If (node_control_index = Int(Me.Tag)) Then
                    reg_start_address = Int(node("start_addr").InnerText)
                    ' The first attribute of the group's parent element gives the control type,
                    ' which decides the payload layout.
                    node_control_type = node.ParentNode.Attributes(0).InnerText
                    ' Inclusive range: start 100 and end 103 give 4 registers; Input groups write
                    ' one register fewer.
                    reg_quantity = Int(node("end_addr").InnerText) - reg_start_address + 1
                    If node_control_type = "Input" Then
                        reg_quantity = reg_quantity - 1

                    End If
                    payload_string = build_payload_string(reg_quantity, node_control_type)
                    If (payload_string = "") Then
                        conn.set_error("")
                        Return False
                    End If

                    write_device_params = True
                    If (Not conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), reg_start_address, reg_quantity, payload_string, 1, 0)) Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False

                End If
                Try
                    ' Value is an Integer, so the sum is rounded. A step past Maximum throws and
                    ' is swallowed, so the bar just stops advancing.
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + progress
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
    ''' Builds four 4-digit hex registers in this order: enable flag, sample interval index, voltage
    ''' times ten, hardware flag. Example: enabled, index 2, 12.5 and the 30 V option gives
    ''' "00010002007D0000".
    ''' </summary>
    Public Function build_sys_param_payload_string(ByVal quant_reg As Integer) As String
        Dim payload_string As String = ""
        Dim temp As String = ""
        Dim payload_count As Integer = 0

        Try

            If (enable_box.Checked = True) Then
                payload_string = payload_string + "0001"
            Else
                payload_string = payload_string + "0000"
            End If

            ' With no selection SelectedIndex is -1, and Hex gives "FFFFFFFF", eight characters,
            ' so the length check below fails.
            temp = Hex(sample_interval.SelectedIndex).PadLeft(4, "0"c)
            payload_string = payload_string + temp

            ' Scaled by 10 to keep one decimal: 12.5 becomes 125, written as "007D".
            ' Convert.ToUInt16 rounds, and throws OverflowException for negatives, which the Catch
            ' reports.
            Dim vol As UInt16 = Convert.ToUInt16(sp_voltage.Value * 10)
            temp = Hex(vol).PadLeft(4, "0"c)
            payload_string = payload_string + temp


            ' Inverted flag: the checked 30 V option sends 0, anything else sends 1.
            If (hardware_volts_30.Checked = True) Then
                payload_string = payload_string + "0000"
            Else
                payload_string = payload_string + "0001"
            End If

            ' Four hex characters per register, so a 16-character payload matches quant_reg 4; any
            ' other count returns "".
            If (quant_reg <> payload_string.Length / 4) Then
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""

        End Try
        Return payload_string
    End Function
    ''' <summary>
    ''' Same layout as the system payload but gated on control_key. Any key other than "Battery
    ''' Read" returns "", which parse_node treats as an error.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim payload_string As String = ""
        Dim temp As String = ""
        Dim payload_count As Integer = 0

        Try
            If (control_key = "Battery Read") Then


                If (enable_box.Checked = True) Then
                    payload_string = payload_string + "0001"
                Else
                    payload_string = payload_string + "0000"
                End If

                temp = Hex(sample_interval.SelectedIndex).PadLeft(4, "0"c)
                payload_string = payload_string + temp

                Dim vol As UInt16 = Convert.ToUInt16(sp_voltage.Value * 10)
                temp = Hex(vol).PadLeft(4, "0"c)
                payload_string = payload_string + temp


                If (hardware_volts_30.Checked = True) Then
                    payload_string = payload_string + "0000"
                Else
                    payload_string = payload_string + "0001"
                End If
            Else
                Return ""
            End If


            If (quant_reg <> payload_string.Length / 4) Then
                Return ""

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""

        End Try

        Return payload_string

    End Function

    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked = True Then
            Me.enable_form()
        Else
            Me.disable_form()

        End If
    End Sub
    ''' <summary>
    ''' Only sample_interval changes; the other controls stay editable. Neither function assigns a
    ''' result, so both return False.
    ''' </summary>
    Public Function disable_form() As Boolean
        sample_interval.Enabled = False
    End Function
    Public Function enable_form() As Boolean
        sample_interval.Enabled = True
    End Function
    Private Sub BatteryRead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click


        ' gIsBig True means expanded at height 200. A click collapses to 30 with the plus icon, or
        ' expands with the minus icon. io_click, io_click1 and Panel8_Click repeat this toggle.
        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub


    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub
    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click

        If (gIsBig = True) Then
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
    ''' Expansion state shared by all the toggle handlers and IsBig.
    ''' </summary>
    Private gIsBig As Boolean = False
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            ' The setter stores the value and then toggles from it. Setting True collapses the
            ' panel and leaves IsBig False; setting False expands it and leaves IsBig True.
            gIsBig = value
            If (gIsBig = True) Then
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Point(790, 30)
                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Point(790, 200)
                gIsBig = True
            End If


        End Set
    End Property
    Private Sub Panel8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel8.Click

        If (gIsBig = True) Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
        ' After toggling, focus moves to the link label on frmMain, as in Panel1_Click.
        frmMain.LinkLabel2.Select()
    End Sub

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
            ' Forwarded so the Connection uses the same timeout as this panel reports.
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
    'These are the ends to each property to manage the connections to the server and communication ports
    Private conn As New Connection
    Public Property COMport() As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As SerialPort)
            cp = value
            ' The same port instance is handed to conn, so both refer to one SerialPort.
            conn.COMport = cp

        End Set
    End Property

    Public Property iPanelList() As ArrayList
        Get
            Return ioPanelList
        End Get
        Set(ByVal value As ArrayList)
            ' Keeps the caller's list reference, so later changes to that list are seen by
            ' check_for_multiple_switchpowers.
            ioPanelList = value
        End Set
    End Property

    Private Sub sample_interval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.SelectedIndexChanged

    End Sub
End Class
