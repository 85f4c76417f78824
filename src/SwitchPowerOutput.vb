''' <summary>
''' A collapsible panel that edits switch power output settings and writes them to a Modbus device
''' as hex register payloads. Clicking submit runs parse_node. It first rejects conflicting
''' associations found by check_for_multiple_switchpowers across the panels in ioPanelList. It then
''' walks the group elements of the XML in data_node, and for each group whose control_index equals
''' this panel's Tag it builds a payload with build_payload_string and writes it through the
''' Connection object. The COMport and modbusTimeout setters pass their values on to that
''' Connection. The CheckedChanged handlers keep dependent controls enabled or disabled, and several
''' click handlers switch the panel between a 30 and a 200 pixel height.
''' </summary>
Public Class SwitchPowerOutput
    ''' <summary>
    ''' Starts as a new unopened port; the COMport setter replaces it and gives the same object to
    ''' conn, so both refer to one port.
    ''' </summary>
    Private cp As IO.Ports.SerialPort = New IO.Ports.SerialPort()

    ''' <summary>
    ''' Must be set before parse_node runs, which reads io_parameters/param_sections from this node;
    ''' a Nothing node ends in the exception handler there.
    ''' </summary>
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
    ''' Keeps a local copy and pushes the same value into conn, which performs the register writes.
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
    ''' The new port is stored here and also handed to conn, so replacing it here changes the port
    ''' used for writes.
    ''' </summary>
    Public Property COMport() As IO.Ports.SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As IO.Ports.SerialPort)
            cp = value
            conn.COMport = cp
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

    ''' <summary>
    ''' Holds the other I/O panels, which check_for_multiple_switchpowers reads late-bound; an entry
    ''' lacking an expected control raises an exception that is swallowed there.
    ''' </summary>
    Public Property iPanelList() As ArrayList
        Get
            Return ioPanelList
        End Get
        Set(ByVal value As ArrayList)
            ioPanelList = value
        End Set
    End Property
    ''' <summary>
    ''' Scanned by enable_box_CheckedChanged for a panel named DefaultConditions.
    ''' </summary>
    Public Property dPanelList() As ArrayList
        Get
            Return dpPanelList
        End Get
        Set(ByVal value As ArrayList)
            dpPanelList = value
        End Set
    End Property


    ''' <summary>
    ''' Maps a requested voltage to an 8-bit code that falls as the voltage rises: 28.5 V or more
    ''' gives 1, 4.5 V or less gives 255, and values between follow the curve below. For 12 V:
    ''' -34.68 * (12 - 28.9388) = 587.44, divided by 10.745 gives 54.67, which CUShort rounds to 55.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UShort
        Dim cal_value As Double
        If Vout >= 28.5 Then
            Return 1
        ElseIf Vout <= 4.5 Then
            Return 255
        Else
            cal_value = -34.68 * (Vout - 28.9388)
            cal_value = cal_value / (Vout - 1.255)
            ' The cap matters near the lower bound: 4.55 V computes to about 256.7, which would
            ' leave the 8-bit range without Math.Min.
            Return CUShort(Math.Min(cal_value, 255))
        End If
    End Function

    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click

        ' Any False result, including a conflict already shown in a message box, marks the
        ' connection status as errored with an empty message.
        If Not Me.parse_node Then
            conn.set_error("")
            Return
        End If

    End Sub


    ''' <summary>
    ''' Returns False when this panel's switch power would clash with input associations on other
    ''' panels. Inputs 1 to 4 each get a bucket that collects one entry for each panel whose
    ''' matching enable_sp box is both checked and enabled.
    ''' </summary>
    Public Function check_for_multiple_switchpowers() As Boolean
        Dim j As Integer = 0
        Dim input_clusters As ArrayList = New ArrayList
        input_clusters.Add(New ArrayList)
        input_clusters.Add(New ArrayList)
        input_clusters.Add(New ArrayList)
        input_clusters.Add(New ArrayList)

        Dim sp_output_enabled As Boolean = False

        For j = 0 To ioPanelList.Count - 1
            ' Members are accessed late-bound, so a panel without one of these controls throws and
            ' its remaining checks are skipped. The name test runs first, so a switch power panel
            ' still sets sp_output_enabled before it fails.
            Try
                'First Pass: Adding inputs to Input cluster arrays
                If ioPanelList(j).Name = "HBridgeSwitchPowerOutput" Or _
                    ioPanelList(j).Name = "SwitchPowerOutput" Then
                    If ioPanelList(j).enable_box.Checked Then
                        sp_output_enabled = True
                    End If
                End If
                If ioPanelList(j).enable_sp_1.Checked = True And _
                ioPanelList(j).enable_sp_1.Enabled Then
                    'its checked and active, add it
                    input_clusters(0).Add(True)
                End If

                If ioPanelList(j).enable_sp_2.Checked = True And _
                ioPanelList(j).enable_sp_2.Enabled Then
                    'its checked and active, add it
                    input_clusters(1).Add(True)
                End If

                If ioPanelList(j).enable_sp_3.Checked = True And _
                ioPanelList(j).enable_sp_3.Enabled Then
                    'its checked and active, add it
                    input_clusters(2).Add(True)
                End If

                If ioPanelList(j).enable_sp_4.Checked = True And _
                ioPanelList(j).enable_sp_4.Enabled Then
                    'its checked and active, add it
                    input_clusters(3).Add(True)
                End If

            Catch ex As Exception

            End Try
        Next

        ' Enforced only while this panel is enabled. Example: two panels with enable_sp_2 active
        ' put two entries in bucket 1 and fail; a single active entry fails only if some switch
        ' power output panel in the list is enabled.
        If enable_box.Checked Then
            'Second Pass: Determining if there are more than one switch power 
            'associated with an input cluster.
            For j = 0 To input_clusters.Count - 1
                If input_clusters(j).Count > 1 Then
                    MsgBox("Switch Power can only be associated to 1 input " & _
                           "at a time." & Environment.NewLine() & "Use extended input " & _
                           "read to use Switch Power on multiple inputs.")
                    Return False
                ElseIf input_clusters(j).Count = 1 And sp_output_enabled Then
                    MsgBox("Switch Power can only be associated to 1 input " & _
                           "at a time." & Environment.NewLine() & "Use extended input " & _
                           "read to use Switch Power on multiple inputs.")
                    Return False
                End If
            Next
        End If

        Return True


    End Function

    ''' <summary>
    ''' Sends this panel's settings to the device and returns True on success or when no group
    ''' matches. The control_key taken from each group's parent attribute decides which part of the
    ''' form build_payload_string encodes.
    ''' </summary>
    Public Function parse_node() As Boolean

        Dim start_addr As Integer = 0
        Dim quant_reg As Integer = 0
        Dim control_key As String = ""
        Dim payload As String = ""
        Dim control_index As Integer = 0
        Dim previous_payload As String = ""
        Dim increment As Double = 0
        Try
            If enable_box.Checked = True Then
                ' Runs before set_sending, so a rejected configuration leaves the connection
                ' status untouched.
                If Not check_for_multiple_switchpowers() Then
                    Return False
                End If
            End If

            Dim sp_node As Xml.XmlElement = gNode.Item("io_parameters").Item("param_sections") 'io node 
            Dim children As Xml.XmlNodeList = sp_node.GetElementsByTagName("group")

            ' The bar advances once for every group, matching or not, so it nears its maximum
            ' after the last group. With no groups the division yields infinity, but the loop
            ' never runs and success is reported.
            increment = frmMain.ToolStripProgressBar2.Maximum / children.Count

            conn.set_sending()

            For Each X As Xml.XmlNode In children
                control_index = Int(X.Item("control_index").InnerText)
                If control_index = Int(Me.Tag) Then
                    start_addr = Int(X.Item("start_addr").InnerText)
                    ' The register count includes both ends: start 10 and end 12 give 3 registers,
                    ' which must match the payload length checked in build_payload_string.
                    quant_reg = Int(X.Item("end_addr").InnerText) - start_addr + 1
                    ' Uses the first attribute of the group's parent element; its text must be
                    ' Output or Switch Power for a payload to be built.
                    control_key = X.ParentNode.Attributes(0).InnerText
                    payload = build_payload_string(quant_reg, control_key)
                    If payload = "" Then
                        Return False
                    End If
                    ' Raised only for the length of the write, and cleared on both the success and
                    ' the failure path.
                    write_device_params = True
                    If Not conn.write_registers( _
                        frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), _
                        start_addr, quant_reg, _
                        payload, 1, 0) Then
                        write_device_params = False
                        ' Returning here or earlier skips set_success; submit_Click then reports
                        ' the error.
                        Return False
                    End If
                    write_device_params = False
                End If
                Try
                    ' The Double increment is converted when assigned to the Integer value and can
                    ' push it past Maximum; the resulting exception is swallowed so the write loop
                    ' goes on.
                    frmMain.ToolStripProgressBar2.Value = frmMain.ToolStripProgressBar2.Value + increment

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
    ''' Encodes the form as consecutive 4-digit hex registers. Returns an empty string for an
    ''' unknown control_key, a length mismatch or any exception. Both known keys produce three
    ''' registers.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String
        Dim payload As String = ""
        Dim readback As String = ""
        Dim j As Integer = 0
        Try
            If control_key = "Output" Then

                'Enable switch pwer outputs
                If enable_box.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If

                If enable_fp_ON.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If
                ' This is the zero-based index, so pattern "2" is sent as "0001". If nothing is
                ' selected, SelectedIndex is -1 and index 0 is sent.
                Dim tmp As UShort = Math.Max(fp_dropdown.SelectedIndex(), 0)

                ' Example: enabled, pattern output on and the third entry selected give
                ' 000100010002, with no separators between registers.
                payload = payload & Hex(tmp).PadLeft(4, "0")

            ElseIf control_key = "Switch Power" Then
                Dim tmp As UShort = calc_voltage(sp_voltage.Value)
                ' For 12 V calc_voltage returns 55, sent as 0037. The register order is voltage
                ' code, df flag, hold-state flag.
                payload = payload & Hex(tmp).PadLeft(4, "0")

                If df_ON.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If


                If hold_state_ON.Checked Then
                    payload = payload & "0001"
                Else
                    payload = payload & "0000"
                End If

            Else
                Return ""
            End If

            ' Each register is four characters, so a group that spans any count other than three
            ' is rejected without a message.
            If quant_reg <> (payload.Length / 4) Then

                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

        Return payload

    End Function

    Private Sub enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable_box.CheckedChanged
        Dim i As Integer = 0

        If enable_box.Checked = True Then
            ' The default-condition check runs only when df_OFF is not selected, and its warning
            ' does not stop the form from being enabled.
            If Not df_OFF.Checked Then
                For i = 0 To dpPanelList.Count - 1
                    Try
                        ' Panels are accessed late-bound; an exception from a panel without these
                        ' controls is ignored.
                        If dpPanelList(i).Name = "DefaultConditions" Then


                            If (dpPanelList(i).df_out_of_synch.Checked = False) And _
                                (dpPanelList(i).df_start_up.Checked = False) And _
                                (dpPanelList(i).df_comms_to.Checked = False) Then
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
    ''' Greys out all eight settings on the panel; the function sets no return value, so callers get
    ''' False.
    ''' </summary>
    Public Function disable_form() As Boolean
        hold_state_OFF.Enabled() = False
        hold_state_ON.Enabled() = False
        df_ON.Enabled() = False
        df_OFF.Enabled() = False
        enable_fp_OFF.Enabled() = False
        enable_fp_ON.Enabled() = False
        fp_dropdown.Enabled() = False
        sp_voltage.Enabled() = False

    End Function

    ''' <summary>
    ''' Enables all eight controls without checking hold_state_OFF or enable_fp_OFF, so the df
    ''' options and the pattern dropdown come back enabled whatever those selections are.
    ''' </summary>
    Public Function enable_form() As Boolean
        hold_state_OFF.Enabled() = True
        hold_state_ON.Enabled() = True
        df_ON.Enabled() = True
        df_OFF.Enabled() = True
        enable_fp_OFF.Enabled() = True
        enable_fp_ON.Enabled() = True
        fp_dropdown.Enabled() = True
        sp_voltage.Enabled() = True

    End Function

    ''' <summary>
    ''' The df options stay usable only while hold_state_OFF is checked and the panel is enabled.
    ''' </summary>
    Private Sub hold_state_off_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hold_state_OFF.CheckedChanged
        If Not hold_state_OFF.Checked Then
            df_ON.Enabled() = False
            df_OFF.Enabled() = False

        Else
            If enable_box.Checked Then
                df_ON.Enabled() = True
                df_OFF.Enabled() = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tests hold_state_OFF rather than hold_state_ON, so the df options follow the same control as
    ''' in the OFF handler; unlike that handler, this branch does not check enable_box.
    ''' </summary>
    Private Sub hold_state_ON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hold_state_ON.CheckedChanged
        If Not hold_state_OFF.Checked Then
            df_ON.Enabled() = False
            df_OFF.Enabled() = False
        Else

            df_ON.Enabled() = True
            df_OFF.Enabled() = True

        End If
    End Sub

    ''' <summary>
    ''' The pattern dropdown is usable only while enable_fp_OFF is unchecked; the ON handler below
    ''' applies the same test.
    ''' </summary>
    Private Sub enable_fp_OFF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles enable_fp_OFF.CheckedChanged
        If Not enable_fp_OFF.Checked Then
            fp_dropdown.Enabled() = True
        Else
            fp_dropdown.Enabled() = False
        End If
    End Sub

    Private Sub enable_fp_ON_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles enable_fp_ON.CheckedChanged
        If Not enable_fp_OFF.Checked Then
            fp_dropdown.Enabled() = True
        Else
            fp_dropdown.Enabled() = False
        End If
    End Sub

    Private Sub sp_voltage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sp_voltage.ValueChanged
        ' Red marks the range above zero in which calc_voltage saturates at code 255.
        If sp_voltage.Value > 0 And sp_voltage.Value <= 4.5 Then
            sp_voltage.ForeColor() = Color.Red
        Else
            sp_voltage.ForeColor() = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to frmMain.LinkLabel2.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click
        frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Switches between a collapsed 30-pixel and an expanded 200-pixel height at width 790 and
    ''' swaps the plus/minus icon. io_click, io_click1 and Panel8_Click repeat this logic, so a
    ''' change here needs to be made there too.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If gIsBig Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size() = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size() = New Point(790, 200)
            gIsBig = True
        End If

    End Sub

    Private Sub io_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If gIsBig Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size() = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size() = New Point(790, 200)
            gIsBig = True

        End If
    End Sub


    Private Sub io_click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size() = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size() = New Point(790, 200)
            gIsBig = True

        End If
    End Sub

    ''' <summary>
    ''' The setter changes only the flag, not the size or icon; the next toggle uses the new value
    ''' to decide which way to switch.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            gIsBig = value
        End Set
    End Property

    Private Sub Panel8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel8.Click

        If gIsBig Then
            Me.PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size() = New Point(790, 30)
            gIsBig = False
        Else
            Me.PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size() = New Point(790, 200)
            gIsBig = True
        End If

        ' Unlike the other toggles, this one also moves focus to LinkLabel2 on frmMain.
        frmMain.LinkLabel2.Select()
    End Sub

    Private gNode As Xml.XmlNode = Nothing
    Private g_frame As Double = 0
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    Private sp_enable_list As ArrayList = New ArrayList
    Private ioPanelList As ArrayList = New ArrayList
    Private dpPanelList As ArrayList = New ArrayList
    ''' <summary>
    ''' One Connection per panel: the COMport and modbusTimeout setters configure it, and parse_node
    ''' and submit_Click report status through it.
    ''' </summary>
    Private conn As Connection = New Connection
    Private MB_TIMEOUT As Integer = 0
    ''' <summary>
    ''' True after a toggle to the expanded 200-pixel height, False after a collapse.
    ''' </summary>
    Private gIsBig As Boolean = False
End Class
