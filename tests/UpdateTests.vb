Imports MultiHop_Configuration_Tool.My

''' <summary>
''' The Setup tab's "Check for Software Update" link, against the update server stand-in on the
''' port that the test command's http_proxy names.
''' </summary>
<Collection("Program")>
Public Class UpdateTests
    Private ReadOnly program As ProgramFixture
    Private ReadOnly proxyPort As Integer = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
    ''' <summary>The program's version as check_for_updates compares it: major.minor.build.</summary>
    Private Shared ReadOnly current As Version = GetType(frmMain).Assembly.GetName().Version

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    <Fact>
    Public Sub NewerVersionOpensTheUpdateDialogAndSavesDontShowAgain()
        program.OnUI(Sub() MySettings.Default.dontShowUpdates = False)
        Dim server As UpdateServer.UpdateServer = Serve(current.Major & "." & current.Minor & "." & (current.Build + 1))
        Try
            Dim click As IAsyncResult = ClickCheckForUpdates()
            Dim dialog As frmUpdate = program.WaitForm(Of frmUpdate)()
            program.OnUI(Function()
                             dialog.cbDontShow.Checked = True
                             dialog.btnIgnore.PerformClick()
                             Return Nothing
                         End Function, dialog)
            program.Finish(click)
        Finally
            server.Stop()
        End Try
        Assert.True(CBool(program.OnUI(Function() MySettings.Default.dontShowUpdates)))
        program.OnUI(Sub() MySettings.Default.dontShowUpdates = False)
    End Sub

    <Fact>
    Public Sub SameVersionSaysThereAreNoUpdates()
        Dim server As UpdateServer.UpdateServer = Serve(current.Major & "." & current.Minor & "." & current.Build)
        Try
            Dim click As IAsyncResult = ClickCheckForUpdates()
            Assert.Contains("There are no software updates at this time.", program.WaitMessage())
            program.Finish(click)
        Finally
            server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub StoppedServerCannotBeReached()
        Dim click As IAsyncResult = ClickCheckForUpdates()
        Assert.Contains("Could not connect to the server.", program.WaitMessage())
        program.Finish(click)
    End Sub

    Private Function Serve(ByVal version As String) As UpdateServer.UpdateServer
        Dim server As New UpdateServer.UpdateServer(proxyPort, version)
        server.Start()
        Return server
    End Function

    Private Function ClickCheckForUpdates() As IAsyncResult
        Dim link As LinkLabel = program.Main.LinkLabel1
        Return program.Begin(Sub() ProgramFixture.ClickLink(link))
    End Function
End Class
