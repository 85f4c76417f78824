' Handles the remote I/O master table on the main form: it checks table rows, decodes received
' Modbus command strings and fills each row's controls from read-map replies. HandleMasterTableRX
' parses a buffer, routes it by command type to a Process handler, and writes one trace line
' through DbgTrace into glstMsgs. ProcessMasterTableRead writes into the parallel control lists of
' mCRemIO at the zero-based row taken from the reply's one-based index. The GetTbl helpers build
' the named cell controls for those rows. The rest are progress bar, trace and test handlers, plus
' the communication_flag and g_is_busy guards.
Imports System.Timers
Imports libSXI.SXI.Messaging
Imports System.IO.Ports
Imports libSXI.SXI.DX80
Imports libSXI.SXI
Imports libSXI.SXI.Util
Imports libSXI.SXI.Modbus
Imports libSXI.SXI.DX80.clsRemoteIOEntry
Imports System.Text
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a bit-flag set of DataTypes, where 0 means the row is blank or valid. A blank local
    ''' register returns 0 with no other checks, and an out-of-range local register returns
    ''' LocalRangeError alone. Otherwise the four later checks OR their flags together, so a row
    ''' with map number 0 and a bad slave ID returns NumberError Or SlaveIDError.
    ''' </summary>
    Private Function CheckValid(C As clsRemoteIOEntry) As DataTypes
        Dim localBase As Integer
        Dim R As Integer
        Dim remoteType As String
        Dim slaveID As Integer
        ' Starting from no flags lets a blank row and a fully valid row both come back as 0.
        CheckValid = 0

        localBase = clsModbusCommand.GetBaseAddress(C.LocalRegister)
        If localBase = 0 Then
            'blank register so throw out
        ElseIf Not (localBase >= clsRemoteIOTable.MIN_LOCREG AndAlso localBase <= clsRemoteIOTable.MAX_LOCREG) Then
            CheckValid = DataTypes.LocalRangeError
        Else
            'Map Number
            R = C.MapNumber
            ' Map numbers are one-based, so they run from 1 to the table's row count.
            If R < 1 OrElse R > mCRemIO.RowCount Then
                'error number out of range
                CheckValid = CheckValid Or DataTypes.NumberError
            End If

            'RRegister
            R = clsModbusCommand.GetBaseAddress(C.RemoteRegister)
            If R < clsRemoteIOTable.MIN_REMREG OrElse R > clsRemoteIOTable.MAX_REMREG Then
                'error number out of range
                CheckValid = CheckValid Or DataTypes.RemoteRangeError
            End If

            'RemoteRegister Type
            remoteType = C.RemoteType
            ' "None" is the first item GetTblCombobox puts in the remote type list, and it is
            ' selected by default, so an untouched row fails this check.
            If remoteType = "None" Then
                CheckValid = CheckValid Or DataTypes.TypeError
            End If

            'Slave ID
            slaveID = C.SlaveID
            If slaveID < clsRemoteIOTable.MIN_SLAVID OrElse slaveID > clsRemoteIOTable.MAX_SLAVID Then
                'error id out fo range
                CheckValid = CheckValid Or DataTypes.SlaveIDError
            End If

        End If
    End Function

    ''' <summary>
    ''' Builds a single trace line for the received buffer. If parsing or a handler throws, the
    ''' exception message is added to that same line, and the line is still written by the DbgTrace
    ''' call after the Try block.
    ''' </summary>
    Private Sub HandleMasterTableRX(ByVal sBuffer As String)
        Dim sb As New StringBuilder

        sb.Append(Now.ToString & " : HandleMasterTableRX : " & sBuffer & " : ")

        Try
            Dim C As clsModbusCommand = clsModbusCommand.Parse(sBuffer)

            sb.Append(C.ID & " : " & DebugHex(C.CommandType))

            ' Command types not listed here are only logged and change nothing on the form.
            Select Case C.CommandType
                Case ModbusCommands.ErrorResponseCode
                    ProcessMasterTableErrorCode(C)
                Case ModbusCommands.WriteMasterMapping
                    ProcessMasterTableWrite(C)
                Case ModbusCommands.ReadMasterMapping
                    ProcessMasterTableRead(C)
                    ' Only read-map replies add their field values to the trace line, each as
                    ' hex/decimal or padded text.
                    sb.Append(" : " & Shares.Pad(C.MapIndex.ToString, True, 2, Space(1)))
                    sb.Append(" : " & DebugHex(C.Register))
                    sb.Append(" : " & DebugHex(C.RemoteRegister))
                    sb.Append(" : " & Shares.Pad(C.RemoteID, True, 3, Space(1)))
                    sb.Append(" : " & DebugHex(C.PollTimeout))
                    sb.Append(" : " & DebugHex(C.ThresholdPercentage))
                    sb.Append(" : " & DebugHex(C.Hysteresis))
                Case ModbusCommands.MasterModeTimeDelay
                    ProcessMasterTableDelay(C)
            End Select

        Catch ex As Exception
            sb.Append(ex.Message)
            DbgEx("HandleMasterTableRX", ex)
        End Try

        DbgTrace(sb.ToString)
    End Sub
    ''' <summary>
    ''' Any exception from tracing or from showing the debug form is swallowed, so it never reaches
    ''' HandleMasterTableRX.
    ''' </summary>
    Private Sub ProcessMasterTableErrorCode(pCmd As IModbusCommand_ErrorResponse)
        Try
            DbgTrace("Error Code Received : " & pCmd.ErrorCode.ToString & " : " & pCmd.ExceptionCode.ToString)
            If My.Settings.Setting Then
                ShowDbgFormWithDelay()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A time-delay reply only prompts the user when the slave option is selected.
    ''' </summary>
    Private Sub ProcessMasterTableDelay(C As IModbusCommand_x68_MasterModeTimeDelay)
        If optRemIOSlave.Checked Then
            GetUserInput(frmMsg.CustomMessages.EnteredSlaveMode)
        End If
    End Sub
    Private Sub ProcessMasterTableWrite(C As IModbusCommand_x66_WriteMasterMap)

    End Sub
    ''' <summary>
    ''' The reply's Index is one-based. An index outside 1 to RowCount is ignored, and no control is
    ''' changed.
    ''' </summary>
    Private Sub ProcessMasterTableRead(pCmd As IModbusCommand_x67_ReadMasterMap)
        Dim M_Index As Integer = pCmd.Index - 1
        Dim pollTimeout As Integer

        If M_Index < 0 OrElse M_Index > mCRemIO.RowCount - 1 Then
        Else
            ' WriteNUD sets a value outside the control's range to the control's minimum.
            WriteNUD(mCRemIO.lstLocalRegisters(M_Index), clsModbusCommand.GetBaseAddress(pCmd.LocalRegister))
            WriteNUD(mCRemIO.lstRemoteRegisters(M_Index), clsModbusCommand.GetBaseAddress(pCmd.RemoteRegister))
            ' Val reads the leading numeric part of RemoteID, so non-numeric text becomes 0 before
            ' WriteNUD clamps it.
            WriteNUD(mCRemIO.lstSlaveIDs(M_Index), CInt(Val(pCmd.RemoteID)))
            pollTimeout = pCmd.PollTimeout

            '0 = .5 sec
            '2 = 1 sec
            '4 = 2 sec
            '6 = 4 sec
            '8 = 8 sec
            '10 = 16 sec
            '12 = 32 sec
            '14 = 64 sec
            If pollTimeout = 0 Then
                pollTimeout = 500 'per SXI application engineest (5sep2012)
            ElseIf pollTimeout = 2 Then
                pollTimeout = 1000
            ElseIf pollTimeout = 4 Then
                pollTimeout = 2000
            ElseIf pollTimeout = 6 Then
                pollTimeout = 4000
            ElseIf pollTimeout = 8 Then
                pollTimeout = 8000
            ElseIf pollTimeout = 10 Then
                pollTimeout = 16000
            ElseIf pollTimeout = 12 Then
                pollTimeout = 32000
            ElseIf pollTimeout = 14 Then
                pollTimeout = 64000
            End If
            ' Only the even codes above are mapped to milliseconds. Any result below 8, such as
            ' code 1, 3, 5 or 7 or a negative number, becomes DEF_POLL. Other unmapped codes pass
            ' through as they are: code 6 becomes 4000, code 3 becomes DEF_POLL, and code 9 stays
            ' 9.
            If pollTimeout < 8 Then
                pollTimeout = clsRemoteIOTable.DEF_POLL
            End If
            WriteNUD(mCRemIO.lstPollTimeouts(M_Index), pollTimeout)
            Try
                Dim ResultStr As String = "None"
                ' Resetting to "None" first means a register with four or fewer digits leaves the
                ' action at "None".
                mCRemIO.lstActions(M_Index).Text = ResultStr
                Dim sData As String = pCmd.LocalRegister.ToString
                ' The action is taken from the first two decimal digits of a value with more than
                ' four digits. For example, 40001 gives "Writes To", 41005 gives "Reads From", and
                ' 42000 gives "None".
                If Len(sData) > 4 Then
                    Dim T As String = Mid(sData, 1, 2)
                    If T = "40" Then
                        ResultStr = "Writes To"
                    ElseIf T = "41" Then
                        ResultStr = "Reads From"
                    End If
                    mCRemIO.lstActions(M_Index).Text = ResultStr
                End If
            Catch ex As Exception
                DbgEx("SetActionFromRX", ex)
            End Try
            Try
                Dim ResultStr As String = "None"
                ' Any positive remote register defaults to coil. A value with more than four
                ' digits is then typed by its leading digit, following the Modbus 0/1/3/4 address
                ' prefixes. For example, 30010 gives Input Register, 125 stays Coil (output), and
                ' 0 stays None.
                If pCmd.RemoteRegister > 0 Then
                    ResultStr = "Coil (output)"
                End If
                mCRemIO.lstRemoteTypes(M_Index).Text = ResultStr
                Dim sData As String = pCmd.RemoteRegister.ToString
                If Len(sData) > 4 Then
                    Dim T As String = Mid(sData, 1, 1)
                    If T = "0" Then
                        ResultStr = "Coil (output)"
                    ElseIf T = "1" Then
                        ResultStr = "Discrete Input"
                    ElseIf T = "3" Then
                        ResultStr = "Input Register"
                    ElseIf T = "4" Then
                        ResultStr = "Holding Register"
                    End If
                    mCRemIO.lstRemoteTypes(M_Index).Text = ResultStr
                End If
            Catch ex As Exception
                DbgEx("SetRemTypeFromRX", ex)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Setting Value outside Minimum to Maximum throws, so out-of-range input falls back to Minimum
    ''' instead.
    ''' </summary>
    Private Sub WriteNUD(ByVal nudIn As NumericUpDown, ByVal iVal As Integer)
        If iVal >= CInt(nudIn.Minimum) AndAlso
                iVal <= CInt(nudIn.Maximum) Then
            nudIn.Value = iVal
        Else
            nudIn.Value = nudIn.Minimum
        End If
    End Sub
    Private Sub ClearFlagsCommunication(Optional ByVal bEnableTabs As Boolean = True)
        If bEnableTabs Then
            TabControl1.Enabled = True
        End If
        communication_flag = False
    End Sub
    ''' <summary>
    ''' Passing False to ClearFlagsCommunication keeps the tabs disabled while that call resets the
    ''' flag, which is then set to True.
    ''' </summary>
    Private Sub SetFlagsStartCommunication(Optional ByVal bDisableTabs As Boolean = True)
        If bDisableTabs Then
            TabControl1.Enabled = False
        End If
        ClearFlagsCommunication(False)
        communication_flag = True
    End Sub
    ''' <summary>
    ''' Each control is named with a prefix, sName and a four-digit row index, such as
    ''' nudRemIOPoll0003. Only the Poll controls are wired to nud_handler.
    ''' </summary>
    Private Function GetTblNumUpDown(ByVal iIndex As Integer, ByVal sName As String, ByVal dMinVal As Decimal, ByVal dMaxVal As Decimal) As NumericUpDown
        GetTblNumUpDown = New NumericUpDown
        With GetTblNumUpDown
            .Name = "nudRemIO" & sName & GetTblCtlIndex(iIndex)
            .TextAlign = HorizontalAlignment.Center
            .Minimum = dMinVal
            .Maximum = dMaxVal
            .Margin = GetPadding()
            .Dock = DockStyle.Fill
        End With
        If sName = "Poll" Then AddHandler GetTblNumUpDown.ValueChanged, AddressOf nud_handler
    End Function
    Private Function GetTblTextbox(ByVal iIndex As Integer, ByVal sName As String) As TextBox
        GetTblTextbox = New TextBox
        With GetTblTextbox
            .Name = "txtRemIO" & sName & GetTblCtlIndex(iIndex)
            .Margin = GetPadding()
            .Dock = DockStyle.Fill
        End With
    End Function
    ''' <summary>
    ''' These item strings are the same literals that CheckValid compares and ProcessMasterTableRead
    ''' assigns, so a change here must be made there too.
    ''' </summary>
    Private Function GetTblCombobox(ByVal iIndex As Integer, ByVal sName As String, ByVal InType As RemoteIOTableDropdowns) As ComboBox
        GetTblCombobox = New ComboBox
        With GetTblCombobox
            .Name = "cboRemIO" & sName & GetTblCtlIndex(iIndex)
            .DropDownStyle = ComboBoxStyle.DropDownList
            .Margin = GetPadding()
            .Dock = DockStyle.Fill
            .Items.Clear()
            Select Case InType
                Case RemoteIOTableDropdowns.ActionTypes
                    .Items.Add("None")
                    .Items.Add("Reads From")
                    .Items.Add("Writes To")
                Case RemoteIOTableDropdowns.RemoteRegisterTypes
                    .Items.Add("None")
                    .Items.Add("Coil (output)")
                    .Items.Add("Discrete Input")
                    .Items.Add("Input Register")
                    .Items.Add("Holding Register")
            End Select
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Function
    Private Function GetTblLabel(ByVal iIndex As Integer, ByVal sName As String, ByVal sText As String) As Label
        GetTblLabel = New Label
        With GetTblLabel
            .AutoSize = False
            .Name = "lblRemIO" & sName & GetTblCtlIndex(iIndex)
            .Text = sText
            .Dock = DockStyle.Fill
            .TextAlign = ContentAlignment.MiddleCenter
        End With
    End Function
    ''' <summary>
    ''' The Integer row index arrives as a String and is zero-padded to four characters, so 7
    ''' becomes "0007".
    ''' </summary>
    Private Function GetTblCtlIndex(ByVal iIndex As String) As String
        Return (iIndex.ToString).PadLeft(4, "0"c)
    End Function
    Private Function GetPadding() As Padding
        Return New Padding(10, 3, 10, 3)
    End Function
    ''' <summary>
    ''' A value outside the bar's range throws, and the handler then pins the bar at 100.
    ''' </summary>
    Private Sub SetProgress(ByVal iVal As Integer)
        Try
            ToolStripProgressBar2.Value = iVal
        Catch ex As Exception
            ToolStripProgressBar2.Value = 100
        End Try
    End Sub
    ''' <summary>
    ''' Returns the bar's Maximum divided by the item count as a Double, so a Maximum of 100 with 8
    ''' items gives 12.5 per item.
    ''' </summary>
    Private Function GetProgressIncrement(ByVal iCount As Integer) As Double
        GetProgressIncrement = 0
        Try
            GetProgressIncrement = ToolStripProgressBar2.Maximum / iCount
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Every trace is added to glstMsgs and also printed to debug output, with a timestamp prefix
    ''' unless bTime is False.
    ''' </summary>
    Private Sub DbgTrace(ByVal sTrace As String, Optional ByVal bTime As Boolean = True)
        Dim stemp As String = ""
        If bTime Then
            stemp = Now.ToString & " : "
        End If
        stemp &= sTrace
        glstMsgs.Add(stemp)
        Debug.Print(stemp)
    End Sub
    Private Sub DbgEx(ByVal sDescription As String, ByVal ex As Exception)
        DbgTrace("ERROR - " & sDescription & " : " & ex.Message)
    End Sub
    ''' <summary>
    ''' Formats a number as four-digit hex, a slash and the decimal value right-aligned to five
    ''' places, so "255" becomes "00FF/  255".
    ''' </summary>
    Private Function DebugHex(ByVal iDecimal As String) As String
        Return Hex(iDecimal).PadLeft(4, "0"c) & "/" & iDecimal.ToString.PadLeft(5, Space(1))
    End Function
    ''' <summary>
    ''' Steps the progress bar from 1 to 100 over about two seconds. DoEvents lets the form repaint
    ''' between steps.
    ''' </summary>
    Private Sub TestLoop()
        For itm As Integer = 1 To 100
            ToolStripProgressBar2.Value = itm
            My.Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' g_is_busy stops a new read from starting while one is running. If the read fails, the error
    ''' is reported, the flags are cleared and the timer stops. If it succeeds, the timer keeps
    ''' running with Button1 disabled, so the read repeats on each tick until Button2 stops it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If g_is_busy = False Then

            g_is_busy = True

            Button1.Enabled = False
            get_software_info1 = True
            If read_registers(-1, 12, 4301, 10, 7, 0) = False Then
                set_error(return_error(7, 0))

                get_software_info1 = False
                g_is_busy = False
                Button1.Enabled = True
                Timer1.Stop()
                Exit Sub
            End If

            get_software_info1 = False
            g_is_busy = False
            Button1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Stops the repeating read started by Button1 and lets it be started again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button1.Enabled = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Loads the embedded device XML. Each device gets a 101-slot register list, indexes 0 to 100,
    ''' zero-filled and then overwritten by number/value pairs, so a register number above 100
    ''' throws. Only the first device's list is given to the new SDIInput control, which is then
    ''' added to the tab.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sdiDEV As New SDIInput
        Dim listTMP As New ArrayList
        Dim regInd As UInt16 = 0
        Dim listVal As UInt16 = 0
        Dim currRegVal As UInt16
        Dim registers As XmlNodeList
        Dim devices As XmlNodeList
        Dim dev As XmlNode
        Dim registerNum As XmlNode
        Dim listVals As New ArrayList
        Dim xmlDoc As New Xml.XmlDocument

        xmlDoc.LoadXml(My.Resources.SDI_DEVICES)

        devices = xmlDoc.GetElementsByTagName("device")
        For Each dev In devices
            listTMP.Clear()
            For regInd = 0 To 100
                listTMP.Add(listVal)
            Next
            registers = dev("registers").GetElementsByTagName("register")
            For Each registerNum In registers
                currRegVal = CInt(registerNum("value").InnerText)

                listTMP(CInt(registerNum("number").InnerText)) = currRegVal
            Next

            listVals.Add(New sdiDevice)
            listVals(listVals.Count - 1).setRegs = listTMP

        Next
        sdiDEV.setVals = listVals(0)
        Me.TabPage4.Controls.Add(sdiDEV)
    End Sub

    ''' <summary>
    ''' This handler and the serial handler run the same logic. The status shows the IP address in
    ''' TCP mode and the port name otherwise, and the serial checkbox chooses which of the two group
    ''' boxes is shown.
    ''' </summary>
    Private Sub modB_tcp_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modB_tcp_cb.CheckedChanged
        If modB_tcp_cb.Checked = True Then
            status_com_1.Text = ip_addr_box.Text
        Else
            status_com_1.Text = COMPort.PortName
        End If


        If modB_serial_cb.Checked = True Then

            GroupBox25.Visible = True
            GroupBox23.Visible = False

        Else

            GroupBox25.Visible = False
            GroupBox23.Visible = True

        End If
    End Sub
    Private Sub modB_serial_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modB_serial_cb.CheckedChanged

        If modB_tcp_cb.Checked = True Then
            status_com_1.Text = ip_addr_box.Text
        Else
            status_com_1.Text = COMPort.PortName
        End If


        If modB_serial_cb.Checked = True Then

            GroupBox25.Visible = True
            GroupBox23.Visible = False

        Else

            GroupBox25.Visible = False
            GroupBox23.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Refreshes each collapsible panel and shows all their heights in one message box. out is an
    ''' Object, so += joins strings.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim com1 As StaffDotNet.CollapsiblePanel.CollapsiblePanel

        Dim out As Object = ""
        For Each com1 In cPanelList
            com1.Refresh()
            out += " " & com1.Height.ToString

        Next

        MsgBox(out.ToString)

    End Sub

    Private Sub cPanel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cPanel1.Click
        Dim com1 As StaffDotNet.CollapsiblePanel.CollapsiblePanel

        Dim out As Object = ""
        For Each com1 In cPanelList
            com1.Refresh()
            out += " " & com1.Visible.ToString

        Next
    End Sub

    ''' <summary>
    ''' Adds an AutoSize row and places a new AnalogInput in it. Indexing RowStyles by the old
    ''' RowCount requires the style count to equal RowCount before the Add. The Tag holds the new
    ''' one-based row count, while the control goes into the zero-based cell RowCount - 1.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        io_group_box.Visible = True
        ioTbl.SuspendLayout()
        Dim analogChannel As New AnalogInput
        ioTbl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        ioTbl.RowStyles(ioTbl.RowCount).SizeType = System.Windows.Forms.SizeType.AutoSize
        ioTbl.RowCount += 1
        With analogChannel
            .Dock = DockStyle.Fill
            .Size = New Size(790, 30)
            .Margin = New Padding(0, 0, 0, 0)
            .Padding = New Padding(0, 0, 0, 0)
            .Tag = ioTbl.RowCount
        End With


        ioTbl.Controls.Add(analogChannel, 0, ioTbl.RowCount - 1)
        ioTbl.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Stores the clicked column in gTLColumn and clears the list, then leaves repopulating the
    ''' list to Timer2.
    ''' </summary>
    Private Sub TreeListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TreeListView1.ColumnClick
        gTLColumn = e.Column
        TreeListView1.Items.Clear()
        TreeListView1.Update()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Copies NetworkTable into a new list. Index 0 rebuilds the tree through add_tree_nodes and
    ''' reports an error if that fails. Index 5 does nothing, and any other index passes the copy,
    ''' in NetworkTable order, to updateTreeListView.
    ''' </summary>
    Public Sub SortTable(ByVal index As Integer)
        '0 : Connected Devices
        '1 : Remote Devices
        Dim sortedList As New List(Of MHDevice)
        Dim i As Integer = 0

        For i = 0 To NetworkTable.Count - 1
            sortedList.Add(NetworkTable(i))
        Next

        Select Case index
            Case 0
                If Not add_tree_nodes(get_sig_quality_box.Checked) Then
                    set_error("")
                End If
            Case 5
            Case Else
                updateTreeListView(sortedList)
        End Select

    End Sub

End Class
