<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefaultConditions
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.power_save = New System.Windows.Forms.CheckBox
        Me.switch_power_box = New System.Windows.Forms.GroupBox
        Me.df_start_up = New System.Windows.Forms.CheckBox
        Me.df_comms_to = New System.Windows.Forms.CheckBox
        Me.df_out_of_synch = New System.Windows.Forms.CheckBox
        Me.df_to_count = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.submit = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.IO_Name = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel5.SuspendLayout()
        Me.switch_power_box.SuspendLayout()
        CType(Me.df_to_count, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.power_save)
        Me.Panel5.Controls.Add(Me.switch_power_box)
        Me.Panel5.Controls.Add(Me.submit)
        Me.Panel5.Location = New System.Drawing.Point(0, 30)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(790, 120)
        Me.Panel5.TabIndex = 162
        '
        'power_save
        '
        Me.power_save.AutoSize = True
        Me.power_save.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.power_save.Location = New System.Drawing.Point(559, 45)
        Me.power_save.Name = "power_save"
        Me.power_save.Size = New System.Drawing.Size(147, 18)
        Me.power_save.TabIndex = 185
        Me.power_save.Text = "Out of Sync Power Save"
        Me.power_save.UseVisualStyleBackColor = True
        '
        'switch_power_box
        '
        Me.switch_power_box.BackColor = System.Drawing.Color.Gainsboro
        Me.switch_power_box.Controls.Add(Me.df_start_up)
        Me.switch_power_box.Controls.Add(Me.df_comms_to)
        Me.switch_power_box.Controls.Add(Me.df_out_of_synch)
        Me.switch_power_box.Controls.Add(Me.df_to_count)
        Me.switch_power_box.Controls.Add(Me.Label8)
        Me.switch_power_box.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.switch_power_box.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.switch_power_box.Location = New System.Drawing.Point(24, 15)
        Me.switch_power_box.Margin = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Name = "switch_power_box"
        Me.switch_power_box.Padding = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Size = New System.Drawing.Size(517, 75)
        Me.switch_power_box.TabIndex = 184
        Me.switch_power_box.TabStop = False
        Me.switch_power_box.Text = "Enable Default Conditions"
        '
        'df_start_up
        '
        Me.df_start_up.AutoSize = True
        Me.df_start_up.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_start_up.Location = New System.Drawing.Point(146, 30)
        Me.df_start_up.Name = "df_start_up"
        Me.df_start_up.Size = New System.Drawing.Size(65, 18)
        Me.df_start_up.TabIndex = 12
        Me.df_start_up.Text = "Start Up"
        Me.df_start_up.UseVisualStyleBackColor = True
        '
        'df_comms_to
        '
        Me.df_comms_to.AutoSize = True
        Me.df_comms_to.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_comms_to.Location = New System.Drawing.Point(257, 30)
        Me.df_comms_to.Name = "df_comms_to"
        Me.df_comms_to.Size = New System.Drawing.Size(138, 18)
        Me.df_comms_to.TabIndex = 11
        Me.df_comms_to.Text = "Communication Timeout"
        Me.df_comms_to.UseVisualStyleBackColor = True
        '
        'df_out_of_synch
        '
        Me.df_out_of_synch.AutoSize = True
        Me.df_out_of_synch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_out_of_synch.Location = New System.Drawing.Point(13, 30)
        Me.df_out_of_synch.Name = "df_out_of_synch"
        Me.df_out_of_synch.Size = New System.Drawing.Size(84, 18)
        Me.df_out_of_synch.TabIndex = 10
        Me.df_out_of_synch.Text = "Out of Sync"
        Me.df_out_of_synch.UseVisualStyleBackColor = True
        '
        'df_to_count
        '
        Me.df_to_count.DecimalPlaces = 1
        Me.df_to_count.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df_to_count.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.df_to_count.Location = New System.Drawing.Point(397, 30)
        Me.df_to_count.Margin = New System.Windows.Forms.Padding(0)
        Me.df_to_count.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.df_to_count.Name = "df_to_count"
        Me.df_to_count.Size = New System.Drawing.Size(65, 20)
        Me.df_to_count.TabIndex = 5
        Me.df_to_count.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.df_to_count.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(464, 33)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 14)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "seconds"
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.Color.Gainsboro
        Me.submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.Location = New System.Drawing.Point(720, 84)
        Me.submit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(63, 30)
        Me.submit.TabIndex = 19
        Me.submit.Text = "Send"
        Me.submit.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.IO_Name)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(790, 30)
        Me.Panel3.TabIndex = 165
        '
        'IO_Name
        '
        Me.IO_Name.AutoSize = True
        Me.IO_Name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IO_Name.Location = New System.Drawing.Point(40, 6)
        Me.IO_Name.Name = "IO_Name"
        Me.IO_Name.Size = New System.Drawing.Size(124, 16)
        Me.IO_Name.TabIndex = 10
        Me.IO_Name.Text = "Default Conditions"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.small_black_plus_sign
        Me.PictureBox2.Location = New System.Drawing.Point(13, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'DefaultConditions
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "DefaultConditions"
        Me.Size = New System.Drawing.Size(790, 150)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.switch_power_box.ResumeLayout(False)
        Me.switch_power_box.PerformLayout()
        CType(Me.df_to_count, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents submit As System.Windows.Forms.Button
    Friend WithEvents switch_power_box As System.Windows.Forms.GroupBox
    Public WithEvents df_to_count As System.Windows.Forms.NumericUpDown
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents df_start_up As System.Windows.Forms.CheckBox
    Public WithEvents df_comms_to As System.Windows.Forms.CheckBox
    Public WithEvents df_out_of_synch As System.Windows.Forms.CheckBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents power_save As System.Windows.Forms.CheckBox

End Class
