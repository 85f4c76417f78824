' Runs once when the main form loads and prepares storage, communication defaults and the control
' collections that the rest of the form indexes into. It first makes sure a per-user
' application-data folder holds an XML file with a templates root. It then hooks a domain-wide
' unhandled-exception handler and builds the remote I/O table, each in its own Try so a failure
' there does not stop the rest. One large Try block then sets Modbus defaults, fills port and baud
' lists, picks the resource folder, loads two embedded XML resources and groups numbered controls
' into lists, where list position equals the control's number minus one. A final branch on NO_COMM
' either calls set_error or starts Timer4.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.IO
Imports System.Threading
Imports System.Math
Imports System.Xml
Imports StaffDotNet.CollapsiblePanel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the Load event of the Form1 control.
    ''' Establishes user directories for xml settings.
    ''' Initializes modbus timeout and retries.
    ''' Gets available COM ports.
    ''' Sets resource path.
    ''' Initializes variables(flags, timers, lists).
    ''' Grabs Register lables and places them in arrays.
    ''' Grabs Register textboxes and places them in arrays.
    ''' For Data Radio Tab: Grabs Reg Write labels and places them in arrays.
    ''' For Data Radio Tab: Grabs Reg Write NumericUpDowns and places them in arrays.
    ''' For Data Radio Tab: Adds the Register Mapping NumericUpDowns to lists.
    ''' Initializes the Remote I/O tab.
    ''' Hides group boxes and labels.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '---------------------------------------------------
        ' Variable Declarations
        '---------------------------------------------------
        Dim directory As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\EvvoVio"
        ' DirectoryInfo only describes the path, so the folder is created below only when Exists
        ' reports it missing.
        Dim dirPath As New System.IO.DirectoryInfo(directory)
        Dim portName As String
        Dim xmlPath As String
        'check if directory exists
        If Not dirPath.Exists Then
            Try
                dirPath.Create()
            Catch ex As Exception
                ' A failed create is reported and loading carries on; the XML steps below still
                ' use the same folder path.
                MsgBox(ex.Message)
            End Try

        End If
        'creates and initializes XmlDocument if none exists to store templates
        xmlPath = directory + "\UserVariables.xml"
        ' The file is written only when missing, so templates a user has already saved are never
        ' overwritten at startup.
        If Not File.Exists(xmlPath) Then
            Dim templatesDoc As XmlDocument = New XmlDocument()
            Dim rootNode As XmlElement
            ' Passing Nothing for encoding and standalone writes a declaration that carries only
            ' the version attribute.
            Dim dec As XmlDeclaration = templatesDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)
            templatesDoc.AppendChild(dec)
            rootNode = templatesDoc.CreateElement("templates")
            templatesDoc.AppendChild(rootNode)
            ' The saved file holds just the declaration and an empty templates element, giving
            ' template code a root node to append to.
            templatesDoc.Save(xmlPath)
        End If

        'allow all threads to show unhandled exceptions
        Try
            ' Subscribing to AppDomain.UnhandledException routes exceptions that escape on any
            ' thread of this domain to GlobalHandler, not only those raised on the UI thread.
            AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf GlobalHandler
        Catch ex As Exception
            ' A failure to attach the handler goes to DbgEx rather than a message box, and the
            ' form keeps loading.
            DbgEx("Attaching error handler", ex)
        End Try

        'initialize the remote I/O tab
        Try
            ' Kept outside the main Try below so a remote I/O setup error shows its own message
            ' and does not skip the rest of the form setup.
            Call InitRemoteIOTable()
        Catch ex As Exception
            ' The message names the tab first, then the exception text after a blank line.
            MsgBox("Remote I/O tab did not initialize properly" + vbCrLf + vbCrLf + ex.Message)
        End Try

        '---------------------------------------------------
        ' Form/Tab initialization
        '---------------------------------------------------
        'initialize i variable for label loop
        Dim i As Integer = 0

        'begin form initialization
        Try
            'initialize the send button to be disabled
            send_button.Enabled = False
            'initialize copyright label
            copyright_val.Text = COPYRIGHT
            ' VER_NUMBER is concatenated onto a fixed prefix, so the label reads as the prefix
            ' followed by the version text.
            version_number_1.Text = "Version: " + VER_NUMBER

            'initialize progress bar to be hidden
            ToolStripProgressBar2.Visible = False

            'initialize to default timeout value
            MODBUS_TIMEOUT = 3000
            ' A value outside the control's Minimum..Maximum throws, and the Catch at the end
            ' of this block shows the message; every later step is skipped. Keep the steps
            ' below in their current order.
            mTimeout_box.Value = MODBUS_TIMEOUT

            'initialize to number of default retries
            NUM_RETRIES = 5
            ' The retry count is stored in NUM_RETRIES before the control is set, so the variable
            ' holds 5 even if assigning the control throws.
            mRetry_box.Value = NUM_RETRIES

            'initialize dynamic COM port combobox
            Try
                ' SerialPortNames lists the ports present at load time; ports plugged in later do
                ' not appear in the box from this loop.
                For Each portName In My.Computer.Ports.SerialPortNames
                    ' Port enumeration errors are caught by the inner Try, so a port problem does
                    ' not abort the outer initialization block.
                    ComPortsBox.Items.Add(portName)
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            'initialize path for resources based on run mode
            If Debugger.IsAttached Then
                ' Under the debugger the executable runs from a build output folder two levels
                ' below the project, so going up twice reaches the project's resources folder, for
                ' example bin\Debug\..\..\resources\ becomes resources\ beside bin.
                ResourceFilePathPrefix = System.IO.Path.GetFullPath(Application.StartupPath & "\..\..\resources\")
            Else
                ' In a normal run the resources are expected directly beside the executable, and
                ' the trailing backslash lets callers append a file name directly.
                ResourceFilePathPrefix = Application.StartupPath & "\"
            End If

            'initialize to no device communication
            initialization_flag = False

            'initialize status to not show by default
            status_success_1.Visible = False
            ' All five status indicators start hidden so that only the state set later by
            ' communication code is shown.
            status_sending_1.Visible = False
            status_error_1.Visible = False
            status_getting_1.Visible = False
            status_init_1.Visible = False

            'initialize COM port buttons to not refresh by default
            communication_flag = True

            initialization_flag = True
            initialization_flag = False

            'auto sort com ports
            ComPortsBox.Sorted = True

            'autopopulate baud
            BaudRateBox.Items.Add("1200")
            ' The baud list holds seven fixed rates in ascending order, from 1200 up to 115200.
            BaudRateBox.Items.Add("2400")
            BaudRateBox.Items.Add("9600")
            BaudRateBox.Items.Add("19200")
            BaudRateBox.Items.Add("38400")
            BaudRateBox.Items.Add("57600")
            BaudRateBox.Items.Add("115200")

            ' The device baud box gets the same seven rates as the link baud box, in the same
            ' order, so a given index names the same rate in both.
            cbDevBaudRate.Items.Add("1200")
            cbDevBaudRate.Items.Add("2400")
            cbDevBaudRate.Items.Add("9600")
            cbDevBaudRate.Items.Add("19200")
            cbDevBaudRate.Items.Add("38400")
            cbDevBaudRate.Items.Add("57600")
            cbDevBaudRate.Items.Add("115200")

            'Data Radio Tab
            'read in list of all part numbers/device serial numbers
            xmlDoc.LoadXml(My.Resources.bootloader_partNumbers)
            ' Both XML documents are parsed from embedded resource strings; a parse error here
            ' jumps to the Catch and skips every step that follows.
            deviceTemplate.LoadXml(My.Resources.data_radio_device_definition)

            ' Dont show the IO and param groupboxes on data radio tab at start
            io_group_box.Visible = False
            ' These group boxes start hidden and are shown later only by code outside this
            ' handler.
            sys_param_group_box.Visible = False
            restore_dev_group_box.Visible = False

            ' Add lists to a list of lists so it can be ianized
            For i = 0 To 39
                ' Forty empty ArrayLists are made first because each register row below is reached
                ' by index, and indexing a missing row would throw.
                rrList.Add(New ArrayList)
            Next

            ' Position 0 of each row is its label, and rrList(n) holds the controls numbered n+1.
            rrList(0).Add(reg_lbl_1)
            rrList(1).Add(reg_lbl_2)
            rrList(2).Add(reg_lbl_3)
            rrList(3).Add(reg_lbl_4)
            rrList(4).Add(reg_lbl_5)
            rrList(5).Add(reg_lbl_6)
            rrList(6).Add(reg_lbl_7)
            rrList(7).Add(reg_lbl_8)
            rrList(8).Add(reg_lbl_9)
            rrList(9).Add(reg_lbl_10)
            rrList(10).Add(reg_lbl_11)
            rrList(11).Add(reg_lbl_12)
            rrList(12).Add(reg_lbl_13)
            rrList(13).Add(reg_lbl_14)
            rrList(14).Add(reg_lbl_15)
            rrList(15).Add(reg_lbl_16)
            rrList(16).Add(reg_lbl_17)
            rrList(17).Add(reg_lbl_18)
            rrList(18).Add(reg_lbl_19)
            rrList(19).Add(reg_lbl_20)
            rrList(20).Add(reg_lbl_21)
            rrList(21).Add(reg_lbl_22)
            rrList(22).Add(reg_lbl_23)
            rrList(23).Add(reg_lbl_24)
            rrList(24).Add(reg_lbl_25)
            rrList(25).Add(reg_lbl_26)
            rrList(26).Add(reg_lbl_27)
            rrList(27).Add(reg_lbl_28)
            rrList(28).Add(reg_lbl_29)
            rrList(29).Add(reg_lbl_30)
            rrList(30).Add(reg_lbl_31)
            rrList(31).Add(reg_lbl_32)
            rrList(32).Add(reg_lbl_33)
            rrList(33).Add(reg_lbl_34)
            rrList(34).Add(reg_lbl_35)
            rrList(35).Add(reg_lbl_36)
            rrList(36).Add(reg_lbl_37)
            rrList(37).Add(reg_lbl_38)
            rrList(38).Add(reg_lbl_39)
            rrList(39).Add(reg_lbl_40)

            ' Position 1 of each row is its value textbox, added after the label, so each row
            ' always reads label first and box second.
            rrList(0).Add(reg_box_1)
            rrList(1).Add(reg_box_2)
            rrList(2).Add(reg_box_3)
            rrList(3).Add(reg_box_4)
            rrList(4).Add(reg_box_5)
            rrList(5).Add(reg_box_6)
            rrList(6).Add(reg_box_7)
            rrList(7).Add(reg_box_8)
            rrList(8).Add(reg_box_9)
            rrList(9).Add(reg_box_10)
            rrList(10).Add(reg_box_11)
            rrList(11).Add(reg_box_12)
            rrList(12).Add(reg_box_13)
            rrList(13).Add(reg_box_14)
            rrList(14).Add(reg_box_15)
            rrList(15).Add(reg_box_16)
            rrList(16).Add(reg_box_17)
            rrList(17).Add(reg_box_18)
            rrList(18).Add(reg_box_19)
            rrList(19).Add(reg_box_20)
            rrList(20).Add(reg_box_21)
            rrList(21).Add(reg_box_22)
            rrList(22).Add(reg_box_23)
            rrList(23).Add(reg_box_24)
            rrList(24).Add(reg_box_25)
            rrList(25).Add(reg_box_26)
            rrList(26).Add(reg_box_27)
            rrList(27).Add(reg_box_28)
            rrList(28).Add(reg_box_29)
            rrList(29).Add(reg_box_30)
            rrList(30).Add(reg_box_31)
            rrList(31).Add(reg_box_32)
            rrList(32).Add(reg_box_33)
            rrList(33).Add(reg_box_34)
            rrList(34).Add(reg_box_35)
            rrList(35).Add(reg_box_36)
            rrList(36).Add(reg_box_37)
            rrList(37).Add(reg_box_38)
            rrList(38).Add(reg_box_39)
            rrList(39).Add(reg_box_40)

            ' change the command sequence to flash defualt
            cbCommandSequence.SelectedIndex = 0

            ' Set dynamic labels for register read
            For i = 0 To rrList.Count - 1
                ' Each label shows the start register plus its row offset, for example a start of
                ' 100 gives labels 100 through 139; this runs once here and is not tied to later
                ' changes of the start value.
                rrList(i)(0).Text = (rr_start_reg.Value + i).ToString
            Next i

            ' Add lists to a list of lists so it can be ianized
            For i = 0 To 39
                ' The write grid gets forty rows of its own, indexed the same way as the read
                ' grid.
                wrList.Add(New ArrayList)
            Next

            ' As in the read grid, the label must be added first so that it is element 0 of every
            ' row.
            wrList(0).Add(wr_lbl_1)
            wrList(1).Add(wr_lbl_2)
            wrList(2).Add(wr_lbl_3)
            wrList(3).Add(wr_lbl_4)
            wrList(4).Add(wr_lbl_5)
            wrList(5).Add(wr_lbl_6)
            wrList(6).Add(wr_lbl_7)
            wrList(7).Add(wr_lbl_8)
            wrList(8).Add(wr_lbl_9)
            wrList(9).Add(wr_lbl_10)
            wrList(10).Add(wr_lbl_11)
            wrList(11).Add(wr_lbl_12)
            wrList(12).Add(wr_lbl_13)
            wrList(13).Add(wr_lbl_14)
            wrList(14).Add(wr_lbl_15)
            wrList(15).Add(wr_lbl_16)
            wrList(16).Add(wr_lbl_17)
            wrList(17).Add(wr_lbl_18)
            wrList(18).Add(wr_lbl_19)
            wrList(19).Add(wr_lbl_20)
            wrList(20).Add(wr_lbl_21)
            wrList(21).Add(wr_lbl_22)
            wrList(22).Add(wr_lbl_23)
            wrList(23).Add(wr_lbl_24)
            wrList(24).Add(wr_lbl_25)
            wrList(25).Add(wr_lbl_26)
            wrList(26).Add(wr_lbl_27)
            wrList(27).Add(wr_lbl_28)
            wrList(28).Add(wr_lbl_29)
            wrList(29).Add(wr_lbl_30)
            wrList(30).Add(wr_lbl_31)
            wrList(31).Add(wr_lbl_32)
            wrList(32).Add(wr_lbl_33)
            wrList(33).Add(wr_lbl_34)
            wrList(34).Add(wr_lbl_35)
            wrList(35).Add(wr_lbl_36)
            wrList(36).Add(wr_lbl_37)
            wrList(37).Add(wr_lbl_38)
            wrList(38).Add(wr_lbl_39)
            wrList(39).Add(wr_lbl_40)

            ' Set dynamic labels for register write
            For i = 0 To wrList.Count - 1
                ' The labels are numbered before the boxes are added, which works because only
                ' element 0, the label, is read here; with a start of 10, row 39 shows 49.
                wrList(i)(0).Text = (wr_start_reg.Value + i).ToString
            Next i

            ' Each NumericUpDown lands at position 1 of its row, after its label.
            wrList(0).Add(wr_box_1)
            wrList(1).Add(wr_box_2)
            wrList(2).Add(wr_box_3)
            wrList(3).Add(wr_box_4)
            wrList(4).Add(wr_box_5)
            wrList(5).Add(wr_box_6)
            wrList(6).Add(wr_box_7)
            wrList(7).Add(wr_box_8)
            wrList(8).Add(wr_box_9)
            wrList(9).Add(wr_box_10)
            wrList(10).Add(wr_box_11)
            wrList(11).Add(wr_box_12)
            wrList(12).Add(wr_box_13)
            wrList(13).Add(wr_box_14)
            wrList(14).Add(wr_box_15)
            wrList(15).Add(wr_box_16)
            wrList(16).Add(wr_box_17)
            wrList(17).Add(wr_box_18)
            wrList(18).Add(wr_box_19)
            wrList(19).Add(wr_box_20)
            wrList(20).Add(wr_box_21)
            wrList(21).Add(wr_box_22)
            wrList(22).Add(wr_box_23)
            wrList(23).Add(wr_box_24)
            wrList(24).Add(wr_box_25)
            wrList(25).Add(wr_box_26)
            wrList(26).Add(wr_box_27)
            wrList(27).Add(wr_box_28)
            wrList(28).Add(wr_box_29)
            wrList(29).Add(wr_box_30)
            wrList(30).Add(wr_box_31)
            wrList(31).Add(wr_box_32)
            wrList(32).Add(wr_box_33)
            wrList(33).Add(wr_box_34)
            wrList(34).Add(wr_box_35)
            wrList(35).Add(wr_box_36)
            wrList(36).Add(wr_box_37)
            wrList(37).Add(wr_box_38)
            wrList(38).Add(wr_box_39)
            wrList(39).Add(wr_box_40)

            ' Twenty-four address labels are held in number order, so list index n refers to the
            ' label ending in n+1.
            config_dev_addr_list.Add(lConfig_dev_addr_1)
            config_dev_addr_list.Add(lConfig_dev_addr_2)
            config_dev_addr_list.Add(lConfig_dev_addr_3)
            config_dev_addr_list.Add(lConfig_dev_addr_4)
            config_dev_addr_list.Add(lConfig_dev_addr_5)
            config_dev_addr_list.Add(lConfig_dev_addr_6)
            config_dev_addr_list.Add(lConfig_dev_addr_7)
            config_dev_addr_list.Add(lConfig_dev_addr_8)
            config_dev_addr_list.Add(lConfig_dev_addr_9)
            config_dev_addr_list.Add(lConfig_dev_addr_10)
            config_dev_addr_list.Add(lConfig_dev_addr_11)
            config_dev_addr_list.Add(lConfig_dev_addr_12)
            config_dev_addr_list.Add(lConfig_dev_addr_13)
            config_dev_addr_list.Add(lConfig_dev_addr_14)
            config_dev_addr_list.Add(lConfig_dev_addr_15)
            config_dev_addr_list.Add(lConfig_dev_addr_16)
            config_dev_addr_list.Add(lConfig_dev_addr_17)
            config_dev_addr_list.Add(lConfig_dev_addr_18)
            config_dev_addr_list.Add(lConfig_dev_addr_19)
            config_dev_addr_list.Add(lConfig_dev_addr_20)
            config_dev_addr_list.Add(lConfig_dev_addr_21)
            config_dev_addr_list.Add(lConfig_dev_addr_22)
            config_dev_addr_list.Add(lConfig_dev_addr_23)
            config_dev_addr_list.Add(lConfig_dev_addr_24)

            ' Thirty-two collapsible panels are held in number order; cpanel9 matches cPanel9
            ' because Visual Basic names are not case-sensitive.
            cPanelList.Add(cPanel1)
            cPanelList.Add(cPanel2)
            cPanelList.Add(cPanel3)
            cPanelList.Add(cPanel4)
            cPanelList.Add(cPanel5)
            cPanelList.Add(cPanel6)
            cPanelList.Add(cPanel7)
            cPanelList.Add(cPanel8)
            cPanelList.Add(cpanel9)
            cPanelList.Add(cPanel10)
            cPanelList.Add(cPanel11)
            cPanelList.Add(cPanel12)
            cPanelList.Add(cPanel13)
            cPanelList.Add(cPanel14)
            cPanelList.Add(cPanel15)
            cPanelList.Add(cPanel16)
            cPanelList.Add(cPanel17)
            cPanelList.Add(cPanel18)
            cPanelList.Add(cPanel19)
            cPanelList.Add(cPanel20)
            cPanelList.Add(cPanel21)
            cPanelList.Add(cPanel22)
            cPanelList.Add(cPanel23)
            cPanelList.Add(cPanel24)
            cPanelList.Add(cPanel25)
            cPanelList.Add(cPanel26)
            cPanelList.Add(cPanel27)
            cPanelList.Add(cPanel28)
            cPanelList.Add(cPanel29)
            cPanelList.Add(cPanel30)
            cPanelList.Add(cPanel31)
            cPanelList.Add(cPanel32)

            ' Each inner panel sits at the same index as the collapsible panel numbered the same.
            cInnerPanelList.Add(cInnerPanel1)
            cInnerPanelList.Add(cInnerPanel2)
            cInnerPanelList.Add(cInnerPanel3)
            cInnerPanelList.Add(cInnerPanel4)
            cInnerPanelList.Add(cInnerPanel5)
            cInnerPanelList.Add(cInnerPanel6)
            cInnerPanelList.Add(cInnerPanel7)
            cInnerPanelList.Add(cInnerPanel8)
            cInnerPanelList.Add(cInnerPanel9)
            cInnerPanelList.Add(cInnerPanel10)
            cInnerPanelList.Add(cInnerPanel11)
            cInnerPanelList.Add(cInnerPanel12)
            cInnerPanelList.Add(cInnerPanel13)
            cInnerPanelList.Add(cInnerPanel14)
            cInnerPanelList.Add(cInnerPanel15)
            cInnerPanelList.Add(cInnerPanel16)
            cInnerPanelList.Add(cInnerPanel17)
            cInnerPanelList.Add(cInnerPanel18)
            cInnerPanelList.Add(cInnerPanel19)
            cInnerPanelList.Add(cInnerPanel20)
            cInnerPanelList.Add(cInnerPanel21)
            cInnerPanelList.Add(cInnerPanel22)
            cInnerPanelList.Add(cInnerPanel23)
            cInnerPanelList.Add(cInnerPanel24)
            cInnerPanelList.Add(cInnerPanel25)
            cInnerPanelList.Add(cInnerPanel26)
            cInnerPanelList.Add(cInnerPanel27)
            cInnerPanelList.Add(cInnerPanel28)
            cInnerPanelList.Add(cInnerPanel29)
            cInnerPanelList.Add(cInnerPanel30)
            cInnerPanelList.Add(cInnerPanel31)
            cInnerPanelList.Add(cInnerPanel32)

            For i = 0 To 19
                ' Twenty fresh Register objects are created, one per list slot, so later code can
                ' index slots 0 to 19 without checking for Nothing.
                regViewList.Add(New Register)
            Next

            ' The loop relies on every panel having been added to cPanelList above; panels left
            ' out keep their designer settings.
            For Each item As CollapsiblePanel In cPanelList
                'set the expanded height of each panel and hide it
                item.PanelState = PanelStateOptions.Collapsed
                ' The expanded height is set while the panel is collapsed, then the panel is
                ' expanded, so each panel ends up open at 160 pixels but invisible until shown by
                ' other code.
                item.ExpandedHeight = 160
                item.PanelState = PanelStateOptions.Expanded
                ' Hiding comes last so the state and height changes above are already in place
                ' when a panel is later made visible.
                item.Visible = False
            Next

            ' Each inner panel is pinned to 790 by 160 pixels at offset 25, with equal minimum and
            ' maximum sizes so layout cannot resize it.
            Dim innerPnl As Panel
            For Each innerPnl In cInnerPanelList
                innerPnl.Location = New System.Drawing.Point(0, 25)
                innerPnl.MaximumSize = New System.Drawing.Size(790, 160)
                innerPnl.MinimumSize = New System.Drawing.Size(790, 160)
                innerPnl.Size = New System.Drawing.Size(790, 160)
            Next

            ' Add the collapsible panels to a list for easy access
            dpPanelList.Add(dp_cPanel_1)
            ' These list positions are what code using dpPanelList indexes by.
            dpPanelList.Add(dp_cPanel_2)
            dpPanelList.Add(dp_cPanel_3)
            dpPanelList.Add(dp_cPanel_3)

            ' The inner-panel list is filled in the same order as the panel list, so matching
            ' positions refer to each other.
            dpInnerPanelList.Add(dpInnerPanel1)
            dpInnerPanelList.Add(dpInnerPanel2)
            dpInnerPanelList.Add(dpInnerPanel3)
            dpInnerPanelList.Add(dpInnerPanel3)

            ' Find the values for breaking down bitfields in place
            ' in the last 10 registers of the misc config device params
            ' misc config - dev params
            set_dev_param_panel_vals()

            ' hide register addressing information initially
            dr_addressing_label.Visible = False

            ' Register addressing labels stay hidden until other code decides to show them.
            nv_dr_addressing_label.Visible = False

            ' Sixteen register-map controls are kept in number order so a list index selects the
            ' matching mapping slot.
            regMapppingList.Add(nudRegMap_1)
            regMapppingList.Add(nudRegMap_2)
            regMapppingList.Add(nudRegMap_3)
            regMapppingList.Add(nudRegMap_4)
            regMapppingList.Add(nudRegMap_5)
            regMapppingList.Add(nudRegMap_6)
            regMapppingList.Add(nudRegMap_7)
            regMapppingList.Add(nudRegMap_8)
            regMapppingList.Add(nudRegMap_9)
            regMapppingList.Add(nudRegMap_10)
            regMapppingList.Add(nudRegMap_11)
            regMapppingList.Add(nudRegMap_12)
            regMapppingList.Add(nudRegMap_13)
            regMapppingList.Add(nudRegMap_14)
            regMapppingList.Add(nudRegMap_15)
            regMapppingList.Add(nudRegMap_16)

            ' The value controls follow the same number order as the map controls, pairing entries
            ' that share an index.
            regMappValueList.Add(nudRegMapVals_1)
            regMappValueList.Add(nudRegMapVals_2)
            regMappValueList.Add(nudRegMapVals_3)
            regMappValueList.Add(nudRegMapVals_4)
            regMappValueList.Add(nudRegMapVals_5)
            regMappValueList.Add(nudRegMapVals_6)
            regMappValueList.Add(nudRegMapVals_7)
            regMappValueList.Add(nudRegMapVals_8)
            regMappValueList.Add(nudRegMapVals_9)
            regMappValueList.Add(nudRegMapVals_10)
            regMappValueList.Add(nudRegMapVals_11)
            regMappValueList.Add(nudRegMapVals_12)
            regMappValueList.Add(nudRegMapVals_13)
            regMappValueList.Add(nudRegMapVals_14)
            regMappValueList.Add(nudRegMapVals_15)
            regMappValueList.Add(nudRegMapVals_16)

        Catch ex As Exception
            ' Any exception above lands here after showing its message, so setup steps after the
            ' failing line never run.
            MsgBox(ex.Message)
        End Try

        'catch errors => to show error message after MCT is loaded 
        If (NO_COMM) Then
            ' When NO_COMM is set, the error state is set through set_error and Timer4 is not
            ' started.
            set_error("")
        Else
            ' Clearing communication_flag, which was set to True earlier in setup, comes just
            ' before Timer4 starts.
            communication_flag = False
            ' Timer4 is started only on this branch, so its Tick handler runs after Load has
            ' finished.
            Timer4.Start()
        End If
    End Sub

End Class
