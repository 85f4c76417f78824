''' <summary>
''' Register View: write registers, read them once or by polling, in decimal and in hexadecimal (the
''' Data Type box shows those two), against the radio stand-in.
''' </summary>
<Collection("Program")>
Public Class RegisterViewTests
    Implements IDisposable
    Private ReadOnly program As ProgramFixture
    Private ReadOnly main As frmMain

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        main = program.Main
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RadioJobs.Restore(program)
    End Sub

    Private Sub Prepare(ByVal serial As Boolean)
        RadioJobs.Prepare(program, serial, main.TabPage7)
        program.OnUI(Sub()
                         main.reg_view_addr.Value = 2
                         main.int_dt_cb.Checked = True
                         main.poll_one_time.Checked = True
                         main.rr_start_reg.Value = 40
                         main.rr_num_box.Value = 2
                         main.wr_start_reg.Value = 40
                         main.wr_num_box.Value = 2
                     End Sub)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub WriteThenReadOnceShowsTheValues(ByVal serial As Boolean)
        Prepare(serial)
        program.OnUI(Sub()
                         main.wr_box_1.Value = 1234
                         main.wr_box_2.Value = 65535
                         main.wr_submit_button.PerformClick()
                         main.reg_box_1.Text = ""
                         main.rr_submit_button.PerformClick()
                     End Sub)
        Assert.Equal("1234", program.OnUI(Function() main.reg_box_1.Text))
        Assert.Equal("65535", program.OnUI(Function() main.reg_box_2.Text))
        Assert.Equal("", RadioJobs.ErrorShown(program))
    End Sub

    <Fact>
    Public Sub HexadecimalRowsAreWrittenAndShownInHex()
        Prepare(False)
        program.OnUI(Sub()
                         main.hex_dt_cb.Checked = True
                         main.wr_box_1.Value = &HBEEF
                         main.wr_box_2.Value = &HD
                         main.wr_submit_button.PerformClick()
                         main.rr_submit_button.PerformClick()
                     End Sub)
        Assert.Equal(&HBEEFUS, program.Radio.Network.Find(0, 2).Registers(40))
        Assert.Equal("BEEF", program.OnUI(Function() main.reg_box_1.Text))
        Assert.Equal("000D", program.OnUI(Function() main.reg_box_2.Text))
    End Sub

    <Fact>
    Public Sub PollingReadsUntilStopped()
        Prepare(False)
        program.OnUI(Sub()
                         main.wr_box_1.Value = 77
                         main.wr_submit_button.PerformClick()
                         main.reg_box_1.Text = ""
                         main.poll_all.Checked = True
                         main.poll_interval.Value = 1
                     End Sub)
        Dim polling As IAsyncResult = program.Begin(Sub() main.rr_start_button.PerformClick())
        ProgramFixture.WaitUntil(Function() CStr(program.OnUI(Function() main.reg_box_1.Text)) = "77")
        program.OnUI(Sub() main.reg_box_1.Text = "")
        ProgramFixture.WaitUntil(Function() CStr(program.OnUI(Function() main.reg_box_1.Text)) = "77")
        Assert.Equal("Stop", program.OnUI(Function() main.rr_start_button.Text))
        StopPolling(polling)
    End Sub

    <Fact>
    Public Sub WrongAddressStopsPollingWithTheDevicesErrorAndStartPollsAgain()
        Prepare(False)
        program.OnUI(Sub()
                         main.mTimeout_box.Value = 200
                         main.reg_view_addr.Value = 99
                         main.poll_all.Checked = True
                         main.rr_start_button.PerformClick()
                     End Sub)
        Assert.Equal("ERROR: Modbus Device 99 is not responding.", RadioJobs.ErrorShown(program))
        Assert.Equal("Start", program.OnUI(Function() main.rr_start_button.Text))
        program.OnUI(Sub() main.reg_view_addr.Value = 2)
        Dim polling As IAsyncResult = program.Begin(Sub() main.rr_start_button.PerformClick())
        ProgramFixture.WaitUntil(Function() CStr(program.OnUI(Function() main.rr_start_button.Text)) = "Stop")
        StopPolling(polling)
    End Sub

    ''' <summary>Clicks Stop; a click that lands while a read has the tab disabled is ignored, so it clicks again.</summary>
    Private Sub StopPolling(ByVal polling As IAsyncResult)
        ProgramFixture.WaitUntil(Function() CBool(program.OnUI(Function()
                                                                   If main.rr_start_button.Text = "Stop" Then main.rr_start_button.PerformClick()
                                                                   Return main.rr_start_button.Text = "Start"
                                                               End Function)))
        program.Finish(polling)
    End Sub
End Class
