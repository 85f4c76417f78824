''' <summary>
''' Setup tab: test connection, comm timeout and retries, the Modbus offset and maximum devices,
''' the device baud rate over AT commands and the AT command mode switch, against the radio stand-in.
''' </summary>
<Collection("Program")>
Public Class SetupTests
    Private ReadOnly program As ProgramFixture
    Private ReadOnly main As frmMain

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        main = program.Main
        RadioJobs.Prepare(program, False, main.TabPage3)
    End Sub

    <Fact>
    Public Sub TestConnectionNamesTheMaster()
        program.OnUI(Sub() main.btnTestCon.PerformClick())
        Dim status As String = CStr(program.OnUI(Function() main.lblConStatus.Text))
        Assert.Contains("Connected to MultiHop Master", status)
        Assert.Contains("MultiHop Radio ID: 1", status)
    End Sub

    <Fact>
    Public Sub TestConnectionWithNoGatewayShowsNotConnected()
        program.OnUI(Sub() main.ip_addr_box.Text = "127.0.0.2")
        program.OnUI(Sub() main.btnTestCon.PerformClick())
        Assert.Equal("Not Connected", program.OnUI(Function() main.lblConStatus.Text))
        Assert.Equal("ERROR: The given Modbus Device is not a Modbus Master.", RadioJobs.ErrorShown(program))
    End Sub

    <Fact>
    Public Sub ModbusOffsetAndMaximumDevicesSetReadsBack()
        program.OnUI(Sub()
                         main.offset_addr.Value = 1
                         main.dev_offset_box.Value = 17
                         main.offset_send.PerformClick()
                         main.max_dev_box.Value = 120
                         main.max_num_send.PerformClick()
                         main.dev_offset_box.Value = 1
                         main.max_dev_box.Value = 50
                         main.offset_get.PerformClick()
                         main.max_num_get.PerformClick()
                     End Sub)
        Assert.Equal(17D, program.OnUI(Function() main.dev_offset_box.Value))
        Assert.Equal(120D, program.OnUI(Function() main.max_dev_box.Value))
    End Sub

    <Fact>
    Public Sub WrongAddressGivesTheDevicesErrorAfterTheSetRetries()
        program.OnUI(Sub()
                         main.mTimeout_box.Value = 200
                         main.mRetry_box.Value = 1
                         main.offset_addr.Value = 99
                         main.offset_get.PerformClick()
                     End Sub)
        Assert.Equal("ERROR: Modbus Device 99 is not responding.", RadioJobs.ErrorShown(program))
    End Sub

    <Fact>
    Public Sub DeviceBaudRateSetAfterTheWarningReadsBack()
        Dim click As IAsyncResult = program.Begin(Sub()
                                                      main.cbDevBaudRate.SelectedItem = "9600"
                                                      main.btnSetDevBaud.PerformClick()
                                                  End Sub)
        Dim warning As warning = program.WaitForm(Of warning)()
        Assert.Equal("This action will reset the device. Continue?", program.OnUI(Function() warning.Label1.Text, warning))
        program.OnUI(Sub() warning.OK_Button.PerformClick())
        program.Finish(click)
        program.OnUI(Sub()
                         main.cbDevBaudRate.SelectedItem = "1200"
                         main.btnGetDevBaud.PerformClick()
                     End Sub)
        Assert.Equal("9600", program.OnUI(Function() main.cbDevBaudRate.SelectedItem))
    End Sub

    <Fact>
    Public Sub EnableATCommandModeEnablesSend()
        program.OnUI(Sub() main.enable_AT_cb.Checked = True)
        Assert.True(CBool(program.OnUI(Function() main.send_button.Enabled)))
        program.OnUI(Sub() main.enable_AT_cb.Checked = False)
        Assert.False(CBool(program.OnUI(Function() main.send_button.Enabled)))
    End Sub
End Class

''' <summary>Puts the program in the state a radio job starts from.</summary>
Friend Module RadioJobs
    Friend Sub Prepare(ByVal program As ProgramFixture, ByVal serial As Boolean, ByVal tab As TabPage)
        Dim main As frmMain = program.Main
        ' The start's update check (Timer3) locks the controls while it runs.
        ProgramFixture.WaitUntil(Function() CBool(program.OnUI(Function() Not main.Timer3.Enabled AndAlso Not main.ToolStripProgressBar2.Available)))
        program.OnUI(Sub()
                         main.ip_addr_box.Text = "127.0.0.1"
                         If serial Then main.modB_serial_cb.Checked = True Else main.modB_tcp_cb.Checked = True
                         main.modbus_addressing_mode.Checked = True
                         main.mTimeout_box.Value = 3000
                         main.mRetry_box.Value = 5
                         main.TabControl1.SelectedTab = If(tab Is main.TabPage1, main.TabPage5, tab)
                         main.TabControl2.SelectedTab = main.TabPage1
                     End Sub)
    End Sub

    Friend Function ErrorShown(ByVal program As ProgramFixture) As String
        Return CStr(program.OnUI(Function() If(program.Main.status_error_1.Available, program.Main.status_error_1.Text, "")))
    End Function
End Module
