<Collection("Program")>
Public Class StartTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    <Fact>
    Public Sub StartShowsMainWindowAndAppliesTheCommsChoice()
        Assert.NotNull(program.FirstDialog)
        Assert.Equal("127.0.0.1", program.OnUI(Function() program.Main.ip_addr_box.Text))
        Assert.True(program.StartedOnTcp)
        ' Load filled the baud rates, 1200 to 115200.
        Assert.Equal(7, program.OnUI(Function() program.Main.BaudRateBox.Items.Count))
    End Sub
End Class
