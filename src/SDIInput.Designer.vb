<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SDIInput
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
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.sdi_address_box = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.sdi_edit = New System.Windows.Forms.LinkLabel
        Me.sdi_other_cb = New System.Windows.Forms.RadioButton
        Me.sdi_decagon_cb = New System.Windows.Forms.RadioButton
        Me.sdi_acclima_cb = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.sample_interval = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.out_of_synch_box = New System.Windows.Forms.CheckBox
        Me.switch_power_box = New System.Windows.Forms.GroupBox
        Me.sp_voltage = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.enable_sp_1 = New System.Windows.Forms.CheckBox
        Me.enable_sp_2 = New System.Windows.Forms.CheckBox
        Me.enable_sp_3 = New System.Windows.Forms.CheckBox
        Me.enable_sp_4 = New System.Windows.Forms.CheckBox
        Me.sp_warm_up = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.submit = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.enable_box = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.IO_Name = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sdi_address_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.sample_interval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.switch_power_box.SuspendLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.sp_warm_up, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Location = New System.Drawing.Point(435, 30)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(355, 80)
        Me.Panel3.TabIndex = 153
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.sdi_address_box)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(340, 70)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SDI Device"
        '
        'sdi_address_box
        '
        Me.sdi_address_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sdi_address_box.Location = New System.Drawing.Point(12, 38)
        Me.sdi_address_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.sdi_address_box.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.sdi_address_box.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.sdi_address_box.Name = "sdi_address_box"
        Me.sdi_address_box.Size = New System.Drawing.Size(48, 20)
        Me.sdi_address_box.TabIndex = 23
        Me.sdi_address_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 14)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Address"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox4.Controls.Add(Me.sdi_edit)
        Me.GroupBox4.Controls.Add(Me.sdi_other_cb)
        Me.GroupBox4.Controls.Add(Me.sdi_decagon_cb)
        Me.GroupBox4.Controls.Add(Me.sdi_acclima_cb)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(70, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(260, 46)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sensor"
        '
        'sdi_edit
        '
        Me.sdi_edit.AutoSize = True
        Me.sdi_edit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sdi_edit.Location = New System.Drawing.Point(225, 21)
        Me.sdi_edit.Name = "sdi_edit"
        Me.sdi_edit.Size = New System.Drawing.Size(33, 14)
        Me.sdi_edit.TabIndex = 22
        Me.sdi_edit.TabStop = True
        Me.sdi_edit.Text = "edit..."
        '
        'sdi_other_cb
        '
        Me.sdi_other_cb.AutoSize = True
        Me.sdi_other_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sdi_other_cb.Location = New System.Drawing.Point(179, 19)
        Me.sdi_other_cb.Name = "sdi_other_cb"
        Me.sdi_other_cb.Size = New System.Drawing.Size(52, 18)
        Me.sdi_other_cb.TabIndex = 2
        Me.sdi_other_cb.TabStop = True
        Me.sdi_other_cb.Text = "Other"
        Me.sdi_other_cb.UseVisualStyleBackColor = True
        '
        'sdi_decagon_cb
        '
        Me.sdi_decagon_cb.AutoSize = True
        Me.sdi_decagon_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sdi_decagon_cb.Location = New System.Drawing.Point(83, 19)
        Me.sdi_decagon_cb.Name = "sdi_decagon_cb"
        Me.sdi_decagon_cb.Size = New System.Drawing.Size(89, 18)
        Me.sdi_decagon_cb.TabIndex = 0
        Me.sdi_decagon_cb.TabStop = True
        Me.sdi_decagon_cb.Text = "Decagon 5TE"
        Me.sdi_decagon_cb.UseVisualStyleBackColor = True
        '
        'sdi_acclima_cb
        '
        Me.sdi_acclima_cb.AutoSize = True
        Me.sdi_acclima_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sdi_acclima_cb.Location = New System.Drawing.Point(14, 19)
        Me.sdi_acclima_cb.Name = "sdi_acclima_cb"
        Me.sdi_acclima_cb.Size = New System.Drawing.Size(63, 18)
        Me.sdi_acclima_cb.TabIndex = 1
        Me.sdi_acclima_cb.TabStop = True
        Me.sdi_acclima_cb.Text = "Acclima"
        Me.sdi_acclima_cb.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Controls.Add(Me.sample_interval)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(91, 2)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(172, 70)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Input Sample Rate"
        '
        'sample_interval
        '
        Me.sample_interval.DecimalPlaces = 2
        Me.sample_interval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sample_interval.Increment = New Decimal(New Integer() {4, 0, 0, 131072})
        Me.sample_interval.Location = New System.Drawing.Point(24, 38)
        Me.sample_interval.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.sample_interval.Maximum = New Decimal(New Integer() {171000000, 0, 0, 0})
        Me.sample_interval.Name = "sample_interval"
        Me.sample_interval.Size = New System.Drawing.Size(88, 20)
        Me.sample_interval.TabIndex = 1
        Me.sample_interval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.sample_interval.Value = New Decimal(New Integer() {4, 0, 0, 131072})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(112, 40)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 14)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "seconds"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label23.Location = New System.Drawing.Point(23, 24)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 14)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Sample Interval"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.out_of_synch_box)
        Me.Panel2.Controls.Add(Me.switch_power_box)
        Me.Panel2.Controls.Add(Me.submit)
        Me.Panel2.Location = New System.Drawing.Point(0, 110)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(790, 90)
        Me.Panel2.TabIndex = 152
        '
        'out_of_synch_box
        '
        Me.out_of_synch_box.AutoSize = True
        Me.out_of_synch_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.out_of_synch_box.Location = New System.Drawing.Point(551, 16)
        Me.out_of_synch_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.out_of_synch_box.Name = "out_of_synch_box"
        Me.out_of_synch_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.out_of_synch_box.Size = New System.Drawing.Size(153, 18)
        Me.out_of_synch_box.TabIndex = 24
        Me.out_of_synch_box.Text = "Enable Input Out-of-Synch"
        Me.out_of_synch_box.UseVisualStyleBackColor = True
        '
        'switch_power_box
        '
        Me.switch_power_box.BackColor = System.Drawing.Color.Gainsboro
        Me.switch_power_box.Controls.Add(Me.sp_voltage)
        Me.switch_power_box.Controls.Add(Me.GroupBox2)
        Me.switch_power_box.Controls.Add(Me.sp_warm_up)
        Me.switch_power_box.Controls.Add(Me.Label6)
        Me.switch_power_box.Controls.Add(Me.Label17)
        Me.switch_power_box.Controls.Add(Me.Label18)
        Me.switch_power_box.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.switch_power_box.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.switch_power_box.ForeColor = System.Drawing.Color.Black
        Me.switch_power_box.Location = New System.Drawing.Point(91, 2)
        Me.switch_power_box.Margin = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Name = "switch_power_box"
        Me.switch_power_box.Padding = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Size = New System.Drawing.Size(331, 70)
        Me.switch_power_box.TabIndex = 5
        Me.switch_power_box.TabStop = False
        Me.switch_power_box.Text = "Switch Power Settings"
        '
        'sp_voltage
        '
        Me.sp_voltage.DecimalPlaces = 1
        Me.sp_voltage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sp_voltage.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.sp_voltage.Location = New System.Drawing.Point(142, 38)
        Me.sp_voltage.Margin = New System.Windows.Forms.Padding(0)
        Me.sp_voltage.Maximum = New Decimal(New Integer() {285, 0, 0, 65536})
        Me.sp_voltage.Name = "sp_voltage"
        Me.sp_voltage.Size = New System.Drawing.Size(50, 20)
        Me.sp_voltage.TabIndex = 12
        Me.sp_voltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox2.Controls.Add(Me.enable_sp_1)
        Me.GroupBox2.Controls.Add(Me.enable_sp_2)
        Me.GroupBox2.Controls.Add(Me.enable_sp_3)
        Me.GroupBox2.Controls.Add(Me.enable_sp_4)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(24, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(101, 51)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Enable SP"
        '
        'enable_sp_1
        '
        Me.enable_sp_1.AutoSize = True
        Me.enable_sp_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_sp_1.Location = New System.Drawing.Point(13, 13)
        Me.enable_sp_1.Margin = New System.Windows.Forms.Padding(0)
        Me.enable_sp_1.Name = "enable_sp_1"
        Me.enable_sp_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_sp_1.Size = New System.Drawing.Size(32, 18)
        Me.enable_sp_1.TabIndex = 0
        Me.enable_sp_1.Text = "1"
        Me.enable_sp_1.UseVisualStyleBackColor = True
        Me.enable_sp_1.Visible = False
        '
        'enable_sp_2
        '
        Me.enable_sp_2.AutoSize = True
        Me.enable_sp_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_sp_2.Location = New System.Drawing.Point(53, 13)
        Me.enable_sp_2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.enable_sp_2.Name = "enable_sp_2"
        Me.enable_sp_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_sp_2.Size = New System.Drawing.Size(32, 18)
        Me.enable_sp_2.TabIndex = 3
        Me.enable_sp_2.Text = "2"
        Me.enable_sp_2.UseVisualStyleBackColor = True
        Me.enable_sp_2.Visible = False
        '
        'enable_sp_3
        '
        Me.enable_sp_3.AutoSize = True
        Me.enable_sp_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_sp_3.Location = New System.Drawing.Point(13, 29)
        Me.enable_sp_3.Margin = New System.Windows.Forms.Padding(0)
        Me.enable_sp_3.Name = "enable_sp_3"
        Me.enable_sp_3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_sp_3.Size = New System.Drawing.Size(32, 18)
        Me.enable_sp_3.TabIndex = 2
        Me.enable_sp_3.Text = "3"
        Me.enable_sp_3.UseVisualStyleBackColor = True
        Me.enable_sp_3.Visible = False
        '
        'enable_sp_4
        '
        Me.enable_sp_4.AutoSize = True
        Me.enable_sp_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_sp_4.Location = New System.Drawing.Point(53, 29)
        Me.enable_sp_4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.enable_sp_4.Name = "enable_sp_4"
        Me.enable_sp_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_sp_4.Size = New System.Drawing.Size(32, 18)
        Me.enable_sp_4.TabIndex = 1
        Me.enable_sp_4.Text = "4"
        Me.enable_sp_4.UseVisualStyleBackColor = True
        Me.enable_sp_4.Visible = False
        '
        'sp_warm_up
        '
        Me.sp_warm_up.DecimalPlaces = 2
        Me.sp_warm_up.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sp_warm_up.Increment = New Decimal(New Integer() {4, 0, 0, 131072})
        Me.sp_warm_up.Location = New System.Drawing.Point(215, 38)
        Me.sp_warm_up.Margin = New System.Windows.Forms.Padding(0)
        Me.sp_warm_up.Maximum = New Decimal(New Integer() {171000000, 0, 0, 0})
        Me.sp_warm_up.Name = "sp_warm_up"
        Me.sp_warm_up.Size = New System.Drawing.Size(58, 20)
        Me.sp_warm_up.TabIndex = 5
        Me.sp_warm_up.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.sp_warm_up.Value = New Decimal(New Integer() {4, 0, 0, 131072})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(213, 24)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 14)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Warm-up"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(140, 24)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 14)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Voltage"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(272, 40)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 14)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "seconds"
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.Color.Gainsboro
        Me.submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.Location = New System.Drawing.Point(721, 54)
        Me.submit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(63, 30)
        Me.submit.TabIndex = 19
        Me.submit.Text = "Send"
        Me.submit.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.enable_box)
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(435, 80)
        Me.Panel1.TabIndex = 151
        '
        'enable_box
        '
        Me.enable_box.AutoSize = True
        Me.enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_box.Location = New System.Drawing.Point(4, 32)
        Me.enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.enable_box.Name = "enable_box"
        Me.enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_box.Size = New System.Drawing.Size(58, 18)
        Me.enable_box.TabIndex = 0
        Me.enable_box.Text = "Enable"
        Me.enable_box.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.IO_Name)
        Me.Panel8.Controls.Add(Me.PictureBox2)
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(790, 30)
        Me.Panel8.TabIndex = 170
        '
        'IO_Name
        '
        Me.IO_Name.AutoSize = True
        Me.IO_Name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IO_Name.Location = New System.Drawing.Point(40, 6)
        Me.IO_Name.Name = "IO_Name"
        Me.IO_Name.Size = New System.Drawing.Size(51, 16)
        Me.IO_Name.TabIndex = 10
        Me.IO_Name.Text = "Label5"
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
        'SDIInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "SDIInput"
        Me.Size = New System.Drawing.Size(790, 200)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.sdi_address_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.sample_interval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.switch_power_box.ResumeLayout(False)
        Me.switch_power_box.PerformLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.sp_warm_up, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents switch_power_box As System.Windows.Forms.GroupBox
    Public WithEvents sp_voltage As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents enable_sp_1 As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_2 As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_3 As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_4 As System.Windows.Forms.CheckBox
    Public WithEvents sp_warm_up As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents submit As System.Windows.Forms.Button
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents sample_interval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents enable_box As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sdi_other_cb As System.Windows.Forms.RadioButton
    Friend WithEvents sdi_acclima_cb As System.Windows.Forms.RadioButton
    Friend WithEvents sdi_decagon_cb As System.Windows.Forms.RadioButton
    Friend WithEvents sdi_edit As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents sdi_address_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents out_of_synch_box As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
