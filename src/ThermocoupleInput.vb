' A WinForms user control that edits the settings of one I/O block and writes them to a device as
' hex-encoded registers. parse_node reads the "group" elements under io_parameters/param_sections
' of the XML node given through data_node. It picks each group whose control_index equals the
' control's Tag, and has build_payload_string make a hex string sized to that group's register
' range before passing it to conn.write_registers. The payload mixes values from the form's
' controls with fixed hex words from RegList and InputRegList, so the caller must fill those lists
' and set global_frame before submitting.
Imports System.Xml
Public Class ThermocoupleInput
    Inherits System.Windows.Forms.UserControl
    Dim cp As New IO.Ports.SerialPort
    Dim gNode As XmlNode = Nothing
    ''' <summary>
    ''' Frame period that sample intervals are divided by and snapped to; it stays 0 until
    ''' global_frame is set.
    ''' </summary>
    Private g_frame As Double = 0
    Dim write_device_params As Boolean = False
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim sp_enable_list As New ArrayList
    Dim conn As New Connection
    Dim MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' Hex words indexed by register offset within the block; build_payload_string copies entries
    ''' 6, 10–14, 18 and 19 verbatim, so each must be exactly four hex characters or the final
    ''' length check rejects the payload.
    ''' </summary>
    Dim _reg_list As New List(Of String)
    ''' <summary>
    ''' Same role as RegList for the "Input" layout; entries 3–6 are copied verbatim at register
    ''' offsets 3–6.
    ''' </summary>
    Private _input_reg_list As New List(Of String)
    Dim gIsBig As Boolean = False

    Public Property InputRegList() As Generic.List(Of String)
        Get
            Return _input_reg_list
        End Get
        Set(ByVal value As Generic.List(Of String))
            _input_reg_list = value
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
        Set(ByVal Value As Double)
            g_frame = Value
        End Set
    End Property
    Public Property sp_list() As ArrayList
        Get
            Return sp_enable_list
        End Get
        Set(ByVal value As ArrayList)
            sp_enable_list = value
        End Set
    End Property

    Public Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            ' Mirrored into conn so the register writes use the same timeout.
            MB_TIMEOUT = value
            conn.modbusTimeout = value
        End Set
    End Property

    Public Property COMport() As IO.Ports.SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As IO.Ports.SerialPort)
            ' conn is given the same port object, so the control and the connection share one
            ' serial port.
            cp = value
            conn.COMport = cp
        End Set
    End Property

    Public Property RegList() As Generic.List(Of String)
        Get
            Return _reg_list
        End Get
        Set(ByVal value As Generic.List(Of String))
            _reg_list = value
        End Set
    End Property

    ''' <summary>
    ''' Maps a voltage to a code between 1 and 255 using a rational curve; for example Vout 12 gives
    ''' -34.68*(12-28.9388)/(12-1.255) ≈ 54.67, which CType rounds to 55; inputs at or past either
    ''' end are clamped first.
    ''' </summary>
    Function calc_voltage(ByVal Vout As Double) As UInt16
        If (Vout >= 28.5) Then
            Return 1
        End If
        If (Vout <= 4.5) Then
            Return 255
        End If

        Dim voltage_code As Double
        voltage_code = -34.68 * (Vout - 28.9388)
        voltage_code = voltage_code / (Vout - 1.255)
        ' Values below 4.5 are already excluded; Math.Min still caps the high end at 255, since
        ' Vout 4.5 itself would give about 261.
        Return CType(Math.Min(voltage_code, 255), UInt16)

    End Function
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        ' parse_node returns False both on caught exceptions and on rejected payloads, so every
        ' failure ends in set_error.
        If parse_node() = False Then
            conn.set_error("")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only after every matching group has been written; any exception shows a message
    ''' box and returns False.
    ''' </summary>
    Public Function parse_node() As Boolean
        Dim start_addr As Integer = 0
        Dim quant_reg As Integer = 0
        Dim control_key As String = ""
        Dim control_index As Integer = 0
        Dim msg As String = ""
        Dim progress_step As Double = 0
        Try

            ' A missing element makes Item return Nothing, so the next access throws and ends up
            ' in the Catch below.
            Dim params As XmlElement = gNode.Item("io_parameters").Item("param_sections")
            Dim groups As XmlNodeList = params.GetElementsByTagName("group")
            'calculate progress bar ticks
            progress_step = frmMain.ToolStripProgressBar2.Maximum / groups.Count
            conn.set_sending()
            For Each node As XmlNode In groups
                control_index = Int(node("control_index").InnerText)
                ' Only groups whose control_index equals this control's Tag are written, but every
                ' group advances the progress bar.
                If control_index = Int(Me.Tag) Then
                    start_addr = Int(node.Item("start_addr").InnerText)
                    ' The register range is inclusive: start_addr 100 and end_addr 119 give 20
                    ' registers.
                    quant_reg = Int(node.Item("end_addr").InnerText) - start_addr + 1
                    ' The parent's first attribute selects the payload layout in
                    ' build_payload_string ("Input" or "Analog Input").
                    control_key = node.ParentNode.Attributes.Item(0).InnerText

                    msg = build_payload_string(quant_reg, control_key)
                    ' An empty payload means an unknown layout, a length mismatch or a caught
                    ' error; returning here skips set_success.
                    If msg = "" Then
                        Return False
                    End If

                    write_device_params = True
                    If Not conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), start_addr, quant_reg, msg, 1, 0) Then
                        write_device_params = False
                        Return False
                    End If
                    write_device_params = False


                End If
                Try
                    ' The Integer value plus a Double step is rounded on assignment, and a result
                    ' past Maximum throws; the empty Catch ignores that so progress cannot abort
                    ' the write loop.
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
    ''' Builds one four-hex-digit word per register, in register order, so each list index used
    ''' equals its offset in the block. "Input" gives 8 words: enable, interval (two words),
    ''' InputRegList 3–6, out-of-sync. "Analog Input" on a control named ThermocoupleInput gives 20
    ''' words, otherwise 3. The result is returned only if its word count equals quant_reg.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim payload As String = ""
        Dim order_num As Integer = 0
        Dim val As Int16
        Dim interval_hex As String = ""
        Dim U16 As UInt16
        Dim U32 As UInt32
        Try
            'build payload based on DOCUMENT VERSION 1.3
            'this function goes section by section
            If control_key = "Input" Then
                If enable_box.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If
                ' The interval becomes a count of frames; for example 1.00 with a frame of 0.04
                ' gives 25, written as "00000019" across two registers. The Double result is
                ' rounded when it is stored in the UInt32.
                U32 = sample_interval.Value / g_frame
                interval_hex = Hex(U32).PadLeft(8, "0")
                payload = payload & interval_hex
                payload = payload & InputRegList(3)
                payload = payload & InputRegList(4)
                payload = payload & InputRegList(5)
                payload = payload & InputRegList(6)
                If out_of_synch_box.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If

            ElseIf control_key = "Analog Input" Then
                ' With 2X on, values are scaled by 20 instead of 10; the twoX handlers limit the
                ' ranges so both scalings fit Int16 (±1638.4×20 and ±3276.8×10 reach -32768).
                If twoX_ON.Checked = True Then
                    val = max_value.Value * 20
                    ' Hex of a negative Int16 gives its 16-bit two's complement, for example
                    ' -10.5×10 = -105 becomes "FF97", so signed values still take exactly four
                    ' characters.
                    payload = payload & Hex(val).PadLeft(4, "0")
                    val = min_value.Value * 20
                    payload = payload & Hex(val).PadLeft(4, "0")
                Else
                    val = max_value.Value * 10
                    payload = payload & Hex(val).PadLeft(4, "0")
                    val = min_value.Value * 10
                    payload = payload & Hex(val).PadLeft(4, "0")
                End If

                If fullscale_on.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If
                ' Extra thermocouple fields are added only when the control's Name is
                ' "ThermocoupleInput"; otherwise the analog payload stops after the fullscale
                ' word.
                If Me.Name = "ThermocoupleInput" Then

                    If t_units_F.Checked Then
                        payload = payload & "0001"
                    Else
                        payload = payload & "0000"
                    End If

                    If twoX_ON.Checked Then
                        payload = payload & "0001"
                    Else
                        payload = payload & "0000"
                    End If

                    ' With no selection, SelectedIndex is -1 and Hex gives "FFFFFFFF", eight
                    ' characters, which the length check then rejects.
                    payload = payload & Hex(therm_type_dropdown.SelectedIndex).PadLeft(4, "0")
                    payload = payload & RegList(6)
                    ' Decimal values are rounded into UInt16; a negative value throws
                    ' OverflowException, which the Catch turns into an empty payload.
                    U16 = threshold.Value
                    payload = payload & Hex(U16).PadLeft(4, "0")
                    U16 = hysteresis.Value
                    payload = payload & Hex(U16).PadLeft(4, "0")
                    U16 = delta.Value
                    payload = payload & Hex(U16).PadLeft(4, "0")
                    payload = payload & RegList(10) & RegList(11) & RegList(12) & RegList(13) & RegList(14)
                    U16 = sample_high.Value
                    payload = payload & Hex(U16).PadLeft(4, "0")
                    U16 = sample_low.Value
                    payload = payload & Hex(U16).PadLeft(4, "0")
                    If cos_box.Checked Then
                        U16 = 1
                    Else
                        U16 = 0
                    End If
                    payload = payload & Hex(U16).PadLeft(4, "0")
                    payload = payload & RegList(18) & RegList(19)
                End If

            Else
                Return ""
            End If

            ' Division gives a Double, so a length that is not a multiple of 4 can never match.
            If quant_reg <> (payload.Length / 4) Then
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

        Return payload

    End Function

    Private Sub enable_box_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        ' Editing fields follow the enable checkbox; the checkbox, the type dropdown and submit
        ' are not affected.
        If enable_box.Checked Then
            enable_form()
        Else
            disable_form()
        End If
    End Sub

    ''' <summary>
    ''' Disables every editing field listed; no value is assigned, so the function returns the
    ''' default False.
    ''' </summary>
    Public Function disable_form() As Boolean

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
    Public Function enable_form() As Boolean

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

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Clicking the panel moves focus to frmMain.LinkLabel2.
        frmMain.LinkLabel2.Select()

    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        frmMain.LinkLabel2.Select()

    End Sub
    Private Sub Panel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5.Click
        frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' twoX_ON and twoX_OFF run identical logic keyed on twoX_ON.Checked, so whichever one raises
    ''' the event, the ranges end up matching the current 2X state.
    ''' </summary>
    Private Sub twoX_ON_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles twoX_ON.CheckedChanged
        Try
            If twoX_ON.Checked = False Then
                min_value.Minimum = -3276.8D
                max_value.Maximum = 3276.7D
                min_value.Maximum = 3276.7D
                max_value.Minimum = -3276.8D
            Else
                ' Values are clamped to the narrower ±1638 range before Minimum and Maximum
                ' shrink, so the controls hold in-range values when the new bounds apply.
                If Convert.ToDouble(min_value.Value) < -1638.4 Then
                    min_value.Value = -1638.4
                ElseIf Convert.ToDouble(min_value.Value) > 1638.3 Then
                    min_value.Value = 1638.3
                End If

                If Convert.ToDouble(max_value.Value) < -1638.3 Then
                    max_value.Value = -1638.4D
                ElseIf Convert.ToDouble(max_value.Value) > 1638.3 Then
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

    Private Sub twoX_OFF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles twoX_OFF.CheckedChanged
        Try
            If twoX_ON.Checked = False Then
                min_value.Minimum = -3276.8D
                max_value.Maximum = 3276.7D
                min_value.Maximum = 3276.7D
                max_value.Minimum = -3276.8D
            Else
                If Convert.ToDouble(min_value.Value) < -1638.4 Then
                    min_value.Value = -1638.4
                ElseIf Convert.ToDouble(min_value.Value) > 1638.3 Then
                    min_value.Value = 1638.3
                End If

                If Convert.ToDouble(max_value.Value) < -1638.3 Then
                    max_value.Value = -1638.4D
                ElseIf Convert.ToDouble(max_value.Value) > 1638.3 Then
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

    Private Sub sample_interval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sample_interval.ValueChanged
        Dim mymod As Double
        ' The remainder against the frame is rounded to two decimals to absorb floating-point
        ' error before it is compared.
        mymod = Math.Round((Convert.ToDouble(Me.sample_interval.Value) Mod Me.g_frame), 2)
        ' Only remainders of 0.01, 0.02 or 0.03 are rounded up to the next step; for example 1.05
        ' with a frame of 0.04 leaves 0.01 and becomes 1.08. Setting Value raises this event
        ' again, where the remainder is then 0.
        If mymod <> 0 Then
            If mymod = 0.03 Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.01
            ElseIf mymod = 0.02 Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.02
            ElseIf mymod = 0.01 Then
                Me.sample_interval.Value = Convert.ToDouble(Me.sample_interval.Value) + 0.03
            End If
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' gIsBig tracks the state: the control is 30 pixels high when collapsed (plus icon) and
        ' 275 high when expanded (minus icon). The same toggle is repeated in io_click, io_click1,
        ' Panel8_Click and the IsBig setter.
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Size(790, 275)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Size(790, 275)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Size(790, 275)
            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the click handlers, the setter applies the requested state instead of toggling, so
    ''' setting it twice gives the same size.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            If value = False Then
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Size(790, 30)
                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Size(790, 275)
                gIsBig = True
            End If
        End Set

    End Property

    Private Sub Panel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel8.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Size(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Size(790, 275)
            gIsBig = True
        End If
        ' Unlike the other collapse handlers, this one also moves focus to frmMain.LinkLabel2
        ' after toggling.
        frmMain.LinkLabel2.Select()
    End Sub
End Class
