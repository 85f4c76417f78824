<Collection("Program")>
Public Class ControlsTests
    Private ReadOnly program As ProgramFixture

    Public Sub New(ByVal program As ProgramFixture)
        Me.program = program
    End Sub

    ''' <summary>
    ''' Load's set_dev_param_panel_vals expands the Device Parameters panels to their ExpandedHeight
    ''' below the 25-pixel title bar, and each panel chained through NextPanel follows the bottom of
    ''' the one before it.
    ''' </summary>
    <Fact>
    Public Sub LoadExpandsTheDeviceParametersPanelsOneBelowTheOther()
        Dim bounds As Drawing.Rectangle() = CType(program.OnUI(Function() {"dp_cPanel_1", "dp_cPanel_2", "dp_cPanel_3"}.Select(Function(name) program.Main.TabPage9.Controls(name).Bounds).ToArray()), Drawing.Rectangle())
        Assert.Equal({125, 225, 125}, bounds.Select(Function(b) b.Height))
        Assert.Equal(bounds(0).Bottom, bounds(1).Top)
        Assert.Equal(bounds(1).Bottom, bounds(2).Top)
    End Sub
End Class
