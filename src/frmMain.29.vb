Partial Class frmMain

    Public Function get_node_color(ByVal deviceType As String) As Integer
        Return 3
    End Function

    Public Function get_node_route(ByVal index As Integer, ByVal target As Integer, ByVal nextHop As Integer, ByVal rootAddress As Integer, ByVal route As ArrayList) As ArrayList
        Return route
    End Function

    Public Function read_device_formation_parameters(ByVal address As Integer, ByVal addressingMode As Integer, ByVal getSignal As Boolean, ByVal progressStep As Double, ByVal getFactory As Boolean) As Boolean
        Return False
    End Function

End Class
