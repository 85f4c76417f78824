''' <summary>
''' Asks the user to confirm a step of the Master Mode change, or tells that it is done: the
''' warning dialog with the message that Init chooses. OK goes ahead, Cancel stops.
''' </summary>
Public Class frmMsg
    Inherits warning

    Public Enum CustomMessages
        EnteringMasterMode
        EnteringSlaveMode
        EnteredSlaveMode
        Reconnect
    End Enum

    Public Sub Init(ByVal msgType As CustomMessages, ByVal caption As String)
        Me.Text = caption
        Select Case msgType
            Case CustomMessages.EnteringMasterMode
                Label1.Text = "The radio will become the Modbus RTU master and poll the slaves by the rules in its table. Continue?"
            Case CustomMessages.EnteringSlaveMode
                Label1.Text = "The radio will return to being a Modbus RTU slave (the default) and stop polling. Continue?"
            Case CustomMessages.Reconnect
                Label1.Text = "Connect this computer to the radio's serial port, then click OK to send the change."
            Case CustomMessages.EnteredSlaveMode
                Label1.Text = "The radio is now a Modbus RTU slave."
                Cancel_Button.Visible = False
        End Select
    End Sub
End Class
