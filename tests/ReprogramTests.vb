Imports System.IO

''' <summary>
''' Device Config > Reprogram Device: versions from a file and from the radio's bootloader, firmware and
''' EEPROM written to the radio and read back into a file, through the program's own buttons and dialogs.
''' </summary>
<Collection("Program")>
Public Class ReprogramTests
    Implements IDisposable
    Private ReadOnly program As ProgramFixture
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "reprogram-" & Guid.NewGuid().ToString("N"))

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Clicks a button of Device Config > Reprogram Device, shown first as buttons act only when seen.</summary>
    Private Function Click(ByVal button As Button) As IAsyncResult
        Return program.Begin(Sub()
                                 program.Main.TabControl1.SelectedTab = program.Main.TabPage5
                                 program.Main.TabControl2.SelectedTab = program.Main.TabPage11
                                 button.PerformClick()
                             End Sub)
    End Function

    ''' <summary>An image of size bytes with ASCII text placed at the given addresses.</summary>
    Private Shared Function Image(ByVal size As Integer, ByVal ParamArray texts() As KeyValuePair(Of Integer, String)) As Byte()
        Dim data() As Byte = Enumerable.Range(0, size).Select(Function(i) CByte((i * 7 + 3) Mod 256)).ToArray()
        For Each t In texts
            Text.Encoding.ASCII.GetBytes(t.Value).CopyTo(data, t.Key)
        Next
        Return data
    End Function

    Private Shared Function At(ByVal address As Integer, ByVal text As String) As KeyValuePair(Of Integer, String)
        Return New KeyValuePair(Of Integer, String)(address, text)
    End Function

    ''' <summary>Intel HEX text laid out as the program writes it: a segment record, 16-byte records, the end record.</summary>
    Private Shared Function IntelHex(ByVal data() As Byte) As String
        Dim lines As New List(Of String) From {":020000020000FC"}
        For address As Integer = 0 To data.Length - 1 Step 16
            Dim record As Byte() = New Byte() {16, CByte(address >> 8), CByte(address And &HFF), 0}.Concat(data.Skip(address).Take(16)).ToArray()
            Dim check As Byte = CByte((256 - record.Sum(Function(b) CInt(b)) Mod 256) Mod 256)
            lines.Add(":" & BitConverter.ToString(record).Replace("-", "") & check.ToString("X2"))
        Next
        Return String.Join(Environment.NewLine, lines) & Environment.NewLine & ":00000001FF"
    End Function

    Private Function WriteFile(ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(folder, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>Clicks a button whose handler opens a file dialog, and chooses file there.</summary>
    Private Sub Choose(ByVal button As Button, ByVal file As String)
        Dim r As IAsyncResult = Click(button)
        program.AnswerFileDialog(file)
        Done(r)
    End Sub

    ''' <summary>Waits for the action to end, failing rather than hanging if it waits on a dialog.</summary>
    Private Sub Done(ByVal r As IAsyncResult, Optional ByVal seconds As Integer = 60)
        ProgramFixture.WaitUntil(Function() r.IsCompleted, seconds)
        program.Finish(r)
    End Sub

    ''' <summary>Clicks a button whose handler asks in the warning dialog first, and answers OK there.</summary>
    Private Function Confirm(ByVal button As Button) As IAsyncResult
        Dim r As IAsyncResult = Click(button)
        Dim ask As warning = program.WaitForm(Of warning)()
        program.OnUI(Sub() ask.OK_Button.PerformClick())
        Return r
    End Function

    ''' <summary>Writes file to the radio with Write to Device, answering the warning; returns the message it shows, if any.</summary>
    Private Function WriteToDevice(ByVal browse As Button, ByVal write As Button, ByVal file As String, ByVal checkVersion As Boolean) As String
        program.OnUI(Sub() program.Main.check_version.Checked = checkVersion)
        Choose(browse, file)
        Dim r As IAsyncResult = Confirm(write)
        Dim message As String = Nothing
        ProgramFixture.WaitUntil(Function()
                                     If Application.OpenForms.OfType(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm") Then message = program.WaitMessage()
                                     Return r.IsCompleted OrElse message IsNot Nothing
                                 End Function, 120)
        Done(r)
        Return message
    End Function

    ''' <summary>Reads the radio's memory into a new file with Read from Device, and returns the file's bytes.</summary>
    Private Function ReadFromDevice(ByVal browse As Button, ByVal read As Button, ByVal name As String) As Byte()
        Dim file As String = Path.Combine(folder, name)
        Choose(browse, file)
        Done(Confirm(read), 120)
        Assert.True(CBool(program.OnUI(Function() program.Main.status_success_1.Visible)))
        Return IO.File.ReadAllBytes(file)
    End Function

    Private Function Shown(ByVal box As TextBox) As String
        Return CStr(program.OnUI(Function() box.Text))
    End Function

    <Fact>
    Public Sub FirmwareWrittenToTheRadioReadsBackByteForByteAndShowsItsVersion()
        program.UseTcp()
        program.OnUI(Sub() program.Main.auto_boot_button.Checked = True)
        Dim m As frmMain = program.Main
        Dim file As String = WriteFile("firmware.hex", IntelHex(Image(&H1000, At(&H100, "V1.02 "), At(&H108, "123456"))))
        Assert.Null(WriteToDevice(m.write_hex_browse, m.hex_write, file, False))
        Assert.True(CBool(program.OnUI(Function() m.status_success_1.Visible)))
        Assert.Equal(IO.File.ReadAllBytes(file), ReadFromDevice(m.read_hex_browse, m.hex_read, "firmware-read.hex"))
        Done(Click(m.read_firm_dev))
        Assert.Equal("123456 V1.02", Shown(m.read_firm_dev_box))
    End Sub

    <Fact>
    Public Sub EepromWrittenToTheRadioOverSerialReadsBackByteForByteAndShowsItsVersion()
        program.UseSerial()
        program.OnUI(Sub() program.Main.manual_boot_button.Checked = True)
        Dim m As frmMain = program.Main
        Dim file As String = WriteFile("eeprom.eep", IntelHex(Image(&H400, At(&H2E2, "654321102"))))
        Assert.Null(WriteToDevice(m.write_ee_browse, m.ee_write, file, False))
        Assert.Equal(IO.File.ReadAllBytes(file), ReadFromDevice(m.read_ee_browse, m.ee_read, "eeprom-read.eep"))
        Done(Click(m.read_ee_dev))
        Assert.Equal("654321 V1.02", Shown(m.read_ee_dev_box))
    End Sub

    <Fact>
    Public Sub CheckVersionRefusesAFileForAnotherPart()
        program.UseTcp()
        Dim m As frmMain = program.Main
        Dim onRadio() As Byte = Image(&H1000, At(&H100, "V1.00 "), At(&H108, "123456"))
        onRadio.CopyTo(program.Radio.Boot.Flash, 0)
        Image(&H400, At(&H2E2, "654321100")).CopyTo(program.Radio.Boot.Eeprom, 0)
        Dim other As String = WriteFile("other.hex", IntelHex(Image(&H1000, At(&H100, "V2.00 "), At(&H108, "999999"))))
        Assert.Contains("do not match", WriteToDevice(m.write_hex_browse, m.hex_write, other, True))
        Assert.Equal(onRadio, program.Radio.Boot.Flash.Take(&H1000).ToArray())
        Dim otherEeprom As String = WriteFile("other.eep", IntelHex(Image(&H400, At(&H2E2, "999999200"))))
        Assert.Contains("do not match", WriteToDevice(m.write_ee_browse, m.ee_write, otherEeprom, True))
        ' The same part number in a newer version is written.
        Dim newer() As Byte = Image(&H1000, At(&H100, "V1.01 "), At(&H108, "123456"))
        Assert.Null(WriteToDevice(m.write_hex_browse, m.hex_write, WriteFile("newer.hex", IntelHex(newer)), True))
        Assert.Equal(newer, program.Radio.Boot.Flash.Take(&H1000).ToArray())
    End Sub

    <Fact>
    Public Sub MalformedFileGivesTheParseMessage()
        Dim good As String = IntelHex(Image(&H200))
        Dim bad As String = WriteFile("bad.hex", good.Replace(":00000001FF", ":0000000100"))
        Dim r As IAsyncResult = Click(program.Main.read_firm_file)
        program.AnswerFileDialog(bad)
        Assert.Contains("problem attempting to open", program.WaitMessage())
        Done(r)
        ' Write to Device parses the file after the radio's signature, and stops there.
        program.UseTcp()
        Assert.Contains("problem attempting to open", WriteToDevice(program.Main.write_hex_browse, program.Main.hex_write, bad, False))
    End Sub

    <Fact>
    Public Sub EepromVersionFromFileFallsBackToTheOtherLayoutInItsOwnBox()
        ' No digits at 0x2E2; the other layout's digits at 0x208 and its text at 0x200.
        Dim file As String = WriteFile("other.eep", IntelHex(Image(&H400, At(&H2E2, "EEPROM"), At(&H200, "EEVER1"), At(&H208, "777777"))))
        program.OnUI(Sub() program.Main.read_firm_file_box.Text = "")
        Choose(program.Main.read_ee_file, file)
        Assert.Equal("777777 EEVER1", program.OnUI(Function() program.Main.read_ee_file_box.Text))
        Assert.Equal("", program.OnUI(Function() program.Main.read_firm_file_box.Text))
    End Sub

    <Fact>
    Public Sub VersionsFromFilesShowInTheirBoxes()
        Dim hex As String = WriteFile("v.hex", IntelHex(Image(&H1000, At(&H100, "V1.02 "), At(&H108, "123456"))))
        Dim eep As String = WriteFile("v.eep", IntelHex(Image(&H400, At(&H2E2, "654321102"))))
        Choose(program.Main.read_firm_file, hex)
        Choose(program.Main.read_ee_file, eep)
        Assert.Equal("123456 V1.02 ", program.OnUI(Function() program.Main.read_firm_file_box.Text))
        Assert.Equal("654321 V1.02", program.OnUI(Function() program.Main.read_ee_file_box.Text))
    End Sub
End Class
