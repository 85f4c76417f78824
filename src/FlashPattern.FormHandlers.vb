' Drives a user control for editing and uploading one of four 128-step LED flash patterns on a
' connected device, and holds the status-bar helpers that switch the main form between busy and
' idle. Load fills cbList with the 128 step checkboxes and fpLabelList with the 12 timing
' captions. Choosing a pattern sets gStartAddr, reads 8 registers through conn and fills the
' checkboxes. submit_Click packs the checkboxes back into 8 registers and writes them to the same
' address, so a pattern must be chosen first. A shared AnimateLight flag links the animation loop
' to the Stop click and to submit, and gIsBig tracks whether the panel is expanded.
Option Strict Off
Option Explicit On

Partial Public Class FlashPattern
    Inherits System.Windows.Forms.UserControl

    '-----------------------------------------------------------------------------
    '   UPDATE BASED ON STATUS
    '   ALSO ENABLE/DISABLE BUTTONS
    '
    '-----------------------------------------------------------------------------
    'status bar update for init
    Public Function set_init() As Boolean
        'set cursor type for operation
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        'set progress bar
        frmMain.ToolStripProgressBar2.Value = 0
        ' The bar is reset to 0 before it is shown, so each operation starts from an empty bar.
        frmMain.ToolStripProgressBar2.Visible = True
        'set labels
        frmMain.status_init_1.Visible = True    'VERSION STATUS
        ' Each status helper leaves at most one of the five status labels visible, and this one
        ' shows the init label.
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        'disable inputs
        set_vals(True)
    End Function

    'status bar update for getting
    Public Function set_sending_get() As Boolean
        'set cursor type for operation
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        'set progress bar
        frmMain.ToolStripProgressBar2.Value = 0
        ' This helper calls frmMain.set_vals rather than the set_vals below, so the main form's
        ' method decides what gets disabled here.
        frmMain.ToolStripProgressBar2.Visible = True
        'set labels
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = True
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        'disable inputs
        frmMain.set_vals(True)
    End Function

    'status bar update for sending
    Public Function set_sending() As Boolean
        'set cursor type for operation
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        'set progress bar
        frmMain.ToolStripProgressBar2.Value = 0
        frmMain.ToolStripProgressBar2.Visible = True
        'set labels
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        ' flash_pattern_box_SelectedIndexChanged and submit_Click both enter this state before
        ' they talk to the device.
        frmMain.status_sending_1.Visible = True
        frmMain.status_success_1.Visible = False
        'disable inputs
        set_vals(True)
    End Function

    'status bar update for clear
    Public Function set_clear() As Boolean
        'set cursor type for operation
        Cursor = System.Windows.Forms.Cursors.Default
        'set progress bar
        frmMain.ToolStripProgressBar2.Value = 0
        ' Clear hides the bar and every label, restores the default cursor, and re-enables inputs
        ' through set_vals(False).
        frmMain.ToolStripProgressBar2.Visible = False
        'set labels
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        'enable inputs
        set_vals(False)
    End Function

    'status bar update for error
    Public Function set_error(ByVal msg As String) As Boolean
        'set label
        If msg = "" Then
            ' VB compares Nothing as equal to "", so a null or empty message both show the generic
            ' ERROR text.
            frmMain.status_error_1.Text = "ERROR"
        Else
            frmMain.status_error_1.Text = msg
        End If
        'set cursor type for operation
        Cursor = System.Windows.Forms.Cursors.Default
        'set progress bar
        frmMain.ToolStripProgressBar2.Value = 0
        ' Maximum goes back to 100 so the next operation starts from a known range.
        frmMain.ToolStripProgressBar2.Maximum = 100
        frmMain.ToolStripProgressBar2.Visible = False
        'set labels
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = True
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = False
        'enable inputs
        set_vals(False)
    End Function

    'status bar update for success
    Public Function set_success() As Boolean
        'set cursor type for operation
        Cursor = System.Windows.Forms.Cursors.Default
        'set progress bar
        frmMain.ToolStripProgressBar2.Maximum = 100
        ' The bar is not hidden here directly; the set_vals(False) call at the end hides it.
        frmMain.ToolStripProgressBar2.Value = 0
        'set labels
        frmMain.status_init_1.Visible = False
        frmMain.status_getting_1.Visible = False
        frmMain.status_error_1.Visible = False
        frmMain.status_sending_1.Visible = False
        frmMain.status_success_1.Visible = True
        'enable inputs
        set_vals(False)
    End Function

    'enable/disable these buttons
    Public Function set_vals(ByVal vFlag As Boolean) As Boolean
        'prog bar
        frmMain.ToolStripProgressBar2.Visible = vFlag
        'io
        frmMain.send_button.Enabled = Not vFlag
        ' vFlag means busy: True shows the bar and disables every listed main-form button and this
        ' whole control, and False reverses all of it. Callers pass True when an operation starts
        ' and False when it ends.
        frmMain.hex_write.Enabled = Not vFlag
        frmMain.hex_read.Enabled = Not vFlag
        'write
        frmMain.write_hex_browse.Enabled = Not vFlag
        frmMain.write_ee_browse.Enabled = Not vFlag
        frmMain.ee_write.Enabled = Not vFlag
        frmMain.ee_read.Enabled = Not vFlag
        'read
        frmMain.read_hex_browse.Enabled = Not vFlag
        frmMain.read_ee_browse.Enabled = Not vFlag
        frmMain.read_firm_file.Enabled = Not vFlag
        frmMain.read_firm_dev.Enabled = Not vFlag
        frmMain.read_ee_file.Enabled = Not vFlag
        frmMain.read_ee_dev.Enabled = Not vFlag
        'all panels
        Enabled = Not vFlag
    End Function

    ''' <summary>
    ''' List order matters: cbList index k holds cb(k+1), and both the animation and the bit packing
    ''' in submit_Click depend on that order.
    ''' </summary>
    Private Sub FlashPattern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set ctrl array for page flash pattern
        cbList.Add(cb1)
        cbList.Add(cb2)
        cbList.Add(cb3)
        cbList.Add(cb4)
        cbList.Add(cb5)
        cbList.Add(cb6)
        cbList.Add(cb7)
        cbList.Add(cb8)
        cbList.Add(cb9)
        cbList.Add(cb10)
        cbList.Add(cb11)
        cbList.Add(cb12)
        cbList.Add(cb13)
        cbList.Add(cb14)
        cbList.Add(cb15)
        cbList.Add(cb16)
        cbList.Add(cb17)
        cbList.Add(cb18)
        cbList.Add(cb19)
        cbList.Add(cb20)
        cbList.Add(cb21)
        cbList.Add(cb22)
        cbList.Add(cb23)
        cbList.Add(cb24)
        cbList.Add(cb25)
        cbList.Add(cb26)
        cbList.Add(cb27)
        cbList.Add(cb28)
        cbList.Add(cb29)
        cbList.Add(cb30)
        cbList.Add(cb31)
        cbList.Add(cb32)
        cbList.Add(cb33)
        cbList.Add(cb34)
        cbList.Add(cb35)
        cbList.Add(cb36)
        cbList.Add(cb37)
        cbList.Add(cb38)
        cbList.Add(cb39)
        cbList.Add(cb40)
        cbList.Add(cb41)
        cbList.Add(cb42)
        cbList.Add(cb43)
        cbList.Add(cb44)
        cbList.Add(cb45)
        cbList.Add(cb46)
        cbList.Add(cb47)
        cbList.Add(cb48)
        cbList.Add(cb49)
        cbList.Add(cb50)
        cbList.Add(cb51)
        cbList.Add(cb52)
        cbList.Add(cb53)
        cbList.Add(cb54)
        cbList.Add(cb55)
        cbList.Add(cb56)
        cbList.Add(cb57)
        cbList.Add(cb58)
        cbList.Add(cb59)
        cbList.Add(cb60)
        cbList.Add(cb61)
        cbList.Add(cb62)
        cbList.Add(cb63)
        cbList.Add(cb64)
        cbList.Add(cb65)
        cbList.Add(cb66)
        cbList.Add(cb67)
        cbList.Add(cb68)
        cbList.Add(cb69)
        cbList.Add(cb70)
        cbList.Add(cb71)
        cbList.Add(cb72)
        cbList.Add(cb73)
        cbList.Add(cb74)
        cbList.Add(cb75)
        cbList.Add(cb76)
        cbList.Add(cb77)
        cbList.Add(cb78)
        cbList.Add(cb79)
        cbList.Add(cb80)
        cbList.Add(cb81)
        cbList.Add(cb82)
        cbList.Add(cb83)
        cbList.Add(cb84)
        cbList.Add(cb85)
        cbList.Add(cb86)
        cbList.Add(cb87)
        cbList.Add(cb88)
        cbList.Add(cb89)
        cbList.Add(cb90)
        cbList.Add(cb91)
        cbList.Add(cb92)
        cbList.Add(cb93)
        cbList.Add(cb94)
        cbList.Add(cb95)
        cbList.Add(cb96)
        cbList.Add(cb97)
        cbList.Add(cb98)
        cbList.Add(cb99)
        cbList.Add(cb100)
        cbList.Add(cb101)
        cbList.Add(cb102)
        cbList.Add(cb103)
        cbList.Add(cb104)
        cbList.Add(cb105)
        cbList.Add(cb106)
        cbList.Add(cb107)
        cbList.Add(cb108)
        cbList.Add(cb109)
        cbList.Add(cb110)
        cbList.Add(cb111)
        cbList.Add(cb112)
        cbList.Add(cb113)
        cbList.Add(cb114)
        cbList.Add(cb115)
        cbList.Add(cb116)
        cbList.Add(cb117)
        cbList.Add(cb118)
        cbList.Add(cb119)
        cbList.Add(cb120)
        cbList.Add(cb121)
        cbList.Add(cb122)
        cbList.Add(cb123)
        cbList.Add(cb124)
        cbList.Add(cb125)
        cbList.Add(cb126)
        cbList.Add(cb127)
        cbList.Add(cb128)

        ' fpLabelList index k holds fp_label_(k+1), and the selection handler fills these captions
        ' in groups of three.
        fpLabelList.Add(fp_label_1)
        fpLabelList.Add(fp_label_2)
        fpLabelList.Add(fp_label_3)
        fpLabelList.Add(fp_label_4)
        fpLabelList.Add(fp_label_5)
        fpLabelList.Add(fp_label_6)
        fpLabelList.Add(fp_label_7)
        fpLabelList.Add(fp_label_8)
        fpLabelList.Add(fp_label_9)
        fpLabelList.Add(fp_label_10)
        fpLabelList.Add(fp_label_11)
        fpLabelList.Add(fp_label_12)
    End Sub

    ''' <summary>
    ''' Each click toggles the animation. While it runs, DoEvents lets a second click re-enter this
    ''' handler. That nested call flips AnimateLight to False, skips the loop, resets the LED and
    ''' returns, and the outer loop then exits at its next step.
    ''' </summary>
    Private Sub play_simulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles play_simulation.Click
        Dim i As Integer
        Dim j As Integer
        Dim count As Integer
        i = 0
        j = 0
        count = 0
        AnimateLight = Not AnimateLight

        If AnimateLight Then
            play_simulation.Text = "Stop Animation"
        Else
            play_simulation.Text = "Start Animation"
        End If

        ' After Load this is 128, one animation step per checkbox.
        count = cbList.Count

        ' The full 128-step sequence repeats until AnimateLight becomes False.
        While AnimateLight
            For j = 0 To count - 1
                'exit animation if user flips the flag.
                If AnimateLight = False Then
                    Exit While
                End If

                ' A checked step lights the yellow LED image and an unchecked step shows the clear
                ' one.
                If cbList(j).Checked Then
                    led_yellow.Visible = True
                    led_clear.Visible = False
                Else
                    led_clear.Visible = True
                    led_yellow.Visible = False
                End If

                ' DoEvents before and after the sleep is what lets Stop or Submit clicks run. The
                ' sleep still blocks the UI for g_frame*1000 ms per step, so a stop takes effect
                ' only after the current step's sleep ends.
                System.Windows.Forms.Application.DoEvents()
                'don't block process. workaround for VB thread sleep
                Threading.Thread.Sleep(g_frame * 1000)
                System.Windows.Forms.Application.DoEvents()
            Next
        End While

        ' Both the outer loop and the nested stop click end here, so the LED is always left clear
        ' and the caption reset.
        led_clear.Visible = True
        led_yellow.Visible = False
        play_simulation.Text = "Start Animation"
    End Sub

    ''' <summary>
    ''' Selecting a pattern maps it to a register address, fills the timing captions, then reads the
    ''' pattern from the device into the checkboxes.
    ''' </summary>
    Private Sub flash_pattern_box_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_pattern_box.SelectedIndexChanged
        Dim idx As Integer
        Dim data As Long
        Dim data_str As String
        Dim label As String
        idx = 0
        data = 0
        data_str = ""
        label = ""

        Dim time_shift As Integer
        Dim frame_lapse As Integer
        frame_lapse = 0
        time_shift = 0

        'get starting addr based on flash pattern index
        If flash_pattern_box.SelectedIndex = 0 Then
            ' Each pattern's block starts 10 addresses after the previous one, from 4401 for the
            ' first to 4431 for the fourth.
            gStartAddr = 4401
        ElseIf flash_pattern_box.SelectedIndex = 1 Then
            gStartAddr = 4411
        ElseIf flash_pattern_box.SelectedIndex = 2 Then
            gStartAddr = 4421
        ElseIf flash_pattern_box.SelectedIndex = 3 Then
            gStartAddr = 4431
        Else
            ' Any other index, for example -1 when nothing is selected, marks no pattern. submit
            ' is disabled here, and submit_Click also rejects -1.
            gStartAddr = -1
            submit.Enabled = False
            Exit Sub
        End If

        ' The status bar and this form are put into the busy state before the read starts.
        conn.set_sending()
        'disable form  while reading
        disable_form()
        'compute timer caption
        For idx = 0 To fpLabelList.Count - 1
            fpLabelList(idx).Visible = True

            ' This runs only at idx 2, 5, 8 and 11, and each pass captions three labels with steps
            ' of 16, 16 and 1 frame units. For example, if g_frame*1000 is 10, the labels read 0,
            ' 160, 320, then 330, 490, 650, then 660, 820, 980, then 990, 1150, 1310 ms.
            If ((idx + 1) Mod 3 = 0) And idx <> 0 Then
                fpLabelList(idx - 2).Text = frame_lapse.ToString() + "ms"
                frame_lapse = frame_lapse + (g_frame * 1000 * 16) 'get tick count of frame lapse

                fpLabelList(idx - 1).Text = frame_lapse.ToString() + "ms"
                frame_lapse = frame_lapse + (g_frame * 1000 * 16) 'get tick count of frame lapse

                fpLabelList(idx).Text = frame_lapse.ToString() + "ms"
                frame_lapse = frame_lapse + (g_frame * 1000)  'get tick count of frame lapse
            End If

        Next

        ' The group caption is 1-based, so index 0 shows Flash Pattern 1.
        fp_group_box.Text = "Flash Pattern " + (flash_pattern_box.SelectedIndex + 1).ToString
        'clear controls before reading
        For idx = 0 To cbList.Count - 1
            ' All boxes are cleared first, so a failed read leaves every step unchecked rather
            ' than showing the previous pattern.
            cbList(idx).Checked = False
        Next

        'read LED ON/OFF from gStartAddr
        If conn.read_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value()), gStartAddr, 8, 1, 0) = False Then
            ' The selector is enabled again so the read can be retried.
            flash_pattern_box.Enabled = True
        Else
            'parse returned data from device and assign values to  controls
            parse_LED(conn.rxBuffer)
            ' On failure only the selector comes back on, so the group box, Play and Submit stay
            ' disabled until a read succeeds.
            conn.set_success()
            'enable form after read is success
            enable_form()
        End If

    End Sub

    ''' <summary>
    ''' disable_form turns off the pattern editor and its three controls while a read is running.
    ''' </summary>
    Public Function disable_form() As Boolean
        fp_group_box.Enabled = False
        play_simulation.Enabled = False
        submit.Enabled = False
        flash_pattern_box.Enabled = False
    End Function

    ''' <summary>
    ''' enable_form is called only after a successful read, so editing and submitting work on data
    ''' that came from the device.
    ''' </summary>
    Public Function enable_form() As Boolean
        fp_group_box.Enabled = True
        play_simulation.Enabled = True
        submit.Enabled = True
        flash_pattern_box.Enabled = True
    End Function

    ''' <summary>
    ''' Submit packs the 128 checkboxes into two 64-bit halves, joins them as 32 hex digits and
    ''' writes 8 registers at gStartAddr.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        Dim cbidx As Integer
        Dim tickcount As Integer
        Dim chunk As ULong
        Dim data_str As String
        Dim label As String

        cbidx = 0
        tickcount = 0
        chunk = 0
        data_str = ""
        label = ""

        Dim reg_count As Integer
        reg_count = 0

        Dim frame_lapse As Integer
        frame_lapse = 0

        Dim halt As Boolean
        halt = False

        ' This guard stops a write when no valid pattern is selected.
        If gStartAddr = -1 Then
            MsgBox("Flash Pattern index is out of range.")
            Exit Sub
        End If

        conn.set_sending()
        ' Clearing the flag stops a running animation at its next step, once DoEvents hands
        ' control back to the loop.
        AnimateLight = False

        'convert yellow LEDs to hex and add to string
        For cbidx = CInt(cbList.Count / 2 - 1) To 0 Step -1
            ' The loop goes from index 63 down to 0 and shifts before each add, so cb64 lands in
            ' bit 63 and cb1 in bit 0. For example, with only cb1 and cb3 checked the chunk is 5,
            ' and the hex text is 0000000000000005.
            chunk = chunk << 1 'shift left by 1
            If cbList(cbidx).Checked = True Then
                chunk = chunk + 1
            End If
        Next
        'append converted hex to string
        data_str = data_str + Hex(chunk).PadLeft(16, "0")
        ' The accumulator starts again from zero for the second half of the checkboxes.
        chunk = 0 'reset.. faster than recreating a variable, this will also alloc more memory each loop

        'convert blue LEDs to hex and add to string
        For cbidx = cbList.Count - 1 To CInt(cbList.Count / 2) Step -1
            ' Indices 127 down to 64 are packed the same way, with cb65 in bit 0. This hex is
            ' prepended, so the final string holds cb128..cb65 first and cb64..cb1 last.
            chunk = chunk << 1 'shift left by 1
            If cbList(cbidx).Checked = True Then
                chunk = chunk + 1
            End If
        Next
        'insert converted hex to string
        data_str = Hex(chunk).PadLeft(16, "0") + data_str

        'data_str now holds final converted hex data to sent to device starting from gStartAddr. reg_count variable holds how many register to write.
        reg_count = data_str.Length / 4

        ' With 32 hex digits, reg_count is 32 / 4 = 8, which matches the 8 registers the selection
        ' handler reads. write_device_params is raised only while write_registers runs.
        write_device_params = True

        If conn.write_registers(frmMain.AddressingMode, Convert.ToInt32(frmMain.slave_id.Value()), gStartAddr, reg_count, data_str, 1, 0) = False Then
            ' The flag is cleared on both outcomes, and a failed write returns without showing
            ' success.
            write_device_params = False
            Exit Sub
        Else
            write_device_params = False
            conn.set_success()
        End If

    End Sub

    ''' <summary>
    ''' Clicking the icon toggles the panel between collapsed (790 by 30, plus icon) and expanded
    ''' (790 by 230, minus icon). gIsBig is True while expanded.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Size = New Point(790, 230)
            gIsBig = True
        End If

    End Sub

    ''' <summary>
    ''' Clicking the control's own background does the same collapse or expand toggle.
    ''' </summary>
    Private Sub io_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Size = New Point(790, 230)
            gIsBig = True
        End If
    End Sub

    ''' <summary>
    ''' IsBig exposes gIsBig.
    ''' </summary>
    Public Property IsBig() As Boolean
        Get
            Return gIsBig
        End Get
        Set(ByVal value As Boolean)
            ' The setter stores value and then runs the same toggle as the click handlers. Setting
            ' True collapses the panel to 30 high and leaves gIsBig False, and setting False
            ' expands it and leaves gIsBig True.
            gIsBig = value

            If gIsBig Then
                PictureBox2.Image = My.Resources.small_black_plus_sign
                Size = New Point(790, 30)
                gIsBig = False
            Else
                PictureBox2.Image = My.Resources.small_black_minus_sign
                Size = New Point(790, 230)
                gIsBig = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Clicking the IO_Name label runs the same toggle.
    ''' </summary>
    Private Sub io_click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IO_Name.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Size = New Point(790, 230)
            gIsBig = True
        End If
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        If gIsBig Then
            PictureBox2.Image = My.Resources.small_black_plus_sign
            Size = New Point(790, 30)
            gIsBig = False
        Else
            PictureBox2.Image = My.Resources.small_black_minus_sign
            Size = New Point(790, 230)
            gIsBig = True
        End If
        ' After the toggle, focus moves to a link label on the main form.
        frmMain.LinkLabel2.Select()
    End Sub
End Class
