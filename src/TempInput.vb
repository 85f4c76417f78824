' Edits one parameter group of a slave device, writes it over Modbus, and lets the panel collapse
' or expand. On submit, parse_node walks the group elements under io_parameters/param_sections of
' data_node and picks those whose control_index equals this control's Tag. For each one,
' build_payload_string assembles a hex string from the form inputs plus words copied from RegList
' or InputRegList, four hex digits per register. The string is sent through the shared Connection
' object, which gets its serial port and timeout from the COMport and modbusTimeout setters, so
' those are set before submitting. The 2x and sample interval handlers keep the inputs within what
' the payload can encode.
Imports System.IO.Ports
Imports StaffDotNet.CollapsiblePanel


Public Class TempInput
    Dim cp As New SerialPort()
    Dim gNode As Xml.XmlNode = Nothing
    Dim g_frame As Double = 0
    Dim write_device_params As Boolean = False
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim sp_enable_list As New System.Collections.ArrayList
    ''' <summary>
    ''' Shared link to the device: the COMport and modbusTimeout setters pass their values into it,
    ''' and parse_node sends through it.
    ''' </summary>
    Dim conn As New Connection
    Dim MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Register words as 4-digit hex strings, indexed by register offset within the analog group;
    ''' build_payload_string copies entries 5, 6, 10 to 14, 18 and 19 unchanged, which for a control
    ''' named TempInput are exactly those register slots.
    ''' </summary>
    Dim _reg_list As New List(Of String)
    ''' <summary>
    ''' Same idea for the Input group: entries 3 to 6 fill registers 3 to 6 of its payload.
    ''' </summary>
    Dim _input_reg_list As New List(Of String)
    ''' <summary>
    ''' True while the panel is expanded to 275 pixels high, false when collapsed to 30.
    ''' </summary>
    Dim gIsBig As Boolean = False
    Public Property InputRegList() As List(Of String)
        Get
            Return _input_reg_list
        End Get
        Set(ByVal value As List(Of String))
            _input_reg_list = value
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

    Public Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            ' Also copied into conn so that writes use the same timeout.
            conn.modbusTimeout = value
        End Set
    End Property


    Public Property COMport() As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As SerialPort)
            cp = value
            ' Handed to conn as well, so the port that is read back here is the one the writes go
            ' through.
            conn.COMport = cp
        End Set
    End Property

    Public Property sp_list() As System.Collections.ArrayList
        Get
            Return sp_enable_list
        End Get
        Set(ByVal value As System.Collections.ArrayList)
            sp_enable_list = value
        End Set
    End Property

    Public Property RegList() As List(Of String)
        Get
            Return _reg_list
        End Get
        Set(ByVal value As List(Of String))
            _reg_list = value
        End Set
    End Property

    ''' <summary>
    ''' Maps a voltage to a code from 1 to 255: 28.5 or more gives 1, 4.5 or less gives 255,
    ''' otherwise -34.68*(Vout-28.9388)/(Vout-1.255), capped at 255 and rounded by CUShort. For Vout
    ''' 12 this is 587.44 / 10.745, about 54.67, so 55.
    ''' </summary>
    Function calc_voltage(ByVal Vout As Double) As UInt16
        Dim voltage_code As Double
        If Vout >= 28.5 Then
            Return 1
        ElseIf Vout <= 4.5 Then
            Return 255
        Else
            voltage_code = -34.68 * (Vout - 28.9388)
            voltage_code = voltage_code / (Vout - 1.255)
            Return CUShort(Math.Min(voltage_code, 255))
        End If
    End Function
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        ' False covers an unknown group key, a payload of the wrong length, a failed write and any
        ' exception; exceptions have already been shown in a message box.
        If parse_node() = False Then
            conn.set_error("")
        End If
    End Sub
    ''' <summary>
    ''' Writes every matching group and returns True only when all of them were built and written.
    ''' It returns at the first failure, so groups after it are not sent.
    ''' </summary>
    Function parse_node() As Boolean
        'first, calculate the control index to find the start address

        Dim reg_count As Integer = 0
        Dim temp_control_index As Integer = 0
        Dim str_out As String = ""
        Dim start_addr As Integer = 0
        Dim group_id As String = ""

        Dim global_scale As Double = 0

        Try


            ' If gNode is Nothing or either element is missing, the next lookup throws; the Catch
            ' below shows the message and returns False.
            Dim cp_tree As Xml.XmlElement = gNode("io_parameters")("param_sections")

            'Make nodelist of each configurable parameter section
            Dim sectionNodeList As Xml.XmlNodeList = cp_tree.GetElementsByTagName("group")

            global_scale = frmMain.ToolStripProgressBar2.Maximum / sectionNodeList.Count

            ' set_success is reached only after the loop finishes, so any early return leaves the
            ' connection in its sending state as far as this code is concerned.
            conn.set_sending()
            For Each product As Xml.XmlNode In sectionNodeList

                ' Int converts the text and truncates it; non-numeric text throws and is caught
                ' below.
                temp_control_index = Int(product("control_index").InnerText)

                ' Tag identifies which control index this panel edits; if several groups share it,
                ' each is written in turn.
                If temp_control_index = Int(Me.Tag) Then

                    start_addr = Int(product("start_addr").InnerText)

                    ' Addresses are inclusive, e.g. start 100 and end 119 give 20 registers.
                    reg_count = Int(product("end_addr").InnerText) - start_addr + 1

                    ' The parent's first attribute selects the payload layout, such as "Input" or
                    ' "Analog Input".
                    group_id = product.ParentNode.Attributes.Item(0).InnerText

                    str_out = build_payload_string(reg_count, group_id)

                    If str_out = "" Then
                        Return False
                    End If
                    ' write_device_params is True only for the duration of the write call.
                    write_device_params = True
                    ' Sends reg_count registers from start_addr to the slave id and addressing
                    ' mode chosen on the main form.
                    If Not conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), start_addr, reg_count, str_out, 1, 0) Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False

                End If

            Next
            conn.set_success()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Returns "" on an unknown key, on any conversion error, or when the string does not hold
    ''' exactly quant_reg words. Each register is four hex digits.
    ''' </summary>
    Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        'build hex string that will be sent to slave in modbus command
        'control_key is a string that tells us which parameters this device uses
        Dim out_str As String = ""
        Dim halfword As Short
        Dim interval_hex As String = ""
        Dim uhalfword As UInt16
        Dim qhword As UInt32

        Try
            Select Case control_key
                Case "Input"

                    ' Register 0: the enable flag as 0001 or 0000.
                    If enable_box.Checked Then
                        out_str = out_str & "0001"
                    Else
                        out_str = out_str & "0000"
                    End If

                    ' Registers 1 and 2 hold the interval as a count of frames, high word first.
                    ' For example, 1.2 divided by a frame of 0.04 is 30, which gives "0000001E".
                    ' The Double is rounded to UInt32, and a negative or infinite result throws.
                    qhword = Convert.ToDouble(sample_interval.Value) / g_frame
                    interval_hex = Hex(qhword).PadLeft(8, "0")
                    out_str = out_str & interval_hex
                    ' Registers 3 to 6 are passed through unchanged, and register 7 is the
                    ' out-of-sync flag, for 8 registers in all.
                    out_str = out_str & InputRegList(3) & InputRegList(4) & InputRegList(5) & InputRegList(6)

                    If out_of_synch_box.Checked Then
                        out_str = out_str & "0001"
                    Else
                        out_str = out_str & "0000"
                    End If

                Case "Analog Input"
                    ' With 2x on, the limits are stored times 20, otherwise times 10, as signed
                    ' 16-bit words. For example, -12.5 times 10 gives -125, and Hex of that Short
                    ' gives "FF83". Values outside Int16 throw and are caught below.
                    If twoX_ON.Checked Then
                        halfword = Convert.ToInt16(max_value.Value * 20)
                        out_str = out_str & Hex(halfword).PadLeft(4, "0")

                        halfword = Convert.ToInt16(min_value.Value * 20)
                        out_str = out_str & Hex(halfword).PadLeft(4, "0")

                    Else
                        halfword = Convert.ToInt16(max_value.Value * 10)
                        out_str = out_str & Hex(halfword).PadLeft(4, "0")

                        halfword = Convert.ToInt16(min_value.Value * 10)
                        out_str = out_str & Hex(halfword).PadLeft(4, "0")
                    End If

                    If fullscale_on.Checked Then
                        out_str = out_str & "0001"
                    Else : out_str = out_str & "0000"
                    End If


                    ' Only a control named TempInput adds the units and 2x words, giving 20
                    ' registers instead of 18.
                    If Me.Name = "TempInput" Then

                        If t_units_F.Checked Then
                            out_str = out_str & "0001"
                        Else
                            out_str = out_str & "0000"
                        End If

                        If twoX_ON.Checked Then
                            out_str = out_str & "0001"
                        Else
                            out_str = out_str & "0000"
                        End If
                    End If

                    ' Offsets 5 and 6 in the TempInput layout.
                    out_str = out_str & RegList(5) & RegList(6)

                    ' Convert.ToUInt16 rounds, and throws for negative values or values above
                    ' 65535; the Catch then returns "".
                    uhalfword = Convert.ToUInt16(threshold.Value)
                    out_str = out_str & Hex(uhalfword).PadLeft(4, "0")

                    uhalfword = Convert.ToUInt16(hysteresis.Value)
                    out_str = out_str & Hex(uhalfword).PadLeft(4, "0")

                    uhalfword = Convert.ToUInt16(delta.Value)
                    out_str = out_str & Hex(uhalfword).PadLeft(4, "0")

                    ' Offsets 10 to 14, followed by sample_high, sample_low and the
                    ' change-of-state flag at 15 to 17.
                    out_str = out_str & RegList(10) & RegList(11) & RegList(12) & RegList(13) & RegList(14)

                    uhalfword = Convert.ToUInt16(sample_high.Value)
                    out_str = out_str & Hex(uhalfword).PadLeft(4, "0")

                    uhalfword = Convert.ToUInt16(sample_low.Value)
                    out_str = out_str & Hex(uhalfword).PadLeft(4, "0")

                    If cos_box.Checked Then
                        uhalfword = 1
                    Else
                        uhalfword = 0
                    End If
                    out_str = out_str & Hex(uhalfword).PadLeft(4, "0")

                    ' Offsets 18 and 19 close the 20-register TempInput layout.
                    out_str = out_str & RegList(18) & RegList(19)


                Case Else
                    'control key does not match lookup list
                    Return ""
            End Select

            ' Length / 4 is a Double, so a length that is not a multiple of 4 also fails. For
            ' example, 80 characters match 20 registers.
            If quant_reg <> (out_str.Length / 4) Then
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

        Return out_str
    End Function
    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        If enable_box.Checked = True Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub
    ''' <summary>
    ''' Greys every parameter input but leaves enable_box itself, so the group can be turned back
    ''' on.
    ''' </summary>
    Function disable_form() As Boolean
        sample_interval.Enabled = False
        sample_high.Enabled = False
        sample_low.Enabled = False

        fullscale_off.Enabled = False
        fullscale_on.Enabled = False
        min_value.Enabled = False
        max_value.Enabled = False

        t_units_C.Enabled = False
        t_units_F.Enabled = False
        twoX_OFF.Enabled = False
        twoX_ON.Enabled = False

        threshold.Enabled = False
        delta.Enabled = False
        hysteresis.Enabled = False

        cos_box.Enabled = False
        out_of_synch_box.Enabled = False
    End Function
    Function enable_form() As Boolean
        sample_interval.Enabled = True
        sample_high.Enabled = True
        sample_low.Enabled = True

        fullscale_off.Enabled = True
        fullscale_on.Enabled = True
        min_value.Enabled = True
        max_value.Enabled = True

        t_units_C.Enabled = True
        t_units_F.Enabled = True
        twoX_OFF.Enabled = True
        twoX_ON.Enabled = True

        threshold.Enabled = True
        delta.Enabled = True
        hysteresis.Enabled = True

        cos_box.Enabled = True
        out_of_synch_box.Enabled = True
    End Function

    ''' <summary>
    ''' Clicking the background moves focus to LinkLabel2 on the main form.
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
    ''' The limits keep the scaled payload inside Int16. With 2x on, ±1638.4 times 20 spans -32768
    ''' to 32766. With 2x off, -3276.8 to 3276.7 times 10 spans -32768 to 32767. The current values
    ''' are clamped before the narrower limits are set.
    ''' </summary>
    Private Sub twoX_ON_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles twoX_ON.CheckedChanged
        Try
            If twoX_ON.Checked = False Then
                min_value.Minimum = -3276.8
                max_value.Maximum = 3276.7
                min_value.Maximum = 3276.7
                max_value.Minimum = -3276.8

            Else
                If min_value.Value < -1638.4 Then
                    min_value.Value = -1638.4

                ElseIf min_value.Value > 1638.3 Then
                    min_value.Value = 1638.3

                End If

                If max_value.Value < -1638.3 Then
                    max_value.Value = -1638.4

                ElseIf max_value.Value > 1638.3 Then
                    max_value.Value = 1638.3
                End If

                min_value.Minimum = -1638.4
                min_value.Maximum = 1638.3
                max_value.Minimum = -1638.4
                max_value.Maximum = 1638.3

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same logic keyed on twoX_ON, so a change to either radio button ends in the same
    ''' limits.
    ''' </summary>
    Private Sub twoX_OFF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles twoX_OFF.CheckedChanged
        Try
            If twoX_ON.Checked = False Then
                min_value.Minimum = -3276.8
                max_value.Maximum = 3276.7
                min_value.Maximum = 3276.7
                max_value.Minimum = -3276.8

            Else
                If min_value.Value < -1638.4 Then
                    min_value.Value = -1638.4

                ElseIf min_value.Value > 1638.3 Then
                    min_value.Value = 1638.3

                End If

                If max_value.Value < -1638.3 Then
                    max_value.Value = -1638.4

                ElseIf max_value.Value > 1638.3 Then
                    max_value.Value = 1638.3
                End If

                min_value.Minimum = -1638.4
                min_value.Maximum = 1638.3
                max_value.Minimum = -1638.4
                max_value.Maximum = 1638.3

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Snaps the interval up when the remainder after dividing by g_frame, rounded to two decimals,
    ''' is 0.01, 0.02 or 0.03. For example, with a frame of 0.04, 1.05 leaves 0.01 and becomes 1.08.
    ''' Setting Value raises this event again, and it stops once the remainder is zero or unmatched.
    ''' </summary>
    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        Dim modulo As Double
        modulo = Math.Round(Convert.ToDouble(sample_interval.Value) Mod g_frame, 2)
        If modulo <> 0 Then
            If modulo = 0.03 Then
                sample_interval.Value = Convert.ToDouble(sample_interval.Value) + 0.01
            ElseIf modulo = 0.02 Then
                sample_interval.Value = (Convert.ToDouble(sample_interval.Value) + 0.02)
            ElseIf modulo = 0.01 Then
                sample_interval.Value = (Convert.ToDouble(sample_interval.Value) + 0.03)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles between collapsed (790x30, plus icon) and expanded (790x275, minus icon), keeping
    ''' gIsBig in step.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If (gIsBig = True) Then

            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)

            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)

            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' The same toggle for clicks on the control itself.
    ''' </summary>
    Private Sub io_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        If (gIsBig = True) Then

            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)


            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)

            gIsBig = True
        End If
    End Sub
    ''' <summary>
    ''' The same toggle for clicks on the name label.
    ''' </summary>
    Private Sub io_click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IO_Name.Click

        If (gIsBig = True) Then

            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)


            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)

            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' The setter forces the requested state directly rather than toggling, so setting the current
    ''' value again is harmless.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return (gIsBig)
        End Get

        Set(ByVal value As Boolean)

            If (value = False) Then

                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Point(790, 30)


                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Point(790, 275)

                gIsBig = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Toggles like the header clicks, then moves focus to the main form's LinkLabel2.
    ''' </summary>
    Private Sub Panel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel8.Click
        If (gIsBig = True) Then

            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)


            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 275)

            gIsBig = True
        End If
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel8_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel8.Paint

    End Sub

    Private Sub Panel5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub
End Class
