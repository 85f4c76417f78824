''' <summary>
''' An input's name and its 1-based input number, as the device definition lists them.
''' </summary>
Public Class InputValPair
    Public Property Name As String
    Public Property Index As Integer

    Public Sub New(ByVal name As String, ByVal index As Integer)
        Me.Name = name
        Me.Index = index
    End Sub
End Class
