Imports System.Globalization
Imports System.IO
Imports System.Xml

''' <summary>
''' Device Config > Device Parameters against the radio stand-in: Get builds and fills the panels of
''' the device's model, each panel's Send writes what was set so that a new Get reads it back, an
''' unknown part number is configured through a user template, Restore Device, Expand/Collapse all.
''' Radio 1 and 4 are model 150101, radio 2 is 150102 and radio 3 is 150103 (device definition).
''' </summary>
<Collection("Program")>
Public Class DeviceConfigTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    Private Function Radio(ByVal id As Integer) As RadioStandIn.Device
        Return program.Radio.Network.Find(0, id)
    End Function

    ''' <summary>Runs a on the UI thread and waits for it, also while it shows a modal dialog.</summary>
    Private Sub Run(ByVal a As Action)
        Dim r As IAsyncResult = program.Begin(a)
        ProgramFixture.WaitUntil(Function() r.IsCompleted, 120)
        program.Finish(r)
    End Sub

    ''' <summary>Device Parameters "Get" by radio ID (or, dr, by device address) over TCP.</summary>
    Private Sub GetDevice(ByVal address As Integer, Optional ByVal dr As Boolean = False)
        program.UseTcp()
        program.OnUI(Sub()
                         program.Main.TabControl1.SelectedTab = program.Main.TabPage5
                         program.Main.TabControl2.SelectedTab = program.Main.TabPage9
                         program.Main.modbus_addressing_mode.Checked = Not dr
                         program.Main.data_radio_addressing_mode.Checked = dr
                         program.Main.slave_id.Value = address
                     End Sub)
        Run(Sub() program.Main.cfgSubmit.PerformClick())
    End Sub

    ''' <summary>The one panel of type T that the last Get built.</summary>
    Private Function Panel(Of T As Control)() As T
        Return CType(program.OnUI(Function() program.Main.ioTbl.Controls.OfType(Of T)().Concat(program.Main.devTbl.Controls.OfType(Of T)()).Single()), T)
    End Function

    ''' <summary>Get, set the panel's values and Send them (setAndSend, on the UI thread), then a new Get: its new panel.</summary>
    Private Function SendAndGetAgain(Of T As Control)(ByVal radioId As Integer, ByVal setAndSend As Action(Of T), Optional ByVal more As Action(Of T) = Nothing) As T
        GetDevice(radioId)
        Dim p As T = Panel(Of T)()
        If more IsNot Nothing Then more(p)
        Run(Sub() setAndSend(p))
        GetDevice(radioId)
        Assert.NotSame(p, Panel(Of T)())
        Return Panel(Of T)()
    End Function

    ''' <summary>The values read on the UI thread, numbers rounded to 2 places, as one text.</summary>
    Private Function Values(ByVal f As Func(Of Object())) As String
        Dim got As Object() = CType(program.OnUI(Function() f()), Object())
        Return String.Join(",", got.Select(Function(v) If(TypeOf v Is Boolean Or TypeOf v Is String, v.ToString(), CDbl(v).ToString("0.##", CultureInfo.InvariantCulture))))
    End Function

    <Fact>
    Public Sub GetBuildsTheModelsPanelsAndFillsThemFromTheDevice()
        Radio(4).Write(1218, {321US})          ' Analog IN 1's threshold (Analog Input group 1211, offset 7)
        GetDevice(4)
        Assert.Equal("DigitalInput,AnalogInput,TempInput,CounterInput,DiscreteOutput,SwitchPowerOutput", program.OnUI(Function() String.Join(",", program.Main.ioTbl.Controls.Cast(Of Control).Select(Function(c) c.GetType().Name))))
        Assert.Equal("DefaultConditions,FlashPattern,DeviceName,BatteryRead,PushRegisters", program.OnUI(Function() String.Join(",", program.Main.devTbl.Controls.Cast(Of Control).Select(Function(c) c.GetType().Name))))
        Assert.Equal("321,Slave 4", Values(Function() {Panel(Of AnalogInput)().threshold.Value, program.Main.DeviceName.Text.Trim()}))

        GetDevice(3)
        Assert.Equal("MGageInput", program.OnUI(Function() String.Join(",", program.Main.ioTbl.Controls.Cast(Of Control).Select(Function(c) c.GetType().Name))))
        Assert.Equal("DefaultConditions,DeviceName,PushRegisters", program.OnUI(Function() String.Join(",", program.Main.devTbl.Controls.Cast(Of Control).Select(Function(c) c.GetType().Name))))
    End Sub

    ''' <summary>The panel's "Ext. Input Read Settings" link: Dialog1 with input 3 checked, OK.</summary>
    Private Sub SetExtendedInput3(ByVal d As DigitalInput)
        Dim r As IAsyncResult = program.Begin(Sub() ProgramFixture.ClickLink(d.LinkLabel1))
        Dim dialog As Dialog1 = program.WaitForm(Of Dialog1)()
        program.OnUI(Sub()
                         dialog.c3.Checked = True
                         dialog.send_button.PerformClick()
                     End Sub)
        program.Finish(r)
    End Sub

    <Fact>
    Public Sub DigitalInputSendWithTheExtendedInputMaskReadsBack()
        Dim p As DigitalInput = SendAndGetAgain(Of DigitalInput)(1, Sub(d)
                                                                        d.enable_box.Checked = True
                                                                        d.sample_interval.Value = 2
                                                                        d.pnp_button.Checked = True
                                                                        d.sample_high.Value = 7
                                                                        d.push_on_cos.Checked = True
                                                                        d.time_active_counter.Checked = True
                                                                        d.out_of_synch_box.Checked = True
                                                                        d.submit.PerformClick()
                                                                    End Sub, AddressOf SetExtendedInput3)
        Assert.Equal("True,2,True,7,True,True,True,4", Values(Function() {p.enable_box.Checked, p.sample_interval.Value, p.pnp_button.Checked, p.sample_high.Value, p.push_on_cos.Checked, p.time_active_counter.Checked, p.out_of_synch_box.Checked, p.ext_input_params}))
    End Sub
    <Fact>
    Public Sub AnalogAndTemperatureInputSendsReadBack()
        Dim a As AnalogInput = SendAndGetAgain(Of AnalogInput)(1, Sub(d)
                                                                      d.enable_box.Checked = True
                                                                      d.max_value.Value = 1000
                                                                      d.threshold.Value = 123
                                                                      d.fullscale_on.Checked = True
                                                                      d.cos_box.Checked = True
                                                                      d.submit.PerformClick()
                                                                  End Sub)
        Assert.Equal("True,1000,123,True,True", Values(Function() {a.enable_box.Checked, a.max_value.Value, a.threshold.Value, a.fullscale_on.Checked, a.cos_box.Checked}))

        Dim t As TempInput = SendAndGetAgain(Of TempInput)(1, Sub(d)
                                                                  d.twoX_ON.Checked = True
                                                                  d.max_value.Value = 25.5D
                                                                  d.min_value.Value = -10
                                                                  d.t_units_F.Checked = True
                                                                  d.submit.PerformClick()
                                                              End Sub)
        Assert.Equal("True,25.5,-10,True", Values(Function() {t.twoX_ON.Checked, t.max_value.Value, t.min_value.Value, t.t_units_F.Checked}))

        Dim c As ThermocoupleInput = SendAndGetAgain(Of ThermocoupleInput)(2, Sub(d)
                                                                                  d.therm_type_dropdown.SelectedIndex = 3
                                                                                  d.max_value.Value = 100
                                                                                  d.t_units_F.Checked = True
                                                                                  d.submit.PerformClick()
                                                                              End Sub)
        Assert.Equal("3,100,True", Values(Function() {c.therm_type_dropdown.SelectedIndex, c.max_value.Value, c.t_units_F.Checked}))
    End Sub

    <Fact>
    Public Sub CounterSerialAndMGageInputSendsReadBack()
        Dim c As CounterInput = SendAndGetAgain(Of CounterInput)(1, Sub(d)
                                                                       d.enable_box.Checked = True
                                                                       d.counter_frequency.Checked = True
                                                                       d.preset_value.Value = 100000
                                                                       d.submit.PerformClick()
                                                                   End Sub)
        Assert.Equal("True,True,100000", Values(Function() {c.enable_box.Checked, c.counter_frequency.Checked, c.preset_value.Value}))

        Dim s As SerialSensor = SendAndGetAgain(Of SerialSensor)(2, Sub(d)
                                                                       d.enable_box.Checked = True
                                                                       d.sample_interval.Value = 4
                                                                       d.Button2.PerformClick()
                                                                   End Sub)
        Assert.Equal("True,4", Values(Function() {s.enable_box.Checked, s.sample_interval.Value}))

        Dim m As MGageInput = SendAndGetAgain(Of MGageInput)(3, Sub(d)
                                                                   d.cbMedian.Checked = False
                                                                   d.nudMedianTau.Value = 5
                                                                   d.threshold.Value = 77
                                                                   d.nudDriftTau.Value = 3
                                                                   d.submit.PerformClick()
                                                               End Sub)
        Assert.Equal("False,5,77,3", Values(Function() {m.cbMedian.Checked, m.nudMedianTau.Value, m.threshold.Value, m.nudDriftTau.Value}))
    End Sub

    <Fact>
    Public Sub MGageEnableBoxLocksAndUnlocksItsFields()
        GetDevice(3)
        Dim m As MGageInput = Panel(Of MGageInput)()
        Assert.Equal("False,True", Values(Function()
                                              m.enable_box.Checked = True
                                              m.enable_box.Checked = False
                                              Dim unticked As Boolean = m.sample_interval.Enabled
                                              m.enable_box.Checked = True
                                              Return {unticked, m.sample_interval.Enabled}
                                          End Function))
    End Sub

    ''' <summary>The sensor's channels are edited in otherSDI; the Input group's 8th register is out-of-synch.</summary>
    <Fact>
    Public Sub SdiInputSendWithOtherSdiChannelsReadsBack()
        Dim p As SDIInput = SendAndGetAgain(Of SDIInput)(2, Sub(d)
                                                               d.enable_box.Checked = True
                                                               d.out_of_synch_box.Checked = True
                                                               d.submit.PerformClick()
                                                           End Sub, Sub(d)
                                                                        program.OnUI(Sub()
                                                                                         d.sdi_address_box.Value = 5
                                                                                         ' Channel 1 (registers 11-20): enabled, step 2, register 16 set.
                                                                                         d.setVals.RegList(11) = 1
                                                                                         d.setVals.RegList(12) = 2
                                                                                         d.setVals.RegList(16) = 7
                                                                                     End Sub)
                                                                        Dim r As IAsyncResult = program.Begin(Sub() ProgramFixture.ClickLink(d.sdi_edit))
                                                                        Dim dialog As otherSDI = program.WaitForm(Of otherSDI)()
                                                                        program.OnUI(Sub()
                                                                                         dialog.r_1_enable_box.Checked = False
                                                                                         dialog.r_9_enable_box.Checked = True
                                                                                         dialog.OK_Button.PerformClick()
                                                                                     End Sub)
                                                                        program.Finish(r)
                                                                    End Sub)
        ' Disabling channel 1 clears its enable and step and leaves register 16 as it was.
        Assert.Equal("True,True,5,1,0,0,7", Values(Function() {p.enable_box.Checked, p.out_of_synch_box.Checked, p.sdi_address_box.Value, p.setVals.RegList(91), p.setVals.RegList(11), p.setVals.RegList(12), p.setVals.RegList(16)}))
    End Sub

    <Fact>
    Public Sub OutputSendsReadBack()
        Dim d As DiscreteOutput = SendAndGetAgain(Of DiscreteOutput)(1, Sub(o)
                                                                           o.enable_box.Checked = True
                                                                           o.df_output.Value = 1
                                                                           o.hold_state_ON.Checked = True
                                                                           o.enable_fp_ON.Checked = True
                                                                           o.fp_dropdown.SelectedIndex = 1
                                                                           o.submit.PerformClick()
                                                                       End Sub)
        Assert.Equal("True,1,True,True,1", Values(Function() {d.enable_box.Checked, d.df_output.Value, d.hold_state_ON.Checked, d.enable_fp_ON.Checked, d.fp_dropdown.SelectedIndex}))

        Dim s As SwitchPowerOutput = SendAndGetAgain(Of SwitchPowerOutput)(1, Sub(o)
                                                                                 o.enable_box.Checked = True
                                                                                 o.df_ON.Checked = True
                                                                                 o.hold_state_ON.Checked = True
                                                                                 o.sp_voltage.Value = 12
                                                                                 o.submit.PerformClick()
                                                                             End Sub)
        ' 12 V goes out as code 55, which reads back as 11.96 V.
        Assert.Equal("True,True,True,11.96", Values(Function() {s.enable_box.Checked, s.df_ON.Checked, s.hold_state_ON.Checked, s.sp_voltage.Value}))

        Dim h As HBridgeSwitchPowerOutput = SendAndGetAgain(Of HBridgeSwitchPowerOutput)(2, Sub(o)
                                                                                               o.enable_box.Checked = True
                                                                                               o.df_ON.Checked = True
                                                                                               o.hbridge_enable.Checked = True
                                                                                               o.hbridge_ontime.Value = 0.4D
                                                                                               o.submit.PerformClick()
                                                                                           End Sub)
        Assert.Equal("True,True,True,0.4", Values(Function() {h.enable_box.Checked, h.df_ON.Checked, h.hbridge_enable.Checked, h.hbridge_ontime.Value}))

        Dim a As AnalogOutput = SendAndGetAgain(Of AnalogOutput)(2, Sub(o)
                                                                       o.enable_box.Checked = True
                                                                       o.max_value.Value = 2000
                                                                       o.df_output.Value = 500
                                                                       o.hold_state_ON.Checked = True
                                                                       o.submit.PerformClick()
                                                                   End Sub)
        Assert.Equal("True,2000,500,True", Values(Function() {a.enable_box.Checked, a.max_value.Value, a.df_output.Value, a.hold_state_ON.Checked}))
    End Sub

    <Fact>
    Public Sub DevicePanelSendsReadBack()
        Dim c As DefaultConditions = SendAndGetAgain(Of DefaultConditions)(1, Sub(d)
                                                                                 d.df_comms_to.Checked = True
                                                                                 d.df_to_count.Value = 2.5D
                                                                                 d.df_start_up.Checked = True
                                                                                 d.power_save.Checked = False
                                                                                 d.submit.PerformClick()
                                                                             End Sub)
        Assert.Equal("True,2.5,True,False,True", Values(Function() {c.df_comms_to.Checked, c.df_to_count.Value, c.df_start_up.Checked, c.power_save.Checked, c.submit.Enabled}))

        Dim name As UShort() = Radio(1).Read(4201, 9)
        Try
            Dim n As DeviceName = SendAndGetAgain(Of DeviceName)(1, Sub(d)
                                                                       d.dev_name_box.Text = "Config Test"
                                                                       d.submit.PerformClick()
                                                                   End Sub)
            Assert.Equal("Config Test,Config Test", Values(Function() {n.dev_name_box.Text.Trim(), program.Main.DeviceName.Text.Trim()}))
        Finally
            Radio(1).Write(4201, name)
        End Try

        ' The 3.0 V hardware flag is sent as 0000 and read back as 3.0 V.
        Dim b As BatteryRead = SendAndGetAgain(Of BatteryRead)(1, Sub(d)
                                                                     d.enable_box.Checked = True
                                                                     d.sample_interval.SelectedIndex = 3
                                                                     d.sp_voltage.Value = 12.3D
                                                                     d.hardware_volts_30.Checked = True
                                                                     d.submit.PerformClick()
                                                                 End Sub)
        Assert.Equal("True,3,12.3,True", Values(Function() {b.enable_box.Checked, b.sample_interval.SelectedIndex, b.sp_voltage.Value, b.hardware_volts_30.Checked}))

        Dim p As PushRegisters = SendAndGetAgain(Of PushRegisters)(1, Sub(d)
                                                                         d.rbOther1.Checked = True
                                                                         d.nudRegNum1.Value = 1234
                                                                         d.rbInput2.Checked = True
                                                                         d.cbPushReg2.SelectedIndex = 1
                                                                         d.nudSampleRate.Value = 20
                                                                         d.submit.PerformClick()
                                                                     End Sub)
        Assert.Equal("1234,True,Analog IN 1,20", Values(Function() {p.nudRegNum1.Value, p.rbInput2.Checked, p.cbPushReg2.Text, p.nudSampleRate.Value}))
    End Sub

    ''' <summary>
    ''' A Send (or Flash Pattern read) that no device answers leaves the panel ready to retry, and the
    ''' Counter's preset update, sent last, ends in the error state.
    ''' </summary>
    <Fact>
    Public Sub DevicePanelsStayUsableWhenTheDeviceDoesNotAnswer()
        GetDevice(1)
        program.OnUI(Sub() program.Main.slave_id.Value = 9)
        Run(Sub()
                Panel(Of DefaultConditions)().submit.PerformClick()
                Panel(Of DeviceName)().submit.PerformClick()
                Panel(Of PushRegisters)().submit.PerformClick()
                Panel(Of FlashPattern)().flash_pattern_box.SelectedIndex = 0
                Panel(Of BatteryRead)().enable_box.Checked = True
                Panel(Of BatteryRead)().submit.PerformClick()
                Panel(Of CounterInput)().update_preset.PerformClick()
            End Sub)
        Assert.Equal("True,True,True,True,True,True", Values(Function() {program.Main.status_error_1.Visible, Panel(Of DefaultConditions)().submit.Enabled, Panel(Of DeviceName)().submit.Enabled, Panel(Of PushRegisters)().submit.Enabled, Panel(Of FlashPattern)().flash_pattern_box.Enabled, Panel(Of BatteryRead)().sample_interval.Enabled}))
    End Sub

    ''' <summary>A pattern sent by radio ID reads back by device address (FA replies).</summary>
    <Fact>
    Public Sub FlashPatternSendReadsBackByDeviceAddress()
        GetDevice(1)
        Dim p As FlashPattern = Panel(Of FlashPattern)()
        Run(Sub()
                p.flash_pattern_box.SelectedIndex = 1
                p.cb1.Checked = True
                p.cb128.Checked = True
                p.submit.PerformClick()
            End Sub)
        GetDevice(1001, dr:=True)
        p = Panel(Of FlashPattern)()
        Run(Sub() p.flash_pattern_box.SelectedIndex = 1)
        Assert.Equal("True,True,False,True", Values(Function() {p.cb1.Checked, p.cb128.Checked, p.cb2.Checked, p.submit.Enabled}))
    End Sub

    <Fact>
    Public Sub UnknownPartNumberIsConfiguredThroughANewTemplate()
        Dim file As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/EvvoVio/UserVariables.xml"
        Dim name As String = "Test " & Guid.NewGuid().ToString("N")
        Dim pn As UShort = Radio(4).Registers(4111)
        Radio(4).Write(4111, {&H3939US})        ' part number 150199
        Try
            program.UseTcp()
            Dim r As IAsyncResult = program.Begin(Sub()
                                                      program.Main.TabControl1.SelectedTab = program.Main.TabPage5
                                                      program.Main.modbus_addressing_mode.Checked = True
                                                      program.Main.slave_id.Value = 4
                                                      program.Main.cfgSubmit.PerformClick()
                                                  End Sub)
            Dim unknown As frmUnknownDevice = program.WaitForm(Of frmUnknownDevice)(seconds:=120)
            Assert.Contains("150199", CStr(program.OnUI(Function() unknown.Label1.Text)))
            Dim create As IAsyncResult = program.Begin(Sub() unknown.Button1.PerformClick())
            Dim template As frmDeviceTemplate = program.WaitForm(Of frmDeviceTemplate)()
            program.OnUI(Sub()
                             template.txtName.Text = name
                             template.cbDevice.SelectedIndex = template.cbDevice.FindString("150101")
                             template.OK_Button.PerformClick()
                         End Sub)
            program.Finish(create)
            program.OnUI(Sub()
                             unknown.ListBox1.SelectedItem = name
                             unknown.OK_Button.PerformClick()
                         End Sub)
            ProgramFixture.WaitUntil(Function() r.IsCompleted, 120)
            program.Finish(r)
            Assert.Equal("DigitalInput,AnalogInput,TempInput,CounterInput,DiscreteOutput,SwitchPowerOutput", program.OnUI(Function() String.Join(",", program.Main.ioTbl.Controls.Cast(Of Control).Select(Function(c) c.GetType().Name))))
        Finally
            Radio(4).Write(4111, {pn})
            Dim xd As New XmlDocument()
            xd.Load(file)
            For Each n As XmlNode In xd.SelectNodes("/templates/template[name='" & name & "']")
                xd.DocumentElement.RemoveChild(n)
            Next
            xd.Save(file)
        End Try
    End Sub

    <Fact>
    Public Sub RestoreDeviceWritesTheChosenRestoreAfterConfirming()
        GetDevice(4)
        Radio(4).Write(4151, {0US, 9US, 9US, 9US})
        program.OnUI(Sub()
                         program.Main.restore_default_io_configuration.Checked = True
                         program.Main.restore_from_sn.Checked = True
                     End Sub)
        Dim r As IAsyncResult = program.Begin(Sub() program.Main.restore_dev.PerformClick())
        Dim confirm As warning = program.WaitForm(Of warning)()
        Assert.Contains("I/O", CStr(program.OnUI(Function() confirm.Label1.Text)))
        program.OnUI(Sub() confirm.OK_Button.PerformClick())
        ProgramFixture.WaitUntil(Function() r.IsCompleted, 60)
        program.Finish(r)
        Assert.Equal({&H10US, 1US, 0US, 0US}, Radio(4).Read(4151, 4))
    End Sub

    ''' <summary>Each link twice: a panel already expanded stays expanded, one collapsed stays collapsed.</summary>
    <Fact>
    Public Sub ExpandAllAndCollapseAllSetEveryPanel()
        GetDevice(4)
        For Each links In {Tuple.Create(program.Main.LinkLabel2, program.Main.LinkLabel4, program.Main.ioTbl), Tuple.Create(program.Main.LinkLabel5, program.Main.LinkLabel3, program.Main.devTbl)}
            program.OnUI(Sub() ProgramFixture.ClickLink(links.Item1))
            program.OnUI(Sub() ProgramFixture.ClickLink(links.Item1))
            Assert.Equal("big", Sizes(links.Item3))
            program.OnUI(Sub() ProgramFixture.ClickLink(links.Item2))
            program.OnUI(Sub() ProgramFixture.ClickLink(links.Item2))
            Assert.Equal("small", Sizes(links.Item3))
        Next
    End Sub

    Private Function Sizes(ByVal table As TableLayoutPanel) As String
        Return CStr(program.OnUI(Function() String.Join(",", table.Controls.Cast(Of Control).Select(Function(c) If(c.Height > 30, "big", "small")).Distinct())))
    End Function
End Class
