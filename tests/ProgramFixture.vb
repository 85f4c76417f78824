Imports System.Diagnostics
Imports System.IO
Imports System.Threading

''' <summary>
''' Starts the radio stand-in (stubs/Radio) in this process, then the program once for the whole test
''' run, the way its start does (My.Application, whose main form is frmMain), on a UI thread of its own,
''' and lets tests act on its forms there. The stand-in serves the TCP gateway on 127.0.0.1:8844 and a
''' serial line: a socat pseudo-terminal pair linked as PortName (/dev/ttyUSB&lt;pid&gt;), which this process
''' opens through stubs/ptyshim.so, preloaded by the README's test command. UseSerial() and UseTcp()
''' switch the program between the two as a user does on the Setup tab; Radio gives the simulated
''' network (Radio.Network.Find(mode, address).Registers) for setting or checking device registers.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly uiThread As Thread
    Private ReadOnly socat As Process
    Private ReadOnly radioEnd As String = Path.Combine(Path.GetTempPath(), "radio-" & Process.GetCurrentProcess().Id)

    Public ReadOnly Radio As New RadioStandIn.Radio()
    Public ReadOnly PortName As String = "/dev/ttyUSB" & Process.GetCurrentProcess().Id

    Public ReadOnly Property Main As frmMain
    ''' <summary>The comms dialog that the start opened, before the fixture answered it.</summary>
    Public ReadOnly Property FirstDialog As SelectComms
    ''' <summary>Whether the main window was on TCP once the start applied the dialog's answer.</summary>
    Public ReadOnly Property StartedOnTcp As Boolean

    Public Sub New()
        ' Without the shim the serial port won't open, and the program's message box about it would wait.
        If Not ("" & Environment.GetEnvironmentVariable("LD_PRELOAD")).Contains("ptyshim") Then Throw New InvalidOperationException("run the tests with stubs/ptyshim.so preloaded (README)")
        socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", PortName, radioEnd)) With {.UseShellExecute = False})
        WaitUntil(Function() File.Exists(PortName) AndAlso File.Exists(radioEnd))
        Dim line As New RadioStandIn.SerialLine(radioEnd, Radio)
        Dim gateway As New RadioStandIn.Gateway(Radio)
        ' Mono's file dialog opens in the folder it last used, kept in ~/.mono/mwf_config, and hangs when
        ' that folder is gone, as an earlier test run's folder may be; the tests' dialogs open in the temp folder.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, {"FileDialog", "LastFolder", Path.GetTempPath()})

        uiThread = New Thread(Sub() MultiHop_Configuration_Tool.My.MyProject.Application.Run(New String() {}))
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        FirstDialog = WaitForm(Of SelectComms)()
        Main = CType(OnUI(Function() Application.OpenForms.OfType(Of frmMain)().Single(), FirstDialog), frmMain)
        ' The start's update check (Timer3, after the dialog) locks the controls while it runs; this
        ' handler runs after the program's own.
        Dim checkedForUpdates As Boolean = False
        OnUI(Sub()
                 AddHandler Main.Timer3.Tick, Sub() checkedForUpdates = True
                 FirstDialog.modB_tcp_cb.Checked = True
                 FirstDialog.ip_addr_box.Text = "127.0.0.1"
                 FirstDialog.OK_Button.PerformClick()
             End Sub)
        WaitUntil(Function() checkedForUpdates)
        StartedOnTcp = CBool(OnUI(Function() Main.modB_tcp_cb.Checked))
    End Sub

    ''' <summary>
    ''' Serial on PortName at 19200 baud, no parity, chosen on the Setup tab (its Connect button is
    ''' hidden: the program opens the port for each exchange).
    ''' </summary>
    Public Sub UseSerial()
        OnUI(Sub()
                 Main.TabControl1.SelectedTab = Main.TabPage3
                 Main.ComPortsBox.SelectedItem = PortName
                 Main.BaudRateBox.SelectedItem = "19200"
                 Main.parity_box.SelectedIndex = 2
                 Main.modB_serial_cb.Checked = True
             End Sub)
    End Sub

    ''' <summary>The TCP gateway on 127.0.0.1.</summary>
    Public Sub UseTcp()
        OnUI(Sub()
                 Main.modB_tcp_cb.Checked = True
                 Main.ip_addr_box.Text = "127.0.0.1"
             End Sub)
    End Sub

    ''' <summary>Runs f on the UI thread and returns its result.</summary>
    Public Function OnUI(ByVal f As Func(Of Object), Optional ByVal via As Control = Nothing) As Object
        Return If(via, Main).Invoke(f)
    End Function

    Public Sub OnUI(ByVal a As Action)
        Main.Invoke(a)
    End Sub

    ''' <summary>Starts a on the UI thread without waiting, for actions that open a modal dialog.</summary>
    Public Function Begin(ByVal a As Action) As IAsyncResult
        Return Main.BeginInvoke(a)
    End Function

    Public Sub Finish(ByVal r As IAsyncResult)
        Main.EndInvoke(r)
    End Sub

    ''' <summary>Waits for an open form of type T that matches, and returns it.</summary>
    Public Function WaitForm(Of T As Form)(Optional ByVal match As Func(Of T, Boolean) = Nothing, Optional ByVal seconds As Integer = 30) As T
        Dim found As T = Nothing
        WaitUntil(Function()
                      found = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (match Is Nothing OrElse match(f)))
                      Return found IsNot Nothing
                  End Function, seconds)
        Return found
    End Function

    ''' <summary>Fills in the open or save dialog that the running action shows, and accepts it.</summary>
    Public Sub AnswerFileDialog(ByVal file As String)
        Dim dialog As Form = WaitForm(Of Form)(Function(f) f.GetType().Name = "DialogForm")
        OnUI(Sub()
                 Dim all As New List(Of Control)
                 Dim add As Action(Of Control) = Nothing
                 add = Sub(c)
                           all.Add(c)
                           For Each child As Control In c.Controls
                               add(child)
                           Next
                       End Sub
                 add(dialog)
                 all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                 all.OfType(Of Button)().First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
             End Sub)
    End Sub

    ''' <summary>A user's click on a link label (LinkLabel has no PerformClick).</summary>
    Public Shared Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>Waits for a message box and returns its text.</summary>
    Public Function WaitMessage(Optional ByVal seconds As Integer = 30) As String
        Dim box As Form = WaitForm(Of Form)(Function(f) f.GetType().Name = "MessageBoxForm", seconds)
        ' Mono's message box draws its text itself; it holds it in msgbox_text.
        Dim text As String = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        OnUI(Sub() box.Close())
        Return text
    End Function

    Public Shared Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > limit Then Throw New TimeoutException("condition not met")
            Thread.Sleep(50)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        File.Delete(PortName)
        File.Delete(radioEnd)
    End Sub

End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
