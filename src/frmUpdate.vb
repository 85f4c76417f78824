''' <summary>
''' Dialog that closes with an OK result from its button and exposes one checkbox's state to the
''' caller.
''' </summary>
Public Class frmUpdate
    ''' <summary>
    ''' Reads and writes the checkbox directly, so callers can set it before showing the form and
    ''' read it after.
    ''' </summary>
    Public Property showAgain() As Boolean
        Get
            Return Me.cbDontShow.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.cbDontShow.Checked = value
        End Set
    End Property
    Private Sub btnLatestVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLatestVersion.Click
        ' On a modal form, setting DialogResult closes it and ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
