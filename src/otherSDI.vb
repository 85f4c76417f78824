' Shows and edits nine register groups of an sdiDevice in a dialog form. Each group is five
' consecutive RegList entries starting at 11, 21, … 91: an enable flag, two scaling entries, a
' signed flag and a 32-bit flag. Assigning Device copies each group into its row of controls
' through set_vals. OK writes every row back through get_vals, then closes with DialogResult.OK.
' Cancel closes without writing anything. Rows are reached through parallel ArrayLists filled in
' the constructor, so the form must be constructed before Device is assigned.
Imports libSXI
Partial Public Class otherSDI
    Inherits System.Windows.Forms.Form

    Public WithEvents r_9_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_1_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_2_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_4_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_3_scaling As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Public WithEvents r_5_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_8_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_7_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_6_scaling As System.Windows.Forms.ComboBox
    Public WithEvents r_9_scaling As System.Windows.Forms.ComboBox

    Dim NULL_LIST As New ArrayList
    ''' <summary>
    ''' Device being edited; the Device setter replaces this default instance, and get_vals writes
    ''' into whichever instance is held at that time.
    ''' </summary>
    Dim dDev As New sdiDevice
    ''' <summary>
    ''' These six lists are parallel: position 0 holds row 1's control and position 8 holds row 9's.
    ''' The position is turned into a register block as 11 + 10 × position, so the order of the Add
    ''' calls below must match the rows. Members are read late-bound (Checked, SelectedIndex), as
    ''' ArrayList items are Object.
    ''' </summary>
    Dim enabled_list As New System.Collections.ArrayList
    Dim isSigned_list As New System.Collections.ArrayList
    Dim isUnSigned_list As New System.Collections.ArrayList
    Dim is32bit_list As New System.Collections.ArrayList
    Dim is16bit_list As New System.Collections.ArrayList
    Dim scaling_list As New System.Collections.ArrayList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        enabled_list.Add(r_1_enable_box)
        enabled_list.Add(r_2_enable_box)
        enabled_list.Add(r_3_enable_box)
        enabled_list.Add(r_4_enable_box)
        enabled_list.Add(r_5_enable_box)
        enabled_list.Add(r_6_enable_box)
        enabled_list.Add(r_7_enable_box)
        enabled_list.Add(r_8_enable_box)
        enabled_list.Add(r_9_enable_box)

        isSigned_list.Add(r_1_signed_cb)
        isSigned_list.Add(r_2_signed_cb)
        isSigned_list.Add(r_3_signed_cb)
        isSigned_list.Add(r_4_signed_cb)
        isSigned_list.Add(r_5_signed_cb)
        isSigned_list.Add(r_6_signed_cb)
        isSigned_list.Add(r_7_signed_cb)
        isSigned_list.Add(r_8_signed_cb)
        isSigned_list.Add(r_9_signed_cb)

        isUnSigned_list.Add(r_1_unsigned_cb)
        isUnSigned_list.Add(r_2_unsigned_cb)
        isUnSigned_list.Add(r_3_unsigned_cb)
        isUnSigned_list.Add(r_4_unsigned_cb)
        isUnSigned_list.Add(r_5_unsigned_cb)
        isUnSigned_list.Add(r_6_unsigned_cb)
        isUnSigned_list.Add(r_7_unsigned_cb)
        isUnSigned_list.Add(r_8_unsigned_cb)
        isUnSigned_list.Add(r_9_unsigned_cb)

        is16bit_list.Add(r_1_16bit)
        is16bit_list.Add(r_2_16bit)
        is16bit_list.Add(r_3_16bit)
        is16bit_list.Add(r_4_16bit)
        is16bit_list.Add(r_5_16bit)
        is16bit_list.Add(r_6_16bit)
        is16bit_list.Add(r_7_16bit)
        is16bit_list.Add(r_8_16bit)
        is16bit_list.Add(r_9_16bit)


        is32bit_list.Add(r_1_32bit)
        is32bit_list.Add(r_2_32bit)
        is32bit_list.Add(r_3_32bit)
        is32bit_list.Add(r_4_32bit)
        is32bit_list.Add(r_5_32bit)
        is32bit_list.Add(r_6_32bit)
        is32bit_list.Add(r_7_32bit)
        is32bit_list.Add(r_8_32bit)
        is32bit_list.Add(r_9_32bit)

        scaling_list.Add(r_1_scaling)
        scaling_list.Add(r_2_scaling)
        scaling_list.Add(r_3_scaling)
        scaling_list.Add(r_4_scaling)
        scaling_list.Add(r_5_scaling)
        scaling_list.Add(r_6_scaling)
        scaling_list.Add(r_7_scaling)
        scaling_list.Add(r_8_scaling)
        scaling_list.Add(r_9_scaling)

        Dim cnt As Integer = 0
        ' Checking and then unchecking each enable box raises CheckedChanged whatever the box's
        ' starting state. A row with a handler therefore starts with its type and scaling controls
        ' disabled. Setting False alone would raise nothing on a box that is already unchecked.
        For cnt = 0 To enabled_list.Count - 1
            enabled_list(cnt).Checked = True
            enabled_list(cnt).Checked = False
        Next
    End Sub

    ''' <summary>
    ''' The setter loads all nine rows at once; the getter returns the same instance that OK later
    ''' writes into.
    ''' </summary>
    Public Property Device() As sdiDevice
        Get
            Return dDev
        End Get
        Set(ByVal Value As sdiDevice)
            dDev = Value
            Dim mx As Integer = 0
            For mx = 0 To 8
                ' For example, mx = 0 gives 11, so row 1 reads 11 to 15, and mx = 8 gives 91, so
                ' row 9 reads 91 to 95.
                Dim strt_reg As Integer = (mx * 10) + 11
                set_vals(mx, strt_reg)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Reads the five entries starting at start_reg into row list_index. Any value of 1 or more
    ''' counts as set. The scaling index is decoded from entries +1 and +2, the inverse of the
    ''' encoding in get_vals.
    ''' </summary>
    Public Function set_vals(ByVal list_index As Integer, ByVal start_reg As Integer) As Boolean
        Dim vals_ok As Boolean
        Dim tmp As UInt16 = 0
        If (dDev.RegList(start_reg) >= 1) Then
            enabled_list(list_index).Checked = True
        Else
            enabled_list(list_index).Checked = False
        End If
        ' Only one control of each pair is checked; the other is left as it was.
        If (dDev.RegList(start_reg + 3) >= 1) Then
            isSigned_list(list_index).Checked = True
        Else
            isUnSigned_list(list_index).Checked = True
        End If
        If (dDev.RegList(start_reg + 4) >= 1) Then
            is32bit_list(list_index).Checked = True
        Else
            is16bit_list(list_index).Checked = True
        End If
        ' When +2 is 0, +1 values 0 to 3 select indices 3 to 6. Otherwise they select 3 down to 0.
        ' For example, +2 = 1 and +1 = 2 gives index 1. Any other +1 value falls back to index 3.
        If (dDev.RegList(start_reg + 2) = 0) Then
            If (dDev.RegList(start_reg + 1) = 0) Then
                scaling_list(list_index).SelectedIndex = 3
            ElseIf (dDev.RegList(start_reg + 1) = 1) Then
                scaling_list(list_index).SelectedIndex = 4
            ElseIf (dDev.RegList(start_reg + 1) = 2) Then
                scaling_list(list_index).SelectedIndex = 5
            ElseIf (dDev.RegList(start_reg + 1) = 3) Then
                scaling_list(list_index).SelectedIndex = 6
            Else
                scaling_list(list_index).SelectedIndex = 3
            End If
        Else
            If (dDev.RegList(start_reg + 1) = 0) Then
                scaling_list(list_index).SelectedIndex = 3
            ElseIf (dDev.RegList(start_reg + 1) = 1) Then
                scaling_list(list_index).SelectedIndex = 2
            ElseIf (dDev.RegList(start_reg + 1) = 2) Then
                scaling_list(list_index).SelectedIndex = 1
            ElseIf (dDev.RegList(start_reg + 1) = 3) Then
                scaling_list(list_index).SelectedIndex = 0
            Else
                scaling_list(list_index).SelectedIndex = 3
            End If
        End If
        Return vals_ok
    End Function

    ''' <summary>
    ''' Writes one row's settings into the five entries at start_reg.
    ''' </summary>
    Public Function get_vals(ByVal start_reg As Integer, ByVal isEnabled As Boolean, ByVal isUnsigned As Boolean, ByVal is32bit As Boolean, ByVal ScalingVal As Integer) As Boolean
        Dim vals_ok As Boolean
        Dim tmp As UInt16 = 0
        If isEnabled Then
            tmp = 1
            dDev.RegList(start_reg) = tmp
        Else
            tmp = 0
            dDev.RegList(start_reg) = tmp
            dDev.RegList(start_reg + 2) = tmp
            dDev.RegList(start_reg + 3) = tmp
            dDev.RegList(start_reg + 4) = tmp
            dDev.RegList(start_reg + 1) = tmp
            Return True
        End If
        ' The signed entry is stored as the inverse of the unsigned control: 1 means signed.
        If (isUnsigned) Then
            tmp = 0
            dDev.RegList(start_reg + 3) = tmp
        Else
            tmp = 1
            dDev.RegList(start_reg + 3) = tmp
        End If
        If is32bit Then
            tmp = 1
            dDev.RegList(start_reg + 4) = tmp
        Else
            tmp = 0
            dDev.RegList(start_reg + 4) = tmp
        End If
        ' Indices 0 to 3 store +1 = 3, 2, 1, 0 with +2 = 1, and indices 4 to 6 store +1 = 1, 2, 3
        ' with +2 = 0. For example, index 5 at start 31 writes 32 = 2 and 33 = 0, which set_vals
        ' reads back as 5. An index outside 0 to 6, such as -1 with nothing selected, leaves both
        ' entries unchanged.
        If (ScalingVal = 0) Then
            tmp = 3
            dDev.RegList(start_reg + 1) = tmp
            tmp = 1
            dDev.RegList(start_reg + 2) = tmp
        ElseIf (ScalingVal = 1) Then
            tmp = 2
            dDev.RegList(start_reg + 1) = tmp
            tmp = 1
            dDev.RegList(start_reg + 2) = tmp
        ElseIf (ScalingVal = 2) Then
            tmp = 1
            dDev.RegList(start_reg + 1) = tmp
            tmp = 1
            dDev.RegList(start_reg + 2) = tmp
        ElseIf (ScalingVal = 3) Then
            tmp = 0
            dDev.RegList(start_reg + 1) = tmp
            tmp = 1
            dDev.RegList(start_reg + 2) = tmp
        ElseIf (ScalingVal = 4) Then
            tmp = 1
            dDev.RegList(start_reg + 1) = tmp
            tmp = 0
            dDev.RegList(start_reg + 2) = tmp
        ElseIf (ScalingVal = 5) Then
            tmp = 2
            dDev.RegList(start_reg + 1) = tmp
            tmp = 0
            dDev.RegList(start_reg + 2) = tmp
        ElseIf (ScalingVal = 6) Then
            tmp = 3
            dDev.RegList(start_reg + 1) = tmp
            tmp = 0
            dDev.RegList(start_reg + 2) = tmp
        End If
        Return vals_ok
    End Function

    ''' <summary>
    ''' Writes all nine rows into the held device before setting DialogResult, so a caller that sees
    ''' OK can read the updated RegList from Device.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim mx As Integer = 0
        For mx = 0 To 8
            Dim strt_reg As Integer = (mx * 10) + 11
            get_vals(strt_reg, enabled_list(mx).Checked, isUnSigned_list(mx).Checked, is32bit_list(mx).Checked, _
            scaling_list(mx).SelectedIndex)
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves RegList untouched; only OK writes the controls back.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or greys out the type and scaling controls of one row, but not its enable box, so
    ''' the row can still be switched back on.
    ''' </summary>
    Public Function set_reg_enabled(ByVal index As Integer, ByVal isEn As Boolean) As Boolean
        Dim vals_ok As Boolean
        isSigned_list(index).Enabled = isEn
        isUnSigned_list(index).Enabled = isEn
        is32bit_list(index).Enabled = isEn
        is16bit_list(index).Enabled = isEn
        scaling_list(index).Enabled = isEn
        Return vals_ok
    End Function

    ''' <summary>
    ''' Row 1 maps to list position 0; the row 2 handler below uses position 1 the same way.
    ''' </summary>
    Private Sub r_1_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_1_enable_box.CheckedChanged
        If r_1_enable_box.Checked = True Then
            set_reg_enabled(0, True)
        Else
            set_reg_enabled(0, False)
        End If
    End Sub

    Private Sub r_2_enable_box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_2_enable_box.CheckedChanged
        If r_2_enable_box.Checked = True Then
            set_reg_enabled(1, True)
        Else
            set_reg_enabled(1, False)
        End If
    End Sub

End Class
