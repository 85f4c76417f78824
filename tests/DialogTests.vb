''' <summary>
''' Under Mono a dialog left to the garbage collector is disposed on the finalizer thread, which lays
''' out its owner there and can fail; the program disposes each dialog once it is closed.
''' </summary>
<Collection("Program")>
Public Class DialogTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    ''' <summary>Network View's "Edit Device Name" dialog, cancelled: whether it was disposed.</summary>
    Private Function CancelRename() As Boolean
        Dim r As IAsyncResult = program.Begin(Sub() program.Main.EditDeviceNameToolStripMenuItem.PerformClick())
        Dim name As frmName = program.WaitForm(Of frmName)()
        program.OnUI(Sub() name.Cancel_Button.PerformClick())
        ProgramFixture.WaitUntil(Function() r.IsCompleted)
        program.Finish(r)
        Return name.IsDisposed
    End Function

    <Fact>
    Public Sub AClosedDialogIsDisposedAndACollectionLeavesTheProgramRunning()
        Assert.True(CancelRename())
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Assert.True(CBool(program.OnUI(Function() program.Main.Visible)))
    End Sub
End Class
