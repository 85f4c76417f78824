' Stand-in for the third-party StaffDotNet.CollapsiblePanel control library, which no registry serves.
' Only the members that the program uses.
Namespace StaffDotNet.CollapsiblePanel

    Public Enum PanelStateOptions
        Expanded
        Collapsed
        Closed
    End Enum

    Public Class CollapsiblePanel
        Inherits Panel

        Public Property PanelState As PanelStateOptions
        Public Property ExpandedHeight As Integer
        Public Property NextPanel As CollapsiblePanel
        Public Property PanelTitle As String

    End Class

End Namespace
