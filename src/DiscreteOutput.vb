' Reads the output settings chosen on this user control, encodes them as hex register values and
' writes them to a Modbus device through a shared Connection object. parse_node walks the "group"
' elements under io_parameters/param_sections of the node given to data_node and takes only the
' groups whose control_index equals the control's Tag. For each such group it asks
' build_payload_string for a hex string that fits the group's register range, then sends it with
' write_registers. COMport and modbusTimeout pass their values on to that Connection, so they
' should be set before a write. The other handlers enable or disable dependent inputs, or toggle
' the control between a collapsed and an expanded height.
Imports System.IO.Ports
Imports System.Xml
Public Class DiscreteOutput

    Dim cp As New SerialPort
    ''' <summary>
    ''' Must be set before submit. If it is Nothing, parse_node throws at its first lookup, and that
    ''' exception is shown and turns into a False result.
    ''' </summary>
    Dim gNode As XmlNode = Nothing
    Dim g_frame As Double = 0
    ''' <summary>
    ''' True only while a write_registers call in parse_node is in progress.
    ''' </summary>
    Dim write_device_params As Boolean = False

    'modbus-related member variables
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""

    Dim sp_enable_list As New ArrayList
    Dim conn As New Connection
    Dim MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Tracks whether the control is expanded (200 high) or collapsed (30 high). The click handlers
    ''' toggle it, and IsBig can set it.
    ''' </summary>
    Dim gIsBig As Boolean = False
    '-----------------------------------------------------------------------------
    '	READ/write PROPERTIES
    '   1) data_node is the "control_block" node
    '   2) global_frame is the top-level window

    '-----------------------------------------------------------------------------

    Public Property data_node() As XmlNode
        Set(ByVal Value As XmlNode)
            Me.gNode = Value
        End Set
        Get
            Return Me.gNode
        End Get
    End Property

    Public Property global_frame() As Double
        Set(ByVal Value As Double)
            Me.g_frame = Value
        End Set
        Get
            Return Me.g_frame
        End Get
    End Property

    Public Property modbusTimeout() As Integer
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            ' The timeout is forwarded so the connection stays in step. The getter returns the
            ' local copy.
            conn.modbusTimeout = value
        End Set
        Get
            Return MB_TIMEOUT
        End Get
    End Property

    Public Property COMport() As SerialPort
        Set(ByVal Value As SerialPort)
            cp = Value
            ' The connection uses this same SerialPort object, so both refer to one port.
            conn.COMport = cp
        End Set
        Get
            Return cp
        End Get
    End Property

    Public Property sp_list() As ArrayList
        Set(ByVal Value As ArrayList)
            sp_enable_list = Value
        End Set
        Get
            Return sp_enable_list
        End Get
    End Property

    ''' <summary>
    ''' Turns a voltage into a one-byte code with a rational formula. Inputs at or above 28.5 clamp
    ''' to code 1 and inputs at or below 4.5 clamp to 255. For example, Vout = 12 gives -34.68 *
    ''' -16.9388 = 587.44, divided by 10.745 = 54.67, which CUShort rounds to 55.
    ''' </summary>
    Function calc_voltage(ByVal Vout As Double) As UInt16
        'equation for calculating voltage is given in the manual 
        Dim voltage_code As Double
        If Vout >= 28.5 Then 'voltage is maxed out
            Return 1        'will correspond to 28.5V when converted back
        ElseIf Vout <= 4.5 Then ' voltage is mined out
            Return 255      'will correspond to 4.5 volt when converted back
        End If

        ' Between 4.5 and 28.5 both the numerator and the denominator are positive, so the code is
        ' positive. Math.Min below caps it at one byte.
        voltage_code = -34.68 * (Vout - 28.9388)
        voltage_code = voltage_code / (Vout - 1.255)

        Return CUShort(Math.Min(voltage_code, 255))
    End Function
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        ' On success parse_node has already called set_success. Any False result, including an
        ' empty payload, ends here as an error state with an empty message.
        If (parse_node() = False) Then
            conn.set_error("")
        End If
    End Sub

    Public Function parse_node() As Boolean

        Dim control_index As Integer = 0
        Dim quant_reg As Integer = 0

        Dim payload As String = ""

        Dim start_addr As Integer = 0

        '-----------------------------------------------------------
        '	XML data for device-specific parameters
        '-----------------------------------------------------------
        Dim io_param_nodes As XmlNodeList
        Dim curr_io_param_node As XmlNode
        Dim root As XmlElement

        Dim status As Boolean

        Dim control_key As String = ""
        Dim payload_string As String = ""
        Dim increment_factor As Double = 0
        Try
            root = Me.gNode.Item("io_parameters").Item("param_sections")
            io_param_nodes = root.GetElementsByTagName("group")
            ' Splits the progress bar evenly across all groups, including those skipped. With
            ' Maximum 100 and 4 groups, each group adds 25.
            increment_factor = frmMain.ToolStripProgressBar2.Maximum / io_param_nodes.Count
            conn.set_sending()
            For Each curr_io_param_node In io_param_nodes

                control_index = Int(curr_io_param_node.Item("control_index").InnerText)
                ' Tag must hold a number. Groups for other controls write nothing but still
                ' advance the progress bar.
                If control_index = Int(Me.Tag) Then

                    start_addr = Int(curr_io_param_node.Item("start_addr").InnerText)
                    ' The range is inclusive, so start_addr 10 and end_addr 12 give 3 registers.
                    quant_reg = Int(curr_io_param_node.Item("end_addr").InnerText) - start_addr + 1

                    ' The first attribute of the group's parent picks the payload layout in
                    ' build_payload_string.
                    control_key = curr_io_param_node.ParentNode.Attributes(0).InnerText
                    'get the payload to be written
                    payload_string = Me.build_payload_string(quant_reg, control_key)

                    ' An empty payload means an unknown key or a length mismatch. The method
                    ' returns before any write, and set_success is never reached.
                    If payload_string = "" Then
                        Return False
                    End If

                    write_device_params = True
                    ' The addressing mode and slave id come from frmMain at the moment of sending.
                    ' A failed write clears the flag and stops the loop, so later groups are not
                    ' written.
                    If (conn.write_registers(frmMain.AddressingMode, CInt(frmMain.slave_id.Value), start_addr, quant_reg, payload_string, 1, 0) = False) Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False
                End If
                ' Value is an Integer, so each step is rounded. A step that would pass Maximum
                ' throws, and the empty Catch ignores it.
                Try
                    frmMain.ToolStripProgressBar2.Value += increment_factor
                Catch ex As Exception

                End Try
            Next
            conn.set_success()

        Catch ex As Exception

            ' A missing element or a non-numeric InnerText in the XML lands here. The message is
            ' shown and the method reports failure.
            MsgBox(ex.Message)
            Return False
        End Try
        Return True

    End Function

    'Purpose: loop through the members of the user control and build a payload
    'string for the corresponding register addresses.
    'Param:
    'quant_reg := number of 16-bit registers to write to
    'Variable Descriptions:
    'payload_string := String that holds the value to be written to the I/O module
    'mapping := holds the job of mapping the control on the form to the hex value that will be
    'stored in the job safe register
    'i := counter for the loop
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        ' Each register is four hex digits. "Output" builds three registers (enable, flash-pattern
        ' enable, pattern index), and "Discrete Output" builds two (output value, hold state).
        Dim payload_string As String = ""

        Dim mapping As String = ""
        Dim i As Integer = 0
        Try
            If control_key = "Output" Then
                If enable_box.Checked = True Then
                    payload_string = payload_string & "0001"
                Else
                    payload_string = payload_string & "0000"
                End If
                If enable_fp_ON.Checked = True Then
                    payload_string = payload_string & "0001"
                Else
                    payload_string = payload_string & "0000"
                End If

                ' With nothing selected, SelectedIndex is -1 and index 0 is sent.
                Dim index As UShort = CUShort(Math.Max(fp_dropdown.SelectedIndex, 0))
                ' Hex gives no leading zeros, so the padding makes index 10 into "A" and then
                ' "000A". An index above 10 maps to -1, whose Hex is eight characters, and the
                ' length check then rejects the payload.
                payload_string = payload_string & Hex(get_flash_pattern_index(index)).PadLeft(4, CChar("0"))

            ElseIf control_key = "Discrete Output" Then
                ' Convert.ToUInt16 rounds the value and throws outside 0 to 65535. That exception
                ' is caught below and yields an empty payload.
                Dim tempval As UInt16 = Convert.ToUInt16(Me.df_output.Value)
                payload_string = payload_string & Hex(tempval).PadLeft(4, CChar("0"))
                If hold_state_ON.Checked = True Then
                    payload_string = payload_string & "0001"
                Else
                    payload_string = payload_string & "0000"
                End If
            Else
                Return ""
            End If

            ' The group's range must match the layout exactly. "Output" gives 12 characters, which
            ' is 3 registers, so addresses 10 to 12 pass but addresses 10 to 11 return "".
            If quant_reg <> payload_string.Length / 4 Then
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ("")
        End Try

        Return (payload_string)

    End Function

    ''' <summary>
    ''' Returns the same number for 0 through 10 and -1 for any other value.
    ''' </summary>
    Public Function get_flash_pattern_index(ByVal num As UInt16) As Integer
        If num = 0 Then
            Return (0)
        ElseIf num = 1 Then
            Return (1)
        ElseIf num = 2 Then
            Return (2)
        ElseIf num = 3 Then
            Return (3)
        ElseIf num = 4 Then
            Return (4)
        ElseIf num = 5 Then
            Return (5)
        ElseIf num = 6 Then
            Return (6)
        ElseIf num = 7 Then
            Return (7)
        ElseIf num = 8 Then
            Return (8)
        ElseIf num = 9 Then
            Return (9)
        ElseIf num = 10 Then
            Return (10)
        End If
        Return (-1)
    End Function

    Private Sub enable_box_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        ' The enable box gates every other input on the control.
        If enable_box.Checked = True Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    Public Function disable_form() As Boolean

        hold_state_OFF.Enabled = False
        hold_state_ON.Enabled = False
        df_output.Enabled = False
        enable_fp_OFF.Enabled = False
        enable_fp_ON.Enabled = False
        fp_dropdown.Enabled = False
    End Function

    Public Function enable_form() As Boolean
        hold_state_OFF.Enabled = True
        hold_state_ON.Enabled = True
        df_output.Enabled = True
        enable_fp_OFF.Enabled = True
        enable_fp_ON.Enabled = True
        fp_dropdown.Enabled = True
    End Function
    Private Sub hold_state_off_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hold_state_OFF.CheckedChanged
        ' df_output is enabled only while hold_state_OFF is checked.
        If hold_state_OFF.Checked = False Then
            df_output.Enabled = False
        Else
            df_output.Enabled = True
        End If

    End Sub

    Private Sub hold_state_ON_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hold_state_ON.CheckedChanged
        ' Like the OFF handler, this one tests hold_state_OFF, so both handlers give df_output the
        ' same state.
        If hold_state_OFF.Checked = False Then
            df_output.Enabled = False
        Else
            df_output.Enabled = True
        End If
    End Sub

    Private Sub enable_fp_OFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_fp_OFF.CheckedChanged
        ' The pattern dropdown is usable only while enable_fp_OFF is unchecked.
        If enable_fp_OFF.Checked = False Then
            fp_dropdown.Enabled = True
        Else
            fp_dropdown.Enabled = False
        End If
    End Sub

    Private Sub enable_fp_ON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_fp_ON.CheckedChanged
        ' This handler also tests enable_fp_OFF, matching the OFF handler.
        If enable_fp_OFF.Checked = False Then
            fp_dropdown.Enabled = True
        Else
            fp_dropdown.Enabled = False
        End If
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Clicking the panel moves focus to frmMain.LinkLabel2.
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        frmMain.LinkLabel2.Select()
    End Sub
    ''' <summary>
    ''' The width stays 790. Collapsing shows the plus icon at height 30, and expanding shows the
    ''' minus icon at height 200.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If gIsBig = True Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking the control itself toggles it the same way as the picture box.
    ''' </summary>
    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If gIsBig = True Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking IO_Name toggles the control the same way.
    ''' </summary>
    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig = True Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' The setter changes only the flag, not the size or the icon. The next toggle starts from the
    ''' state given here.
    ''' </summary>
    Property IsBig() As Boolean
        Set(ByVal value As Boolean)
            gIsBig = value
        End Set
        Get
            Return gIsBig
        End Get
    End Property
    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        If gIsBig = True Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 200)
            gIsBig = True
        End If
        ' Unlike the other panels, Panel4 toggles the size and then moves focus to
        ' frmMain.LinkLabel2.
        frmMain.LinkLabel2.Select()
    End Sub
End Class
