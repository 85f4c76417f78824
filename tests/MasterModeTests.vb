' The Master Mode tab: the radio's remote-I/O map table (Get, Send, Clear) and Change Mode, over the serial
' line (master mode sends through modbus_txrx, which is serial only).
<Collection("Program")>
Public Class MasterModeTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        program.UseSerial()
        program.OnUI(Sub() program.Main.TabControl1.SelectedTab = program.Main.tabMasterTable)
    End Sub

    Private ReadOnly Property Table As frmMain.clsRemoteIOTable
        Get
            Return program.Main.mCRemIO
        End Get
    End Property

    ''' <summary>Clicks a button that opens a message box and answers it with the button named answer.</summary>
    Private Function ClickAndAnswer(ByVal button As Button, ByVal answer As String) As String
        Dim r As IAsyncResult = program.Begin(Sub() button.PerformClick())
        Dim box As Form = program.WaitForm(Of Form)(Function(f) f.GetType().Name = "MessageBoxForm")
        Dim text As String = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        program.OnUI(Sub() box.Controls.OfType(Of Button)().Single(Function(b) b.Text.Contains(answer)).PerformClick())
        program.Finish(r)
        Return text
    End Function

    Private Sub SetRule(ByVal row As Integer, ByVal action As String, ByVal remoteType As String, ByVal local As Integer, ByVal remote As Integer, ByVal slave As Integer, ByVal poll As Integer)
        program.OnUI(Sub()
                         Table.lstActions(row).Text = action
                         Table.lstRemoteTypes(row).Text = remoteType
                         Table.lstLocalRegisters(row).Value = local
                         Table.lstRemoteRegisters(row).Value = remote
                         Table.lstSlaveIDs(row).Value = slave
                         Table.lstPollTimeouts(row).Value = poll
                     End Sub)
    End Sub

    Private Function Rows() As String()
        Return CType(program.OnUI(Function() Enumerable.Range(0, Table.RowCount).Select(Function(i) String.Join(",", Table.lstActions(i).Text, Table.lstRemoteTypes(i).Text, Table.lstLocalRegisters(i).Value, Table.lstRemoteRegisters(i).Value, Table.lstSlaveIDs(i).Value, Table.lstPollTimeouts(i).Value)).ToArray()), String())
    End Function

    Private Function Succeeded() As Boolean
        Return CBool(program.OnUI(Function() program.Main.status_success_1.Visible))
    End Function

    <Fact>
    Public Sub GetAfterSendGivesTheSameTable()
        ClickAndAnswer(program.Main.cmdRemIODefaults, "Yes")
        SetRule(0, "Reads From", "Holding Register", 600, 12, 7, 1000)
        SetRule(1, "Writes To", "Coil (output)", 5, 999, 247, 64000)
        Dim sent() As String = Rows()
        Assert.Equal("Reads From,Holding Register,600,12,7,1000", sent(0))

        program.OnUI(Sub() program.Main.cmdRemoteIOSend.PerformClick())
        Assert.True(Succeeded())
        Assert.Equal({1US, 41600US, 40012US, 7US, 2US, 0US, 0US}, program.Radio.Network.Master.MasterMap(1))

        ClickAndAnswer(program.Main.cmdRemIODefaults, "Yes")
        Assert.Equal("None,None,0,0,1,500", Rows()(0))
        program.OnUI(Sub() program.Main.cmdRemoteIOGet.PerformClick())
        Assert.True(Succeeded())
        Assert.Equal(sent, Rows())
    End Sub

    <Fact>
    Public Sub SendRefusesAnInvalidRuleAndAsksAboutARuleAfterABlankOne()
        ClickAndAnswer(program.Main.cmdRemIODefaults, "Yes")
        program.Radio.Network.Master.MasterMap.Clear()

        SetRule(0, "Reads From", "None", 5, 12, 7, 500)
        Assert.Contains("Rule 1 : TypeError", ClickAndAnswer(program.Main.cmdRemoteIOSend, "OK"))
        Assert.Empty(program.Radio.Network.Master.MasterMap)

        SetRule(0, "None", "None", 0, 0, 1, 500)
        SetRule(1, "Writes To", "Coil (output)", 5, 12, 7, 500)
        Assert.Contains("Valid rules exist after a blank rule", ClickAndAnswer(program.Main.cmdRemoteIOSend, "No"))
        Assert.Empty(program.Radio.Network.Master.MasterMap)
    End Sub

    ''' <summary>Waits for the frmMsg whose text contains part, and answers it.</summary>
    Private Sub AnswerMsg(ByVal part As String, ByVal ok As Boolean)
        Dim msg As frmMsg = program.WaitForm(Of frmMsg)(Function(f) f.Label1.Text.Contains(part))
        Dim button As Button = If(ok, msg.OK_Button, msg.Cancel_Button)
        program.OnUI(Sub() button.PerformClick())
    End Sub

    <Fact>
    Public Sub ChangeModeSendsTheMasterTimeoutOrSlaveMode()
        Dim master As RadioStandIn.Device = program.Radio.Network.Master
        program.OnUI(Sub()
                         program.Main.optRemIOMaster.Checked = True
                         program.Main.nudRemIOMasterTimeout.Value = 120
                     End Sub)
        Dim r As IAsyncResult = program.Begin(Sub() program.Main.cmdRemIOChange.PerformClick())
        AnswerMsg("will become the Modbus RTU master", True)
        program.Finish(r)
        Assert.Equal(120, master.MasterTimeout)

        program.OnUI(Sub() program.Main.optRemIOSlave.Checked = True)
        r = program.Begin(Sub() program.Main.cmdRemIOChange.PerformClick())
        AnswerMsg("will return to being a Modbus RTU slave", False)
        program.Finish(r)
        Assert.Equal(120, master.MasterTimeout)

        r = program.Begin(Sub() program.Main.cmdRemIOChange.PerformClick())
        AnswerMsg("will return to being a Modbus RTU slave", True)
        AnswerMsg("Connect this computer", True)
        AnswerMsg("is now a Modbus RTU slave", True)
        program.Finish(r)
        Assert.Equal(0, master.MasterTimeout)
        Assert.True(Succeeded())
    End Sub

    <Fact>
    Public Sub RegisterAliasingGetAfterMasterModeGetFillsTheAliases()
        program.OnUI(Sub() program.Main.cmdRemoteIOGet.PerformClick())
        program.Radio.Network.Master.Registers(601) = 41
        program.OnUI(Sub()
                         program.Main.modbus_addressing_mode.Checked = True
                         program.Main.nudRegMapping.Value = 1
                         program.Main.TabControl1.SelectedTab = program.Main.TabPage5
                         program.Main.TabControl2.SelectedTab = program.Main.TabPage1
                         program.Main.btnGetRegMap.PerformClick()
                     End Sub)
        Assert.Equal(42D, program.OnUI(Function() program.Main.nudRegMapVals_1.Value))
    End Sub
End Class
