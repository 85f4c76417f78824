' Takes a device name from a text box, pads it to 18 characters, reverses it, hex-encodes it and
' writes it to the device as 9 Modbus registers starting at 4201 through a Connection object. The
' serial port and timeout assigned to this class are passed on to that Connection. Clicks on the
' header areas toggle the panel between a collapsed height of 30 and an expanded height of 150,
' tracked in gIsBig. The submit handler disables the inputs before the write and re-enables them
' once it finishes or fails.
Imports System.Xml
Imports System.IO.Ports

Public Class DeviceName
    Private cp As New SerialPort
    Private gNode As XmlNode = Nothing
    Private g_frame As Double = 0
    Dim write_device_params As Boolean = False
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim write_system_params As Boolean = False
    Dim MB_TIMEOUT As Integer = 0
    Private conn As New Connection

    Public Property data_node() As XmlNode
        Get
            Return gNode
        End Get
        Set(ByVal data As Xml.XmlNode)
            gNode = data
        End Set
    End Property

    Public Property global_frame() As Double
        Get
            Return g_frame
        End Get
        Set(ByVal frame As Double)
            g_frame = frame
        End Set
    End Property
    Public Property modbusTimeout() As Integer
        Get
            Return MB_TIMEOUT
        End Get
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            ' The timeout is also pushed into conn, so register writes use the same value.
            conn.modbusTimeout = value
        End Set
    End Property
    Public Property COMport() As SerialPort
        Get
            Return cp
        End Get
        Set(ByVal value As SerialPort)
            cp = value
            ' The Connection gets the same port object, so both refer to one SerialPort.
            conn.COMport = cp
        End Set
    End Property

    ''' <summary>
    ''' Returns "" when the encoded length does not match quant_reg registers. For example, "AB"
    ''' becomes 16 spaces then "BA", which encodes as "20"×16 + "42" + "41": 36 hex digits, or 9
    ''' registers of 4 digits each.
    ''' </summary>
    Public Function build_sys_param_payload_string(ByVal quant_reg As Integer) As String
        Dim str_in As String = ""
        Dim str_out As String = ""
        Dim i As Integer = 0
        Try
            str_in = dev_name_box.Text
            ' Pads with spaces to exactly 18 characters, which is 9 two-byte registers.
            Do Until str_in.Length = 18
                str_in += " "
            Loop
            i = str_in.Length
            ' Walks from the last character to the first, so str_out holds the padded name in
            ' reverse order.
            Do Until i < 1
                str_out += str_in.Substring(i - 1, 1)
                i = i - 1
            Loop
            str_in = StringToHex(str_out)
            ' A character below 0x10 encodes to a single hex digit, so the length no longer
            ' divides to quant_reg and the payload is rejected.
            If quant_reg <> str_in.Length / 4 Then
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
        Return str_in
    End Function

    ''' <summary>
    ''' ASCII encoding turns non-ASCII characters into '?'. The "x" format adds no zero padding, so
    ''' each byte gives one or two lowercase digits.
    ''' </summary>
    Public Function StringToHex(ByVal str As String) As String
        Dim sb As New System.Text.StringBuilder
        Dim byStr() As Byte = System.Text.Encoding.ASCII.GetBytes(str)
        For i As Integer = 0 To byStr.Length - 1
            sb.Append(byStr(i).ToString("x"))
        Next
        Return (sb.ToString())
    End Function

    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        Dim modbus_payload As String = ""

        conn.set_sending()
        disable_form()
        ' 9 registers is the fixed size of the 18-character name field.
        modbus_payload = build_sys_param_payload_string(9)
        If modbus_payload = "" Then
            ' An empty payload is reported as an error before anything is sent.
            conn.set_error("")
            enable_form()
            Exit Sub
        End If
        ' Marks that a system parameter write is in progress for the length of the call.
        write_system_params = True
        ' On a False return the flag is cleared and the form is re-enabled without calling
        ' set_success.
        If Not conn.write_registers(frmMain.AddressingMode, frmMain.slave_id.Value, 4201, 9, modbus_payload, 1, 0) Then
            write_system_params = False
            enable_form()
            Exit Sub
        End If
        write_system_params = False
        conn.set_success()
        enable_form()
    End Sub

    Public Function disable_form() As Boolean
        submit.Enabled = False
        dev_name_box.Enabled = False
    End Function

    Public Function enable_form() As Boolean
        submit.Enabled = True
        dev_name_box.Enabled = True
    End Function

    ''' <summary>
    ''' Moves focus to a link label on the main form.
    ''' </summary>
    Private Sub Panel5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5.Click
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' gIsBig True means the panel is expanded: collapse it to 30 and show the plus sign.
        ' Otherwise expand it to 150 with the minus sign. Either way, flip the flag.
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = Not gIsBig
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = Not gIsBig
        End If
    End Sub

    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = Not gIsBig
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = Not gIsBig
        End If
    End Sub

    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = Not gIsBig
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = Not gIsBig
        End If
    End Sub

    ''' <summary>
    ''' Starts False, so the first toggle expands the panel.
    ''' </summary>
    Dim gIsBig As Boolean = False
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            ' The setter stores the value and then applies the toggle. Setting True collapses the
            ' panel and leaves gIsBig False, so the getter then reads the opposite of the value
            ' that was set.
            gIsBig = value
            If gIsBig = True Then
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Point(790, 30)
                gIsBig = Not gIsBig
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Point(790, 150)
                gIsBig = Not gIsBig
            End If
        End Set
    End Property

    ''' <summary>
    ''' Applies the same toggle as the header, then moves focus to the main form's link label.
    ''' </summary>
    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If gIsBig = True Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = Not gIsBig
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = Not gIsBig
        End If
        frmMain.LinkLabel2.Select()
    End Sub
End Class
