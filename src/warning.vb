''' <summary>
''' Asks the user to confirm the action that Label1 describes; OK goes ahead, Cancel stops.
''' </summary>
Public Class warning
End Class
