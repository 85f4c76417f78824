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
        ' TCP to the stand-in, radio ID addressing, the Save/Load tab shown, one address box, all groups.
        program.OnUI(Sub()
                         main.modB_tcp_cb.Checked = True
                         main.ip_addr_box.Text = "127.0.0.1"
                         main.modbus_addressing_mode.Checked = True
                         main.TabControl1.SelectedTab = main.TabPage5
                         main.TabControl2.SelectedTab = main.TabPage10
                         For i = 1 To 24
                             ClickLink(main.rem_dev)
                         Next
                         For Each box In {main.io_param_cb, main.device_param_cb, main.radio_param_cb, main.network_param_cb, main.app_param_cb}
                             box.Checked = True
                         Next
                     End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesThePartNumberAndEveryGroupReadFromTheDevice()
        Dim file As String = Save(1, "radio1.xml")
        Dim doc As New XmlDocument
        doc.Load(file)
        Assert.Equal("150101", doc("device")("part_number").InnerText)
        For Each group In GroupNames
            Assert.NotEmpty(Registers(file, group))
        Next
    End Sub

    <Fact>
    Public Sub LoadOntoTwoDevicesMakesBothReadBackTheSavedConfiguration()
        Dim source As String = Save(1, "source.xml")
        Dim name = Registers(source, "device_parameters").First()
        Dim before() As String = {Save(3, "before3.xml"), Save(4, "before4.xml")}
        Try
            ' Both targets start out different from the saved radio.
            MarkRegister(3, name.Key, name.Value)
            MarkRegister(4, name.Key, name.Value)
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
            Load(before(0), 3)
            Load(before(1), 4)
        End Try
    End Sub

    <Fact>
    Public Sub LoadWritesOnlyTheCheckedGroups()
        Dim source As String = Save(1, "groups.xml")
        Dim before As String = Save(4, "before.xml")
        Dim io = Registers(source, "io_parameters").First()
        Dim dev = Registers(source, "device_parameters").First()
        Try
            Dim ioMark As String = MarkRegister(4, io.Key, io.Value)
            MarkRegister(4, dev.Key, dev.Value)
            program.OnUI(Sub() main.io_param_cb.Checked = False)
            Load(source, 4)

            Dim readBack As String = Save(4, "groups4.xml")
            Assert.Equal(ioMark, Registers(readBack, "io_parameters")(io.Key))
            Assert.Equal(dev.Value, Registers(readBack, "device_parameters")(dev.Key))
        Finally
            program.OnUI(Sub() main.io_param_cb.Checked = True)
            Load(before, 4)
        End Try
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
                         Assert.True(main.lConfig_dev_addr_1.Visible)
                         Assert.False(main.lConfig_dev_addr_2.Visible)
                         For i = 1 To 8
                             ClickLink(main.add_dev_label)
                         Next
                         ' The ninth box sits in the second row, which is shown with it.
                         Assert.True(main.lConfig_dev_addr_9.Visible)
                         Assert.False(main.lConfig_dev_addr_10.Visible)
                         ClickLink(main.rem_dev)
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
                             ClickLink(main.rem_dev)
                         Next
                         For i = 0 To radioIds.Length - 1
                             If i > 0 Then ClickLink(main.add_dev_label)
                             CType(CallByName(main, "lConfig_dev_addr_" & (i + 1), CallType.Get), NumericUpDown).Value = radioIds(i)
                         Next
                         main.ConfigLoadButton.PerformClick()
                     End Sub)
    End Sub

    ''' <summary>Writes a value other than the saved one to a register of a radio; returns it.</summary>
    Private Function MarkRegister(ByVal radioId As Integer, ByVal register As Integer, ByVal saved As String) As String
        Dim mark As String = If(saved = "00A5", "005A", "00A5")
        Assert.True(CBool(program.OnUI(Function() main.write_registers(0, radioId, register, 1, mark, 0))))
        Return mark
    End Function

    ''' <summary>Answers the file dialog that a Browse button opens with the given file.</summary>
    Private Sub ChooseFile(ByVal browse As Button, ByVal file As String)
        Dim r = program.Begin(Sub() browse.PerformClick())
        Dim dialogForm As Form = program.WaitForm(Of Form)(Function(f) f.GetType().Name = "DialogForm")
        program.OnUI(Sub()
                         Dim fileDialog As Object = dialogForm.GetType().GetField("owner", Hidden).GetValue(dialogForm)
                         CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(fileDialog), ComboBox).Text = file
                         CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(fileDialog), Button).PerformClick()
                     End Sub)
        program.Finish(r)
    End Sub

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Hidden).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>The register/value pairs of one group of a saved file.</summary>
    Private Shared Function Registers(ByVal file As String, ByVal group As String) As Dictionary(Of Integer, String)
        Dim doc As New XmlDocument
        doc.Load(file)
        Return doc("device")(group).GetElementsByTagName("dev_data").Cast(Of XmlNode)().
            ToDictionary(Function(d) CInt(d("register").InnerText), Function(d) d("value").InnerText)
    End Function
End Class
