Imports System.IO
Imports System.Reflection

''' <summary>
''' Network View against the radio stand-in's network: master 1 (device address 1001), repeater 2 (1002)
''' with slave 3 (1003) behind it, and slave 4 (1004) under the master.
''' </summary>
<Collection("Program")>
Public Class NetworkViewTests
    Private ReadOnly program As ProgramFixture
    Private ReadOnly main As frmMain

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
        main = program.Main
        program.UseTcp()
    End Sub

    <Fact>
    Public Sub GetNetworkNestsTheSlaveBehindTheRepeaterAndMarksASharedRadioId()
        GetNetwork(True, True)
        Assert.Equal("4", program.OnUI(Function() main.lblNumDevsInNetwork.Text))
        Dim tree As String = CStr(program.OnUI(Function() Outline(main.TreeListView1.Items, "")))
        Assert.Equal("Master 1(Repeater 2(Slave 3)Slave 4)", tree)
        Assert.Equal({"Slave", "3", "1003", "87 %", "75", "9", "3", "13", "150103", "SN20240003", "300101 04.03", "300102 03.01", "300103 02.05", "300104 01.02"}, Cells(1003).Skip(1))
        Assert.False(CBool(program.OnUI(Function() main.multi_slave_id_label.Visible)))

        Dim slave4 As RadioStandIn.Device = program.Radio.Network.Find(1, 1004)
        slave4.Registers(6808) = 3
        Try
            GetNetwork(False, False)
            Assert.Equal("3*", Cells(1003)(2))
            Assert.Equal("3*", Cells(1004)(2))
            Assert.True(CBool(program.OnUI(Function() main.multi_slave_id_label.Visible)))
        Finally
            slave4.Registers(6808) = 4
        End Try
    End Sub

    <Fact>
    Public Sub GetSignalQualityRereadsTheSelectedDevice()
        GetNetwork(False, False)
        Assert.Equal("---", Cells(1003)(4))
        SelectDevice(1003)
        program.OnUI(Sub() main.GetSignalQualityToolStripMenuItem.PerformClick())
        Assert.Equal({"87 %", "75", "9", "3", "13"}, Cells(1003).Skip(4).Take(5))
        Assert.Equal("---", Cells(1004)(4))
    End Sub

    <Fact>
    Public Sub RereadingAMasterThatDoesNotAnswerKeepsItsDevicesUnderIt()
        GetNetwork(False, False)
        Dim master As RadioStandIn.Device = program.Radio.Network.Find(1, 1001)
        master.Registers(6401) = 1009
        Try
            SelectDevice(1001)
            program.OnUI(Sub() main.ToolStripMenuItem1.PerformClick())
        Finally
            master.Registers(6401) = 1001
        End Try
        ' Without the master's table each device hangs from the master's row, marked NA.
        Assert.Equal("NA(Repeater 2Slave 3Slave 4)", program.OnUI(Function() Outline(main.TreeListView1.Items, "")))
    End Sub

    <Fact>
    Public Sub EditDeviceNameWritesTheNameThatSortingThenKeeps()
        Dim repeater As RadioStandIn.Device = program.Radio.Network.Find(1, 1002)
        Dim expected As New RadioStandIn.Device()
        expected.SetText(4201, 9, "Relay North")
        GetNetwork(False, False)
        SelectDevice(1002)
        Dim r As IAsyncResult = program.Begin(Sub() main.EditDeviceNameToolStripMenuItem.PerformClick())
        Dim dialog As frmName = program.WaitForm(Of frmName)()
        program.OnUI(Sub()
                         dialog.TextBox1.Text = "Relay North"
                         dialog.OK_Button.PerformClick()
                     End Sub)
        program.Finish(r)
        Try
            Assert.Equal(expected.Read(4201, 9), repeater.Read(4201, 9))
            Assert.Equal("Relay North", Cells(1002)(0))
            ' A click on Device Type sorts the table as a flat list; the new name stays.
            program.OnUI(Sub() GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.TreeListView1, {New ColumnClickEventArgs(1)}))
            ProgramFixture.WaitUntil(Function() CInt(program.OnUI(Function() main.TreeListView1.Items.Count)) = 4)
            Assert.Equal("Relay North", Cells(1002)(0))
        Finally
            repeater.SetText(4201, 9, "Repeater 2")
        End Try
    End Sub

    <Fact>
    Public Sub SaveNetworkWritesOneLinePerDevice()
        Dim file As String = Path.Combine(Path.GetTempPath(), "network-" & Guid.NewGuid().ToString("N") & ".txt")
        GetNetwork(True, True)
        Dim r As IAsyncResult = program.Begin(Sub() main.btnSaveNetwork.PerformClick())
        program.AnswerFileDialog(file)
        program.Finish(r)
        Try
            Dim lines() As String = IO.File.ReadAllLines(file)
            Assert.Equal(5, lines.Length)
            Assert.Equal("Device,Device Type,MultiHop Radio ID,Device Address,Signal Strength,Green,Yellow,Red,Missed,Model Number,Serial Number,RF Firmware,RF EEPROM,LCD Firmware,LCD EEPROM,", lines(0))
            Assert.Equal("Slave 3".PadRight(18) & ",Slave,3,1003,87 %,75,9,3,13,150103,SN20240003,300101 04.03,300102 03.01,300103 02.05,300104 01.02,", lines(3))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>Get Network for radio ID 1 in MultiHop Radio ID mode, with or without the extra reads.</summary>
    Private Sub GetNetwork(ByVal signal As Boolean, ByVal factory As Boolean)
        ' The start's update check locks the controls while it runs.
        ProgramFixture.WaitUntil(Function() CBool(program.OnUI(Function() main.query_network_button.Enabled)))
        program.OnUI(Sub()
                         main.TabControl1.SelectedTab = main.TabPage8
                         main.modbus_addressing_mode.Checked = True
                         main.query_network_box.Value = 1
                         main.get_sig_quality_box.Checked = signal
                         main.get_factory_box.Checked = factory
                         main.query_network_button.PerformClick()
                     End Sub)
    End Sub

    ''' <summary>The rows the tree shows, as the ListView underneath holds them.</summary>
    Private Function Rows() As IEnumerable(Of ListViewItem)
        Return DirectCast(main.TreeListView1, ListView).Items.Cast(Of ListViewItem)()
    End Function

    ''' <summary>The cell texts of the row of the device at a device address.</summary>
    Private Function Cells(ByVal address As Integer) As String()
        Return CType(program.OnUI(Function() Rows().First(Function(row) row.SubItems(3).Text = address.ToString()).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray()), String())
    End Function

    Private Sub SelectDevice(ByVal address As Integer)
        program.OnUI(Sub() Rows().First(Function(row) row.SubItems(3).Text = address.ToString()).Selected = True)
    End Sub

    ''' <summary>Names with their children in brackets, e.g. "A(B(C)D)".</summary>
    Private Shared Function Outline(ByVal items As TreeListViewItemCollection, ByVal text As String) As String
        For Each item As TreeListViewItem In items
            text &= item.Text.Trim()
            If item.Items.Count > 0 Then text = Outline(item.Items, text & "(") & ")"
        Next
        Return text
    End Function

End Class
