' Collects push-register settings and writes them to a device over Modbus through a Connection
' object. submit_Click reads the "section" elements under device_parameters/param_sections of the
' XML node in data_node. For each section named "Push Register Timing" or "Input Push Register" it
' takes the inclusive address range, gets a hex payload from build_payload_string (four hex digits
' per register) and sends it with conn.write_registers. Times entered in seconds become frame
' counts by dividing by global_frame, so data_node and global_frame must be set before Send is
' pressed. The other handlers collapse or expand the panel and switch each of the four slots
' between an input dropdown and a register number box.
Imports System.IO.Ports
Imports System.Xml
Imports System.Collections.Generic
Imports SXI_Interface

Public Class PushRegisters

    'Private Declarations
    Private cp As New SerialPort
    ''' <summary>
    ''' XML device description; submit_Click reads device_parameters/param_sections from it.
    ''' </summary>
    Private gNode As XmlNode = Nothing
    ''' <summary>
    ''' Frame length in seconds, used as the divisor that turns seconds into frame counts; at zero
    ''' the division gives infinity and the conversion to UInt32 throws, so the callers' Catch
    ''' blocks return "".
    ''' </summary>
    Private g_frame As Double = 0
    ''' <summary>
    ''' True only while submit_Click's write_registers call is in progress.
    ''' </summary>
    Private write_device_params As Boolean = False
    Private num_bytes As Integer = 0
    Private modbus_command_length As Integer = 0
    Private global_modbus_command As String = ""
    Private write_system_params As Boolean = False
    ''' <summary>
    ''' Sends the Modbus writes and reports status through set_sending, set_error and set_success.
    ''' </summary>
    Private conn As New Connection
    Private MB_TIMEOUT As Integer = 0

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

    Public Property modbusTimeout As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            ' Forwarded so conn uses the same timeout for its writes.
            conn.modbusTimeout = value
        End Set
    End Property

    ''' <summary>
    ''' Zero means not set; build_payload_string replaces zero with 16 and keeps that value in the
    ''' field.
    ''' </summary>
    Private _RandomModulus As UInt16 = 0

    Public Property RandomModulus As UInt16
        Get
            Return _RandomModulus
        End Get
        Set(ByVal value As UInt16)
            _RandomModulus = value
        End Set
    End Property

    Public Property COMport As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As SerialPort)
            cp = value
            ' conn writes through this same port object.
            conn.COMport = value
        End Set
    End Property

    Private _IVList As New List(Of InputValPair)               'Added for Differential IO Control

    ''' <summary>
    ''' The setter appends to the existing list rather than replacing it. It then adds the name of
    ''' every pair in the list, earlier ones included, to all four dropdowns.
    ''' </summary>
    Public Property IVList() As List(Of InputValPair)
        Get
            Return _IVList
        End Get
        Set(ByVal value As List(Of InputValPair))

            For Each ivpair As InputValPair In value
                _IVList.Add(ivpair)
            Next

            For Each ivpair As InputValPair In _IVList
                cbPushReg1.Items.Add(ivpair.Name)
                cbPushReg2.Items.Add(ivpair.Name)
                cbPushReg3.Items.Add(ivpair.Name)
                cbPushReg4.Items.Add(ivpair.Name)

            Next

        End Set
    End Property

    ''' <summary>
    ''' Finds the pair whose Name matches and returns its Index minus one as four hex digits, e.g.
    ''' Index 11 gives "000A". It returns "0000" when no name matches and "" if an exception occurs.
    ''' </summary>
    Public Function getInputNumber(ByVal tString As String) As String

        Try

            For i As Integer = 0 To IVList.Count - 1 Step 1

                If tString = IVList.Item(i).Name Then
                    Return Hex(IVList.Item(i).Index - 1).PadLeft(4, "0")
                End If

            Next
        Catch ex As Exception
            Return ""
        End Try

        Return "0000"

    End Function

    ''' <summary>
    ''' Maps a fixed label to its frame count as eight hex digits. With global_frame 0.5, "1 minute"
    ''' gives 60 / 0.5 = 120, which is "00000078". An unknown label gives the four-digit "0000".
    ''' </summary>
    Public Function getSampleRate(ByVal tString As String) As String

        Dim frame_count As System.UInt32
        Try
            If tString = "10 seconds" Then
                frame_count = (10 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            ElseIf tString = "20 seconds" Then
                frame_count = (20 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            ElseIf tString = "30 seconds" Then
                frame_count = (30 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            ElseIf tString = "1 minute" Then
                frame_count = (60 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            ElseIf tString = "5 minutes" Then
                frame_count = (300 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            ElseIf tString = "15 minutes" Then
                frame_count = (900 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            ElseIf tString = "30 minutes" Then
                frame_count = (1800 / g_frame)
                Return Hex(frame_count).PadLeft(8, "0")
            Else
                Return "0000"
            End If

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Builds the hex payload for one parameter section. It returns "" for an unknown key, for an
    ''' exception, or when the payload length does not match quant_reg registers.
    ''' </summary>
    Public Function build_payload_string(ByVal quant_reg As Integer, ByVal control_key As String) As String

        Dim pl_string As String = ""
        Dim read_string As String = ""
        Dim ret_string As String
        Dim frame_count As System.UInt32
        Dim x As Integer = 0

        Try
            If control_key = "Push Register Timing" Then
                ' The Double result is rounded to the nearest integer on conversion; a 10 second
                ' rate with a 0.1 s frame gives 100 frames, "00000064".
                frame_count = CType(nudSampleRate.Value / g_frame, UInt32)
                pl_string &= Hex(frame_count).PadLeft(8, "0")

                frame_count = CType(nudMasterInterval.Value / g_frame, UInt32)
                pl_string &= Hex(frame_count).PadLeft(8, "0")

                ' 16 is used when no modulus was supplied, and it stays stored for later calls.
                If _RandomModulus = 0 Then
                    _RandomModulus = 16
                End If

                ' Timing payload is 8 + 8 + 4 = 20 hex digits, which is five registers.
                pl_string &= Hex(_RandomModulus).PadLeft(4, "0")

            ElseIf control_key = "Input Push Register" Then
                'execute code if running on a DI/DO frame

                If rbInput1.Checked Then
                    ' An unmatched or empty selection gives "0000" from getInputNumber.
                    pl_string &= getInputNumber(cbPushReg1.SelectedItem)
                Else
                    ' Register numbers are entered 1-based and sent 0-based, so 5 is sent as
                    ' "0004"; 0 is sent unchanged.
                    If nudRegNum1.Value > 0 Then
                        pl_string &= Hex(nudRegNum1.Value - 1).PadLeft(4, "0")
                    Else
                        pl_string &= Hex(nudRegNum1.Value).PadLeft(4, "0")
                    End If
                End If

                If rbInput2.Checked Then
                    pl_string &= getInputNumber(cbPushReg2.SelectedItem)
                Else
                    If nudRegNum2.Value > 0 Then
                        pl_string &= Hex(nudRegNum2.Value - 1).PadLeft(4, "0")
                    Else
                        pl_string &= Hex(nudRegNum2.Value).PadLeft(4, "0")
                    End If
                End If

                If rbInput3.Checked Then
                    pl_string &= getInputNumber(cbPushReg3.SelectedItem)
                Else
                    If nudRegNum3.Value > 0 Then
                        pl_string &= Hex(nudRegNum3.Value - 1).PadLeft(4, "0")
                    Else
                        pl_string &= Hex(nudRegNum3.Value).PadLeft(4, "0")
                    End If
                End If


                If rbInput4.Checked Then
                    pl_string &= getInputNumber(cbPushReg4.SelectedItem)
                Else
                    If nudRegNum4.Value > 0 Then
                        pl_string &= Hex(nudRegNum4.Value - 1).PadLeft(4, "0")
                    Else
                        pl_string &= Hex(nudRegNum4.Value).PadLeft(4, "0")
                    End If
                End If



            Else
                'build special string for other cases - this sections is called when the code is running on a non DI/DO frame

                Return ""

            End If

            ' Four hex digits per register: the timing payload is 20 / 4 = 5 registers and the
            ' input payload is 16 / 4 = 4. A shorter piece, such as "" from getInputNumber, makes
            ' the count differ and the payload is rejected.
            If quant_reg <> (pl_string.Length / 4) Then
                Return ""
            End If

        Catch ex As Exception
            ' The message is shown here and "" is returned, which submit_Click treats as a failed
            ' section.
            MsgBox(ex.Message)
            Return ""
        End Try


        Return pl_string

    End Function

    ''' <summary>
    ''' Walks every parameter section in document order and writes the two push-register sections.
    ''' It stops at the first bad payload or failed write; sections already written stay on the
    ''' device.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click

        Dim payload_string As String = ""
        Dim quant_regs, start_addr, end_addr As Integer
        Dim key As String = ""
        Dim cnode As XmlNode
        Dim element_increment As Double = 0

        quant_regs = 0
        start_addr = 0
        end_addr = 0

        conn.set_sending()
        ' The Send button is enabled again when the sections are written, a write fails or the
        ' outer Catch runs.
        disable_form()

        Try
            'get the command section
            Dim command_section As XmlElement = gNode("device_parameters")("param_sections")
            ' Each section is expected to have name, start_addr and end_addr child elements.
            Dim clist As XmlNodeList = command_section.GetElementsByTagName("section")

            ' The progress bar is split evenly across sections, e.g. a maximum of 100 with 4
            ' sections gives 25 per section.
            element_increment = frmMain.ToolStripProgressBar2.Maximum / clist.Count
            conn.set_sending()
            For Each cnode In clist
                key = cnode("name").InnerText
                If key = "Input Push Register" Or key = "Push Register Timing" Then
                    'Sets Input Scan Rate and Push Rate Registers

                    start_addr = Int(cnode("start_addr").InnerText)
                    ' The address range is inclusive: start 100 and end 104 give 5 registers, the
                    ' size of the timing payload.
                    quant_regs = (Int(cnode("end_addr").InnerText) - start_addr) + 1
                    payload_string = build_payload_string(quant_regs, key)

                    ' An empty payload means a length mismatch, unknown key or exception, so
                    ' nothing is written for this section or any later one.
                    If payload_string = "" Then
                        conn.set_error("")
                        enable_form()
                        Exit Sub
                    Else
                        write_device_params = True

                        ' Addressing mode and slave id come from frmMain at the moment of sending.
                        If Not conn.write_registers(frmMain.AddressingMode, frmMain.slave_id.Value, start_addr, quant_regs, payload_string, 1, 0) Then
                            write_device_params = False
                            conn.set_error("")
                            enable_form()
                            Exit Sub
                        End If

                        write_device_params = False
                    End If
                End If
                Try
                    ' Advanced for every section, including ones that are not written; an error
                    ' such as passing the bar's maximum is ignored.
                    frmMain.ToolStripProgressBar2.Value += element_increment
                Catch ex As Exception
                End Try

            Next
            ' Success is reported only after all sections were handled without an early exit.
            conn.set_success()
            enable_form()
        Catch ex As Exception
            MsgBox(ex.Message)
            enable_form()
        End Try

    End Sub

    ''' <summary>
    ''' Declared as a Function but returns nothing, so its result is always the default False.
    ''' </summary>
    Public Function disable_form() As Boolean

        submit.Enabled = False

    End Function

    Public Function enable_form() As Boolean

        submit.Enabled = True

    End Function

    Private Sub Panel5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5.Click
        ' Moves focus to a link label on frmMain.
        frmMain.LinkLabel2.Select()
    End Sub


    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        ' Toggles between collapsed (790 by 30, plus icon) and expanded (790 by 225, minus icon);
        ' the other click handlers repeat the same toggle.
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 225)
            gIsBig = True
        End If


    End Sub

    'This function controls collapsibility in a sloppy way
    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Clicking the control's own background toggles it the same way as PictureBox2.
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 225)
            gIsBig = True
        End If

    End Sub

    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 225)
            gIsBig = True
        End If

    End Sub

    ''' <summary>
    ''' True while the panel is expanded to 225 pixels high.
    ''' </summary>
    Dim gIsBig As Boolean = False
    Public Property IsBig() As Boolean

        Get
            Return gIsBig
        End Get
        Set(ByVal Value As Boolean)

            ' The stored value is toggled right away. Assigning True leaves the panel collapsed
            ' with gIsBig False, and assigning False leaves it expanded with gIsBig True.
            gIsBig = Value
            If gIsBig Then
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Point(790, 30)
                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Point(790, 225)
                gIsBig = True
            End If

        End Set
    End Property

    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False

        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 225)
            gIsBig = True
        End If
        ' Besides toggling, moves focus to frmMain's link label as Panel5 does.
        frmMain.LinkLabel2.Select()
    End Sub

    ''' <summary>
    ''' Input mode shows the dropdown and hides the register number box; build_payload_string reads
    ''' the same Checked state to choose which control to use.
    ''' </summary>
    Private Sub rbInput1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInput1.CheckedChanged
        If rbInput1.Checked Then
            cbPushReg1.Visible = True
            nudRegNum1.Visible = False
            lblRN1.Text = "Input:"
        Else
            cbPushReg1.Visible = False
            nudRegNum1.Visible = True
            lblRN1.Text = "Register Number:"
        End If
    End Sub

    ''' <summary>
    ''' Tests rbInput1 rather than its own button, so either handler of the pair gives the same
    ''' result whichever one fires.
    ''' </summary>
    Private Sub rbOther1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOther1.CheckedChanged
        If rbInput1.Checked Then
            cbPushReg1.Visible = True
            nudRegNum1.Visible = False
            lblRN1.Text = "Input:"
        Else
            cbPushReg1.Visible = False
            nudRegNum1.Visible = True
            lblRN1.Text = "Register Number:"
        End If
    End Sub

    ''' <summary>
    ''' Same switch for slot 2.
    ''' </summary>
    Private Sub rbInput2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInput2.CheckedChanged
        If rbInput2.Checked Then
            cbPushReg2.Visible = True
            nudRegNum2.Visible = False
            lblRN2.Text = "Input:"
        Else
            cbPushReg2.Visible = False
            nudRegNum2.Visible = True
            lblRN2.Text = "Register Number:"
        End If
    End Sub

    Private Sub rbOther2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOther2.CheckedChanged
        If rbInput2.Checked Then
            cbPushReg2.Visible = True
            nudRegNum2.Visible = False
            lblRN2.Text = "Input:"
        Else
            cbPushReg2.Visible = False
            nudRegNum2.Visible = True
            lblRN2.Text = "Register Number:"
        End If
    End Sub

    ''' <summary>
    ''' Same switch for slot 3.
    ''' </summary>
    Private Sub rbInput3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInput3.CheckedChanged
        If rbInput3.Checked Then
            cbPushReg3.Visible = True
            nudRegNum3.Visible = False
            lblRN3.Text = "Input:"
        Else
            cbPushReg3.Visible = False
            nudRegNum3.Visible = True
            lblRN3.Text = "Register Number:"
        End If
    End Sub

    Private Sub rbOther3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOther3.CheckedChanged
        If rbInput3.Checked Then
            cbPushReg3.Visible = True
            nudRegNum3.Visible = False
            lblRN3.Text = "Input:"
        Else
            cbPushReg3.Visible = False
            nudRegNum3.Visible = True
            lblRN3.Text = "Register Number:"
        End If
    End Sub

    ''' <summary>
    ''' Same switch for slot 4.
    ''' </summary>
    Private Sub rbInput4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInput4.CheckedChanged
        If rbInput4.Checked Then
            cbPushReg4.Visible = True
            nudRegNum4.Visible = False
            lblRN4.Text = "Input:"
        Else
            cbPushReg4.Visible = False
            nudRegNum4.Visible = True
            lblRN4.Text = "Register Number:"
        End If
    End Sub

    Private Sub rbOther4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOther4.CheckedChanged
        If rbInput4.Checked Then
            cbPushReg4.Visible = True
            nudRegNum4.Visible = False
            lblRN4.Text = "Input:"
        Else
            cbPushReg4.Visible = False
            nudRegNum4.Visible = True
            lblRN4.Text = "Register Number:"
        End If
    End Sub

    Private Sub Panel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub

    Private Sub nudSampleRate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudSampleRate.ValueChanged
        ' Snaps the rate: values above 0 and below 5 become 10, and values from 5 up to below 10
        ' become 0, so only 0 or 10 and above remain. The reassignment raises ValueChanged again,
        ' but the new value falls outside both ranges, so it stops there.
        If (nudSampleRate.Value > 0) And (nudSampleRate.Value < 5) Then
            nudSampleRate.Value = 10
        ElseIf (nudSampleRate.Value >= 5) And (nudSampleRate.Value < 10) Then
            nudSampleRate.Value = 0
        End If
    End Sub

    Private Sub nudMasterInterval_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudMasterInterval.ValueChanged
        ' Same snapping for the master interval: values above 0 and below 8 become 15, and values
        ' from 8 up to below 15 become 0.
        If (nudMasterInterval.Value > 0) And (nudMasterInterval.Value < 8) Then
            nudMasterInterval.Value = 15
        ElseIf (nudMasterInterval.Value >= 8) And (nudMasterInterval.Value < 15) Then
            nudMasterInterval.Value = 0
        End If
    End Sub
End Class
