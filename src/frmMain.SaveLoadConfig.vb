' Saves a device's configuration to XML and writes a saved configuration back to one or more
' devices, and opens the manuals and help file. Saving reads a part number and then five parameter
' groups from the single device in sConfig_dev_addr. Each group's register ranges come from
' gDeviceNode, and doSave then turns the five parameter lists into a file. Each group reader
' clears its list, then raises its save_* flag and sets gStartAddr only while each range is being
' read, so the readers must run before doSave. Loading parses such a file and, for each ticked
' group, send_config_params packs consecutive registers into block writes. Each block goes to
' every visible device address box, which add_dev_label and rem_dev show and hide through
' gDevAddrListIndex.
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the manual PDF under ResourceFilePathPrefix through the shell; any failure, such as a
    ''' missing file or no program registered for PDF files, is shown in a message box rather than
    ''' raised.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Process.Start(ResourceFilePathPrefix & "Data Radio Apps Manual.pdf")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the compiled help file at its index tab; errors from finding or opening it are
    ''' reported the same way as the PDF links.
    ''' </summary>
    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Try
            Help.ShowHelp(Me, ResourceFilePathPrefix & "MultiHopConfigTool_HelpFile.chm", HelpNavigator.AssociateIndex)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the manual link, for a second PDF under the same prefix.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Try
            Process.Start(ResourceFilePathPrefix & "150473_MultiHopConfigTool.pdf")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '*************************************************************************************************
    '*  [Register Commands]
    '*************************************************************************************************

    '   +=========+
    '   |Save File|
    '   +=========+


    Private Sub sConfigBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sConfigBrowse.Click
        ' Only picks the target path for a save; nothing is read from the device here. On Cancel
        ' both sConfigFilename and its text box keep their previous values.
        Dim file_dialog As New SaveFileDialog
        file_dialog.Filter = "XML File|*.xml"
        file_dialog.AddExtension = True
        If file_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            sConfigFilename = file_dialog.FileName
            sConfigFilename_box.Text = sConfigFilename
        End If
    End Sub

    ''' <summary>
    ''' Reads the part number and then the five parameter groups from the single device at
    ''' sConfig_dev_addr, moves the status bar on after each stage, and finally writes the collected
    ''' data with doSave. A failing stage has already reported itself, so the handler just stops,
    ''' leaving the file unwritten and the bar part-way.
    ''' </summary>
    Private Sub ConfigSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigSaveButton.Click

        Dim lStep As Double = 0

        ' The text box is checked here, while doSave writes to sConfigFilename and repeats its own
        ' empty-name check.
        If sConfigFilename_box.Text = "" Then
            MsgBox("You must provide a filename before downloading.")
            Exit Sub
        End If

        ToolStripProgressBar2.Value = ToolStripProgressBar2.Minimum
        ' The bar's range is split into sevenths; with a Maximum of 100 each step_tBar call is
        ' given about 14.3.
        lStep = ToolStripProgressBar2.Maximum / 7

        Call set_sending(0)

        'Get Part Number
        get_save_device_pn = True
        ' Reads 3 registers starting at 4111 from the device. get_save_device_pn is True only
        ' while this read runs and is cleared on both the success and failure paths, so no later
        ' read runs with it raised.
        If read_registers(gAddressingMode, Convert.ToInt32(sConfig_dev_addr.Value), 4111, 3, 1, 0) = False Then
            get_save_device_pn = False
            Call set_error(return_error(9, 0))
            Exit Sub
        End If
        get_save_device_pn = False
        step_tBar(lStep)

        ' The group readers run in the same order as the group elements doSave writes; each one
        ' that fails has already called set_error, so the handler only needs to stop.
        If get_io_parameters() = False Then
            Exit Sub
        End If
        step_tBar(lStep)

        If get_device_parameters() = False Then
            Exit Sub
        End If
        step_tBar(lStep)

        If get_radio_parameters() = False Then
            Exit Sub
        End If
        step_tBar(lStep)

        If get_network_parameters() = False Then
            Exit Sub
        End If
        step_tBar(lStep)

        If get_application_parameters() = False Then
            Exit Sub
        End If
        step_tBar(lStep)

        ' doSave gives no reason when it fails, so set_error gets an empty message; doSave also
        ' returns False for an empty sConfigFilename, after showing its own message box.
        If doSave() = False Then
            Call set_error("")
        Else
            Call set_success()
        End If
    End Sub

    '*************************************************************************************************
    '*  [Functions]
    '*************************************************************************************************

    '********************************************************************************************************************************
    '* subroutine description: get io parameters
    '********************************************************************************************************************************

    Public Function get_io_parameters() As Boolean
        ' Reads every register range listed as group elements under io_parameters/param_sections
        ' of gDeviceNode from the device at sConfig_dev_addr; the other four group readers look
        ' for section elements instead.
        Dim lStartAddr As Integer = 0
        Dim lRegCount As Integer = 0
        Try

            'find start/end addr
            Dim lElement As Xml.XmlElement = gDeviceNode("io_parameters")("param_sections")
            ' GetElementsByTagName matches group elements at any depth below param_sections, in
            ' document order, so nested entries are read as well.
            Dim lRegisters As XmlNodeList = lElement.GetElementsByTagName("group")

            ' The list is emptied before any read, so entries from an earlier save never reach
            ' doSave; with no ranges it stays empty and the method returns True.
            io_parameters_list.Clear()
            If lRegisters.Count = 0 Then
                Return True
            End If

            For Each entry As XmlNode In lRegisters
                'now get start addr
                lStartAddr = Int((entry("start_addr").InnerText))
                ' Both ends are inclusive: start_addr 100 and end_addr 104 give a count of 5.
                lRegCount = Int((entry("end_addr").InnerText)) - lStartAddr + 1
                ' gStartAddr and save_io_parameters are set just before the read so they describe
                ' the range in flight; the flag is dropped again whether the read succeeds, fails
                ' or throws.
                gStartAddr = lStartAddr

                save_io_parameters = True
                If read_registers(gAddressingMode, Convert.ToInt32(sConfig_dev_addr.Value), lStartAddr, lRegCount, 1, 0) = False Then
                    Call set_error(return_error(9, 0))
                    save_io_parameters = False
                    ' The first failing range stops the loop; ranges already read are kept in
                    ' whatever state the read left them.
                    Return False
                End If
                save_io_parameters = False
            Next
        Catch ex As Exception
            ' A missing io_parameters or param_sections element, or a missing start_addr or
            ' end_addr child, shows up here as an exception whose message goes to set_error.
            save_io_parameters = False
            Call set_error(ex.Message)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************************************************************
    '* subroutine description: get device parameters
    '********************************************************************************************************************************

    Public Function get_device_parameters() As Boolean
        ' Same scheme as get_io_parameters for the device_parameters ranges, read as section
        ' elements, with save_device_parameters raised during each read and device_parameters_list
        ' cleared first.
        Dim lStartAddr As Integer = 0
        Dim lRegCount As Integer = 0
        Try

            'find start/end addr
            Dim lElement As Xml.XmlElement = gDeviceNode("device_parameters")("param_sections")
            Dim lRegisters As XmlNodeList = lElement.GetElementsByTagName("section")

            device_parameters_list.Clear()
            If lRegisters.Count = 0 Then
                Return True
            End If

            For Each entry As XmlNode In lRegisters
                'now get start addr
                lStartAddr = Int((entry("start_addr").InnerText))
                ' Inclusive range again: a section from 4000 to 4009 reads 10 registers in one
                ' call.
                lRegCount = Int((entry("end_addr").InnerText)) - lStartAddr + 1
                gStartAddr = lStartAddr

                save_device_parameters = True
                If read_registers(gAddressingMode, Convert.ToInt32(sConfig_dev_addr.Value), lStartAddr, lRegCount, 1, 0) = False Then
                    Call set_error(return_error(9, 0))
                    save_device_parameters = False
                    Return False
                End If
                save_device_parameters = False
            Next
        Catch ex As Exception
            save_device_parameters = False
            Call set_error(ex.Message)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************************************************************
    '* subroutine description: get radio parameters
    '********************************************************************************************************************************

    Public Function get_radio_parameters() As Boolean
        ' Same scheme for the radio_parameters sections, using save_radio_parameters and
        ' radio_parameters_list.
        Dim lStartAddr As Integer = 0
        Dim lRegCount As Integer = 0
        Try

            'find start/end addr
            Dim lElement As Xml.XmlElement = gDeviceNode("radio_parameters")("param_sections")
            Dim lRegisters As XmlNodeList = lElement.GetElementsByTagName("section")

            radio_parameters_list.Clear()
            If lRegisters.Count = 0 Then
                Return True
            End If

            For Each entry As XmlNode In lRegisters
                'now get start addr
                lStartAddr = Int((entry("start_addr").InnerText))
                lRegCount = Int((entry("end_addr").InnerText)) - lStartAddr + 1
                gStartAddr = lStartAddr

                save_radio_parameters = True
                If read_registers(gAddressingMode, Convert.ToInt32(sConfig_dev_addr.Value), lStartAddr, lRegCount, 1, 0) = False Then
                    Call set_error(return_error(9, 0))
                    save_radio_parameters = False
                    Return False
                End If
                save_radio_parameters = False
            Next
        Catch ex As Exception
            save_radio_parameters = False
            Call set_error(ex.Message)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************************************************************
    '* subroutine description: get network parameters
    '********************************************************************************************************************************

    Public Function get_network_parameters() As Boolean
        ' Same scheme for the network_parameters sections, using save_network_parameters and
        ' network_parameters_list.
        Dim lStartAddr As Integer = 0
        Dim lRegCount As Integer = 0
        Try

            'find start/end addr
            Dim lElement As Xml.XmlElement = gDeviceNode("network_parameters")("param_sections")
            Dim lRegisters As XmlNodeList = lElement.GetElementsByTagName("section")

            network_parameters_list.Clear()
            If lRegisters.Count = 0 Then
                Return True
            End If

            For Each entry As XmlNode In lRegisters
                'now get start addr
                lStartAddr = Int((entry("start_addr").InnerText))
                lRegCount = Int((entry("end_addr").InnerText)) - lStartAddr + 1
                gStartAddr = lStartAddr

                save_network_parameters = True
                If read_registers(gAddressingMode, Convert.ToInt32(sConfig_dev_addr.Value), lStartAddr, lRegCount, 1, 0) = False Then
                    Call set_error(return_error(9, 0))
                    save_network_parameters = False
                    Return False
                End If
                save_network_parameters = False
            Next
        Catch ex As Exception
            save_network_parameters = False
            Call set_error(ex.Message)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************************************************************
    '* subroutine description: get application parameters
    '********************************************************************************************************************************

    Public Function get_application_parameters() As Boolean
        ' Same scheme for the application_parameters sections, using save_application_parameters
        ' and application_parameters_list; it is the last reader before doSave.
        Dim lStartAddr As Integer = 0
        Dim lRegCount As Integer = 0
        Try

            'find start/end addr
            Dim lElement As Xml.XmlElement = gDeviceNode("application_parameters")("param_sections")
            Dim lRegisters As XmlNodeList = lElement.GetElementsByTagName("section")

            application_parameters_list.Clear()
            If lRegisters.Count = 0 Then
                Return True
            End If

            For Each entry As XmlNode In lRegisters
                'now get start addr
                lStartAddr = Int((entry("start_addr").InnerText))
                lRegCount = Int((entry("end_addr").InnerText)) - lStartAddr + 1
                gStartAddr = lStartAddr

                save_application_parameters = True
                If read_registers(gAddressingMode, Convert.ToInt32(sConfig_dev_addr.Value), lStartAddr, lRegCount, 1, 0) = False Then
                    Call set_error(return_error(9, 0))
                    save_application_parameters = False
                    Return False
                End If
                save_application_parameters = False
            Next
        Catch ex As Exception
            save_application_parameters = False
            Call set_error(ex.Message)
            Return False
        End Try
        Return True
    End Function

    '********************************************************************************************************************************
    '* subroutine description: save the read parameters to the config file
    '********************************************************************************************************************************

    Public Function doSave() As Boolean
        ' Builds a new XML document from gSaveDev and the five parameter lists and saves it to
        ' sConfigFilename, replacing any existing file. The layout is a device root holding
        ' part_number and one element per group, each with dev_data children made of register and
        ' value; ConfigLoadButton_Click and send_config_params read this same layout back.
        Dim xmlData As Xml.XmlElement
        Dim xmlDocument As New Xml.XmlDocument
        Dim xmlBase As XmlElement = Nothing
        Dim xmlRegister As XmlElement = Nothing
        Dim xmlValue As XmlElement = Nothing
        Dim xmlFile As Xml.XmlDeclaration
        Dim current_dev_index As Integer = 0

        Try

            If sConfigFilename = "" Then
                MsgBox("You must first enter a filename.")
                ' Exit Function leaves the Boolean result at its default of False, so the caller
                ' treats an empty name as a failed save.
                Exit Function
            End If

            'first make the xml declaration
            xmlFile = xmlDocument.CreateXmlDeclaration("1.0", vbNullString, vbNullString)
            ' Only the version is set; vbNullString for encoding and standalone leaves those
            ' attributes out of the declaration.
            xmlDocument.AppendChild(xmlFile)

            'now set the main node
            Dim xmlNodeMain As XmlElement = xmlDocument.CreateElement("device")
            xmlDocument.AppendChild(xmlNodeMain)

            'write part number
            Dim xmlNode_pn As XmlElement = xmlDocument.CreateElement("part_number")
            ' The part number is stored as the text form of gSaveDev.
            xmlNode_pn.InnerText = gSaveDev.ToString
            xmlNodeMain.AppendChild(xmlNode_pn)

            '**************** group start *****************
            'write the io
            xmlBase = xmlDocument.CreateElement("io_parameters")
            xmlNodeMain.AppendChild(xmlBase)

            For current_dev_index = 0 To io_parameters_list.Count - 1
                xmlData = xmlDocument.CreateElement("dev_data")
                xmlBase.AppendChild(xmlData)

                xmlRegister = xmlDocument.CreateElement("register")
                ' Index 0 of each list entry becomes the register and index 1 the value, in list
                ' order; send_config_params relies on that order to find runs of consecutive
                ' registers.
                xmlRegister.InnerText = io_parameters_list(current_dev_index)(0)
                xmlData.AppendChild(xmlRegister)

                xmlValue = xmlDocument.CreateElement("value")
                xmlValue.InnerText = io_parameters_list(current_dev_index)(1)
                xmlData.AppendChild(xmlValue)

            Next
            '**************** group end *****************
            'write the device
            xmlBase = xmlDocument.CreateElement("device_parameters")
            xmlNodeMain.AppendChild(xmlBase)

            For current_dev_index = 0 To device_parameters_list.Count - 1
                xmlData = xmlDocument.CreateElement("dev_data")
                xmlBase.AppendChild(xmlData)

                xmlRegister = xmlDocument.CreateElement("register")
                xmlRegister.InnerText = device_parameters_list(current_dev_index)(0)
                xmlData.AppendChild(xmlRegister)

                xmlValue = xmlDocument.CreateElement("value")
                xmlValue.InnerText = device_parameters_list(current_dev_index)(1)
                xmlData.AppendChild(xmlValue)

            Next
            '**************** group end *****************
            'write the radio
            xmlBase = xmlDocument.CreateElement("radio_parameters")
            xmlNodeMain.AppendChild(xmlBase)

            For current_dev_index = 0 To radio_parameters_list.Count - 1
                xmlData = xmlDocument.CreateElement("dev_data")
                xmlBase.AppendChild(xmlData)

                xmlRegister = xmlDocument.CreateElement("register")
                xmlRegister.InnerText = radio_parameters_list(current_dev_index)(0)
                xmlData.AppendChild(xmlRegister)

                xmlValue = xmlDocument.CreateElement("value")
                xmlValue.InnerText = radio_parameters_list(current_dev_index)(1)
                xmlData.AppendChild(xmlValue)

            Next
            '**************** group end *****************
            'write the network
            xmlBase = xmlDocument.CreateElement("network_parameters")
            xmlNodeMain.AppendChild(xmlBase)

            For current_dev_index = 0 To network_parameters_list.Count - 1
                xmlData = xmlDocument.CreateElement("dev_data")
                xmlBase.AppendChild(xmlData)

                xmlRegister = xmlDocument.CreateElement("register")
                xmlRegister.InnerText = network_parameters_list(current_dev_index)(0)
                xmlData.AppendChild(xmlRegister)

                xmlValue = xmlDocument.CreateElement("value")
                xmlValue.InnerText = network_parameters_list(current_dev_index)(1)
                xmlData.AppendChild(xmlValue)

            Next
            '**************** group end *****************
            'write the application
            xmlBase = xmlDocument.CreateElement("application_parameters")
            xmlNodeMain.AppendChild(xmlBase)

            For current_dev_index = 0 To application_parameters_list.Count - 1
                xmlData = xmlDocument.CreateElement("dev_data")
                xmlBase.AppendChild(xmlData)

                xmlRegister = xmlDocument.CreateElement("register")
                xmlRegister.InnerText = application_parameters_list(current_dev_index)(0)
                xmlData.AppendChild(xmlRegister)

                xmlValue = xmlDocument.CreateElement("value")
                xmlValue.InnerText = application_parameters_list(current_dev_index)(1)
                xmlData.AppendChild(xmlValue)

            Next
            '**************** group end *****************


            If sConfigFilename <> "" Then
                xmlDocument.Save(sConfigFilename)
            Else
                MsgBox("You must first enter a filename.")
            End If
        Catch ex As Exception
            ' Any exception, including a failed file write, is turned into a bare False, so the
            ' caller has no message to show.
            Return False
        End Try
        Return True
    End Function

    Private Sub lConfigBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lConfigBrowse.Click
        ' An open dialog by default requires the chosen file to exist; on Cancel lConfigFilename
        ' and its box keep their previous values.
        Dim file_dialog As New OpenFileDialog
        file_dialog.Filter = "XML File|*.xml"
        file_dialog.AddExtension = True
        If file_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            lConfigFilename = file_dialog.FileName
            lConfigFilename_box.Text = lConfigFilename
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen file and writes each ticked group to every visible device address box,
    ''' stopping at the first group that fails.
    ''' </summary>
    Private Sub ConfigLoadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigLoadButton.Click
        Dim xmlDocument As New Xml.XmlDocument
        Dim lStep As Double = 0
        ' The two arrays are parallel: the check box at each index selects the group element name
        ' at the same index.
        Dim lGroups() As CheckBox = {io_param_cb, device_param_cb, radio_param_cb, network_param_cb, app_param_cb}
        Dim lGroupNames() As String = {"io_parameters", "device_parameters", "radio_parameters", "network_parameters", "application_parameters"}

        If lConfigFilename = "" Then
            MsgBox("You must provide a filename before loading.")
            Exit Sub
        End If

        ToolStripProgressBar2.Value = ToolStripProgressBar2.Minimum
        ' The bar moves once per group, ticked or not, so with a Maximum of 100 each of the five
        ' steps is 20.
        lStep = ToolStripProgressBar2.Maximum / lGroups.Length

        Call set_sending(0)

        Try
            xmlDocument.Load(lConfigFilename)
        Catch ex As Exception
            ' A file that cannot be read or parsed is reported with its own message, and set_error
            ' is then called with an empty one.
            MsgBox(ex.Message)
            Call set_error("")
            Exit Sub
        End Try

        'write each checked group to every shown device address
        For iGroup = 0 To lGroups.Length - 1
            If lGroups(iGroup).Checked = True Then
                ' xmlDocument("device") is the root element doSave writes; if the file has no such
                ' root, send_config_params gets Nothing and its Catch shows the resulting error.
                If send_config_params(xmlDocument("device"), lGroupNames(iGroup)) = False Then
                    ' A device that does not answer has already been named by write_registers.
                    If status_error_1.Visible = False Then
                        Call set_error("")
                    End If
                    Exit Sub
                End If
            End If
            step_tBar(lStep)
        Next

        Call set_success()
    End Sub

    '********************************************************************************************************************************
    '* subroutine description: show the next hidden device address box, or hide the last shown one (box 1 stays)
    '********************************************************************************************************************************

    Private Sub add_dev_label_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles add_dev_label.LinkClicked
        ' gDevAddrListIndex counts the address boxes shown, so it is also the index of the next one.
        If gDevAddrListIndex < config_dev_addr_list.Count Then
            config_dev_addr_list(gDevAddrListIndex).Visible = True
            gDevAddrListIndex = gDevAddrListIndex + 1
        End If
        ' Panel 2 is visible only while more than 8 boxes are shown and panel 3 only while more
        ' than 16: going from 8 to 9 boxes shows panel 2, and going from 17 to 16 hides panel 3.
        dev_addr_panel_2.Visible = gDevAddrListIndex > 8
        dev_addr_panel_3.Visible = gDevAddrListIndex > 16
    End Sub

    Private Sub rem_dev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles rem_dev.LinkClicked
        ' The count never drops below 1, so the first box is never hidden here.
        If gDevAddrListIndex > 1 Then
            gDevAddrListIndex = gDevAddrListIndex - 1
            config_dev_addr_list(gDevAddrListIndex).Visible = False
        End If
        dev_addr_panel_2.Visible = gDevAddrListIndex > 8
        dev_addr_panel_3.Visible = gDevAddrListIndex > 16
    End Sub

    '********************************************************************************************************************************
    '* subroutine description: send config parameters
    '********************************************************************************************************************************

    Public Function send_config_params(ByVal pNode As XmlNode, ByVal param_string As String) As Boolean
        ' Groups the dev_data entries of one group element into packages of consecutive registers,
        ' at most 25 each, then writes every package to every visible device address box. A
        ' package holds a start address, a register count and the values of its registers joined
        ' into one string with no separator.
        Dim tempStr As String = ""
        Dim tempRegister As Integer = 0
        Dim commit_package As Boolean = True
        Dim tempArray As ArrayList = New ArrayList
        Dim register_count As Integer = 0
        Dim start_address As Integer = 0

        Try
            Dim groupElement As Xml.XmlElement = pNode(param_string)
            Dim registers As XmlNodeList = groupElement.GetElementsByTagName("dev_data")
            If registers.Count = 0 Then
                Return True
            End If

            For iReg = 0 To registers.Count - 1
                tempRegister = Int(registers(iReg)("register").InnerText)
                ' An entry extends the current package only when its register equals start_address
                ' + register_count, it is not the first entry, and the package holds fewer than 25
                ' registers. Example: registers 10, 11, 12, 20 give packages (10, 3) and (20, 1);
                ' out-of-order or repeated registers also start a new package.
                If tempRegister - 1 = start_address + (register_count - 1) And iReg <> 0 And register_count < 25 Then
                    commit_package = False
                Else
                    commit_package = True
                End If

                If commit_package = True Then
                    'add count, start and value
                    If iReg <> 0 Then
                        tempArray.Add(New ArrayList)
                        tempArray(tempArray.Count - 1).Add(start_address)
                        tempArray(tempArray.Count - 1).Add(register_count)
                        tempArray(tempArray.Count - 1).Add(tempStr)
                    End If

                    tempStr = registers(iReg)("value").InnerText

                    'now set the start of the register
                    start_address = registers(iReg)("register").InnerText
                    register_count = 1
                Else
                    'keep building the string
                    tempStr = tempStr & registers(iReg)("value").InnerText
                    register_count = register_count + 1
                End If
            Next

            'add the final count, start and value
            tempArray.Add(New ArrayList)
            tempArray(tempArray.Count - 1).Add(start_address)
            tempArray(tempArray.Count - 1).Add(register_count)
            tempArray(tempArray.Count - 1).Add(tempStr)

            'now send it
            For iPackage = 0 To tempArray.Count - 1
                ' Packages go out in order, and each one to the visible boxes in index order, so
                ' every device receives package 1 before any receives package 2.
                For idevAddr = 0 To config_dev_addr_list.Count - 1
                    If config_dev_addr_list(idevAddr).Visible = True Then
                        ' The last argument is the box's index, which return_error uses to name
                        ' the device that did not answer.
                        If write_registers(gAddressingMode, config_dev_addr_list(idevAddr).Value, tempArray(iPackage)(0), tempArray(iPackage)(1), tempArray(iPackage)(2), 2, idevAddr) = False Then
                            ' The first failed write ends the whole send; writes already made to
                            ' other devices or from earlier packages stay in place.
                            Return False
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            ' Parse and conversion errors are shown here, and the False result makes the caller
            ' stop the load.
            MsgBox(ex.Message)
            Return False
        End Try

        Return True
    End Function


End Class
