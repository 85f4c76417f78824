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

    ''' <summary>The start's comms dialog opened again (Timer4): Connect with no port fails, then serial connects.</summary>
    <Fact>
    Public Sub AFailedConnectThenASerialConnectStartsOnSerial()
        Dim checkedForUpdates As Boolean = False
        program.OnUI(Sub()
                         AddHandler program.Main.Timer3.Tick, Sub() checkedForUpdates = True
                         program.Main.Timer4.Start()
                     End Sub)
        Dim dialog As SelectComms = program.WaitForm(Of SelectComms)()
        Try
            Dim failed As IAsyncResult = program.Begin(Sub()
                                                           dialog.ComPortsBox.SelectedIndex = -1   ' no saved port, as at a first start
                                                           dialog.OK_Button.PerformClick()
                                                       End Sub)
            Assert.StartsWith("Unable to open port.", program.WaitMessage())
            program.Finish(failed)
            program.OnUI(Sub()
                             Assert.Equal({"ODD", "EVEN", "NONE"}, dialog.parity_box.Items.Cast(Of String)())
                             dialog.ComPortsBox.SelectedItem = program.PortName
                             dialog.parity_box.SelectedIndex = 2
                             dialog.OK_Button.PerformClick()
                         End Sub)
            ProgramFixture.WaitUntil(Function() checkedForUpdates)
            Assert.Equal(program.PortName & "|NONE|True", program.OnUI(Function() String.Join("|", program.Main.ComPortsBox.Text, program.Main.parity_box.Text, program.Main.modB_serial_cb.Checked)))
            Assert.StartsWith("Connected to MultiHop Master", CStr(program.OnUI(Function()
                                                                                    program.Main.TabControl1.SelectedTab = program.Main.TabPage3
                                                                                    program.Main.btnTestCon.PerformClick()
                                                                                    Return program.Main.lblConStatus.Text
                                                                                End Function)))
        Finally
            program.UseTcp()
        End Try
    End Sub
End Class
