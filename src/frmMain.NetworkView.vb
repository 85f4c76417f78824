' Queries a multi-hop radio network over Modbus and shows its devices as a tree of routes. A
' button click first reads one register from the entered address, then runs either a whole-network
' or a single-device scan. Each scan rebuilds the shared NetworkTable through register reads,
' marks entries that fail validation as "NA", and then calls add_tree_nodes. add_tree_nodes builds
' one row per device, stores it in gTreeViewList with the device's extended address and hop route,
' and nests the rows with buildTree. The get_* flags are raised only around their matching read,
' and the full-MAC register 6329 is written before and after the per-device reads.
Imports System.IO.Ports
Imports System
Imports System.threading
Imports System.Threading.Thread

Imports MultiHop_Configuration_Tool.libSXI.libSXI
Imports MultiHop_Configuration_Tool.libSXI.libSXI.modjbus
Imports MultiHop_Configuration_Tool.libSXI.libSXI.rs485
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '********* Multi hop specific*************


#Region "TreeList View MultiHop Specific"
    ''' <summary>
    ''' Rebuilds gTreeViewList and TreeListView1 from NetworkTable in three passes: build one row
    ''' per entry, work out each entry's route from the first entry's routing lists, then place each
    ''' row at the top level or along its route. gTreeViewList(n) lines up with NetworkTable(n) and
    ''' holds {row, extended address, route}. Every path in the shown code returns True.
    ''' </summary>
    Public Function add_tree_nodes(ByVal get_sig_q As Boolean) As Boolean

        Dim node As TreeListViewItem
        Dim gCtr As Integer = 0
        Dim hCtr As Integer = 0
        Dim i, nextHop, targetAddress As Integer

        ' Both are cleared first, so rows already placed under parents from an earlier call cannot
        ' stay in the view.
        gTreeViewList.Clear()
        TreeListView1.Items.Clear()


        For gCtr = 0 To NetworkTable.Count - 1
            If NetworkTable(gCtr).DeviceType <> "NA" Then


                Dim modbus_address As Integer = NetworkTable(gCtr).ModbusAddress

                ' Compares this entry's Modbus address with every other entry, including "NA"
                ' ones. For example, if two valid devices both use address 5, both turn red and
                ' show "5*". Red is only ever set here, never cleared.
                For hCtr = 0 To NetworkTable.Count - 1
                    If (hCtr = gCtr) Then
                    ElseIf NetworkTable(hCtr).ModbusAddress = modbus_address Then
                        NetworkTable(gCtr).FontColor = Color.Red

                    End If

                Next


                'ADD NODE TO TREE

                node = New TreeListViewItem(NetworkTable(gCtr).Name, get_node_color(NetworkTable(gCtr).DeviceType))

                ' The row is expanded before it is placed, so children that buildTree adds later
                ' show without a click.
                node.Expand()

                Try
                    node.SubItems.Add(NetworkTable(gCtr).DeviceType)

                    If NetworkTable(gCtr).FontColor = Color.Red Then
                        node.SubItems.Add(NetworkTable(gCtr).ModbusAddress.ToString + "*")
                        multi_slave_id_label.Visible = True
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).ModbusAddress.ToString)
                    End If
                    node.SubItems(node.SubItems.Count - 1).ForeColor = NetworkTable(gCtr).FontColor


                    node.SubItems.Add(NetworkTable(gCtr).ExtendedAddress.ToString)

                    ' Signal columns are filled only when signal quality was requested and the
                    ' device is not the master. Otherwise five "---" placeholders keep the later
                    ' columns aligned.
                    If get_sig_q And Not NetworkTable(gCtr).isMaster Then
                        If (NetworkTable(gCtr).GreenCount + NetworkTable(gCtr).YellowCount + NetworkTable(gCtr).RedCount + NetworkTable(gCtr).MissedCount) < 1 Then
                            node.SubItems.Add("---")
                            node.SubItems.Add("---")
                            node.SubItems.Add("---")
                            node.SubItems.Add("---")
                            node.SubItems.Add("---")
                        Else
                            ' The first column is the sum of green, yellow and red. For example,
                            ' counts of 40, 30, 20 and 10 missed show "90 %", then 40, 30, 20 and
                            ' 10.
                            node.SubItems.Add(((NetworkTable(gCtr).GreenCount + NetworkTable(gCtr).YellowCount + NetworkTable(gCtr).RedCount)).ToString + " %")
                            node.SubItems.Add(NetworkTable(gCtr).GreenCount)
                            node.SubItems(node.SubItems.Count - 1).ForeColor = Color.Green
                            node.SubItems.Add(NetworkTable(gCtr).YellowCount)
                            node.SubItems(node.SubItems.Count - 1).ForeColor = Color.Orange
                            node.SubItems.Add(NetworkTable(gCtr).RedCount)
                            node.SubItems(node.SubItems.Count - 1).ForeColor = Color.Red
                            node.SubItems.Add(NetworkTable(gCtr).MissedCount)
                        End If
                    Else
                        node.SubItems.Add("---")
                        node.SubItems.Add("---")
                        node.SubItems.Add("---")
                        node.SubItems.Add("---")
                        node.SubItems.Add("---")
                    End If

                    If NetworkTable(gCtr).ModelNumber = "" Then
                        node.SubItems.Add("---")
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).ModelNumber)
                    End If

                    If NetworkTable(gCtr).SerialNumber = "" Then
                        node.SubItems.Add("---")
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).SerialNumber)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

                'store firmware versions
                Try


                    If NetworkTable(gCtr).RFFirmware = "" Then
                        node.SubItems.Add("---")
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).RFFirmware)
                    End If


                    If NetworkTable(gCtr).RFEEprom = "" Then
                        node.SubItems.Add("---")
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).RFEEprom)
                    End If

                    If NetworkTable(gCtr).LCDFirmware = "" Then
                        node.SubItems.Add("---")
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).LCDFirmware)
                    End If
                    If NetworkTable(gCtr).LCDEEprom = "" Then
                        node.SubItems.Add("---")
                    Else
                        node.SubItems.Add(NetworkTable(gCtr).LCDEEprom)
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try


            Else
                ' An "NA" entry is labelled with its type instead of a name and gets only three
                ' sub-items. Its route test in the last pass always puts it at the top level.
                node = New TreeListViewItem(NetworkTable(gCtr).DeviceType, get_node_color(NetworkTable(gCtr).DeviceType))
                node.Expand()

                Try


                    node.SubItems.Add(NetworkTable(gCtr).DeviceType)
                    node.SubItems.Add("---")
                    node.SubItems.Add(NetworkTable(gCtr).ExtendedAddress.ToString)

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
            ' Each record is {row, extended address, route list}. buildTree finds rows by index 1,
            ' and the passes below read and replace index 2.
            gTreeViewList.Add(New ArrayList())
            gTreeViewList(gTreeViewList.Count - 1).Add(node)
            gTreeViewList(gTreeViewList.Count - 1).Add(NetworkTable(gCtr).ExtendedAddress)
            gTreeViewList(gTreeViewList.Count - 1).Add(New ArrayList())
        Next

        For gCtr = 0 To NetworkTable.Count - 1
            Try

                ' For the first entry, the route is just the first item of its own next-hop list.
                ' If that list is empty, the exception is swallowed and the route stays empty, so
                ' the row goes to the top level.
                If gCtr = 0 Then  '1ST DEVICE NODE
                    Try

                        gTreeViewList(gCtr)(2).Add(NetworkTable(gCtr).NextHopList.Item(0))
                    Catch ex As Exception
                    End Try
                Else

                    ' Every other entry looks up its next hop in the first entry's address list.
                    ' If no match is found, the target itself is the next hop. If the address
                    ' appears more than once, the last match wins.
                    targetAddress = gTreeViewList(gCtr)(1)
                    nextHop = targetAddress
                    For i = 0 To NetworkTable(0).DeviceAddressList.Count - 1

                        If NetworkTable(0).DeviceAddressList.Item(i) = targetAddress Then
                            nextHop = NetworkTable(0).NextHopList.Item(i)
                        End If

                    Next

                    ' The route from get_node_route replaces the empty list. buildTree reads it as
                    ' an ordered path of extended addresses from the top level down.
                    gTreeViewList(gCtr)(2) = get_node_route(0, targetAddress, nextHop, gTreeViewList(0)(1), New ArrayList)

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Next


        For gCtr = 0 To gTreeViewList.Count - 1
            Try

                ' A row goes at the top level if it has no route, is "NA", or has no next hops.
                ' Otherwise buildTree places it, along with any missing ancestors, down its route.
                If gTreeViewList(gCtr)(2).Count = 0 Then

                    TreeListView1.Items.Add(gTreeViewList(gCtr)(0))
                ElseIf NetworkTable(gCtr).DeviceType = "NA" Or NetworkTable(gCtr).NextHopList.Count = 0 Then
                    TreeListView1.Items.Add(gTreeViewList(gCtr)(0))

                Else

                    buildTree(TreeListView1.Items, gTreeViewList(gCtr)(2), 0)

                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Next

        Return True
    End Function
    ''' <summary>
    ''' Walks hopList from hopListIndex, adding one level per address. Rows are the shared objects
    ''' held in gTreeViewList, and the Contains check reuses existing rows, so routes with a common
    ''' start merge. For example, [A,B,C] and [A,B,D] give A at the top level, B under A, and C and
    ''' D both under B. It returns False when an address has no row or an exception occurs. The
    ''' result of the recursive call is not passed back.
    ''' </summary>
    Public Function buildTree(ByVal nList As TreeListViewItemCollection, ByVal hopList As ArrayList, ByVal hopListIndex As Integer) As Boolean
        Dim node_index As Integer = 0
        Dim node_plr As TreeListViewItem = Nothing
        Dim i As Integer = 0


        Try
            If (hopList.Count = 0) Then
                Return True
            Else

                For i = 0 To gTreeViewList.Count - 1
                    ' The scan does not stop at a match, so with duplicate extended addresses the
                    ' last row found is used.
                    If hopList.Item(hopListIndex) = gTreeViewList(i)(1) Then
                        node_plr = gTreeViewList(i)(0)
                    End If

                Next


                If node_plr Is Nothing Then
                    Return False

                Else
                    If Not nList.Contains(node_plr) Then
                        nList.Add(node_plr)
                    End If

                    node_index = nList.GetIndexOf(node_plr)


                    hopListIndex = hopListIndex + 1

                    If hopListIndex > hopList.Count - 1 Then
                        Return True
                    Else
                        ' Recurses into the child collection of the row just placed, one hop
                        ' deeper.
                        buildTree(nList.Item(node_index).Items, hopList, hopListIndex)
                    End If


                End If

            End If
        Catch ex As Exception
            Return False
        End Try


    End Function
#End Region


    ''' <summary>
    ''' Checks the target first with a single read of register 6001. If that fails, it reports the
    ''' error and skips the scan. Otherwise g_net_view chooses the single-device scan or the
    ''' whole-network scan.
    ''' </summary>
    Private Sub query_network_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles query_network_button.Click

        set_sending_get()
        ToolStripProgressBar2.Value = 0
        lblNumDevsInNetwork.Text = "---"

        ' The flag is cleared on both outcomes, so it is set only while this read is in progress.
        get_isMaster = True
        If Not read_registers(gAddressingMode, query_network_box.Value, 6001, 1, 3, 0) Then
            get_isMaster = False
            set_error(return_error(3, 0))

            Return
        Else
            get_isMaster = False
        End If
        '****FIGURE OUT TOPOLOGY
        If g_net_view Then get_device_view() Else get_network_view()


    End Sub


    ''' <summary>
    ''' Reads the device count (register 7001) and the address list (7002 onward), then loads every
    ''' device's parameters, marks failures "NA", and builds the tree. The return value is Nothing,
    ''' which converts to False on the final path. The caller here ignores it.
    ''' </summary>
    Public Function get_network_view() As Boolean
        'GET # OF DEVICES IN NETWORK
        Dim ctr As Integer = 0
        Dim progress_step As Double = 0

        get_num_devs_in_ft = True
        If Not read_registers(gAddressingMode, query_network_box.Value, 7001, 1, 4, 0) Then
            get_num_devs_in_ft = False
            set_error(return_error(4, 0))


        Else
            get_num_devs_in_ft = False

            'NOW WE HAVE THE NUMBER OF DEVICES IN THE NETWORK
            TreeListView1.Items.Clear()
            NetworkTable.Clear()
            multi_slave_id_label.Visible = False

            ' The number of placeholder devices comes from gDeviceAddressLength, and the same
            ' value sets how many registers the next read asks for.
            For ctr = 0 To gDeviceAddressLength - 1
                NetworkTable.Add(New MHDevice)
            Next

            'GET THE LIST OF DEVICES

            get_g_dev_addr_list = True
            If Not read_registers(gAddressingMode, query_network_box.Value, 7002, gDeviceAddressLength, 4, 0) Then
                get_g_dev_addr_list = False
                set_error(return_error(4, 0))

                Return False

            Else
                get_g_dev_addr_list = False


                ' When full-MAC is checked, register 6329 is set to "0001" before the per-device
                ' reads. After the loop it is set back to "0000" whether or not the box is
                ' checked.
                If cbFullMacWhen.Checked = True Then
                    If write_registers(2, 0, 6329, 1, "0001", 7, 0) = False Then
                        Return False
                    End If
                End If

                ' Maximum is multiplied by ten on every scan, and each device gets an equal share.
                ' For example, 100 becomes 1000, and with 4 devices each step is 250. With no
                ' devices the Double division gives Infinity and the loop does not run.
                ToolStripProgressBar2.Maximum = ToolStripProgressBar2.Maximum * 10
                progress_step = ToolStripProgressBar2.Maximum / NetworkTable.Count
                lblNumDevsInNetwork.Text = NetworkTable.Count.ToString

                For ctr = 0 To ((NetworkTable.Count) - 1)

                    ' The loop index is published in gDeviceAddressIndex before each device is
                    ' read, and DoEvents keeps the form repainting during the long scan.
                    gDeviceAddressIndex = ctr
                    Application.DoEvents()

                    ' Devices are reached by extended address with mode 1. Both a failed read and
                    ' a failed validation mark the entry "NA", and add_tree_nodes then shows it as
                    ' a plain top-level row.
                    If Not read_device_formation_parameters(NetworkTable(ctr).ExtendedAddress, 1, get_sig_quality_box.Checked, progress_step, get_factory_box.Checked) Then

                        NetworkTable(ctr).DeviceType = "NA"

                    End If

                    'TIME TO CHECK THAT THE DEVICE IS VALID
                    If Not check_dev_init_vals(NetworkTable(ctr)) Then
                        NetworkTable(ctr).DeviceType = "NA"
                    End If

                Next

                If write_registers(2, 0, 6329, 1, "0000", 7, 0) = False Then
                    Return False
                End If

                ' add_tree_nodes returns True on every shown path, so success is reported after
                ' the table has been rebuilt.
                If Not add_tree_nodes(get_sig_quality_box.Checked) Then
                    set_error("")

                Else

                    set_success()

                End If

            End If ' we have the network table

        End If ' we have the number of devices

        Return Nothing
    End Function

    ''' <summary>
    ''' Scans only the device at the entered address with the current addressing mode. It builds a
    ''' one-entry table so that add_tree_nodes and its routing passes run unchanged. It returns
    ''' Nothing, which converts to False, on the final path.
    ''' </summary>
    Public Function get_device_view() As Boolean
        Dim progress_step As Integer

        'GET # OF DEVICES IN NETWORK

        'NOW WE HAVE THE NUMBER OF DEVICES IN THE NETWORK
        TreeListView1.Items.Clear()
        gDeviceAddressLength = 1
        NetworkTable.Clear()
        multi_slave_id_label.Visible = False


        NetworkTable.Add(New MHDevice)

        ' With a single entry, the whole bar goes to one step. The Double result is converted to
        ' the Integer variable.
        progress_step = ToolStripProgressBar2.Maximum / NetworkTable.Count
        gDeviceAddressIndex = 0
        If cbFullMacWhen.Checked = True Then
            If write_registers(2, 0, 6329, 1, "0001", 7, 0) = False Then
                Return False
            End If
        End If
        If Not read_device_formation_parameters(query_network_box.Value, gAddressingMode, get_sig_quality_box.Checked, progress_step, get_factory_box.Checked) Then

            NetworkTable(0).DeviceType = "NA"

        End If

        'TIME TO CHECK THAT THE DEVICE IS VALID
        If Not check_dev_init_vals(NetworkTable.Item(0)) Then
            NetworkTable.Item(0).DeviceType = "NA"
        End If


        If Not add_tree_nodes(get_sig_quality_box.Checked) Then
            set_error("")

        Else
            ' The reset of register 6329 happens only in the success branch here, unlike the
            ' network scan.
            If write_registers(2, 0, 6329, 1, "0000", 7, 0) = False Then
                Return False
            End If
            set_success()

        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' A device is valid only if it has a non-zero address, a non-empty address list, a non-empty
    ''' name and a type other than "NA". Any exception, such as a missing list, also counts as
    ''' invalid.
    ''' </summary>
    Public Function check_dev_init_vals(ByVal dev As MHDevice) As Boolean

        Try
            If dev.dAddress = 0 Then
                Return False
            End If

            If dev.dDevAddrList.Count = 0 Then
                Return False
            End If

            If dev.dDeviceName = "" Then
                Return False
            End If

            If dev.dDeviceType = "NA" Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Renumbers the register rows to run on from the new start value. For example, a start of 100
    ''' labels the rows 100, 101, 102 and so on, in rrList order.
    ''' </summary>
    Private Sub rr_start_reg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rr_start_reg.ValueChanged
        Dim i As Integer = 0

        For i = 0 To rrList.Count - 1
            rrList(i)(0).Text = (rr_start_reg.Value + i).ToString
        Next

    End Sub
End Class
