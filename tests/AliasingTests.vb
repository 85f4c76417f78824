''' <summary>
''' Register Aliasing: Get and Send of the alias map (601-616) and of the register contents
''' (101-116), against the radio stand-in.
''' </summary>
<Collection("Program")>
Public Class AliasingTests
    Implements IDisposable
    Private ReadOnly program As ProgramFixture
    Private ReadOnly main As frmMain

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        main = program.Main
        RadioJobs.Prepare(program, False, main.TabPage1)
        program.OnUI(Sub() main.nudRegMapping.Value = 3)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RadioJobs.Restore(program)
    End Sub

    ''' <summary>Sets the 16 boxes named prefix1..prefix16 to first, first+1..., runs send, sets them to 1 and runs get; returns what get shows.</summary>
    Private Function SendAndGet(ByVal prefix As String, ByVal first As Integer, ByVal send As Button, ByVal getBack As Button) As Decimal()
        Return CType(program.OnUI(Function()
                                      Dim boxes = Enumerable.Range(1, 16).Select(Function(i) CType(main.Controls.Find(prefix & i, True).Single(), NumericUpDown)).ToList()
                                      For i As Integer = 0 To 15
                                          boxes(i).Value = first + i
                                      Next
                                      send.PerformClick()
                                      boxes.ForEach(Sub(b) b.Value = 1)
                                      getBack.PerformClick()
                                      Return boxes.Select(Function(b) b.Value).ToArray()
                                  End Function), Decimal())
    End Function

    <Fact>
    Public Sub AliasMapSendThenGetReadsBack()
        Assert.Equal(Expected(1001), SendAndGet("nudRegMapVals_", 1001, main.btnSendRegMap, main.btnGetRegMap))
        Assert.Equal(1000US, program.Radio.Network.Find(0, 3).Registers(601)) ' stored one less than shown
    End Sub

    <Fact>
    Public Sub ContentsSendThenGetReadsBack()
        SendAndGet("nudRegMapVals_", 2001, main.btnSendRegMap, main.btnGetRegMap)
        Assert.Equal(Expected(3001), SendAndGet("nudRegMap_", 3001, main.btnSendRegMapVals, main.btnGetRegMapVals))
    End Sub

    <Fact>
    Public Sub WrongAddressGivesTheDevicesError()
        program.OnUI(Sub()
                         main.mTimeout_box.Value = 200
                         main.nudRegMapping.Value = 99
                         main.btnGetRegMapVals.PerformClick()
                     End Sub)
        Assert.Equal("ERROR: Modbus Device 99 is not responding.", RadioJobs.ErrorShown(program))
    End Sub

    Private Shared Function Expected(ByVal first As Integer) As Decimal()
        Return Enumerable.Range(first, 16).Select(Function(v) CDec(v)).ToArray()
    End Function
End Class
