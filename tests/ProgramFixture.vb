Imports System.Threading

''' <summary>
''' Starts the program once for the whole test run, the way its start does (My.Application, whose
''' main form is frmMain), on a UI thread of its own, and lets tests act on its forms there.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly uiThread As Thread

    Public ReadOnly Property Main As frmMain
    ''' <summary>The comms dialog that the start opened, before the fixture answered it.</summary>
    Public ReadOnly Property FirstDialog As SelectComms

    Public Sub New()
        uiThread = New Thread(Sub() MultiHop_Configuration_Tool.My.MyProject.Application.Run(New String() {}))
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        FirstDialog = WaitForm(Of SelectComms)()
        Main = CType(OnUI(Function() Application.OpenForms.OfType(Of frmMain)().Single(), FirstDialog), frmMain)
        OnUI(Sub()
                 FirstDialog.modB_tcp_cb.Checked = True
                 FirstDialog.ip_addr_box.Text = "127.0.0.1"
                 FirstDialog.OK_Button.PerformClick()
             End Sub)
        WaitUntil(Function() Not FirstDialog.Visible)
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
    End Sub

End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
