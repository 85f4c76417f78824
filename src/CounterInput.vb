' Configures one counter-input channel of a device over Modbus from the controls on this panel.
' parse_node reads the XML device description in data_node and finds each "group" whose
' control_index matches the panel's Tag. For each match it has build_payload_string turn the form
' values into a hex register string, then writes it through the shared Connection, which uses the
' serial port and timeout passed in through COMport and modbusTimeout. When the enable box is
' checked, check_for_counter_enable runs first and scans the sibling panels in iPanelList. Several
' click handlers fold the panel between a collapsed and an expanded height.
Imports System.IO.Ports
Imports System.Xml

Public Class CounterInput
    Private cp As New SerialPort
    ''' <summary>
    ''' XML subtree holding io_parameters/param_sections. It must be assigned through data_node
    ''' before any send, because both write paths index into it directly.
    ''' </summary>
    Private gNode As XmlNode = Nothing
    ''' <summary>
    ''' Frame length that the sample interval is divided by and snapped to. If it is zero, the
    ''' UInt32 conversion of the frame count throws and the payload comes back empty.
    ''' </summary>
    Private g_frame As Double = 0
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    Private sp_enable_list As ArrayList = New ArrayList
    ''' <summary>
    ''' Sent as the second register of a Counter Input write, as four hex digits.
    ''' </summary>
    Private d_enable_read_counter_state As UInt16
    Private ioPanelList As ArrayList = New ArrayList
    Private MB_TIMEOUT As Integer = 0
    Private conn As Connection = New Connection
    ''' <summary>
    ''' Entries 3 to 6 are appended to the Input payload unchanged. Each one counts toward the
    ''' register total only as its length divided by four.
    ''' </summary>
    Private _input_reg_list As List(Of String) = New List(Of String)
    ''' <summary>
    ''' True while the panel is expanded to 200 px high, and false while it is collapsed to 30 px.
    ''' </summary>
    Private gIsBig As Boolean = False

    Public Property data_node() As Xml.XmlNode
        Set(ByVal Value As Xml.XmlNode)
            gNode = Value
        End Set
        Get
            Return gNode
        End Get
    End Property

    Public Property global_frame() As Double
        Set(ByVal Value As Double)
            g_frame = Value
        End Set
        Get
            Return g_frame
        End Get
    End Property

    Public Property enable_read_counter_state() As UInt16
        Set(ByVal Value As UInt16)
            d_enable_read_counter_state = Value
        End Set
        Get
            Return d_enable_read_counter_state
        End Get
    End Property

    ''' <summary>
    ''' Keeps the connection's timeout in step with the stored value, so callers only need to set it
    ''' here.
    ''' </summary>
    Public Property modbusTimeout() As Integer
        Set(ByVal Value As Integer)
            MB_TIMEOUT = Value
            conn.modbusTimeout = Value
        End Set
        Get
            Return MB_TIMEOUT
        End Get
    End Property

    Public Property InputRegList() As List(Of String)
        Set(ByVal Value As List(Of String))
            _input_reg_list = Value
        End Set
        Get
            Return _input_reg_list
        End Get
    End Property

    ''' <summary>
    ''' Hands the same port object to the connection, so both refer to one SerialPort.
    ''' </summary>
    Public Property COMport() As IO.Ports.SerialPort
        Set(ByVal Value As IO.Ports.SerialPort)
            cp = Value
            conn.COMport = cp
        End Set
        Get
            Return cp
        End Get
    End Property

    Public Property iPanelList() As ArrayList
        Set(ByVal Value As ArrayList)
            ioPanelList = Value
        End Set
        Get
            Return ioPanelList
        End Get
    End Property

    ''' <summary>
    ''' Converts a target output voltage to an 8-bit driver code. For example, 12 V gives
    ''' -34.68*(12-28.9388)/(12-1.255) = 587.44/10.745 ≈ 54.67, which rounds to 55. Between the
    ''' limits the codes fall from about 222 at 5 V to 1 near 28.4 V.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UInt16
        If (Vout >= 28.5) Then
            Return 1 'disables output driver
        ElseIf (Vout <= 4.5) Then
            Return 255 'enables full power on driver
        Else
            Dim voltage_code As Double
            voltage_code = -34.68 * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            ' Math.Round uses banker's rounding, and Math.Min caps the result at 255 before the
            ' implicit conversion to UInt16.
            Return Math.Min(Math.Round(voltage_code), 255)
        End If
    End Function

    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        ' Every False return from parse_node lands here, including the early exits that skip
        ' set_success, so the status ends in the error state.
        If Not parse_node() Then
            conn.set_error("")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when every matching group was written. The progress bar advances once per
    ''' group, whether or not that group matched.
    ''' </summary>
    Public Function parse_node() As Boolean
        Dim offset As Integer = 0
        Dim quant_reg As Integer = 0
        Dim control_key As String = ""
        Dim control_index As Integer = 0
        Dim modbus_payload As String = ""
        Dim progress_rate As Double = 0

        Try
            If enable_box.Checked Then
                If Not check_for_counter_enable() Then
                    Return False
                End If
            End If

            Dim section As Xml.XmlElement = gNode("io_parameters")("param_sections")
            Dim element_list As Xml.XmlNodeList = section.GetElementsByTagName("group")
            ' Integer / Integer gives a Double here, so an empty group list produces infinity
            ' rather than an exception, and the loop then does nothing.
            progress_rate = frmMain.ToolStripProgressBar2.Maximum / element_list.Count
            conn.set_sending()

            For Each item As Xml.XmlNode In element_list
                control_index = Int(item("control_index").InnerText)
                If control_index = Int(Me.Tag) Then
                    offset = Int(item("start_addr").InnerText)
                    ' The register count is inclusive, so start_addr 10 and end_addr 14 give 5
                    ' registers.
                    quant_reg = Int(item("end_addr").InnerText) - offset + 1
                    ' The first attribute of the group's parent element selects the payload
                    ' layout, either "Input" or "Counter Input".
                    control_key = item.ParentNode.Attributes(0).InnerText
                    modbus_payload = build_payload_string(quant_reg, control_key)
                    If modbus_payload = "" Then
                        Return False
                    End If
                    write_device_params = True
                    If conn.write_registers(frmMain.AddressingMode, _
                                            Convert.ToInt32(frmMain.slave_id.Value), offset, quant_reg, modbus_payload, 1, 0) = False Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False
                End If
                ' Adding past the bar's Maximum throws. That error is caught here so that it does
                ' not abort the remaining writes.
                Try
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + progress_rate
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
    ''' Builds the payload as a string of 4-hex-digit registers. It returns "" for an unknown key,
    ''' for an exception, or when the length does not match quant_reg, and the caller treats "" as a
    ''' failure.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim modbus_payload As String = ""
        Dim seg As String = ""
        Dim frame_count As UInt32 = 0

        Try
            If control_key = "Input" Then
                If enable_box.Checked = True Then modbus_payload &= "0001" Else modbus_payload &= "0000"
                ' For example, an interval of 1.00 with a frame of 0.04 gives 25, which is sent as
                ' "00000019" over two registers.
                frame_count = sample_interval.Value / g_frame
                seg = Hex(frame_count).PadLeft(8, "0")
                modbus_payload &= seg
                modbus_payload &= InputRegList(3)
                modbus_payload &= InputRegList(4)
                modbus_payload &= InputRegList(5)
                modbus_payload &= InputRegList(6)
                If out_of_synch_box.Checked = True Then modbus_payload &= "0001" Else modbus_payload &= "0000"
            ElseIf control_key = "Counter Input" Then
                If counter_frequency.Checked = True Then modbus_payload &= "0001" Else modbus_payload &= "0000"
                modbus_payload &= Hex(d_enable_read_counter_state).PadLeft(4, "0")
                modbus_payload &= "0000"
                ' If the preset needs more than eight hex digits, the string gets longer, and the
                ' length check below rejects it.
                seg = Hex(preset_value.Value).PadLeft(8, "0")
                modbus_payload &= seg
            Else
                Return ""
            End If

            ' Length/4 is a Double, so a string that is not a whole number of registers also fails
            ' this test.
            If quant_reg <> (modbus_payload.Length / 4) Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
        Return modbus_payload
    End Function

    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked = True Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    Public Function disable_form() As Boolean
        sample_interval.Enabled = False
        counter_frequency.Enabled = False
        counter_event.Enabled = False
        preset_value.Enabled = False
        update_preset.Enabled = False
        out_of_synch_box.Enabled = False
    End Function

    Public Function enable_form() As Boolean
        sample_interval.Enabled = True
        counter_frequency.Enabled = True
        counter_event.Enabled = True
        preset_value.Enabled = True
        update_preset.Enabled = True
        out_of_synch_box.Enabled = True
    End Function

    ''' <summary>
    ''' Clicking the background moves focus to a main-form link, away from whichever input on this
    ''' panel had it.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5.Click
        frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Rounds the interval up to the next multiple of the frame. Only remainders of 0.01, 0.02 and
    ''' 0.03 are adjusted: with a frame of 0.04, 1.01, 1.02 and 1.03 all become 1.04. Setting Value
    ''' raises this handler again, and the second pass sees a remainder of 0 and stops.
    ''' </summary>
    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        Dim remainder As Double = Math.Round(sample_interval.Value Mod g_frame, 2)
        If (remainder <> 0) Then
            If remainder = 0.03 Then
                sample_interval.Value = sample_interval.Value + 0.01
            ElseIf remainder = 0.02 Then
                sample_interval.Value = sample_interval.Value + 0.02
            ElseIf remainder = 0.01 Then
                sample_interval.Value = sample_interval.Value + 0.03
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes only the preset, without resending the whole Counter Input block. If a write fails it
    ''' returns without calling set_success or set_error.
    ''' </summary>
    Private Sub update_preset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles update_preset.Click
        Dim offset As Integer = 0
        Dim quant_reg As Integer = 0
        Dim control_key As String = ""
        Dim control_index As Integer = 0
        Dim modbus_payload As String = ""

        Try
            Dim section As Xml.XmlElement = gNode("io_parameters")("param_sections")
            Dim element_list As Xml.XmlNodeList = section.GetElementsByTagName("group")
            conn.set_sending()

            For Each item As Xml.XmlNode In element_list
                control_index = Int(item("control_index").InnerText)
                If control_index = Int(Me.Tag) Then
                    control_key = item.ParentNode.Attributes(0).InnerText
                    If control_key = "Counter Input" Then
                        ' The write starts at the third register of the Counter Input block. There
                        ' it puts "0001" where the full write sends "0000", followed by the two
                        ' preset registers.
                        offset = Int(item("start_addr").InnerText) + 2
                        quant_reg = 3
                        modbus_payload = "0001" & Hex(preset_value.Value).PadLeft(8, "0")
                        write_device_params = True
                        If conn.write_registers(frmMain.AddressingMode, _
                                                Convert.ToInt32(frmMain.slave_id.Value), offset, quant_reg, modbus_payload, 1, 0) = False Then
                            write_device_params = False
                            Exit Sub
                        End If
                        write_device_params = False
                    End If
                End If
            Next
            conn.set_success()
        Catch ex As Exception
            MsgBox(ex.Message)
            conn.set_error("")
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and shows a message only when some panel named "CounterInput" and some panel
    ''' named "SDIInput" both have their enable box checked.
    ''' </summary>
    Public Function check_for_counter_enable() As Boolean
        Dim ctr As Integer = 0
        Dim ctr2 As Integer = 0
        Dim ctr_is_enabled As Boolean = False

        For ctr = 0 To ioPanelList.Count - 1
            ' The list items are late-bound. An item without Name or enable_box throws, and that
            ' item is simply skipped.
            Try
                If ioPanelList(ctr).Name = "CounterInput" Then
                    If ioPanelList(ctr).enable_box.Checked = True Then
                        For ctr2 = 0 To ioPanelList.Count - 1
                            If ioPanelList(ctr2).Name = "SDIInput" Then
                                If ioPanelList(ctr2).enable_box.Checked = True Then
                                    ctr_is_enabled = True
                                End If
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                'keep it moving!
            End Try
        Next
        If ctr_is_enabled = True Then
            MsgBox("Counter Input and H-Bridge Output cannot be enabled at the same time." & Environment.NewLine & _
                   "Please select Counter Input -OR- H-Bridge Output and re-send.")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' This handler and the click handlers for the panel, IO_Name and Panel3 all use the same
    ''' toggle. Each flips gIsBig and swaps the plus/minus icon, keeping the width at 790.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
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

    Private Sub io_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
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

    Private Sub io_click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IO_Name.Click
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
    ''' Setting this only changes the flag. The size and icon stay as they are until the next toggle
    ''' click, which then acts on the new value.
    ''' </summary>
    Public Property IsBig() As Boolean
        Set(ByVal Value As Boolean)
            gIsBig = Value
        End Set
        Get
            Return gIsBig
        End Get
    End Property

    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
        frmMain.LinkLabel2.Select()
    End Sub
End Class
