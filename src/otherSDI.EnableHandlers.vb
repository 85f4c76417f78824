' Forwards the checked state of seven enable checkboxes to set_reg_enabled, with one
' CheckedChanged handler per box. Each box passes an index one below the digit in its name, so r_3
' through r_9 cover indexes 2 through 8. The Boolean passed is the box's new Checked value.
Partial Public Class otherSDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged is raised whether the user clicks the box or code assigns Checked, so
    ''' set_reg_enabled runs either way with the new state.
    ''' </summary>
    Private Sub r_3_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_3_enable_box.CheckedChanged
        If r_3_enable_box.Checked Then
            ' Checking r_3 calls set_reg_enabled(2, True), and unchecking it calls
            ' set_reg_enabled(2, False).
            set_reg_enabled(2, True)
        Else
            set_reg_enabled(2, False)
        End If
    End Sub

    Private Sub r_4_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_4_enable_box.CheckedChanged
        If r_4_enable_box.Checked Then
            set_reg_enabled(3, True)
        Else
            set_reg_enabled(3, False)
        End If
    End Sub

    Private Sub r_5_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_5_enable_box.CheckedChanged
        If r_5_enable_box.Checked Then
            set_reg_enabled(4, True)
        Else
            set_reg_enabled(4, False)
        End If
    End Sub

    ''' <summary>
    ''' Same offset as the other handlers: r_6 maps to index 5.
    ''' </summary>
    Private Sub r_6_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_6_enable_box.CheckedChanged
        If r_6_enable_box.Checked Then
            set_reg_enabled(5, True)
        Else
            set_reg_enabled(5, False)
        End If
    End Sub

    Private Sub r_7_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_7_enable_box.CheckedChanged
        If r_7_enable_box.Checked Then
            set_reg_enabled(6, True)
        Else
            set_reg_enabled(6, False)
        End If
    End Sub

    Private Sub r_8_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_8_enable_box.CheckedChanged
        If r_8_enable_box.Checked Then
            set_reg_enabled(7, True)
        Else
            set_reg_enabled(7, False)
        End If
    End Sub

    ''' <summary>
    ''' The last box, r_9, maps to index 8, the highest index these handlers pass.
    ''' </summary>
    Private Sub r_9_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_9_enable_box.CheckedChanged
        If r_9_enable_box.Checked Then
            set_reg_enabled(8, True)
        Else
            set_reg_enabled(8, False)
        End If
    End Sub

End Class
