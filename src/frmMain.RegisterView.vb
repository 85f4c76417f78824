' Event handlers for a register viewer that reads a block of registers from a device address and
' writes a block back. The count boxes decide which row pairs in rrList and wrList are shown, and
' how many of the seven table panels are shown, in steps of five rows. Reads go through
' read_registers, either once from the submit button or repeatedly in a polling loop that the
' start button toggles through the shared reg_read_flag. reg_view_read_flag is raised around every
' read call. Writes join the value controls into one hex string for write_registers, and
' set_reg_view_data_types sets how those controls accept input.
Imports StaffDotNet
Imports libSXI

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Register Viewer Events"
    ''' <summary>
    ''' Shows the first rr_num_box.Value row pairs and hides the rest. Index 0 of each pair is
    ''' toggled together with index 1. Because the table block sits inside the row loop, it is
    ''' re-evaluated on every pass with the same result, and it is never reached when rrList is
    ''' empty.
    ''' </summary>
    Private Sub rr_num_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rr_num_box.ValueChanged
        Dim count As Integer = 0
        For count = 0 To rrList.Count - 1 Step 1
            ' Row indices are zero-based, so a Value of 7 shows rows 0 to 6 and hides row 7
            ' onward.
            If count >= rr_num_box.Value Then
                rrList(count)(0).Visible = False
                rrList(count)(1).Visible = False
            Else
                rrList(count)(0).Visible = True
                rrList(count)(1).Visible = True
            End If

            ' The number of tables shown is (Value-1)\5, capped at seven. For example, 5 shows
            ' none, 6 to 10 show table 1, and 23 shows tables 1 to 4. Any value of 36 or more
            ' shows all seven.
            If rr_num_box.Value < 6 Then
                rr_table_1.Visible = False
                rr_table_2.Visible = False
                rr_table_3.Visible = False
                rr_table_4.Visible = False
                rr_table_5.Visible = False
                rr_table_6.Visible = False
                rr_table_7.Visible = False
            ElseIf rr_num_box.Value >= 6 And rr_num_box.Value < 11 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = False
                rr_table_3.Visible = False
                rr_table_4.Visible = False
                rr_table_5.Visible = False
                rr_table_6.Visible = False
                rr_table_7.Visible = False
            ElseIf rr_num_box.Value >= 11 And rr_num_box.Value < 16 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = True
                rr_table_3.Visible = False
                rr_table_4.Visible = False
                rr_table_5.Visible = False
                rr_table_6.Visible = False
                rr_table_7.Visible = False
            ElseIf rr_num_box.Value >= 16 And rr_num_box.Value < 21 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = True
                rr_table_3.Visible = True
                rr_table_4.Visible = False
                rr_table_5.Visible = False
                rr_table_6.Visible = False
                rr_table_7.Visible = False

            ElseIf rr_num_box.Value >= 21 And rr_num_box.Value < 26 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = True
                rr_table_3.Visible = True
                rr_table_4.Visible = True
                rr_table_5.Visible = False
                rr_table_6.Visible = False
                rr_table_7.Visible = False

            ElseIf rr_num_box.Value >= 26 And rr_num_box.Value < 31 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = True
                rr_table_3.Visible = True
                rr_table_4.Visible = True
                rr_table_5.Visible = True
                rr_table_6.Visible = False
                rr_table_7.Visible = False

            ElseIf rr_num_box.Value >= 31 And rr_num_box.Value < 36 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = True
                rr_table_3.Visible = True
                rr_table_4.Visible = True
                rr_table_5.Visible = True
                rr_table_6.Visible = True
                rr_table_7.Visible = False

            ElseIf rr_num_box.Value >= 36 Then
                rr_table_1.Visible = True
                rr_table_2.Visible = True
                rr_table_3.Visible = True
                rr_table_4.Visible = True
                rr_table_5.Visible = True
                rr_table_6.Visible = True
                rr_table_7.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Labels every write row, hidden or not, with consecutive register numbers. A start of 100
    ''' gives row 0 the label "100", row 1 the label "101", and so on, so the labels stay aligned
    ''' with the registers that wr_submit_button_Click sends.
    ''' </summary>
    Private Sub wr_start_reg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wr_start_reg.ValueChanged
        Dim count As Integer = 0

        For count = 0 To wrList.Count - 1 Step 1
            wrList(count)(0).Text = (wr_start_reg.Value + count).ToString
        Next
    End Sub

    ''' <summary>
    ''' Applies the same row and table visibility rules as the read side to wrList and the wr_table
    ''' panels, with the same thresholds.
    ''' </summary>
    Private Sub wr_num_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wr_num_box.ValueChanged
        Dim count As Integer = 0
        For count = 0 To wrList.Count - 1 Step 1
            If count >= wr_num_box.Value Then
                wrList(count)(0).Visible = False
                wrList(count)(1).Visible = False
            Else
                wrList(count)(0).Visible = True
                wrList(count)(1).Visible = True
            End If

            If wr_num_box.Value < 6 Then
                wr_table_1.Visible = False
                wr_table_2.Visible = False
                wr_table_3.Visible = False
                wr_table_4.Visible = False
                wr_table_5.Visible = False
                wr_table_6.Visible = False
                wr_table_7.Visible = False
            ElseIf wr_num_box.Value >= 6 And wr_num_box.Value < 11 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = False
                wr_table_3.Visible = False
                wr_table_4.Visible = False
                wr_table_5.Visible = False
                wr_table_6.Visible = False
                wr_table_7.Visible = False
            ElseIf wr_num_box.Value >= 11 And wr_num_box.Value < 16 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = True
                wr_table_3.Visible = False
                wr_table_4.Visible = False
                wr_table_5.Visible = False
                wr_table_6.Visible = False
                wr_table_7.Visible = False
            ElseIf wr_num_box.Value >= 16 And wr_num_box.Value < 21 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = True
                wr_table_3.Visible = True
                wr_table_4.Visible = False
                wr_table_5.Visible = False
                wr_table_6.Visible = False
                wr_table_7.Visible = False

            ElseIf wr_num_box.Value >= 21 And wr_num_box.Value < 26 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = True
                wr_table_3.Visible = True
                wr_table_4.Visible = True
                wr_table_5.Visible = False
                wr_table_6.Visible = False
                wr_table_7.Visible = False

            ElseIf wr_num_box.Value >= 26 And wr_num_box.Value < 31 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = True
                wr_table_3.Visible = True
                wr_table_4.Visible = True
                wr_table_5.Visible = True
                wr_table_6.Visible = False
                wr_table_7.Visible = False

            ElseIf wr_num_box.Value >= 31 And wr_num_box.Value < 36 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = True
                wr_table_3.Visible = True
                wr_table_4.Visible = True
                wr_table_5.Visible = True
                wr_table_6.Visible = True
                wr_table_7.Visible = False

            ElseIf wr_num_box.Value >= 36 Then
                wr_table_1.Visible = True
                wr_table_2.Visible = True
                wr_table_3.Visible = True
                wr_table_4.Visible = True
                wr_table_5.Visible = True
                wr_table_6.Visible = True
                wr_table_7.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' One-shot read of rr_num_box.Value registers starting at rr_start_reg from the device at
    ''' reg_view_addr. reg_view_read_flag is raised only for the duration of the call. On failure it
    ''' is cleared before the error is shown and the handler returns early. Only success fills the
    ''' progress bar.
    ''' </summary>
    Private Sub rr_submit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rr_submit_button.Click
        set_sending_get()
        reg_view_read_flag = True
        If (read_registers(gAddressingMode, Convert.ToInt32(reg_view_addr.Value), Convert.ToInt32(rr_start_reg.Value), Convert.ToInt32(rr_num_box.Value), 5, 0) = False) Then
            reg_view_read_flag = False
            set_error(return_error(5, 0))
            Exit Sub
        End If
        reg_view_read_flag = False
        ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
        set_success()
    End Sub

    ''' <summary>
    ''' This handler and poll_all_CheckedChanged have the same body. Both decide from
    ''' poll_all.Checked alone, so whichever box fires, the pair ends in the same state: polling
    ''' shows the Start button and enables the interval, and one-time mode shows the submit button.
    ''' Reassigning Checked to the value it already holds raises no further event, so the mutual
    ''' updates stop.
    ''' </summary>
    Private Sub poll_one_time_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles poll_one_time.CheckedChanged
        If poll_all.Checked = True Then
            poll_one_time.Checked = False
            poll_all.Checked = True
            poll_interval.Enabled = True
            rr_start_button.Visible = True
            rr_start_button.Enabled = True
            rr_submit_button.Visible = False

        Else
            poll_one_time.Checked = True
            poll_all.Checked = False
            poll_interval.Enabled = False
            rr_start_button.Visible = False
            rr_submit_button.Visible = True
            rr_submit_button.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the two boxes mutually exclusive in the same way as poll_one_time_CheckedChanged.
    ''' </summary>
    Private Sub poll_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles poll_all.CheckedChanged
        If poll_all.Checked = True Then
            poll_one_time.Checked = False
            poll_all.Checked = True
            poll_interval.Enabled = True
            rr_start_button.Visible = True
            rr_start_button.Enabled = True
            rr_submit_button.Visible = False

        Else
            poll_one_time.Checked = True
            poll_all.Checked = False
            poll_interval.Enabled = False
            rr_start_button.Visible = False
            rr_submit_button.Visible = True
            rr_submit_button.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each click flips reg_read_flag. The first click starts the loop below. A later click arrives
    ''' through one of the DoEvents calls, is handled re-entrantly, clears the flag, and restores
    ''' the Start label. The outer loop then ends at its next check. While polling, GroupBox20 and
    ''' GroupBox18 are disabled so the read settings cannot change mid-run.
    ''' </summary>
    Private Sub rr_start_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rr_start_button.Click
        Dim i As Integer = 0
        Dim interval As Integer
        reg_read_flag = Not reg_read_flag

        If reg_read_flag = True Then
            rr_start_button.Text = "Stop"
            GroupBox20.Enabled = False
            GroupBox18.Enabled = False
        Else
            rr_start_button.Text = "Start"
            GroupBox20.Enabled = True
            GroupBox18.Enabled = True
        End If

        While reg_read_flag

            ' Lets queued UI messages run, including a Stop click, before the next read.
            Application.DoEvents()

            ' Rechecked because the flag may have been cleared inside the DoEvents call just
            ' above.
            If reg_read_flag Then
                set_sending_get()
                reg_view_read_flag = True
                ' A failed read ends polling entirely. Both flags are cleared and the Start state
                ' is restored before returning, so the next click starts a fresh run.
                If (read_registers(gAddressingMode, Convert.ToInt32(reg_view_addr.Value), Convert.ToInt32(rr_start_reg.Value), Convert.ToInt32(rr_num_box.Value), 5, 0) = False) Then
                    reg_view_read_flag = False
                    reg_read_flag = False
                    set_error(return_error(5, 0))
                    rr_start_button.Text = "Start"
                    GroupBox20.Enabled = True
                    GroupBox18.Enabled = True
                    Exit Sub
                End If


                reg_view_read_flag = False
                ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
                set_success()
                Application.DoEvents()

                ' poll_interval is taken in seconds. The wait is split into 250 ms sleeps with
                ' DoEvents between them so the form keeps responding. The loop runs interval\250+1
                ' times: for 2 seconds that is 2000 ms, or 9 sleeps totalling 2250 ms. The loop
                ' does not look at reg_read_flag, so a Stop takes effect only after the wait ends.
                interval = poll_interval.Value * 1000
                For i = 0 To interval Step 250
                    System.Threading.Thread.Sleep(250)
                    Application.DoEvents()
                Next

                Application.DoEvents()
            Else
                Exit While
            End If

        End While
        ' Reached when the loop ends through Stop. It is also reached directly by the re-entrant
        ' Stop click, whose loop never runs.
        set_success()
    End Sub

    ''' <summary>
    ''' Builds data_str by converting each shown row value to 16 bits and appending it as four hex
    ''' digits. For example, rows 10 and 255 give "000A00FF". In FLOAT mode the value is converted
    ''' to Int16, so fractions are rounded away and -1 becomes "FFFF". The ASCII branch appends
    ''' nothing, and when no type box is checked the handler returns before anything is sent.
    ''' </summary>
    Private Sub wr_submit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wr_submit_button.Click
        Dim data_str As String = ""
        Dim word As UInt16 = 0
        Dim word2 As Int16 = 0
        Dim z As Integer = 0

        set_sending_get()

        ' Only the first wr_num_box.Value rows are sent, matching the rows that
        ' wr_num_box_ValueChanged leaves visible.
        For z = 0 To wr_num_box.Value - 1 Step 1
            Try

                If hex_dt_cb.Checked Then
                    word = (CType(wrList(z)(1).Value, UInt16))
                    data_str = data_str + Hex(word).PadLeft(4, "0")

                ElseIf int_dt_cb.Checked Then
                    word = (CType(wrList(z)(1).Value, UInt16))
                    data_str = data_str + Hex(word).PadLeft(4, "0")

                ElseIf float_dt_cb.Checked Then
                    word2 = (CType(wrList(z)(1).Value, Int16))
                    data_str = data_str + Hex(word2).PadLeft(4, "0")

                ElseIf ascii_dt_cb.Checked Then
                Else
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("All values must be 16-bit hexadecimal format. Unable to process request.")
                Exit Sub
            End Try
        Next


        ' Register count and start come from the same controls that label the rows. On a false
        ' return nothing further is done here; only success fills the progress bar and calls
        ' set_success.
        If (write_registers(gAddressingMode, Convert.ToInt32(reg_view_addr.Value), Convert.ToInt32(wr_start_reg.Value), Convert.ToInt32(wr_num_box.Value), data_str, 5, 0) = False) Then
        Else
            ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
            set_success()
        End If

    End Sub

    ''' <summary>
    ''' Relabels all eight value headers and reconfigures every write value control, hidden or not,
    ''' for the chosen type. HEX, INT and ASCII allow whole numbers from 0 to 65535, and FLOAT
    ''' allows two decimals between -3768 and 3768. An unrecognised type returns False with nothing
    ''' changed. Otherwise the result is True.
    ''' </summary>
    Public Function set_reg_view_data_types(ByVal type As String) As Boolean
        Dim z As Integer = 0
        ' Items are stored as Object, so hdr(z).Text below is resolved late-bound at run time.
        Dim hdr As New ArrayList
        hdr.Add(header_val_0)
        hdr.Add(header_val_1)
        hdr.Add(header_val_2)
        hdr.Add(header_val_3)
        hdr.Add(header_val_4)
        hdr.Add(header_val_5)
        hdr.Add(header_val_6)
        hdr.Add(header_val_7)


        If type = "HEX" Then
            For z = 0 To hdr.Count - 1 Step 1
                hdr(z).Text = "Value (HEX)"
            Next

            For z = 0 To wrList.Count - 1 Step 1
                ' Hexadecimal only changes how the control shows and parses its number. The write
                ' path still reads Value and formats it with Hex itself.
                wrList(z)(1).Hexadecimal = True
                wrList(z)(1).DecimalPlaces = 0
                wrList(z)(1).Minimum = 0
                wrList(z)(1).Maximum = 65535
            Next

        ElseIf type = "INT" Then
            For z = 0 To hdr.Count - 1 Step 1
                hdr(z).Text = "Value (DEC)"
            Next

            For z = 0 To wrList.Count - 1 Step 1
                wrList(z)(1).Hexadecimal = False
                wrList(z)(1).DecimalPlaces = 0
                wrList(z)(1).Minimum = 0
                wrList(z)(1).Maximum = 65535
            Next

        ElseIf type = "FLOAT" Then
            For z = 0 To hdr.Count - 1 Step 1
                hdr(z).Text = "Value (FLOAT)"
            Next

            For z = 0 To wrList.Count - 1 Step 1
                wrList(z)(1).Hexadecimal = False
                wrList(z)(1).DecimalPlaces = 2
                wrList(z)(1).Minimum = -3768
                wrList(z)(1).Maximum = 3768
            Next

        ElseIf type = "ASCII" Then
            For z = 0 To hdr.Count - 1 Step 1
                hdr(z).Text = "Value (ASCII)"
            Next

            For z = 0 To wrList.Count - 1 Step 1
                wrList(z)(1).Hexadecimal = False
                wrList(z)(1).DecimalPlaces = 0
                wrList(z)(1).Minimum = 0
                wrList(z)(1).Maximum = 65535
            Next

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reacts only when the box becomes checked; unchecking does nothing here.
    ''' </summary>
    Private Sub hex_dt_cb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles hex_dt_cb.CheckedChanged
        If hex_dt_cb.Checked Then
            set_reg_view_data_types("HEX")
        End If
    End Sub


#End Region

End Class
