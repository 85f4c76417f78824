' Stand-in for the network table that a MultiHop radio keeps, the part of the simulated network that
' Network View reads (the program's read_device_formation_parameters, frmMain.NetworkNodes.vb). Each device holds:
'   7001        the number of devices in its table, 7002... their device addresses, its own first,
'   7202...     the next hop toward each of them, in the same order (its own address for itself),
'   7401-7404   green, yellow, red and missed packet counts,
'   4121-4125   the serial number, and 4301-4320 the software block, text as SetText stores it: LCD
'               EEPROM, LCD firmware, RF EEPROM, RF firmware (so RF firmware comes first on the wire);
'               the model is the part number at 4111.
Partial Public Class Network

    ''' <summary>Fills each device's network table, with the next hops of the tree New lays out.</summary>
    Private Sub AddNetworkTable()
        Dim m As Device = Devices(0), r As Device = Devices(1), s3 As Device = Devices(2), s4 As Device = Devices(3)
        SetTable(m, {m, r, s3, s4}, {m, r, r, s4})
        SetTable(r, {r, s3}, {r, s3})
        SetTable(s3, {s3}, {s3})
        SetTable(s4, {s4}, {s4})
        For Each d As Device In Devices
            d.Write(7401, New UShort() {CUShort(90 - d.RadioId * 5), CUShort(d.RadioId * 3), CUShort(d.RadioId), CUShort(10 + d.RadioId)})
            d.SetText(4121, 5, "SN" & (20240000 + d.RadioId))
            d.SetText(4301, 20, Version("300104", "01.02") & Version("300103", "02.05") & Version("300102", "03.01") & Version("300101", "04.0" & d.RadioId))
        Next
    End Sub

    Private Shared Sub SetTable(ByVal d As Device, ByVal devices() As Device, ByVal nextHops() As Device)
        d.Registers(7001) = CUShort(devices.Length)
        d.Write(7002, devices.Select(Function(x) CUShort(x.Address)))
        d.Write(7202, nextHops.Select(Function(x) CUShort(x.Address)))
    End Sub

    ''' <summary>
    ''' One 10-character block of the software text: the program shows block c0..c9 as
    ''' "c4..c9 c3c0.c1c2", so part number "300101" with version "04.02" is stored as "4020300101".
    ''' </summary>
    Private Shared Function Version(ByVal partNumber As String, ByVal ver As String) As String
        Return ver(1) & ver(3) & ver(4) & ver(0) & partNumber
    End Function

End Class
