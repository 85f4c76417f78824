' Provides a collapsible settings panel that turns its out-of-sync, communication-timeout,
' timeout-count and start-up controls into a Modbus register payload, then writes it and a
' separate power-save register to the device selected on frmMain. The COMport and modbusTimeout
' properties pass their values on to the Connection object, so both should be set before Send is
' pressed. submit_Click builds the payload, locks the controls, performs the two writes in order
' and reports the outcome through Connection. The click handlers and IsBig switch the panel
' between a 30-pixel collapsed height and a 150-pixel expanded one.
Imports System.IO.Ports

Public Class DefaultConditions
    Dim cp As SerialPort = New SerialPort
    Dim gNode As Xml.XmlNode = Nothing
    Dim g_frame As Double = 0
    Dim write_device_params As Boolean = False
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    ''' <summary>
    ''' True only while one of submit_Click's register writes is running; it is reset straight after
    ''' each write, on success or failure.
    ''' </summary>
    Dim write_system_params As Boolean = False
    Dim conn As Connection = New Connection
    Dim MB_TIMEOUT As Integer = 0

    Property data_node() As Xml.XmlNode
        Set(ByVal value As Xml.XmlNode)
            gNode = value
        End Set
        Get
            Return gNode
        End Get
    End Property

    Property global_frame() As Double
        Set(ByVal value As Double)
            g_frame = value
        End Set
        Get
            Return g_frame
        End Get
    End Property

    ''' <summary>
    ''' The value is kept here and also pushed into conn, so the writes in submit_Click use the same
    ''' timeout.
    ''' </summary>
    Property modbusTimeout() As Integer
        Set(ByVal value As Integer)
            MB_TIMEOUT = value
            conn.modbusTimeout = value
        End Set
        Get
            Return MB_TIMEOUT
        End Get
    End Property

    ''' <summary>
    ''' The port is kept here and also handed to conn, which performs the actual writes through it.
    ''' </summary>
    Property COMport() As SerialPort
        Set(ByVal value As SerialPort)
            cp = value
            conn.COMport = value
        End Set
        Get
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Builds one four-digit hex field per register in a fixed order: out of sync, comms timeout,
    ''' timeout count, start up. The result is returned only when quant_reg matches the number of
    ''' fields. Four fields give 16 characters, 16 / 4 = 4, so a call with 4 returns the string and
    ''' any other count returns an empty string.
    ''' </summary>
    Public Function build_sys_param_payload_string(ByVal quant_reg As Integer) As String
        Dim payload_string As String = ""
        Dim base_string As String = ""
        Dim temp_count As UInt16
        Dim x As Integer = 0

        Try
            ' OUT OF SYNC
            If df_out_of_synch.Checked Then
                base_string = base_string & "0001"
            Else
                base_string = base_string & "0000"
            End If

            ' COMMUNICATION TIMEOUT
            If df_comms_to.Checked Then
                base_string = base_string & "0001"
            Else
                base_string = base_string & "0000"
            End If

            ' GLOBAL TIMEOUT COUNT
            temp_count = Convert.ToUInt16(df_to_count.Value * 10)
            base_string = base_string & Hex(temp_count).PadLeft(4, "0")

            ' START UP
            If df_start_up.Checked Then
                base_string = base_string & "0001"
            Else
                base_string = base_string & "0000"
            End If

            If Not quant_reg = base_string.Length / 4 Then
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

        Return base_string
    End Function

    ''' <summary>
    ''' The timeout count can only be edited while the communication timeout option is ticked.
    ''' </summary>
    Private Sub df_comms_to_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles df_comms_to.CheckedChanged
        If df_comms_to.Checked = True Then
            df_to_count.Enabled = True
        Else
            df_to_count.Enabled = False
        End If
    End Sub

    Private Sub submit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles submit.Click
        Dim payload As String = ""

        conn.set_sending()

        ' Controls are disabled while the writes run, so Send cannot start a second write, and are
        ' enabled again whether the writes succeed or fail.
        disable_form()

        ' WRITE SYSTEM PARAMS
        payload = build_sys_param_payload_string(4)

        ' An empty payload means either a build exception or a register count mismatch, so nothing
        ' is written and an error is reported.
        If payload = "" Then
            conn.set_error("")
            enable_form()
            Exit Sub
        End If

        write_system_params = True
        ' Writes the four configuration registers starting at address 2951. If this write fails,
        ' the power-save write is never attempted and set_success is not called.
        If Not conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), 2951, 4, payload, 1, 0) Then
            write_system_params = False
            enable_form()
            Exit Sub
        End If
        write_system_params = False

        ' DEAL WITH THE 'power_save' register since it is not part of the configuration
        Dim power_save_payload As String = ""
        ' The register value is the inverse of the checkbox: ticked writes 0000 and unticked
        ' writes 0001.
        If power_save.Checked Then
            power_save_payload = "0000"
        Else
            power_save_payload = "0001"
        End If
        write_system_params = True
        ' This single register sits at 6367, apart from the block at 2951, so it needs a second
        ' write of its own.
        If Not conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value), 6367, 1, power_save_payload, 1, 0) Then
            write_system_params = False
            enable_form()
            Exit Sub
        End If
        write_system_params = False

        ' Success is reported only after both writes have returned True.
        conn.set_success()
        enable_form()
    End Sub

    Function disable_form() As Boolean
        df_comms_to.Enabled = False
        df_out_of_synch.Enabled = False
        submit.Enabled = False
        df_start_up.Enabled = False
        df_to_count.Enabled = False

    End Function

    Function enable_form() As Boolean
        df_comms_to.Enabled = True
        df_out_of_synch.Enabled = True
        submit.Enabled = True
        df_start_up.Enabled = True
        df_to_count.Enabled = True

    End Function

    Private Sub Panel5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5.Click
        ' Hack to get around second click issue
        frmMain.LinkLabel2.Select()
    End Sub

    Dim gIsBig As Boolean = False

    ''' <summary>
    ''' Each click alternates the panel between expanded (790 x 150, minus icon) and collapsed (790
    ''' x 30, plus icon). The handlers for the panel itself, IO_Name and Panel3 repeat the same
    ''' toggle.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = True
        End If
    End Sub

    Private Sub io_click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' The setter stores the value and then applies the opposite state. Passing True collapses the
    ''' panel and leaves IsBig False, while passing False expands it and leaves IsBig True.
    ''' </summary>
    Property IsBig() As Boolean
        Set(ByVal value As Boolean)
            gIsBig = value
            If gIsBig Then
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Me.Size = New Point(790, 30)
                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Me.Size = New Point(790, 150)
                gIsBig = True
            End If
        End Set
        Get
            Return gIsBig
        End Get
    End Property

    ''' <summary>
    ''' After toggling the size, focus is moved to frmMain.LinkLabel2, the same step Panel5_Click
    ''' takes.
    ''' </summary>
    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Me.Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Me.Size = New Point(790, 150)
            gIsBig = True
        End If

        ' Hack to get around second click issue
        frmMain.LinkLabel2.Select()
    End Sub

    Private Sub Panel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub
End Class
