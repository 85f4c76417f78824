' Builds the main form's I/O and device parameter panels from the current device's XML node
' (gDeviceNode), then fills them by reading device registers. add_IO_panels creates one panel per
' input and output element. set_control_parameters_1 places each panel in a new auto-sized row of
' ioTbl and gives it the shared node, COM port, timeout and frame size. set_sp_parameters must run
' after all outputs are read, because it uses the set-point numbers collected from switch-power
' outputs. add_IO_vals and add_DP_vals raise a global flag only around each read_registers call,
' and link-label handlers expand or collapse every panel at once.
Imports System.Runtime.InteropServices
Imports StaffDotNet.CollapsiblePanel
Imports System.Windows.Forms.TreeListView
Imports System.Xml
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region "Variables"

#End Region
#End Region

    ''' <summary>
    ''' Rebuilds the I/O panels from the XML and returns False on an unknown input/output type or on
    ''' any exception (the exception is also shown in a message box); returns True when done or when
    ''' the device has no I/O.
    ''' </summary>
    Public Function add_IO_panels() As Boolean
        Dim control_index As Integer = 0
        Try

            ' Only the exact text "False" skips the build; any other value, including "false",
            ' goes on to build the panels.
            If gDeviceNode.Item("has_io").InnerText = "False" Then
                Return True
            End If

            ' Old rows, panels and lists are cleared first, so calling this again rebuilds
            ' everything instead of appending duplicates.
            RemoveRows(ioTbl)

            ioPanelList.Clear()


            'Add ID items
            Dim br As Integer = 0
            Dim ids As Integer = 0


            sp_enabled_list.Clear()

            ivList.Clear()

            ' If io_parameters, io, inputs or outputs is missing, the Item lookups yield Nothing,
            ' the chained access throws, and the Catch below reports it and returns False.
            Dim inputsElem As XmlElement = gDeviceNode.Item("io_parameters").Item("io").Item("inputs")

            Dim outputsElem As XmlElement = gDeviceNode.Item("io_parameters").Item("io").Item("outputs")

            Dim inputNodes As XmlNodeList = inputsElem.GetElementsByTagName("input")

            Dim outputNodes As XmlNodeList = outputsElem.GetElementsByTagName("output")

            Dim control_type As String = ""

            'Add inputs first
            If Not inputNodes Is Nothing Then

                For Each input As XmlNode In inputNodes

                    'Get input type
                    control_index = CInt(Int(input.Item("control_index").InnerText))
                    ' The type is taken from the element's first attribute by position, whatever
                    ' that attribute is named.
                    control_type = input.Attributes(0).InnerText

                    ' An unrecognised type returns False at once, and panels already added for
                    ' earlier elements stay in ioTbl and ioPanelList.
                    If control_type = "discrete" Then
                        ioPanelList.Add(New DigitalInput)
                    ElseIf control_type = "analog" Then
                        ioPanelList.Add(New AnalogInput)
                    ElseIf control_type = "thermistor" Then
                        ioPanelList.Add(New TempInput)
                    ElseIf control_type = "counter" Then
                        ioPanelList.Add(New CounterInput)
                    ElseIf control_type = "sdi" Then
                        ioPanelList.Add(New SDIInput)
                    ElseIf control_type = "thermocouple" Then
                        ioPanelList.Add(New ThermocoupleInput)
                    ElseIf control_type = "serial" Then
                        ioPanelList.Add(New SerialSensor)
                    ElseIf control_type = "mgage" Then
                        ioPanelList.Add(New MGageInput)
                    Else
                        'Catch all link broken
                        Return False
                    End If

                    ' set_control_parameters_1 places the newest panel, so it must be called right
                    ' after the Add above.
                    set_control_parameters_1(control_index, input.Item("name").InnerText)

                    'Read mode and add name if addressing mode is name
                    ivList.Add(New InputValPair(input.Item("name").InnerText, CInt(Int(input.Item("input_num").InnerText))))
                Next
            End If

            'Outputs
            For Each output As XmlNode In outputNodes

                control_type = output.Attributes(0).InnerText
                ' Outputs are appended after all inputs, so their control_index values must
                ' continue the numbering the inputs used.
                control_index = CInt(Int(output.Item("control_index").InnerText))

                If control_type = "discrete" Then
                    ioPanelList.Add(New DiscreteOutput())
                ElseIf control_type = "switch_power" Then

                    ' Both switch-power kinds record the second attribute of output_type as a
                    ' set-point number that set_sp_parameters reads later.
                    ioPanelList.Add(New SwitchPowerOutput)

                    'Needs special treatemnt upon creation for which SPs are enabled. Check each output. Add to list if enabled
                    sp_enabled_list.Add(Int(output.Item("output_type").Attributes(1).InnerText))

                ElseIf control_type = "hbridge_switch_power" Then

                    ioPanelList.Add(New HBridgeSwitchPowerOutput)

                    'Needs special treatemnt upon creation for which SPs are enabled. Check each output. Add to list if enabled
                    sp_enabled_list.Add(Int(output.Item("output_type").Attributes(1).InnerText))

                ElseIf control_type = "analog" Then
                    ioPanelList.Add(New AnalogOutput)
                Else
                    'Catch all link broken
                    Return False
                End If

                set_control_parameters_1(control_index, output.Item("name").InnerText)

            Next

            'For switch power do stuff for each one
            set_sp_parameters()

            ' The early return above guarantees has_io is not "False" here, so this always makes
            ' the group box visible.
            If gDeviceNode.Item("has_io").InnerText = "False" Then
                io_group_box.Visible = False
            Else
                io_group_box.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Places the newest device panel in a new auto-sized row of devTbl and gives the panel at
    ''' control_index the shared node, frame size, port and timeout.
    ''' </summary>
    Public Function set_device_parameters_control_parameters(ByVal control_index As Integer) As Boolean

        devTbl.RowStyles.Add(New System.Windows.Forms.RowStyle)
        ' RowStyles is assumed to hold one style per row, so the style just added sits at index
        ' RowCount; with RowCount 2 the style goes to index 2 and the panel to row 2.
        devTbl.RowStyles(devTbl.RowCount).SizeType = SizeType.AutoSize
        devTbl.RowCount = devTbl.RowCount + 1
        devTbl.Controls.Add(devicePanelList.Item(devicePanelList.Count - 1), 0, devTbl.RowCount - 1)


        With devicePanelList(devicePanelList.Count - 1)
            .Dock = DockStyle.Fill
            .Size = New Size(790, 30)
            .Margin = New Padding(0, 0, 0, 0)
            .Padding = New Padding(0, 0, 0, 0)
            .Tag = devTbl.RowCount
        End With

        ' When control_index is the panel just added, this replaces the row-number Tag set above
        ' with the index as a string.
        devicePanelList(control_index).Tag = control_index.ToString
        devicePanelList(control_index).global_frame = GLOBAL_FRAME_SIZE
        devicePanelList(control_index).data_node = gDeviceNode

        devicePanelList(control_index).COMport = COMPort
        devicePanelList(control_index).modbusTimeout = MODBUS_TIMEOUT

    End Function
    ''' <summary>
    ''' Variant that hosts the newest I/O panel inside the collapsible panel chosen by
    ''' control_index, titled with the given name.
    ''' </summary>
    Public Function set_control_parameters(ByVal control_index As Integer, ByVal name As String) As Boolean

        cPanelList(control_index).Visible = True

        ' The newest panel is added, while the properties below use control_index, so both must
        ' refer to the same panel.
        cInnerPanelList(control_index).Controls.Add(ioPanelList(ioPanelList.Count - 1))

        cPanelList(control_index).PanelTitle = name

        ioPanelList(control_index).data_node = gDeviceNode

        'global frame here 

        ioPanelList(control_index).Tag = control_index.ToString

        ioPanelList(control_index).global_frame = GLOBAL_FRAME_SIZE

        ioPanelList(control_index).COMport = COMPort
        ioPanelList(control_index).modbusTimeout = MODBUS_TIMEOUT

    End Function
    ''' <summary>
    ''' Appends the newest I/O panel as a new 30-pixel-high row of ioTbl and passes the shared
    ''' settings to the panel at control_index.
    ''' </summary>
    Public Function set_control_parameters_1(ByVal control_index As Integer, ByVal name As String) As Boolean

        io_group_box.Visible = True

        ' Layout is suspended while the row style, row count and control change, so the table lays
        ' out once at ResumeLayout.
        ioTbl.SuspendLayout()

        ioTbl.RowStyles.Add(New System.Windows.Forms.RowStyle)
        ioTbl.RowStyles(ioTbl.RowCount).SizeType = SizeType.AutoSize
        ioTbl.RowCount = ioTbl.RowCount + 1

        With ioPanelList(ioPanelList.Count - 1)
            .Dock = DockStyle.Fill
            .Size = New Size(790, 30)
            .Margin = New Padding(0, 0, 0, 0)
            .Padding = New Padding(0, 0, 0, 0)
            ' This row-number Tag is replaced below by the control_index string when control_index
            ' is the panel just added.
            .Tag = ioTbl.RowCount
        End With

        ioTbl.Controls.Add(ioPanelList(ioPanelList.Count - 1), 0, ioTbl.RowCount - 1)

        ' ioPanelList is indexed by control_index, so the XML control_index values must count 0,
        ' 1, 2… in the order panels are appended.
        ioPanelList(control_index).IO_name.Text = name

        ioPanelList(control_index).data_node = gDeviceNode

        'global frame here 

        ioPanelList(control_index).Tag = control_index.ToString

        ioPanelList(control_index).global_frame = GLOBAL_FRAME_SIZE

        ioPanelList(control_index).COMport = COMPort
        ioPanelList(control_index).modbusTimeout = MODBUS_TIMEOUT

        ioTbl.ResumeLayout()

    End Function
    ''' <summary>
    ''' Shows the set-point checkboxes on panels whose Name is DigitalInput, AnalogInput or
    ''' SDIInput, for each set-point number found on a switch-power output.
    ''' </summary>
    Public Function set_sp_parameters() As Boolean

        'Loops through and sets which output rows are visible depending on the SP enabled
        Dim i As Integer = 0
        Dim ii As Integer = 0

        For i = 0 To ioPanelList.Count - 1

            If ioPanelList(i).Name = "DigitalInput" Or ioPanelList(i).Name = "AnalogInput" Or ioPanelList(i).Name = "SDIInput" Then

                For ii = 0 To sp_enabled_list.Count - 1

                    ' With sp_enabled_list holding 1 and 3, enable_sp_1 and enable_sp_3 become
                    ' visible, while enable_sp_2 and enable_sp_4 keep their current visibility;
                    ' other numbers are ignored.
                    If sp_enabled_list(ii) = 1 Then
                        'Outputvisible of sp1 true
                        ioPanelList(i).enable_sp_1.Visible = True
                    ElseIf sp_enabled_list(ii) = 2 Then
                        ioPanelList(i).enable_sp_2.Visible = True
                    ElseIf sp_enabled_list(ii) = 3 Then
                        ioPanelList(i).enable_sp_3.Visible = True
                    ElseIf sp_enabled_list(ii) = 4 Then
                        ioPanelList(i).enable_sp_4.Visible = True
                    End If

                Next

            End If

        Next

    End Function
    ''' <summary>
    ''' Reads the register block of each param_sections group in turn, stopping with False at the
    ''' first failed read.
    ''' </summary>
    Public Function add_IO_vals() As Boolean

        Try

            If gDeviceNode.Item("has_io").InnerText = "False" Then

                Return True
            End If

            Dim start_reg As Integer = 0
            Dim reg_count As Integer = 0
            Dim control_type As String = ""
            Dim pb_steps As Double = 0

            Dim tbl As XmlElement = gDeviceNode.Item("io_parameters").Item("param_sections")
            Dim group_nodes As XmlNodeList = tbl.GetElementsByTagName("group")


            ' With a progress maximum of 100 and 8 groups this is 12.5, which CInt rounds to 12
            ' per step; with no groups the loop never runs.
            pb_steps = (ToolStripProgressBar2.Maximum / (group_nodes.Count))


            For Each t As XmlNode In group_nodes

                start_reg = Int(t.Item("start_addr").InnerText)
                ' Both addresses are inclusive: start 100 and end 109 give 10 registers.
                reg_count = Int(t.Item("end_addr").InnerText) - start_reg + 1

                ' These globals, set before the read, tell code running during read_registers
                ' which control, key and input the data belongs to.
                gControlIndex = CInt(Int(t.Item("control_index").InnerText))
                gControlKey = t.ParentNode.Attributes(0).InnerText
                gInputName = t.Item("name").InnerText

                ' The flag is True only while this group is read and is lowered on both success
                ' and failure.
                get_device_params = True

                If Not read_registers(gAddressingMode, CType(slave_id.Value, Integer), start_reg, reg_count, 1, 0) Then
                    set_error(return_error(1, 0))
                    get_device_params = False
                    Return False
                Else
                    get_device_params = False
                End If

                ' Progress-bar errors are swallowed so they cannot stop the register reads.
                Try
                    step_tBar(CInt(pb_steps))
                Catch ex As Exception

                End Try

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False

        End Try

        Return True

    End Function
    ''' <summary>
    ''' Chooses dDPControlIndex, then reads three fixed register blocks, each under its own flag,
    ''' returning False on the first failed read or any exception.
    ''' </summary>
    Public Function add_DP_vals() As Boolean
        Try


            Try
                ' NOIO or MGAGE selects 1 and STANDARD selects 2; any other text leaves
                ' dDPControlIndex unchanged.
                If gDeviceNode.Item("d_params").InnerText = "NOIO" Or gDeviceNode.Item("d_params").InnerText = "MGAGE" Then

                    dDPControlIndex = 1
                ElseIf gDeviceNode.Item("d_params").InnerText = "STANDARD" Then
                    dDPControlIndex = 2
                End If
            Catch ex As Exception
                ' A missing d_params element throws here, which falls back to 2.
                dDPControlIndex = 2
            End Try

            get_device_name = True

            ' Count 9 from 4201 covers registers 4201 through 4209.
            If Not read_registers(gAddressingMode, CType(slave_id.Value, Integer), 4201, 9, 1, 0) Then
                set_error(return_error(1, 0))
                get_device_name = False
                Return False
            Else
                get_device_name = False
            End If

            get_push_reg_defs = True

            If Not read_registers(gAddressingMode, CType(slave_id.Value, Integer), 6831, 4, 1, 0) Then
                set_error(return_error(1, 0))
                get_push_reg_defs = False
                Return False
            Else
                get_push_reg_defs = False
            End If

            get_push_reg_timing = True

            ' Unlike the two reads above, a failure here returns without calling set_error.
            If Not read_registers(gAddressingMode, CType(slave_id.Value, Integer), 6871, 5, 1, 0) Then
                get_push_reg_timing = False
                Return False
            Else
                get_push_reg_timing = False
            End If

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Maps a voltage to a byte-range value that falls as the voltage rises: 28.5 or more gives 1,
    ''' 4.5 or less gives 255, and the curve covers everything between.
    ''' </summary>
    Public Function calc_voltage(ByVal Vout As Double) As UShort
        Dim t As Double = 0.0

        If Vout >= 28.5 Then
            Return 1
        ElseIf Vout <= 4.5 Then
            Return 255
        Else
            ' For Vout 12: -34.68 × (12 − 28.9388) = 587.44, and 587.44 ÷ (12 − 1.255) = 54.67,
            ' which CUShort rounds to 55.
            t = -34.68 * (Vout - 28.9388)
            t = t / (Vout - 1.255)
        End If

        ' The cap matters near the low end, where Vout 4.6 gives about 256; at the high end Vout
        ' 28 gives about 1.22, which rounds to 1.
        Return CUShort(Math.Min(t, 255))

    End Function

    ''' <summary>
    ''' Expands every I/O panel to 200 pixels high and switches its icon to the minus sign.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Dim i As Integer = 0

        For i = 0 To ioPanelList.Count - 1
            ioPanelList(i).PictureBox2.Image = My.Resources.small_black_minus_sign
            ioPanelList(i).Size = New Point(790, 200)
            ioPanelList(i).IsBig = True
        Next

    End Sub

    ''' <summary>
    ''' Collapses every I/O panel back to the 30-pixel row height used when it was created.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        Dim i As Integer = 0

        For i = 0 To ioPanelList.Count - 1
            ioPanelList(i).PictureBox2.Image = My.Resources.small_black_plus_sign
            ioPanelList(i).Size = New Point(790, 30)
            ioPanelList(i).IsBig = False
        Next
    End Sub

    ''' <summary>
    ''' Clicking the tab page or the table, or entering the group box, all move focus to LinkLabel2.
    ''' </summary>
    Private Sub TabPage5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        LinkLabel2.Select()
    End Sub

    Private Sub io_group_box_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles io_group_box.Enter
        LinkLabel2.Select()
    End Sub

    Private Sub TableLayoutPanel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableLayoutPanel1.Click
        LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Marks every device panel as big and, unlike the I/O expand handler, does not set a size or
    ''' icon here.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Dim i As Integer = 0

        For i = 0 To devicePanelList.Count - 1

            devicePanelList(i).IsBig = True


        Next

        LinkLabel2.Select()
    End Sub

End Class
