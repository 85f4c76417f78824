' Decodes a parameter read-back payload from a device and writes the values into the form's panel
' controls. The payload is a string of hex digits that update_device_params cuts into 4-character
' words. The global gControlKey picks which word layout applies, and gControlIndex picks which
' entry of ioPanelList receives it; device-wide settings go to fixed entries of devicePanelList.
' Most words are read as unsigned numbers, then tested against zero, scaled, or used as a list
' position. Temperature limits are instead rebuilt byte by byte as signed 16-bit values, and
' SDI-12 register words are collected across calls in g_sdi_list until 100 are present.
#Region " Imports "

Imports StaffDotNet.CollapsiblePanel
Imports System.Windows.Forms.MH900
Imports System.Windows.Forms.SDI12


#End Region ' Imports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Methods "

#Region " Query Methods "

    ''' <summary>
    ''' Returns True once the layout named by gControlKey has been applied. Returns False when the
    ''' key matches no layout or when any step throws. In the throwing case the exception text is
    ''' shown in a message box, and controls written before the failing step keep their new values.
    ''' Each layout reads words at fixed positions, so a payload shorter than its layout needs ends
    ''' in that failure path.
    ''' </summary>
    Function update_device_params(ByVal payload_string As String) As Boolean
        Dim param_array_list As New List(Of String)
        Dim param_array_list_index As Integer = 0

        Dim temp_byte_array As Byte()

        'instance variables
        Dim local_ubyte As UInt16
        ' Single-bit mask for the setpoint flags word. It starts at bit 0 and moves left one bit
        ' per flag tested.
        Dim checker As UInt16 = 1
        Dim Local_Uint As UInt32

        Dim submission_short As Int16
        Dim submission_short2 As Int16
        Dim tc_submission_short As Int16
        Dim tc_submission_short2 As Int16

        Dim tx_bytes As Byte()
        Dim thermocouple_comp_offset_array As Byte()

        ' An upper bound of 2 gives three bytes; the temperature decoding below fills only indices
        ' 0 and 1.
        ReDim thermocouple_comp_offset_array(2)
        ReDim tx_bytes(2)
        ReDim temp_byte_array(2)

        Try
            ' Splits the payload into 4-hex-digit words. The bound Length - 4 drops a trailing
            ' group shorter than four characters: a 10-character payload yields words at offsets 0
            ' and 4 only. An empty payload yields no words, so any layout that reads word 0 throws
            ' and the method returns False.
            For param_array_list_index = 0 To payload_string.Length - 4 Step 4
                param_array_list.Add(payload_string.Substring(param_array_list_index, 4))
            Next

            If gControlKey = "Input" Then
                ' The undecoded word list is stored on the panel before any field is decoded.
                ioPanelList.Item(gControlIndex).InputRegList = param_array_list

                ' Serial inputs carry only the enable flag and the sample interval, so no later
                ' words are read for them.
                If gInputName.Contains("Serial Input") Then
                    ' Int applied to a string with an &H prefix reads the word as hexadecimal, so
                    ' "000A" becomes 10. Any nonzero value counts as enabled.
                    local_ubyte = Int("&H" & param_array_list.Item(0))
                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).enable_box.Checked = True
                    Else
                        ioPanelList.Item(gControlIndex).enable_box.Checked = False
                    End If

                    ' Increment is set before Value so the control steps in whole frames. The
                    ' interval is a 32-bit frame count spread over words 1 and 2, high word first:
                    ' "0000" followed by "0003" gives 3, shown as 3 * GLOBAL_FRAME_SIZE.
                    ioPanelList.Item(gControlIndex).sample_interval.Increment = GLOBAL_FRAME_SIZE
                    Local_Uint = Int("&H" & param_array_list.Item(1) & param_array_list.Item(2))
                    ioPanelList.Item(gControlIndex).sample_interval.Value = Local_Uint * GLOBAL_FRAME_SIZE

                Else

                    ' Other inputs decode the same first three words. Word 7 is read further down
                    ' for every such panel, so they need at least eight words.
                    local_ubyte = Int("&H" & param_array_list.Item(0))
                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).enable_box.Checked = True
                    Else
                        ioPanelList.Item(gControlIndex).enable_box.Checked = False
                    End If

                    ioPanelList.Item(gControlIndex).sample_interval.Increment = GLOBAL_FRAME_SIZE
                    Local_Uint = Int("&H" & param_array_list.Item(1) & param_array_list.Item(2))
                    ioPanelList.Item(gControlIndex).sample_interval.Value = Local_Uint * GLOBAL_FRAME_SIZE

                    ' Only panels with these three names read the switched-power settings in words
                    ' 3 to 6.
                    If ioPanelList.Item(gControlIndex).Name = "DigitalInput" Or ioPanelList.Item(gControlIndex).Name = "AnalogInput" Or ioPanelList.Item(gControlIndex).Name = "SDIInput" Then
                        ' Word 3 is a bit field in which bits 0 to 3 map to setpoints 1 to 4 in
                        ' order. For example, 0x0005 checks setpoints 1 and 3 and clears setpoints
                        ' 2 and 4.
                        local_ubyte = Int("&H" & param_array_list.Item(3))
                        If (local_ubyte And checker) > 0 Then
                            ioPanelList.Item(gControlIndex).enable_sp_1.Checked = True
                        Else
                            ioPanelList.Item(gControlIndex).enable_sp_1.Checked = False
                        End If

                        checker <<= 1
                        If (local_ubyte And checker) > 0 Then
                            ioPanelList.Item(gControlIndex).enable_sp_2.Checked = True
                        Else
                            ioPanelList.Item(gControlIndex).enable_sp_2.Checked = False
                        End If

                        checker <<= 1
                        If (local_ubyte And checker) > 0 Then
                            ioPanelList.Item(gControlIndex).enable_sp_3.Checked = True
                        Else
                            ioPanelList.Item(gControlIndex).enable_sp_3.Checked = False
                        End If

                        checker <<= 1
                        If (local_ubyte And checker) > 0 Then
                            ioPanelList.Item(gControlIndex).enable_sp_4.Checked = True
                        Else
                            ioPanelList.Item(gControlIndex).enable_sp_4.Checked = False
                        End If

                        ioPanelList.Item(gControlIndex).sp_warm_up.Increment = GLOBAL_FRAME_SIZE
                        ' Warm-up arrives in word 4 as a frame count and is shown multiplied by
                        ' GLOBAL_FRAME_SIZE, like the sample interval.
                        local_ubyte = Int("&H" & param_array_list.Item(4))
                        ioPanelList.Item(gControlIndex).sp_warm_up.Value = local_ubyte * GLOBAL_FRAME_SIZE

                        ' Word 5 is a voltage code translated by get_voltage_value. Word 6 is
                        ' stored unchanged in ext_input_params.
                        local_ubyte = Int("&H" & param_array_list.Item(5))
                        ioPanelList.Item(gControlIndex).sp_voltage.Value = get_voltage_value(local_ubyte)

                        local_ubyte = Int("&H" & param_array_list.Item(6))
                        ioPanelList.Item(gControlIndex).ext_input_params = local_ubyte
                    End If

                    local_ubyte = Int("&H" & param_array_list.Item(7))
                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).out_of_synch_box.Checked = True
                    Else
                        ioPanelList.Item(gControlIndex).out_of_synch_box.Checked = False
                    End If

                    ' Runs only after all of this layout's fields, including enable_box, have been
                    ' written.
                    reCheck_enable_box()
                End If
            ElseIf gControlKey = "Output" Then

                ' Output layout: word 0 is enable, word 1 turns the flash pattern on or off, and
                ' word 2 is a pattern code mapped to a dropdown position by
                ' get_flash_pattern_index.
                local_ubyte = Int("&H" & param_array_list.Item(0))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).enable_box.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).enable_box.Checked = False
                End If

                local_ubyte = Int("&H" & param_array_list.Item(1))
                ' The flag only decides which control of the pair gets checked; the other one is
                ' not touched here.
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).enable_fp_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).enable_fp_OFF.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(2))
                ioPanelList.Item(gControlIndex).fp_dropdown.SelectedIndex = get_flash_pattern_index(local_ubyte)

                reCheck_enable_box()

            ElseIf gControlKey = "Default Output Device" Then

                ' Settings for this key always go to devicePanelList entry 0, not to the panel
                ' selected by gControlIndex.
                local_ubyte = Int("&H" & param_array_list.Item(0))
                If local_ubyte > 0 Then
                    devicePanelList.Item(0).df_out_of_synch.Checked = True
                Else
                    devicePanelList.Item(0).df_out_of_synch.Checked = False
                End If

                ' The timeout count box can be edited only while the timeout option is on.
                local_ubyte = Int("&H" & param_array_list.Item(1))
                If local_ubyte > 0 Then
                    devicePanelList.Item(0).df_comms_to.Checked = True
                    devicePanelList.Item(0).df_to_count.Enabled = True
                Else
                    devicePanelList.Item(0).df_comms_to.Checked = False
                    devicePanelList.Item(0).df_to_count.Enabled = False
                End If

                local_ubyte = Int("&H" & param_array_list.Item(2))
                ' Word 2 is stored in tenths, so 0x0032 (50) is shown as 5.0.
                devicePanelList.Item(0).df_to_count.Value = local_ubyte * 0.1

                local_ubyte = Int("&H" & param_array_list.Item(3))
                If local_ubyte > 0 Then
                    devicePanelList.Item(0).df_start_up.Checked = True
                Else
                    devicePanelList.Item(0).df_start_up.Checked = False
                End If

            ElseIf gControlKey = "Power Save" Then

                ' This flag is inverted: a nonzero word clears power_save, and zero checks it.
                local_ubyte = Int("&H" & param_array_list.Item(0))
                If local_ubyte > 0 Then
                    devicePanelList.Item(0).power_save.Checked = False
                Else
                    devicePanelList.Item(0).power_save.Checked = True
                End If

            ElseIf gControlKey = "Discrete Input" Then
                ' A nonzero word selects PNP, and zero selects NPN.
                local_ubyte = Int("&H" & param_array_list.Item(0))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).pnp_button.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).npn_button.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(1))
                ioPanelList.Item(gControlIndex).sample_high.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(2))
                ioPanelList.Item(gControlIndex).sample_low.Value = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(3))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).push_on_cos.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).push_on_cos.Checked = False
                End If

                ' Words 4 to 8 are not decoded. Their hex text is joined into one 20-character
                ' string, so this layout needs at least nine words.
                ioPanelList.Item(gControlIndex).regs_5_9.Text = param_array_list.Item(4) & param_array_list.Item(5) & param_array_list.Item(6) & param_array_list.Item(7) & param_array_list.Item(8)

                reCheck_enable_box()

            ElseIf gControlKey = "Discrete Input Active Count" Then
                local_ubyte = Int("&H" & param_array_list.Item(0))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).time_active_counter.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).time_active_counter.Checked = False
                End If
            ElseIf gControlKey = "Battery Read" Then
                ' Battery settings live in devicePanelList entry 3.
                local_ubyte = Int("&H" & param_array_list.Item(0))

                If local_ubyte > 0 Then
                    devicePanelList.Item(3).enable_box.Checked = True
                Else
                    devicePanelList.Item(3).enable_box.Checked = False
                End If

                local_ubyte = Int("&H" & param_array_list.Item(1))
                ' Word 1 is used directly as the list position, not as an interval value.
                devicePanelList.Item(3).sample_interval.SelectedIndex = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(2))
                ' Word 2 is in tenths of a volt, so 0x0021 (33) becomes 3.3.
                devicePanelList.Item(3).sp_voltage.Value = local_ubyte / 10

                ' Word 3 picks between the 3.0 V and 3.3 V hardware options.
                local_ubyte = Int("&H" & param_array_list.Item(3))
                ' 0000 means 3.0 V hardware, as BatteryRead sends it.
                If local_ubyte = 0 Then
                    devicePanelList.Item(3).hardware_volts_30.Checked = True
                Else
                    devicePanelList.Item(3).hardware_volts_33.Checked = True
                End If
            ElseIf gControlKey = "Analog Input" Then
                ' The undecoded words are stored on the panel first. This layout reads up to word
                ' 17, so it needs at least 18 words (72 hex characters).
                ioPanelList.Item(gControlIndex).RegList = param_array_list

                local_ubyte = Int("&H" & param_array_list.Item(2))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).fullscale_on.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).fullscale_off.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(7))
                ioPanelList.Item(gControlIndex).threshold.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(8))
                ioPanelList.Item(gControlIndex).hysteresis.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(9))
                ioPanelList.Item(gControlIndex).delta.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(15))
                ioPanelList.Item(gControlIndex).sample_high.Value = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(16))
                ioPanelList.Item(gControlIndex).sample_low.Value = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(17))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).cos_box.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).cos_box.Checked = False
                End If

                ' Temperature panels decode words 0 and 1 as signed limits, use word 3 for units
                ' and word 4 for 2x mode. Other analog panels take words 0 and 1 as plain unsigned
                ' values.
                If ioPanelList.Item(gControlIndex).Name = "TempInput" Then
                    'Implemented in rev6-2 (old cold junction temp input hid)
                    local_ubyte = Int("&H" & param_array_list.Item(3))
                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).t_units_F.Checked = True
                    Else
                        ioPanelList.Item(gControlIndex).t_units_C.Checked = True
                    End If

                    ' Splits word 0 into two bytes. Offset 0 fills index 0, offset 2 fills index 1
                    ' (the division gives 0, then 1), and the loop stops at offset 4.
                    param_array_list_index = 0
                    Do
                        thermocouple_comp_offset_array(param_array_list_index / 2) = Convert.ToByte(param_array_list.Item(0).Substring(param_array_list_index, 2), 16)
                        param_array_list_index += 2
                    Loop While param_array_list_index <= 2

                    ' Combining the bytes in an Int16 gives the signed reading. For "FF38", 0xFF
                    ' shifted becomes 0xFF00 (-256), plus 0x38 (56), giving -200; "01F4" gives
                    ' 500.
                    submission_short = thermocouple_comp_offset_array(0)
                    submission_short <<= 8
                    submission_short += thermocouple_comp_offset_array(1)

                    param_array_list_index = 0
                    Do
                        thermocouple_comp_offset_array(param_array_list_index / 2) = Convert.ToByte(param_array_list.Item(1).Substring(param_array_list_index, 2), 16)
                        param_array_list_index += 2
                    Loop While param_array_list_index <= 2

                    submission_short2 = thermocouple_comp_offset_array(0)
                    submission_short2 <<= 8
                    submission_short2 += thermocouple_comp_offset_array(1)
                    ' Word 4 selects the scale. In 2x mode the limits are divided by 20, otherwise
                    ' by 10, so 500 shows as 25 or 50 and -200 as -10 or -20.
                    local_ubyte = Int("&H" & param_array_list.Item(4))
                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).twoX_ON.Checked = True

                        ' In 2x mode, a value the control rejects becomes one of the control's
                        ' limits instead of aborting the whole update.
                        Try
                            ioPanelList.Item(gControlIndex).max_value.Value = submission_short / 20
                        Catch ex As Exception
                            ' A rejected maximum always falls back to the control's Maximum,
                            ' whichever side it overshot.
                            ioPanelList.Item(gControlIndex).max_value.Value = ioPanelList.Item(gControlIndex).max_value.Maximum
                        End Try

                        Try
                            ioPanelList.Item(gControlIndex).min_value.Value = submission_short2 / 20
                        Catch ex2 As Exception
                            ' A rejected minimum goes to the limit it overshot: a value below
                            ' Minimum becomes Minimum, and anything else becomes Maximum.
                            ioPanelList.Item(gControlIndex).min_value.Value = If(submission_short2 / 20 < ioPanelList.Item(gControlIndex).min_value.Minimum, ioPanelList.Item(gControlIndex).min_value.Minimum, ioPanelList.Item(gControlIndex).min_value.Maximum)
                        End Try

                    Else
                        ioPanelList.Item(gControlIndex).twoX_OFF.Checked = True
                        ' This branch has no inner handlers. An out-of-range limit here goes to
                        ' the outer handler, which ends the update with False before
                        ' reCheck_enable_box runs.
                        ioPanelList.Item(gControlIndex).max_value.Value = submission_short / 10
                        ioPanelList.Item(gControlIndex).min_value.Value = submission_short2 / 10
                    End If
                ElseIf ioPanelList.Item(gControlIndex).Name = "ThermocoupleInput" Then

                    local_ubyte = Int("&H" & param_array_list.Item(3))
                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).t_units_F.Checked = True
                    Else
                        ioPanelList.Item(gControlIndex).t_units_C.Checked = True
                    End If

                    ' Uses the same signed two-byte decoding as the temperature branch, kept in
                    ' separate variables.
                    param_array_list_index = 0
                    Do
                        thermocouple_comp_offset_array(param_array_list_index / 2) = Convert.ToByte(param_array_list.Item(0).Substring(param_array_list_index, 2), 16)
                        param_array_list_index += 2
                    Loop While param_array_list_index <= 2

                    tc_submission_short = thermocouple_comp_offset_array(0)
                    tc_submission_short <<= 8
                    tc_submission_short += thermocouple_comp_offset_array(1)

                    param_array_list_index = 0
                    Do
                        thermocouple_comp_offset_array(param_array_list_index / 2) = Convert.ToByte(param_array_list.Item(1).Substring(param_array_list_index, 2), 16)
                        param_array_list_index += 2
                    Loop While param_array_list_index <= 2

                    tc_submission_short2 = thermocouple_comp_offset_array(0)
                    tc_submission_short2 <<= 8
                    tc_submission_short2 += thermocouple_comp_offset_array(1)

                    local_ubyte = Int("&H" & param_array_list.Item(4))

                    If local_ubyte > 0 Then
                        ioPanelList.Item(gControlIndex).twoX_ON.Checked = True
                        Try
                            ioPanelList.Item(gControlIndex).max_value.Value = tc_submission_short / 20
                        Catch ex As Exception
                            ioPanelList.Item(gControlIndex).max_value.Value = ioPanelList.Item(gControlIndex).max_value.Maximum
                        End Try

                        Try
                            ioPanelList.Item(gControlIndex).min_value.Value = tc_submission_short2 / 20
                        Catch ex2 As Exception
                            ioPanelList.Item(gControlIndex).min_value.Value = If(tc_submission_short2 / 20 < ioPanelList.Item(gControlIndex).min_value.Minimum, ioPanelList.Item(gControlIndex).min_value.Minimum, ioPanelList.Item(gControlIndex).min_value.Maximum)
                        End Try
                    Else
                        ioPanelList.Item(gControlIndex).twoX_OFF.Checked = True
                        ' The outer handler also catches out-of-range values here, which would
                        ' skip the thermocouple type below.
                        ioPanelList.Item(gControlIndex).max_value.Value = tc_submission_short / 10
                        ioPanelList.Item(gControlIndex).min_value.Value = tc_submission_short2 / 10
                    End If

                    ' Word 5 is the thermocouple type, used directly as the dropdown position. It
                    ' is reached only if both limits were accepted.
                    local_ubyte = Int("&H" & param_array_list.Item(5))
                    ioPanelList.Item(gControlIndex).therm_type_dropdown.SelectedIndex = local_ubyte

                Else
                    ' Non-temperature analog panels read the limits as unsigned words without
                    ' scaling.
                    local_ubyte = Int("&H" & param_array_list.Item(0))
                    ioPanelList.Item(gControlIndex).max_value.Value = local_ubyte
                    local_ubyte = Int("&H" & param_array_list.Item(1))
                    ioPanelList.Item(gControlIndex).min_value.Value = local_ubyte
                End If

                reCheck_enable_box()

            ElseIf gControlKey = "Mgage Input" Then
                ' The Mgage layout reads word positions out of order, up to word 12, so it needs
                ' at least 13 words. The undecoded list is stored first, as for the other input
                ' layouts.
                ioPanelList.Item(gControlIndex).MgageRegList = param_array_list

                local_ubyte = Int("&H" & param_array_list.Item(2))
                ' This flag is inverted: a nonzero word 2 clears cbMedian, and zero checks it.
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).cbMedian.Checked = False
                Else
                    ioPanelList.Item(gControlIndex).cbMedian.Checked = True
                End If
                local_ubyte = Int("&H" & param_array_list.Item(3))
                ioPanelList.Item(gControlIndex).nudMedianTau.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(8))
                ioPanelList.Item(gControlIndex).threshold.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(9))
                ioPanelList.Item(gControlIndex).hysteresis.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(7))
                ioPanelList.Item(gControlIndex).delta.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(4))
                ioPanelList.Item(gControlIndex).sample_high.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(5))
                ioPanelList.Item(gControlIndex).sample_low.Value = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(11))
                ioPanelList.Item(gControlIndex).nudDriftThreshold.Value = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(12))
                ioPanelList.Item(gControlIndex).nudDriftTau.Value = local_ubyte

            ElseIf gControlKey = "Analog Output" Then
                ' Analog output layout: word 2 is full-scale, words 0 and 1 are unsigned limits,
                ' word 4 is the default output and word 3 is the hold state.
                local_ubyte = Int("&H" & param_array_list.Item(2))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).fullscale_on.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).fullscale_off.Checked = True
                End If
                local_ubyte = CInt("&H" & param_array_list.Item(0))
                ioPanelList.Item(gControlIndex).max_value.Value = local_ubyte
                local_ubyte = CInt("&H" & param_array_list.Item(1))
                ioPanelList.Item(gControlIndex).min_value.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(4))
                ioPanelList.Item(gControlIndex).df_output.Value = local_ubyte

                local_ubyte = Int("&H" & param_array_list.Item(3))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).hold_state_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).hold_state_OFF.Checked = True
                End If

                reCheck_enable_box()

            ElseIf gControlKey = "Counter Input" Then
                ' A nonzero word 0 selects frequency mode, and zero selects event mode.
                local_ubyte = Int("&H" & param_array_list.Item(0))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).counter_frequency.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).counter_event.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(1))
                ' Word 1 is stored unchanged as the counter read state.
                ioPanelList.Item(gControlIndex).enable_read_counter_state = local_ubyte

                ' The preset is a 32-bit value over words 3 and 4, high word first: "0001"
                ' followed by "0000" gives 65536. Word 2 is not read.
                Local_Uint = Int("&H" & param_array_list.Item(3) & param_array_list.Item(4))
                ioPanelList.Item(gControlIndex).preset_value.Value = Local_Uint

                reCheck_enable_box()
            ElseIf gControlKey = "Switch Power" Then
                ' Unlike the other layouts that call it, this one runs reCheck_enable_box before
                ' writing any field from this payload.
                reCheck_enable_box()

                local_ubyte = Int("&H" & param_array_list.Item(0))
                ' Word 0 is a voltage code converted by get_voltage_value, the same helper the
                ' input layout uses for word 5.
                ioPanelList.Item(gControlIndex).sp_voltage.Value = get_voltage_value(local_ubyte)

                local_ubyte = Int("&H" & param_array_list.Item(1))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).df_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).df_OFF.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(2))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).hold_state_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).hold_state_OFF.Checked = True
                End If

            ElseIf gControlKey = "HBridge Switch Power" Then
                ' The HBridge layout repeats the switch power words 0 to 2 and adds words 3 to 5.
                reCheck_enable_box()
                local_ubyte = Int("&H" & param_array_list.Item(0))
                ioPanelList.Item(gControlIndex).sp_voltage.Value = get_voltage_value(local_ubyte)

                local_ubyte = Int("&H" & param_array_list.Item(1))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).df_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).df_OFF.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(2))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).hold_state_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).hold_state_OFF.Checked = True
                End If

                local_ubyte = Int("&H" & param_array_list.Item(3))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).hbridge_enable.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).hbridge_enable.Checked = False
                End If

                ' Warm-up and on-time are frame counts scaled by GLOBAL_FRAME_SIZE, with Increment
                ' set first as for the sample interval.
                local_ubyte = Int("&H" & param_array_list.Item(4))
                ioPanelList.Item(gControlIndex).hbridge_warmup.Increment = GLOBAL_FRAME_SIZE
                ioPanelList.Item(gControlIndex).hbridge_warmup.Value = local_ubyte * GLOBAL_FRAME_SIZE


                local_ubyte = Int("&H" & param_array_list.Item(5))
                ioPanelList.Item(gControlIndex).hbridge_ontime.Increment = GLOBAL_FRAME_SIZE
                ioPanelList.Item(gControlIndex).hbridge_ontime.Value = local_ubyte * GLOBAL_FRAME_SIZE

            ElseIf gControlKey = "Discrete Output" Then
                ' Word 0 is the default output value, applied without scaling.
                local_ubyte = Int("&H" & param_array_list.Item(0))
                ioPanelList.Item(gControlIndex).df_output.Value = local_ubyte
                local_ubyte = Int("&H" & param_array_list.Item(1))
                If local_ubyte > 0 Then
                    ioPanelList.Item(gControlIndex).hold_state_ON.Checked = True
                Else
                    ioPanelList.Item(gControlIndex).hold_state_OFF.Checked = True
                End If

                reCheck_enable_box()

            ElseIf gControlKey = "SDI-12 Input" Then

                ' SDI-12 registers arrive over several calls and build up in g_sdi_list. A list
                ' already holding 100 or more entries is discarded before this payload's words are
                ' added.
                If (g_sdi_list.Count >= 100) Then
                    g_sdi_list.Clear()
                End If

                For param_array_list_index = 0 To param_array_list.Count - 1
                    ' Each word is converted to its numeric value. No fixed position is read, so
                    ' an empty payload adds nothing and still returns True.
                    local_ubyte = Int("&H" & param_array_list.Item(param_array_list_index))
                    g_sdi_list.Add(local_ubyte)
                Next

                ' A device is built only when the total is exactly 100. Four payloads of 25 words
                ' trigger it on the fourth call. By contrast, 90 stored words plus a 25-word
                ' payload give 115, skip this step, and are cleared on the next call.
                If (g_sdi_list.Count = 100) Then
                    Dim sdi As New sdiDevice
                    sdi.setRegs = g_sdi_list

                    ioPanelList.Item(gControlIndex).setVals = sdi

                    g_sdi_list.Clear()
                End If
            Else

                ' An unrecognised key leaves every control unchanged.
                Return False

            End If
        Catch ex As Exception
            ' Any conversion or control error from any layout ends up here. The exception message
            ' is shown and the method reports failure.
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function

#End Region ' Query Methods

#Region " List Methods "


#End Region ' List Methods

#End Region ' Methods

End Class
