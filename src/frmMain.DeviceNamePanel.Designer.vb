Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private, unlike the other controls here, so only code inside frmMain can reach this panel.
    ''' WithEvents still lets frmMain's Handles clauses bind to its events.
    ''' </summary>
    Private WithEvents dp_cPanel_3 As StaffDotNet.CollapsiblePanel.CollapsiblePanel
End Class
