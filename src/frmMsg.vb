Public Class frmMsg
    Inherits System.Windows.Forms.Form

    Public Enum CustomMessages
        EnteringMasterMode
        EnteringSlaveMode
        EnteredSlaveMode
        Reconnect
    End Enum

    Public Sub Init(ByVal msgType As CustomMessages, ByVal caption As String)
    End Sub
End Class
