''' <summary>
''' Device Config > AT Mode: one AT command sent to the radio in its command mode ("Enable AT Command
''' Mode" on Setup), its reply shown green, or red when the radio answers ERROR.
''' </summary>
<Collection("Program")>
Public Class ATModeTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    ''' <summary>Enables AT command mode on Setup, then sends AT&lt;command&gt; [value] from the AT Mode tab.</summary>
    Private Sub Send(ByVal command As String, ByVal value As String)
        Dim m As frmMain = program.Main
        program.OnUI(Sub()
                         m.TabControl1.SelectedTab = m.TabPage3
                         m.enable_AT_cb.Checked = False
                         m.enable_AT_cb.Checked = True
                         Assert.True(m.send_button.Enabled)
                         m.TabControl1.SelectedTab = m.TabPage5
                         m.TabControl2.SelectedTab = m.TabPage12
                         m.at_1.Text = command
                         m.at_2.Text = value
                         m.send_button.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub SendShowsTheRadiosReplyAndLeavesCommandMode()
        program.UseSerial()
        program.Radio.Commands.Parameters("BD") = 0
        Send("BD", "")
        Assert.Equal("0000", program.OnUI(Function() program.Main.at_recv.Text.Trim()))
        Assert.Equal(Drawing.Color.LimeGreen, program.OnUI(Function() program.Main.at_recv.ForeColor))
        Assert.True(CBool(program.OnUI(Function() program.Main.status_success_1.Visible)))
        Assert.False(program.Radio.Commands.Active)
    End Sub

    <Fact>
    Public Sub AnErrorReplyStaysRed()
        program.UseTcp()
        Send("ID", "ZZ")
        Assert.Equal("ERROR", program.OnUI(Function() program.Main.at_recv.Text.Trim()))
        Assert.Equal(Drawing.Color.Red, program.OnUI(Function() program.Main.at_recv.ForeColor))
    End Sub
End Class
