<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatus
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstMsgs = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'lstMsgs
        '
        Me.lstMsgs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMsgs.HorizontalScrollbar = True
        Me.lstMsgs.Name = "lstMsgs"
        Me.lstMsgs.TabIndex = 0
        '
        'frmStatus
        '
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.lstMsgs)
        Me.Name = "frmStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Status"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstMsgs As System.Windows.Forms.ListBox
End Class
