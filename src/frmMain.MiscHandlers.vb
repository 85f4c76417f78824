' Event handlers for the main form that drive device communication through the shared
' read_registers, write_registers and ascii_txrx helpers, and that also export data, check for
' updates and set up the connection at startup. Many device actions follow one pattern: call
' set_sending, raise a module-level flag that names the request, do one register read or write,
' clear the flag on both outcomes, then call set_error or set_success. NetworkTable is the shared
' list of MHDevice entries: get_a_device refreshes one entry, the Timer2 handler sorts a copy of
' it for display, and the save handler writes it out as comma-separated text. At startup Timer4
' shows the communications dialog and then starts Timer3, which runs the update check.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub TreeListView2_ColumnClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeListView2.ColumnClick

        MsgBox("here")

    End Sub

    Private Sub TreeListView3_ColumnClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeListView3.ColumnClick

        MsgBox("here")

    End Sub


    ''' <summary>
    ''' Refreshes the device selected in TreeListView1. It finds the NetworkTable entry whose
    ''' extended address matches sub-item 3, replaces that entry with a blank MHDevice that keeps
    ''' only the address, re-reads the device, rebuilds the tree and reports the outcome. get_sig
    ''' and get_factory pass straight through to read_device_formation_parameters.
    ''' </summary>
    Sub get_a_device(ByVal get_sig As Boolean, ByVal get_factory As Boolean)


        Dim tempIndex As Integer
        Dim ext_addr As Integer = -1

        Try

            If cbFullMacWhen.Checked Then
                ' When cbFullMacWhen is checked, "0001" is written before any reading; if that
                ' write fails, the handler returns before the table is touched.
                If write_registers(2, 0, 6329, 1, "0001", 7, 0) = False Then
                    Return
                End If
            End If


            ' The sub-item text is converted implicitly to Integer, so non-numeric text, or having
            ' no selected item, throws and lands in the Catch below.
            ext_addr = TreeListView1.SelectedItems(0).SubItems(3).Text
            For tempIndex = 0 To NetworkTable.Count - 1
                If (ext_addr = NetworkTable(tempIndex).ExtendedAddress) Then
                    gDeviceAddressIndex = tempIndex
                    ' The old entry is discarded rather than updated, so any field the later reads
                    ' do not fill keeps its MHDevice default. gDeviceAddressIndex records the slot
                    ' for the calls below.
                    NetworkTable(tempIndex) = New MHDevice()
                    NetworkTable(tempIndex).ExtendedAddress = ext_addr
                    Exit For
                End If
            Next

            If (ext_addr = -1) Then
                Exit Sub
            End If

            set_sending(0)

            ' A failed read or failed value check does not stop the refresh; the entry is marked
            ' "NA" so it still appears in the rebuilt tree.
            If read_device_formation_parameters(ext_addr, 1, get_sig, ToolStripProgressBar2.Maximum, get_factory) = False Then
                NetworkTable(gDeviceAddressIndex).DeviceType = "NA"
            End If

            If check_dev_init_vals(NetworkTable(gDeviceAddressIndex)) = False Then
                NetworkTable(gDeviceAddressIndex).DeviceType = "NA"
            End If

            If add_tree_nodes(True) = False Then
                set_error("")
                Exit Sub
            End If

            ' This "0000" write runs whether or not cbFullMacWhen was checked, but the early exits
            ' above skip it.
            If write_registers(2, 0, 6329, 1, "0000", 7, 0) = False Then
                Exit Sub
            End If

            set_success()
        Catch ex As Exception
            set_error(ex.Message)


        End Try


    End Sub

    ''' <summary>
    ''' The menu entries map to get_a_device flags: signal quality only here, neither flag in
    ''' ToolStripMenuItem1, and factory info only in GetFactoryInfo.
    ''' </summary>
    Private Sub GetSignalQualityToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetSignalQualityToolStripMenuItem.Click
        get_a_device(True, False)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        get_a_device(False, False)
    End Sub

    Private Sub GetFactoryInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFactoryInfoToolStripMenuItem.Click
        get_a_device(False, True)
    End Sub

    Private Sub mRetry_box_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mRetry_box.ValueChanged

        ' NUM_RETRIES is shared by the reads and writes; btnTestCon_Click overrides it for a while
        ' and then restores the saved value.
        NUM_RETRIES = Convert.ToInt32(mRetry_box.Value)
    End Sub

    'Test connection
    Private Sub btnTestCon_Click(sender As Object, e As EventArgs) Handles btnTestCon.Click
        ' Checks the link with three single-register reads in a fixed order, with retries cut to 2
        ' so a missing device fails quickly. Each read raises its own get_testConn flag only while
        ' it runs. The first failure shows "Not Connected" in red, restores NUM_RETRIES and skips
        ' the remaining reads.
        Dim OldRetries = NUM_RETRIES
        NUM_RETRIES = 2

        lblConStatus.ForeColor = Color.Black
        lblConStatus.Text = "---"
        tbDevInfoConnected.Text = ""

        set_sending(0)
        TabPage3.Select()
        get_testConn = True
        If Not read_registers(2, 0, 6001, 1, 3, 0) Then
            get_testConn = False
            set_error(return_error(3, 0))
            lblConStatus.Text = "Not Connected"
            lblConStatus.ForeColor = Color.Red
            NUM_RETRIES = OldRetries
            Exit Sub
        End If

        get_testConn = False


        get_testConn_slave = True
        If Not read_registers(2, 0, 6808, 1, 3, 0) Then
            get_testConn_slave = False
            set_error(return_error(3, 0))
            lblConStatus.Text = "Not Connected"
            lblConStatus.ForeColor = Color.Red
            NUM_RETRIES = OldRetries
            Exit Sub
        End If

        get_testConn_slave = False


        get_testConn_deviceAddr = True
        If Not read_registers(2, 0, 6401, 1, 3, 0) Then
            get_testConn_deviceAddr = False
            set_error(return_error(3, 0))
            lblConStatus.Text = "Not Connected"
            lblConStatus.ForeColor = Color.Red
            NUM_RETRIES = OldRetries
            Exit Sub
        End If

        get_testConn_deviceAddr = False

        ' Restoring the value here as well as on each failure path keeps the user's retry setting
        ' whichever way the handler leaves.
        NUM_RETRIES = OldRetries

        set_success()
    End Sub

    ''' <summary>
    ''' Sorts the device list for display after a column click; gTLColumn holds the clicked column
    ''' and old_gTLColumn the previous one.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        'if the selected column is the same column as before then switch the asceding to descending
        'stop the timer in case the user spams the buttons on the listview
        Dim newNetTable As List(Of MHDevice) = New List(Of MHDevice)
        Dim tempIndex As Integer = 0

        ' Sorting a copy leaves the order of NetworkTable itself unchanged, so indexes into it
        ' still point at the same devices.
        For tempIndex = 0 To NetworkTable.Count - 1
            newNetTable.Add(NetworkTable(tempIndex))
        Next

        ' Example: clicks on column 3, then 3 again, then 5. The second click flips the direction,
        ' and the click on 5 resets it to ascending.
        If old_gTLColumn = gTLColumn Then
            sortAscending = Not sortAscending
        Else
            sortAscending = True
        End If

        Timer2.Stop()
        old_gTLColumn = gTLColumn


        'now examine what column the user selected so that the correct sort is done
        Select Case gTLColumn
            ' Column 0 is not sorted from the copy. The tree is rebuilt by add_tree_nodes and the
            ' handler returns before updateTreeListView, with old_gTLColumn already updated.
            Case 0
                If add_tree_nodes(get_sig_quality_box.Checked) = False Then
                    set_error("")
                End If
                Exit Sub
            Case 1
                newNetTable.Sort(New DeviceTypeComparer())
            Case 2
                newNetTable.Sort(New SlaveIDComparer())
            Case 3
                newNetTable.Sort(New ExtAddrComparer())
            Case 4
                newNetTable.Sort(New SignalQualityComparer())
            Case 5
                newNetTable.Sort(New GreenComparer())
            Case 6
                newNetTable.Sort(New YellowComparer())
            Case 7
                newNetTable.Sort(New RedComparer())
            Case 8
                newNetTable.Sort(New MissedComparer())
            Case 9
                newNetTable.Sort(New ModelNumberComparer())
            Case 10
                newNetTable.Sort(New SerialNumberComparer())
            Case 11
                newNetTable.Sort(New RfVerComparer())
            Case 12
                newNetTable.Sort(New RfEEComparer())
            Case 13
                newNetTable.Sort(New LCDVerComparer())
            Case 14
                newNetTable.Sort(New LCDEEComparer())
        End Select

        ' A column index outside 0 to 14 matches no case, so the copy is shown in NetworkTable
        ' order.
        updateTreeListView(newNetTable)

    End Sub

    ''' <summary>
    ''' Reads 16 registers starting at 601 from the address in nudRegMapping under gAddressingMode;
    ''' get_RegMapping is raised only for the duration of the read.
    ''' </summary>
    Private Sub btnGetRegMap_Click(sender As System.Object, e As System.EventArgs) Handles btnGetRegMap.Click
        'enable get reg map flag
        'send get from address for modbus addressed and dr addressed

        set_sending(0)
        get_RegMapping = True
        If Not read_registers(gAddressingMode, Convert.ToInt32(nudRegMapping.Value), 601, 16, 8, 0) Then
            set_error(return_error(8, 0))
            get_RegMapping = False
            Exit Sub
        End If

        get_RegMapping = False
        set_success()

    End Sub

    Private Sub btnSendRegMap_Click(sender As System.Object, e As System.EventArgs) Handles btnSendRegMap.Click
        Dim tempcount As Integer = 0
        Dim regString As String = ""
        Dim curVal As UInt16 = 0
        set_sending(0)
        For tempcount = 0 To regMappValueList.Count - 1
            ' Each value is reduced by one before sending, then written as four uppercase hex
            ' digits. Example: 41 becomes 40, Hex gives "28", and padding gives "0028". Values
            ' below 1 make Convert.ToUInt16 throw.
            curVal = Convert.ToUInt16(regMappValueList(tempcount).Value - 1)
            regString += Hex(curVal).PadLeft(4, "0")
        Next
        ' The register count equals the list length, so regString carries four hex digits per
        ' register. On failure the handler only returns and does not call set_error.
        If Not write_registers(gAddressingMode, Convert.ToInt32(nudRegMapping.Value), 601, regMappValueList.Count, regString, 8, 0) Then
            Exit Sub
        End If


        set_success()

    End Sub

    Private Sub btnGetRegMapVals_Click(sender As System.Object, e As System.EventArgs) Handles btnGetRegMapVals.Click
        'enable get reg map flag
        'send get from address for modbus addressed and dr addressed

        set_sending(0)
        get_RegMappingVals = True
        ' Same pattern as btnGetRegMap_Click, but reads 16 registers from 101 under
        ' get_RegMappingVals.
        If Not read_registers(gAddressingMode, Convert.ToInt32(nudRegMapping.Value), 101, 16, 8, 0) Then
            set_error(return_error(8, 0))
            get_RegMappingVals = False
            Exit Sub
        End If

        get_RegMappingVals = False
        set_success()

    End Sub

    Private Sub btnSendRegMapVals_Click(sender As System.Object, e As System.EventArgs) Handles btnSendRegMapVals.Click
        Dim TempCount As Integer = 0
        Dim regString As String = ""
        Dim curVal As UInt16 = 0
        set_sending(0)

        For TempCount = 0 To regMapppingList.Count - 1
            ' Values go out unchanged here, with no minus one. Example: 300 gives "12C", padded to
            ' "012C".
            curVal = Convert.ToUInt16(regMapppingList(TempCount).Value)
            regString += Hex(curVal).PadLeft(4, "0")
        Next

        If Not write_registers(gAddressingMode, Convert.ToInt32(nudRegMapping.Value), 101, regMapppingList.Count, regString, 8, 0) Then
            Exit Sub
        End If


        set_success()

    End Sub

    ''' <summary>
    ''' Writes NetworkTable as comma-separated text: one header line, then one line per device, with
    ''' each field followed by a comma and values left unquoted.
    ''' </summary>
    Private Sub btnSaveNetwork_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveNetwork.Click
        Dim SaveFileDialog As New SaveFileDialog
        Dim fs As FileStream
        Dim tempIndex As Integer = 0
        Dim filename As String = ""
        Dim tempString As String = ""

        SaveFileDialog.Filter = "Text File|*.txt"
        SaveFileDialog.AddExtension = True

        If (SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            filename = SaveFileDialog.FileName
        Else
            Exit Sub
        End If

        If (filename = "") Then
            MsgBox("Invalid Filename.  Please select a valid file to be written.")
            Exit Sub
        End If

        ' An existing file is deleted first; FileMode.Create would also truncate it.
        If File.Exists(filename) Then
            System.IO.File.Delete(filename)
        End If

        ' Only opening the stream is guarded; if it fails, the message is shown and nothing is
        ' written.
        Try
            fs = New FileStream(filename, FileMode.Create, FileAccess.Write)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim sw As StreamWriter = New StreamWriter(fs)

        sw.BaseStream.Seek(0, SeekOrigin.Begin)

        tempString += "Device,Device Type,MultiHop Radio ID,Device Address,Signal Strength,Green,Yellow,Red,Missed,Model Number,Serial Number,RF Firmware,RF EEPROM,LCD Firmware,LCD EEPROM,"
        sw.Write(tempString)
        sw.Write(Environment.NewLine)
        For tempIndex = 0 To NetworkTable.Count - 1
            tempString = ""
            tempString += NetworkTable(tempIndex).Name + ","
            tempString += NetworkTable(tempIndex).DeviceType + ","
            tempString += NetworkTable(tempIndex).ModbusAddress.ToString + ","
            tempString += NetworkTable(tempIndex).ExtendedAddress.ToString + ","
            ' The Signal Strength column is the sum of the green, yellow and red counts with " %"
            ' appended. Example: 40, 30 and 10 give "80 %".
            tempString += (NetworkTable(tempIndex).GreenCount + NetworkTable(tempIndex).YellowCount + NetworkTable(tempIndex).RedCount).ToString + " %" + ","
            tempString += (NetworkTable(tempIndex).GreenCount).ToString + ","
            tempString += (NetworkTable(tempIndex).YellowCount).ToString + ","
            tempString += (NetworkTable(tempIndex).RedCount).ToString + ","
            tempString += (NetworkTable(tempIndex).MissedCount).ToString + ","
            tempString += NetworkTable(tempIndex).ModelNumber + ","
            tempString += NetworkTable(tempIndex).SerialNumber + ","
            tempString += NetworkTable(tempIndex).RFFirmware + ","
            tempString += NetworkTable(tempIndex).RFEEprom + ","
            tempString += NetworkTable(tempIndex).LCDFirmware + ","
            tempString += NetworkTable(tempIndex).LCDEEprom + ","
            sw.Write(tempString)
            sw.Write(Environment.NewLine)
        Next

        ' Closing the writer flushes it and also closes the underlying FileStream.
        sw.Close()
        sw.Dispose()

    End Sub

    ''' <summary>
    ''' Compares the version in a remote XML document with VER_NUMBER and, when the server's version
    ''' is newer, offers an update through frmUpdate. With showBox False, as when called from
    ''' Timer3, the no-update and connection messages stay silent. Any exception, including a
    ''' version string with fewer than three parts, is handled as a connection failure.
    ''' </summary>
    Public Function check_for_updates(Optional ByVal showBox As Boolean = False) As Boolean

        Try
            Dim sversion() As String
            Dim server_version As String
            Dim cver() As String
            set_sending(0)

            'insert the uri of your xml here!
            xmlVersionDoc.XmlResolver = Nothing
            ' With XmlResolver cleared on the line above, loading does not fetch external
            ' resources such as a DTD. The text of the first "version" element is taken as the
            ' server version.
            xmlVersionDoc.Load("http://updates.example/software_version/mct.xml")

            Dim root As Xml.XmlNodeList
            root = xmlVersionDoc.GetElementsByTagName("version")
            server_version = root(0).InnerText

            ' Each of the first three dot-separated parts is padded to three digits and the parts
            ' are joined, so the versions compare as plain numbers. Example: server "1.2.10"
            ' becomes 001002010 and current "1.10.0" becomes 001010000, so no update is offered.
            sversion = server_version.Split(".")
            cver = VER_NUMBER.Split(".")
            sversion(0) = sversion(0).PadLeft(3, "0")
            sversion(1) = sversion(1).PadLeft(3, "0")
            sversion(2) = sversion(2).PadLeft(3, "0")
            cver(0) = cver(0).PadLeft(3, "0")
            cver(1) = cver(1).PadLeft(3, "0")
            cver(2) = cver(2).PadLeft(3, "0")

            If Int(sversion(0) + sversion(1) + sversion(2)) > Int(cver(0) + cver(1) + cver(2)) Then
                Using fupdate As New frmUpdate
                    ' showAgain is seeded from My.Settings.dontShowUpdates and saved back to it
                    ' whichever button closes the dialog.
                    fupdate.showAgain = My.Settings.dontShowUpdates
                    If fupdate.ShowDialog = Windows.Forms.DialogResult.OK Then

                        ' Only "32" and "64" open a download; any other BUILD_BIT_TYPE still shows
                        ' the closing message and closes the form.
                        If (BUILD_BIT_TYPE = "32") Then
                            Process.Start("http://downloads.example/intradoc-cgi/nph-idc_cgi.exe?IdcService=GET_FILE&dDocName=b_3073111&RevisionSelectionMethod=Latest&Rendition=web")
                        End If

                        If (BUILD_BIT_TYPE = "64") Then
                            Process.Start("http://downloads.example/intradoc-cgi/nph-idc_cgi.exe?IdcService=GET_FILE&dDocName=b_3073111-1&RevisionSelectionMethod=Latest&Rendition=web")

                        End If

                        MsgBox("This program will need to close while the new file is downloaded and installed.")
                        My.Settings.dontShowUpdates = fupdate.showAgain
                        Me.Close()
                    Else
                        My.Settings.dontShowUpdates = fupdate.showAgain
                    End If
                End Using
            Else
                If showBox Then
                    MsgBox("There are no software updates at this time.")
                End If
            End If
        Catch ex As Exception
            If showBox Then
                MsgBox("Could not connect to the server.  Ensure you have an internet connection and try again.")
            End If
        End Try

        ' set_success runs on every path, including a failed connection.
        set_success()

    End Function

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The timer is stopped first so the check runs once each time the timer is started, which
        ' Timer4_Tick does after the connection dialog.
        Timer3.Stop()

        If (My.Settings.dontShowUpdates = False) Then
            check_for_updates()
        End If

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' One-shot startup step: shows SelectComms seeded with the current timeout and port,
        ' copies the user's choices into the form's controls, then starts Timer3 for the update
        ' check.
        Timer4.Stop()
        Using f As New SelectComms
            f.modbusTimeout = MODBUS_TIMEOUT
            f.COMport = COMPort
            f.ShowDialog()

            If f.DialogResult = DialogResult.OK Then
                Dim temparray As ArrayList
                ' f.index is read by position: 0 is the port index, 1 the baud index, 2 the parity
                ' index, 3 the serial-or-TCP flag and 4 the IP text.
                temparray = f.index
                ip_addr_box.Text = temparray(4)
                ComPortsBox.SelectedIndex = temparray(0)
                BaudRateBox.SelectedIndex = temparray(1)
                parity_box.SelectedIndex = temparray(2)

                ' A true flag selects Modbus serial and disables connect. Otherwise Modbus TCP is
                ' checked and the status shows the IP address.
                If (temparray(3)) Then
                    modB_serial_cb.Checked = True
                    connect.Enabled = False
                    If (modB_tcp_cb.Checked = False) Then
                        status_com_1.Text = COMPort.PortName
                    End If
                Else
                    modB_tcp_cb.Checked = True
                    ip_addr_box.Text = temparray(4)
                    If (modB_tcp_cb.Checked = True) Then
                        status_com_1.Text = ip_addr_box.Text
                    End If
                End If
            Else
                ' On cancel, the same settings are copied if f.index holds them, any error from
                ' that copy is ignored, and the main form closes.
                Dim temparray As ArrayList
                Try

                    temparray = f.index
                    ip_addr_box.Text = temparray(4)
                    ComPortsBox.SelectedIndex = temparray(0)
                    BaudRateBox.SelectedIndex = temparray(1)
                    parity_box.SelectedIndex = temparray(2)
                Catch ex As Exception

                End Try

                Me.Close()
            End If
        End Using
        Timer3.Start()



    End Sub

    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        check_for_updates(True)
    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Using f1 As New frmUnknownDevice

            f1.PartNumber = 125896
            f1.DeviceName = "klaghsjklghasfjklghaskl asj"

            ' UpdateLabels is called after both properties are assigned and before the dialog
            ' opens.
            f1.UpdateLabels()

            If (f1.ShowDialog = DialogResult.OK) Then

            End If
        End Using

    End Sub

    Private Sub LinkLabel8_LinkClicked_1(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox(COMPort.IsOpen.ToString())
    End Sub

    ''' <summary>
    ''' Returns the ASCII bytes of str as lowercase hex with no separators; characters outside ASCII
    ''' become '?' before conversion, and bytes below 16 give a single digit. Example: "AB" gives
    ''' "4142" and a space gives "20".
    ''' </summary>
    Function StringToHex(ByVal str As String) As String

        Dim hex As New StringBuilder()

        Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(str)

        For i As Integer = 0 To bytes.Length - 1
            hex.Append(bytes(i).ToString("x"))
        Next i

        Return hex.ToString()

    End Function

    ''' <summary>
    ''' Renames the selected device. The name from frmName is padded, reversed, hex-encoded and
    ''' written as 9 registers from 4201, using addressing mode 1 and the extended address in
    ''' sub-item 3. The tree text and the NetworkTable entry change only after the write succeeds.
    ''' </summary>
    Private Sub EditDeviceNameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditDeviceNameToolStripMenuItem.Click
        Dim tempstring As String = ""
        Dim reversed_name As String = ""
        Dim tempIndex As Integer = 0

        Using f As New frmName
            f.ShowDialog()

            If (f.DialogResult = DialogResult.OK) Then
                set_sending(0)
                tempstring = f.TextBox1.Text

                'limit string to 18 characters
                While (tempstring.Length <> 18)

                    tempstring = tempstring + " "

                End While

                ' The reversal walks the padded string from its last character to its first.
                ' Example: "AB" padded to 18 is "AB" plus 16 spaces; reversed it is 16 spaces plus
                ' "BA"; in hex it is "20" sixteen times followed by "4241". That makes 36 hex
                ' digits, four per register for the 9 registers written.
                tempIndex = tempstring.Length

                While (tempIndex >= 1)
                    reversed_name = reversed_name + tempstring.Substring(tempIndex - 1, 1)
                    tempIndex = tempIndex - 1

                End While

                tempstring = StringToHex(reversed_name)

                'write the register
                write_system_params = True

                ' write_system_params is raised only around this write and is cleared on both
                ' outcomes.
                If Not write_registers(1, TreeListView1.SelectedItems(0).SubItems(3).Text, 4201, 9, tempstring, 0, 0) Then
                    write_system_params = False
                    Exit Sub
                End If

                write_system_params = False
                'set the text on the list
                TreeListView1.SelectedItems(0).SubItems(0).Text = f.TextBox1.Text
                For Each dev As MHDevice In NetworkTable
                    ' Every entry with that extended address is renamed, not only the first.
                    If dev.ExtendedAddress = TreeListView1.SelectedItems(0).SubItems(3).Text Then dev.Name = f.TextBox1.Text
                Next

                set_success()

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Reads one register at 6503 from the device at offset_addr under get_num_devs_flag, and fills
    ''' the progress bar on success.
    ''' </summary>
    Private Sub max_num_get_Click(sender As System.Object, e As System.EventArgs) Handles max_num_get.Click
        set_sending_get()
        get_num_devs_flag = True

        If Not read_registers(gAddressingMode, Convert.ToInt32(offset_addr.Value), 6503, 1, 6, 0) Then
            get_num_devs_flag = False
            set_error(return_error(6, 0))
            Exit Sub
        End If
        get_num_devs_flag = False
        ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
        set_success()
    End Sub

    Private Sub max_num_send_Click(sender As System.Object, e As System.EventArgs) Handles max_num_send.Click
        set_sending_get()

        ' The max_dev_box value is sent as four hex digits. Example: 50 gives "32", padded to
        ' "0032".
        If Not write_registers(gAddressingMode, Convert.ToInt32(offset_addr.Value), 6503, 1, Hex(max_dev_box.Value).PadLeft(4, "0"), 6, 0) Then
            Exit Sub
        End If

        ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum

        set_success()

    End Sub

    Private Sub query_network_box_ValueChanged(sender As System.Object, e As System.EventArgs) Handles query_network_box.ValueChanged

    End Sub

    Private Sub network_modbus_label_Click(sender As System.Object, e As System.EventArgs) Handles network_modbus_label.Click

    End Sub

    Private Sub network_dr_addressing_label_Click(sender As System.Object, e As System.EventArgs) Handles network_dr_addressing_label.Click

    End Sub

    Private Sub get_sig_quality_box_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles get_sig_quality_box.CheckedChanged

    End Sub

    Private Sub get_factory_box_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles get_factory_box.CheckedChanged

    End Sub

    ''' <summary>
    ''' Runs a fixed AT command script through ascii_txrx, and each step must succeed before the
    ''' next one runs. write_at_cmd_flag stays raised for the whole script and is cleared on every
    ''' exit.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim request As Object

        write_at_cmd_flag = True

        If Not ascii_txrx("AAT" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        If Not ascii_txrx("ATE0" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        If Not ascii_txrx("AAT" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If


        If Not ascii_txrx("AT!OEM=176" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If


        If Not ascii_txrx("AT!SWI=97" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        If Not ascii_txrx("AT+CSQ" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If


        If Not ascii_txrx("AT!PADSETUP=1,2,203.0.113.10,0,12099,0" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        If Not ascii_txrx("AT!PADCONF=1,0,100,0,0,0" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        If Not ascii_txrx("AT!PADCONN=1" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        ' The request is plain HTTP/1.1 text with CRLF line ends; the final empty CRLF line marks
        ' the end of the headers.
        request = "GET /pushtest/Push.aspx?id=4000&reg1=1 HTTP/1.1" + vbCr + vbLf
        request += "Accept: image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, application/x-shockwave-flash, application/x-ms-application " + vbCr + vbLf
        request += "Accept-Language : en-us " + vbCr + vbLf
        request += "UA-CPU : x86 " + vbCr + vbLf
        request += "Accept-Encoding : gzip, deflate " + vbCr + vbLf
        request += "User-Agent: Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1; .NET CLR 1.1.4322; .NET CLR 2.0.50727; .NET CLR 3.0.4506.2152; .NET CLR) " + vbCr + vbLf
        request += "Host: 192.168.0.1 " + vbCr + vbLf
        request += "Connection: Keep-Alive " + vbCr + vbLf
        request += vbCr + vbLf


        If Not ascii_txrx(request, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        ' The one-second pauses on each side of "+++", which is sent with no carriage return, give
        ' the guard time Hayes-style modems need to treat it as an escape to command mode rather
        ' than as data.
        Threading.Thread.Sleep(1000)

        If Not ascii_txrx("+++", 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        Threading.Thread.Sleep(1000)

        If Not ascii_txrx("AT!PADDISCONN" + vbCr, 1) Then
            write_at_cmd_flag = False
            Exit Sub
        End If

        write_at_cmd_flag = False
    End Sub

    ''' <summary>
    ''' Changes the device's serial baud rate. The chosen rate picks three codes from a fixed table
    ''' and the user confirms the reset. Three ASCII steps then run in order: entering command mode
    ''' with getCommandSequence, sending the ATBD command, and sending ATRM.
    ''' </summary>
    Private Sub btnSetDevBaud_Click(sender As System.Object, e As System.EventArgs) Handles btnSetDevBaud.Click
        Dim sequence As String = ""
        Dim mt As String = ""
        Dim mu As String = ""
        Dim baudrate As String = ""

        If (cbDevBaudRate.SelectedItem = "1200") Then mt = "F0" : mu = "1" : baudrate = "4"
        If (cbDevBaudRate.SelectedItem = "2400") Then mt = "72" : mu = "1" : baudrate = "B"
        If (cbDevBaudRate.SelectedItem = "9600") Then mt = "72" : mu = "0" : baudrate = "1"
        If (cbDevBaudRate.SelectedItem = "19200") Then mt = "72" : mu = "0" : baudrate = "0"
        If (cbDevBaudRate.SelectedItem = "38400") Then mt = "72" : mu = "0" : baudrate = "2"
        If (cbDevBaudRate.SelectedItem = "57600") Then mt = "72" : mu = "0" : baudrate = "5"
        If (cbDevBaudRate.SelectedItem = "115200") Then mt = "72" : mu = "0" : baudrate = "7"

        ' An empty mt means the selection matched none of the seven listed rates.
        If (mt = "") Then
            MsgBox("You have selecteded and unsupported buadrate. Please select a baud rate.")
            Exit Sub
        End If

        Using warning As New warning
            warning.Label1.Text = "This action will reset the device. Continue?"

            If (warning.ShowDialog <> DialogResult.OK) Then
                Exit Sub
            End If
        End Using

        set_sending(0)
        ToolStripProgressBar2.Value = 20
        sequence = getCommandSequence()

        enter_flag = True
        ' enter_flag, gSetBaud and exit_flag are each raised only around their own exchange.
        If (ascii_txrx(sequence, 5)) Then
            enter_flag = False
        Else
            set_error("")
            enter_flag = False
            Exit Sub
        End If

        ToolStripProgressBar2.Value = 40

        ' Example: 9600 builds "ATBD1,MT72,MU0".
        sequence = "ATBD" + baudrate + ",MT" + mt + ",MU" + mu

        gSetBaud = True

        If (ascii_txrx(sequence, 10)) Then
            gSetBaud = False
        Else
            gSetBaud = False
            set_error("")
            Exit Sub
        End If

        ToolStripProgressBar2.Value = 60

        sequence = "ATRM"

        exit_flag = True

        ' A failed ATRM exchange does not stop the handler; it still sets the progress bar to 80
        ' and calls set_success.
        If (ascii_txrx(sequence, 10)) Then
            exit_flag = False
        Else
            exit_flag = False
        End If

        ToolStripProgressBar2.Value = 80

        exit_flag = False

        set_success()
    End Sub
    ''' <summary>
    ''' Repeats the selected cbCommandSequence item three times; a selection of "a" gives "aaa".
    ''' </summary>
    Private Function getCommandSequence() As String
        Return cbCommandSequence.SelectedItem + cbCommandSequence.SelectedItem + cbCommandSequence.SelectedItem
    End Function

End Class
