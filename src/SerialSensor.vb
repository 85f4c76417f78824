' A collapsible panel configures one serial-sensor input and writes its settings to a device over
' Modbus. Clicking Button2 runs parse_node, which first checks switch-power associations across
' the sibling panels in iPanelList. It then walks the parameter groups in data_node, and for each
' group whose control_index equals this panel's Tag it builds a hex register payload with
' build_payload_string and sends it through the shared Connection. A caller must set data_node,
' global_frame and iPanelList before a write, while COMport and modbusTimeout are passed on to
' that Connection as they are assigned. The panel also keeps sample_interval on a multiple of
' global_frame while the user edits it.
Imports System.IO.Ports



Public Class SerialSensor

    Private cp As New SerialPort
    Private gNode As Xml.XmlNode = Nothing
    Private g_frame As Double = 0
    ''' <summary>
    ''' True only while parse_node's write_registers call is running; it is reset whether that call
    ''' succeeds or fails.
    ''' </summary>
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    Private sp_state As New ArrayList
    Private ioPanelList As New ArrayList
    Private MB_TIMEOUT As Integer = 0
    Private s_ext_input As UInt16 = 0
    ''' <summary>
    ''' Performs the register writes and status reporting; it receives the port and timeout only
    ''' through the COMport and modbusTimeout setters.
    ''' </summary>
    Private conn As New Connection

    Private _input_reg_list As New List(Of String)
    Private gIsBig As Boolean = False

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

    ''' <summary>
    ''' The setter also copies the value into conn so both stay equal; assigning MB_TIMEOUT directly
    ''' would leave conn unchanged.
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

    ''' <summary>
    ''' Assigning a port here also hands it to conn, which is the object that actually talks to the
    ''' device.
    ''' </summary>
    Public Property COMport() As System.IO.Ports.SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As System.IO.Ports.SerialPort)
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
    ''' Maps a voltage to a byte-range value with a reciprocal formula, so a higher voltage gives a
    ''' smaller result: 28.5 and above clamps to 1, and 4.5 and below clamps to 255. Example: Vout
    ''' 10 gives -34.68 * (10 - 28.9388) = 656.80, and 656.80 / 8.745 = 75.1, which CUShort rounds
    ''' to 75.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16
        Dim retval As Double
        If Vout >= 28.5 Then
            ' clamp it high
            Return 1
        ElseIf Vout <= 4.5 Then
            ' clamp it low
            Return 255
        End If

        retval = -34.68 * (Vout - 28.9388)
        retval /= (Vout - 1.255)
        Return CUShort(Math.Min(retval, 255))

    End Function

    ''' <summary>
    ''' Returns False and shows a message when this panel's input is enabled and a switch-power
    ''' channel (1 to 4) would be claimed by more than one input, or by one input while a
    ''' switch-power output panel is enabled.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim ind As Integer = 0
        Dim sp_assoc_list As New ArrayList
        sp_assoc_list.Add(New ArrayList)
        sp_assoc_list.Add(New ArrayList)
        sp_assoc_list.Add(New ArrayList)
        sp_assoc_list.Add(New ArrayList)

        Dim sp_output_enabled As Boolean = False

        For ind = 0 To ioPanelList.Count - 1
            Try
                ' Members are reached late-bound, so a panel lacking any of them throws; the empty
                ' Catch below then skips that panel's remaining checks.
                If ioPanelList.Item(ind).Name = "HBridgeSwitchPowerOutput" Or ioPanelList.Item(ind).Name = "SwitchPowerOutput" Then
                    If ioPanelList.Item(ind).enable_box.Checked Then
                        sp_output_enabled = True
                    End If
                End If

                ' Each index of sp_assoc_list counts the panels that claim that channel; unchecked
                ' or disabled boxes are not counted.
                If ioPanelList.Item(ind).enable_sp_1.Checked = True And ioPanelList.Item(ind).enable_sp_1.Enabled Then
                    sp_assoc_list.Item(0).Add(True)
                End If

                If ioPanelList.Item(ind).enable_sp_2.Checked = True And ioPanelList.Item(ind).enable_sp_2.Enabled Then
                    sp_assoc_list.Item(1).Add(True)
                End If

                If ioPanelList.Item(ind).enable_sp_3.Checked = True And ioPanelList.Item(ind).enable_sp_3.Enabled Then
                    sp_assoc_list.Item(2).Add(True)
                End If

                If ioPanelList.Item(ind).enable_sp_4.Checked = True And ioPanelList.Item(ind).enable_sp_4.Enabled Then
                    sp_assoc_list.Item(3).Add(True)
                End If

            Catch ex As Exception

            End Try
        Next

        ' The association rules are enforced only when this panel's own input is enabled.
        If enable_box.Checked Then
            ' Check to see if this is assoc'd w/ >1 switchpower
            For ind = 0 To sp_assoc_list.Count - 1
                If sp_assoc_list.Item(ind).Count > 1 Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." & Environment.NewLine & _
                    "Use extended input read to use Switch Power on multiple inputs.")
                    Return False
                ElseIf sp_assoc_list.Item(ind).Count = 1 And sp_output_enabled Then
                    MsgBox("Switch Power can only be associated to 1 input at a time." & Environment.NewLine & _
                    "Use extended input read to use Switch Power on multiple inputs.")

                    Return False
                End If

            Next
        End If


        Return True

    End Function

    Public Function parse_node() As Boolean
        ' Build the paramater list

        'Define variables
        Dim start_addr As Integer = 0
        Dim quant_reg As Integer = 0
        Dim cur_control_data_node As Xml.XmlNode
        Dim control_index As Integer = 0
        Dim control_key As String = ""
        Dim payload As String = ""
        Dim progress_step As Double = 0


        Try
            If check_for_multiple_switchpowers() = False Then
                Return False
            End If

            'Get a list of callibration params
            Dim param_section As Xml.XmlElement = gNode.Item("io_parameters").Item("param_sections")
            Dim param_list As Xml.XmlNodeList = param_section.GetElementsByTagName("group")

            ' Spreads the progress bar's Maximum over every group, not just the matching ones;
            ' with zero groups the Double division gives Infinity or NaN, but the loop body never
            ' runs.
            progress_step = frmMain.ToolStripProgressBar2.Maximum / param_list.Count
            'Loop over the paramater entries for this section
            conn.set_sending()
            For Each cur_control_data_node In param_list
                control_index = Int(cur_control_data_node.Item("control_index").InnerText)

                If control_index = Int(Me.Tag) Then
                    start_addr = Int(cur_control_data_node.Item("start_addr").InnerText)
                    ' Addresses are inclusive, so start_addr 10 and end_addr 12 give 3 registers.
                    quant_reg = Int(cur_control_data_node.Item("end_addr").InnerText) - start_addr + 1

                    ' The first attribute of the group's parent selects the payload layout in
                    ' build_payload_string.
                    control_key = cur_control_data_node.ParentNode.Attributes(0).InnerText

                    payload = build_payload_string(quant_reg, control_key)
                    If payload = "" Then
                        Return False
                    End If

                    write_device_params = True
                    If conn.write_registers(frmMain.AddressingMode, CInt(frmMain.slave_id.Value), start_addr, quant_reg, _
                                           payload, 1, 0) = False Then
                        write_device_params = False

                        Return False
                    Else
                        write_device_params = False
                    End If

                End If
                ' Progress advances for each group, matching or not; an exception such as a Value
                ' above Maximum is ignored.
                Try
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
    ''' Returns a hex string of four characters per register, or an empty string, which parse_node
    ''' treats as failure.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String

        Dim payload As String = ""
        Dim local_hex As String = ""
        Dim bytes As Integer = 0
        Dim frame_count As UInteger

        Try


            Select Case control_key

                Case "Input"
                    ' Need to set the enable bit

                    If enable_box.Checked Then
                        payload &= "0001"
                    Else
                        payload &= "0000"
                    End If

                    ' Calculate delay:
                    ' Use an 8 byte unsigned integer, for now.
                    frame_count = Convert.ToDouble(sample_interval.Value) / g_frame
                    ' The Double-to-UInteger assignment rounds interval / frame to the nearest
                    ' whole number: 1.00 / 0.04 gives 25, padded to "00000019", which is two
                    ' registers. A zero frame overflows the conversion and ends in the Catch.
                    local_hex = Hex(frame_count).PadLeft(8, "0"c)
                    payload &= local_hex

                Case Else
                    Return ""
            End Select


            ' An Input payload is 4 + 8 = 12 characters, so only a group spanning exactly 3
            ' registers is accepted.
            If quant_reg <> payload.Length / 4 Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try


        Return payload

    End Function

    ''' <summary>
    ''' Keeps sample_interval editable only while the input is enabled.
    ''' </summary>
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    ''' <summary>
    ''' Nothing assigns fail, so this returns False; enable_form likewise returns the default False.
    ''' </summary>
    Public Function disable_form() As Boolean
        Dim fail As Boolean

        sample_interval.Enabled = False

        Return fail

    End Function

    Public Function enable_form() As Boolean
        sample_interval.Enabled = True
    End Function

    Private Sub SerialSensor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Both painting and clicking the panel move focus to LinkLabel2 on the main form.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Paint, Panel1.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        ' Ensures that these increment by the multiple of the frame.
        Dim remainder As Double
        ' Rounding to two decimals absorbs the floating-point error that Mod leaves on Double
        ' values.
        remainder = Math.Round(CDbl(sample_interval.Value) Mod g_frame, 2)
        ' The steps round up to the next multiple of 0.04, e.g. 0.10 leaves 0.02 and becomes 0.12.
        ' Setting Value raises this event again, and the next pass finds remainder 0; any other
        ' remainder is left unchanged.
        If remainder = 0 Then

        ElseIf remainder = 0.03 Then
            sample_interval.Value = CDbl(sample_interval.Value) + 0.01
        ElseIf remainder = 0.02 Then
            sample_interval.Value = CDbl(sample_interval.Value) + 0.02
        ElseIf remainder = 0.01 Then
            sample_interval.Value = CDbl(sample_interval.Value) + 0.03
        End If
    End Sub

    ''' <summary>
    ''' Toggles between a collapsed height of 30 and an expanded height of 200 at width 790, with
    ''' gIsBig tracking the state; io_click, io_click1 and Panel4_Click repeat this logic.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If

    End Sub

    Private Sub io_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New System.Drawing.Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New System.Drawing.Point(790, 200)
            gIsBig = True
        End If

    End Sub

    Private Sub io_click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IO_Name.Click

        If gIsBig Then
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

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        If gIsBig Then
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

    ''' <summary>
    ''' Success is reported inside parse_node through set_success; a failure is reported here with
    ''' an empty message.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If parse_node() = False Then
            conn.set_error("")
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If parse_node() = False Then
            conn.set_error("")
        End If

    End Sub

End Class
