Imports System.IO
Imports System.Reflection
Imports System.Xml

''' <summary>
''' Device Config > Save/Load: "Read from Device" saves a radio's configuration to a file, and "Load to
''' Device(s)" writes a file's checked groups to every shown address box, against the radio stand-in.
''' </summary>
<Collection("Program")>
Public Class SaveLoadTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly GroupNames() As String = {"io_parameters", "device_parameters", "radio_parameters", "network_parameters", "application_parameters"}
    Private ReadOnly program As ProgramFixture
    Private ReadOnly main As frmMain
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "saveload-" & Guid.NewGuid().ToString("N"))

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        main = program.Main
        Directory.CreateDirectory(folder)
        ' TCP to the stand-in, radio ID addressing, one address box, all groups.
        program.UseTcp()
        program.OnUI(Sub()
                         main.modbus_addressing_mode.Checked = True
                         For i = 1 To 24
                             ProgramFixture.ClickLink(main.rem_dev)
                         Next
                         For Each box In {main.io_param_cb, main.device_param_cb, main.radio_param_cb, main.network_param_cb, main.app_param_cb}
                             box.Checked = True
                         Next
                     End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesThePartNumberAndEveryGroupAsTheDeviceHoldsThem()
        Dim slave As RadioStandIn.Device = program.Radio.Network.Find(0, 3)
        Dim file As String = Save(3, "radio3.xml")
        Dim doc As New XmlDocument
        doc.Load(file)
        Assert.Equal("150103", doc("device")("part_number").InnerText)
        For Each group In GroupNames
            Dim saved = Registers(file, group)
            Assert.NotEmpty(saved)
            Assert.Equal(saved.Keys.Select(Function(k) slave.Registers(k).ToString("X4")), saved.Values)
        Next
    End Sub

    <Fact>
    Public Sub LoadOntoTwoDevicesMakesBothReadBackTheSavedConfiguration()
        Dim snapshots = Snapshot(1, 3, 4)
        Try
            ' One register of each group, held by all three models, differs on the saved radio.
            Dim master As RadioStandIn.Device = program.Radio.Network.Find(0, 1)
            For Each register In {1001, 6831, 6201, 6601, 5001}
                master.Registers(register) = CUShort(&HA500 + register Mod 256)
            Next
            Dim source As String = Save(1, "source.xml")
            Load(source, 3, 4)
            Assert.True(CBool(program.OnUI(Function() main.status_success_1.Visible)))

            For Each target In {3, 4}
                Dim readBack As String = Save(target, "target" & target & ".xml")
                For Each group In GroupNames
                    Dim saved = Registers(source, group)
                    Dim back = Registers(readBack, group)
                    ' Radio 3 is another model: its I/O groups overlap radio 1's only in part.
                    Dim common = back.Keys.Where(AddressOf saved.ContainsKey).ToList()
                    Assert.NotEmpty(common)
                    Assert.Equal(common.Select(Function(k) saved(k)), common.Select(Function(k) back(k)))
                Next
            Next
        Finally
            Restore(snapshots)
        End Try
    End Sub

    <Fact>
    Public Sub LoadWritesOnlyTheCheckedGroups()
        Dim snapshots = Snapshot(1, 4)
        Try
            Dim master As RadioStandIn.Device = program.Radio.Network.Find(0, 1)
            master.Registers(1001) = &H11     ' an I/O register
            master.Registers(6201) = &H22     ' a radio parameter
            Dim source As String = Save(1, "groups.xml")
            program.OnUI(Sub() main.io_param_cb.Checked = False)
            Load(source, 4)

            Dim slave As RadioStandIn.Device = program.Radio.Network.Find(0, 4)
            Assert.Equal(snapshots(4)(1001), slave.Registers(1001))
            Assert.Equal(&H22US, slave.Registers(6201))
        Finally
            Restore(snapshots)
        End Try
    End Sub

    <Fact>
    Public Sub SaveAndLoadReportADeviceThatDoesNotAnswerAndAFileThatCannotBeWritten()
        Dim source As String = Save(4, "unanswered.xml")
        program.UseSerial()
        Try
            ' No radio has ID 9; over the serial line the error names the box's address.
            Load(source, 9)
            Assert.Equal("ERROR: Modbus Slave 9 is not responding.", program.OnUI(Function() main.status_error_1.Text))
        Finally
            program.UseTcp()
        End Try
        ' Save names its own box's radio, not Device Parameters' one.
        program.OnUI(Sub()
                         main.slave_id.Value = 1
                         main.sConfig_dev_addr.Value = 9
                         main.ConfigSaveButton.PerformClick()
                     End Sub)
        Assert.Equal("ERROR: Modbus Slave 9 is not responding.", program.OnUI(Function() main.status_error_1.Text))
        ' A file that cannot be written (its folder does not exist) ends in the error state, not "Ready".
        Dim unwritable As String = Path.Combine(folder, "missing", "radio4.xml")
        program.OnUI(Sub()
                         GetType(frmMain).GetField("sConfigFilename", Hidden).SetValue(main, unwritable)
                         main.sConfig_dev_addr.Value = 4
                         main.ConfigSaveButton.PerformClick()
                     End Sub)
        Assert.True(CBool(program.OnUI(Function() main.status_error_1.Visible)))
        Assert.False(CBool(program.OnUI(Function() main.status_success_1.Visible)))
    End Sub

    <Fact>
    Public Sub AnEmptyFileNameIsRefusedBeforeAnythingIsSent()
        ' Both names as they are before any Browse.
        program.OnUI(Sub()
                         main.sConfigFilename_box.Text = ""
                         GetType(frmMain).GetField("lConfigFilename", Hidden).SetValue(main, "")
                     End Sub)
        Dim r = program.Begin(Sub() main.ConfigSaveButton.PerformClick())
        Assert.Contains("You must provide a filename", program.WaitMessage())
        program.Finish(r)
        r = program.Begin(Sub() main.ConfigLoadButton.PerformClick())
        Assert.Contains("You must provide a filename", program.WaitMessage())
        program.Finish(r)
        Assert.False(CBool(program.OnUI(Function() main.status_sending_1.Visible)))
    End Sub

    <Fact>
    Public Sub AddAndRemoveShowTheNextAddressBoxAndHideTheLastButKeepTheFirst()
        program.OnUI(Sub()
                         main.TabControl1.SelectedTab = main.TabPage5
                         main.TabControl2.SelectedTab = main.TabPage10
                         Assert.True(main.lConfig_dev_addr_1.Visible)
                         Assert.False(main.lConfig_dev_addr_2.Visible)
                         For i = 1 To 8
                             ProgramFixture.ClickLink(main.add_dev_label)
                         Next
                         ' The ninth box sits in the second row, which is shown with it.
                         Assert.True(main.lConfig_dev_addr_9.Visible)
                         Assert.False(main.lConfig_dev_addr_10.Visible)
                         ProgramFixture.ClickLink(main.rem_dev)
                         Assert.False(main.lConfig_dev_addr_9.Visible)
                         Assert.True(main.lConfig_dev_addr_8.Visible)
                     End Sub)
    End Sub

    ''' <summary>Saves the radio's configuration through Browse and "Read from Device"; returns the file.</summary>
    Private Function Save(ByVal radioId As Integer, ByVal name As String) As String
        Dim file As String = Path.Combine(folder, name)
        program.OnUI(Sub() main.sConfig_dev_addr.Value = radioId)
        ChooseFile(main.sConfigBrowse, file)
        program.OnUI(Sub() main.ConfigSaveButton.PerformClick())
        Assert.True(CBool(program.OnUI(Function() main.status_success_1.Visible)))
        Return file
    End Function

    ''' <summary>Loads a file through Browse and "Load to Device(s)" onto the given radios.</summary>
    Private Sub Load(ByVal file As String, ByVal ParamArray radioIds() As Integer)
        ChooseFile(main.lConfigBrowse, file)
        program.OnUI(Sub()
                         For i = 1 To 24
                             ProgramFixture.ClickLink(main.rem_dev)
                         Next
                         For i = 0 To radioIds.Length - 1
                             If i > 0 Then ProgramFixture.ClickLink(main.add_dev_label)
                             CType(main.Controls.Find("lConfig_dev_addr_" & (i + 1), True)(0), NumericUpDown).Value = radioIds(i)
                         Next
                         main.ConfigLoadButton.PerformClick()
                     End Sub)
    End Sub

    ''' <summary>Copies of the radios' register memories, to put back after a test that loads onto them.</summary>
    Private Function Snapshot(ByVal ParamArray radioIds() As Integer) As Dictionary(Of Integer, UShort())
        Return radioIds.ToDictionary(Function(id) id, Function(id) CType(program.Radio.Network.Find(0, id).Registers.Clone(), UShort()))
    End Function

    Private Sub Restore(ByVal snapshots As Dictionary(Of Integer, UShort()))
        For Each s In snapshots
            Array.Copy(s.Value, program.Radio.Network.Find(0, s.Key).Registers, s.Value.Length)
        Next
    End Sub

    ''' <summary>Answers the file dialog that a Browse button opens with the given file.</summary>
    Private Sub ChooseFile(ByVal browse As Button, ByVal file As String)
        program.OnUI(Sub()
                         main.TabControl1.SelectedTab = main.TabPage5
                         main.TabControl2.SelectedTab = main.TabPage10
                     End Sub)
        Dim r = program.Begin(Sub() browse.PerformClick())
        program.AnswerFileDialog(file)
        program.Finish(r)
    End Sub

    ''' <summary>The register/value pairs of one group of a saved file.</summary>
    Private Shared Function Registers(ByVal file As String, ByVal group As String) As Dictionary(Of Integer, String)
        Dim doc As New XmlDocument
        doc.Load(file)
        Return doc("device")(group).GetElementsByTagName("dev_data").Cast(Of XmlNode)().
            ToDictionary(Function(d) CInt(d("register").InnerText), Function(d) d("value").InnerText)
    End Function
End Class
