Partial Class frmMain

    ''' <summary>
    ''' The ImageList1 index for a device type: 0 master, 1 repeater, 2 slave and 3 for anything
    ''' else, such as a device marked NA.
    ''' </summary>
    Public Function get_node_color(ByVal deviceType As String) As Integer
        Select Case deviceType
            Case "Master"
                Return 0
            Case "Repeater"
                Return 1
            Case "Slave"
                Return 2
            Case Else
                Return 3
        End Select
    End Function

    ''' <summary>
    ''' Returns the hops from the root to target, root first and target last, as buildTree walks
    ''' them. nextHop is NetworkTable(index)'s next hop toward target; the route then follows the
    ''' next hop that device's own DeviceAddressList and NextHopList give for target, until the
    ''' next hop is target itself. A next hop whose table does not know target, or one already on
    ''' the route, is taken as the last hop before target.
    ''' </summary>
    Public Function get_node_route(ByVal index As Integer, ByVal target As Integer, ByVal nextHop As Integer, ByVal rootAddress As Integer, ByVal route As ArrayList) As ArrayList
        Dim i, k As Integer

        If route.Count = 0 Then route.Add(rootAddress)
        If nextHop = target Or route.Contains(nextHop) Then
            route.Add(target)
            Return route
        End If
        route.Add(nextHop)

        For i = 0 To NetworkTable.Count - 1
            If i <> index And NetworkTable(i).ExtendedAddress = nextHop Then
                For k = 0 To Math.Min(NetworkTable(i).DeviceAddressList.Count, NetworkTable(i).NextHopList.Count) - 1
                    If NetworkTable(i).DeviceAddressList.Item(k) = target Then
                        Return get_node_route(i, target, NetworkTable(i).NextHopList.Item(k), rootAddress, route)
                    End If
                Next
            End If
        Next

        route.Add(target)
        Return route
    End Function

    ''' <summary>
    ''' Reads the device at address into NetworkTable(gDeviceAddressIndex): its type (6001 x4),
    ''' its own table (count at 7001, addresses from 7002, next hops from 7202), its MultiHop
    ''' Radio ID (6808) and name (4201 x9); with getSignal its green, yellow, red and missed counts
    ''' (7401 x4); with getFactory its model (4111 x3), serial number (4121 x5) and the software
    ''' block (4301 x20). The first failed read stops it and returns False.
    ''' </summary>
    Public Function read_device_formation_parameters(ByVal address As Integer, ByVal addressingMode As Integer, ByVal getSignal As Boolean, ByVal progressStep As Double, ByVal getFactory As Boolean) As Boolean
        Dim success As Boolean

        success = read_network_registers(get_device_type, address, addressingMode, 6001, 4) _
            AndAlso read_network_registers(get_num_devs_in_ft, address, addressingMode, 7001, 1) _
            AndAlso read_network_registers(get_dev_addr_list, address, addressingMode, 7002, gDeviceAddressLength) _
            AndAlso read_network_registers(get_next_hop_list, address, addressingMode, 7202, gDeviceAddressLength) _
            AndAlso read_network_registers(get_mod_addr, address, addressingMode, 6808, 1) _
            AndAlso read_network_registers(get_device_name_in_nt, address, addressingMode, 4201, 9) _
            AndAlso (Not getSignal OrElse read_network_registers(get_rygm, address, addressingMode, 7401, 4)) _
            AndAlso (Not getFactory OrElse (read_network_registers(get_model_num_nt, address, addressingMode, 4111, 3) _
                AndAlso read_network_registers(get_serial_num_nt, address, addressingMode, 4121, 5) _
                AndAlso read_network_registers(get_software_info, address, addressingMode, 4301, 20)))

        ToolStripProgressBar2.Value = Math.Min(ToolStripProgressBar2.Maximum, ToolStripProgressBar2.Value + progressStep)
        Return success
    End Function

    ''' <summary>
    ''' One read for read_device_formation_parameters, with its modbus_display flag raised only
    ''' while the read runs.
    ''' </summary>
    Private Function read_network_registers(ByRef flag As Boolean, ByVal address As Integer, ByVal addressingMode As Integer, ByVal register As Integer, ByVal count As Integer) As Boolean
        flag = True
        read_network_registers = read_registers(addressingMode, address, register, count, 4, 0)
        flag = False
    End Function

End Class
