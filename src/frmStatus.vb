''' <summary>
''' The debug window: lists the messages that DbgTrace has collected in glstMsgs.
''' </summary>
Public Class frmStatus

    Private Sub frmStatus_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lstMsgs.Items.AddRange(glstMsgs.ToArray)
    End Sub
End Class
