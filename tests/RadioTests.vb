' The program talking to the radio stand-in: the panels' Connection class and Setup's Test Connection,
' over the serial line and over the TCP gateway.
<Collection("Program")>
Public Class RadioTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    Private Sub UseTransport(ByVal serial As Boolean)
        If serial Then program.UseSerial() Else program.UseTcp()
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub ConnectionWritesAndReadsBackRegisters(ByVal serial As Boolean)
        UseTransport(serial)
        Dim slave As RadioStandIn.Device = program.Radio.Network.Find(0, 4)
        slave.Write(101, {0US, 0US})
        Dim conn As New Connection() With {.COMport = New IO.Ports.SerialPort(program.PortName, 19200), .modbusTimeout = 3000}

        Assert.True(CBool(program.OnUI(Function() conn.write_registers(0, 4, 101, 2, "1234ABCD", 1))))
        Assert.Equal({&H1234US, &HABCDUS}, slave.Read(101, 2))
        Assert.True(CBool(program.OnUI(Function() conn.read_registers(0, 4, 101, 2, 1))))
        Assert.StartsWith("0403041234ABCD", conn.rxBuffer)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub TestConnectionNamesTheMaster(ByVal serial As Boolean)
        UseTransport(serial)
        Dim status As String = CStr(program.OnUI(Function()
                                                     program.Main.TabControl1.SelectedTab = program.Main.TabPage3
                                                     program.Main.btnTestCon.PerformClick()
                                                     Return program.Main.lblConStatus.Text
                                                 End Function))
        Assert.Equal("Connected to MultiHop Master" & vbLf & "MultiHop Radio ID: 1" & vbLf & "Device Address: 1001" & vbLf, status)
    End Sub
End Class
