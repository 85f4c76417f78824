''' <summary>
''' Keeps a table of 101 UShort register values for one device, with slot 1 serving as its address.
''' Both list properties return the same live table, the setter overwrites it slot by slot from
''' index 0, and isEqual compares slots 11 to 99 with another list.
''' </summary>
Public Class sdiDevice
    Dim dTable As New ArrayList
    Sub New()
        Dim x As Integer = 0
        For x = 0 To 100
            dTable.Add(New UShort)
        Next
    End Sub
    Public Property setRegs() As ArrayList
        Get
            Return dTable
        End Get
        Set(ByVal value As ArrayList)
            Dim x As Integer = 0
            If value.Count > 0 Then
                For x = 0 To value.Count - 1
                    ' Writes into existing slots, so the count stays 101, and value may hold at
                    ' most 101 items.
                    dTable.Item(x) = value.Item(x)
                Next
            End If

        End Set
    End Property
    Public ReadOnly Property RegList() As ArrayList
        Get
            Return dTable
        End Get
    End Property

    Public Property Address() As UShort
        Get
            If dTable.Count > 0 Then
                Return dTable.Item(1)
            Else
                Return 65535
            End If
        End Get
        Set(ByVal value As UShort)
            If dTable.Count > 0 Then
                dTable.Item(1) = value
            End If
        End Set
    End Property
    Public ReadOnly Property isEqual(ByVal tRegList As ArrayList) As Boolean
        Get
            Dim y As Integer = 0
            For y = 11 To 99
                ' Slots 0 to 10 and slot 100 are skipped, and tRegList needs at least 100 items.
                If tRegList.Item(y) <> dTable.Item(y) Then
                    Return False
                End If
            Next
            Return True
        End Get
    End Property
 
End Class
