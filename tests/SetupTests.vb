''' <summary>
''' Setup tab: test connection's error, comm timeout and retries, addressing mode, the Modbus offset and
''' maximum devices, and the device baud rate over AT commands, against the radio stand-in.
''' </summary>
<Collection("Program")>
Public Class SetupTests
    Implements IDisposable
    Private ReadOnly program As ProgramFixture
    Private ReadOnly main As frmMain

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        main = program.Main
        RadioJobs.Prepare(program, False, main.TabPage3)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RadioJobs.Restore(program)
    End Sub

    <Fact>
    Public Sub TestConnectionWithNoGatewayShowsNotConnected()
        program.OnUI(Sub() main.ip_addr_box.Text = "127.0.0.2")
        Dim r As IAsyncResult = program.Begin(Sub() main.btnTestCon.PerformClick())
        Assert.Equal("Connection refused", program.WaitMessage())
        program.Finish(r)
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
    Public Sub WrongAddressGivesTheDevicesErrorWithinTheSetTimeoutAndRetries()
        RadioJobs.Prepare(program, True, main.TabPage3)
        Dim took As Stopwatch = Stopwatch.StartNew()
        program.OnUI(Sub()
                         main.mTimeout_box.Value = 200
                         main.mRetry_box.Value = 1
                         main.offset_addr.Value = 99
                         main.offset_get.PerformClick()
                     End Sub)
        Assert.Equal("ERROR: Modbus Device 99 is not responding.", RadioJobs.ErrorShown(program))
        Assert.InRange(took.Elapsed.TotalSeconds, 0, 5) ' 3000 ms and 5 retries would take 18 s
    End Sub

    <Fact>
    Public Sub DeviceAddressModeReachesADeviceByItsAddress()
        Dim slave As RadioStandIn.Device = program.Radio.Network.Find(0, 3)
        slave.Registers(6502) = 33
        program.OnUI(Sub()
                         main.data_radio_addressing_mode.Checked = True
                         main.offset_addr.Value = slave.Address
                         main.offset_get.PerformClick()
                     End Sub)
        Assert.Equal(33D, program.OnUI(Function() main.dev_offset_box.Value))
        Assert.Equal(65535D, program.OnUI(Function() main.reg_view_addr.Maximum))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub DeviceBaudRateSetAfterTheWarningReadsBack(ByVal serial As Boolean)
        RadioJobs.Prepare(program, serial, main.TabPage3)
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
        program.Radio.Commands.Parameters("BD") = 0
    End Sub

End Class

''' <summary>Puts the program in the state a radio job starts from, and back in the start's state.</summary>
Friend Module RadioJobs
    Friend Sub Prepare(ByVal program As ProgramFixture, ByVal serial As Boolean, ByVal tab As TabPage)
        Dim main As frmMain = program.Main
        If serial Then program.UseSerial() Else program.UseTcp()
        program.OnUI(Sub()
                         main.modbus_addressing_mode.Checked = True
                         main.TabControl1.SelectedTab = If(tab Is main.TabPage1, main.TabPage5, tab)
                         main.TabControl2.SelectedTab = main.TabPage1
                     End Sub)
    End Sub

    Friend Sub Restore(ByVal program As ProgramFixture)
        program.UseTcp()
        program.OnUI(Sub()
                         program.Main.modbus_addressing_mode.Checked = True
                         program.Main.mTimeout_box.Value = 3000
                         program.Main.mRetry_box.Value = 5
                     End Sub)
    End Sub

    Friend Function ErrorShown(ByVal program As ProgramFixture) As String
        Return CStr(program.OnUI(Function() If(program.Main.status_error_1.Available, program.Main.status_error_1.Text, "")))
    End Function
End Module
