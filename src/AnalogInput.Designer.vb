<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalogInput
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.sample_interval = New System.Windows.Forms.NumericUpDown
        Me.sample_low = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.sample_high = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.enable_box = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.submit = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.delta = New System.Windows.Forms.NumericUpDown
        Me.hysteresis = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.threshold = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.cos_box = New System.Windows.Forms.CheckBox
        Me.out_of_synch_box = New System.Windows.Forms.CheckBox
        Me.switch_power_box = New System.Windows.Forms.GroupBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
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
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.min_value = New System.Windows.Forms.NumericUpDown
        Me.max_value = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.fullscale_off = New System.Windows.Forms.RadioButton
        Me.fullscale_on = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.IO_Name = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sample_interval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sample_low, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sample_high, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.delta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hysteresis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.threshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.switch_power_box.SuspendLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.sp_warm_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.min_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.max_value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.enable_box)
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(558, 80)
        Me.Panel1.TabIndex = 160
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.sample_interval)
        Me.GroupBox4.Controls.Add(Me.sample_low)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.sample_high)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(91, 2)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Size = New System.Drawing.Size(455, 70)
        Me.GroupBox4.TabIndex = 21
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Input Sample Rate"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(395, 40)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "samples"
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
        'sample_low
        '
        Me.sample_low.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sample_low.Location = New System.Drawing.Point(337, 38)
        Me.sample_low.Margin = New System.Windows.Forms.Padding(0)
        Me.sample_low.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.sample_low.Name = "sample_low"
        Me.sample_low.Size = New System.Drawing.Size(58, 20)
        Me.sample_low.TabIndex = 15
        Me.sample_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(334, 24)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 14)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Sample Low"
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
        'sample_high
        '
        Me.sample_high.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sample_high.Location = New System.Drawing.Point(215, 38)
        Me.sample_high.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.sample_high.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.sample_high.Name = "sample_high"
        Me.sample_high.Size = New System.Drawing.Size(58, 20)
        Me.sample_high.TabIndex = 13
        Me.sample_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 14)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "samples"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(213, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 14)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Sample High"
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.submit)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.cos_box)
        Me.Panel2.Controls.Add(Me.out_of_synch_box)
        Me.Panel2.Controls.Add(Me.switch_power_box)
        Me.Panel2.Location = New System.Drawing.Point(0, 110)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(790, 164)
        Me.Panel2.TabIndex = 161
        '
        'submit
        '
        Me.submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.Location = New System.Drawing.Point(721, 129)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(63, 30)
        Me.submit.TabIndex = 32
        Me.submit.Text = "Send"
        Me.submit.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox6.Controls.Add(Me.delta)
        Me.GroupBox6.Controls.Add(Me.hysteresis)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.threshold)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(91, 85)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Size = New System.Drawing.Size(273, 70)
        Me.GroupBox6.TabIndex = 27
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Analog Signal Conditioning"
        '
        'delta
        '
        Me.delta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delta.Location = New System.Drawing.Point(190, 38)
        Me.delta.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.delta.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.delta.Name = "delta"
        Me.delta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.delta.Size = New System.Drawing.Size(63, 20)
        Me.delta.TabIndex = 25
        Me.delta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hysteresis
        '
        Me.hysteresis.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hysteresis.Location = New System.Drawing.Point(98, 38)
        Me.hysteresis.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.hysteresis.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.hysteresis.Name = "hysteresis"
        Me.hysteresis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hysteresis.Size = New System.Drawing.Size(63, 20)
        Me.hysteresis.TabIndex = 24
        Me.hysteresis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.Location = New System.Drawing.Point(187, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 14)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Delta"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(96, 22)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 14)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Hysteresis"
        '
        'threshold
        '
        Me.threshold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.threshold.Location = New System.Drawing.Point(13, 38)
        Me.threshold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.threshold.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.threshold.Name = "threshold"
        Me.threshold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.threshold.Size = New System.Drawing.Size(63, 20)
        Me.threshold.TabIndex = 1
        Me.threshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 22)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 14)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Threshold"
        '
        'cos_box
        '
        Me.cos_box.AutoSize = True
        Me.cos_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cos_box.Location = New System.Drawing.Point(567, 40)
        Me.cos_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.cos_box.Name = "cos_box"
        Me.cos_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cos_box.Size = New System.Drawing.Size(148, 18)
        Me.cos_box.TabIndex = 24
        Me.cos_box.Text = "Push on Change Of State"
        Me.cos_box.UseVisualStyleBackColor = True
        '
        'out_of_synch_box
        '
        Me.out_of_synch_box.AutoSize = True
        Me.out_of_synch_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.out_of_synch_box.Location = New System.Drawing.Point(562, 17)
        Me.out_of_synch_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.out_of_synch_box.Name = "out_of_synch_box"
        Me.out_of_synch_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.out_of_synch_box.Size = New System.Drawing.Size(153, 18)
        Me.out_of_synch_box.TabIndex = 23
        Me.out_of_synch_box.Text = "Enable Input Out-of-Synch"
        Me.out_of_synch_box.UseVisualStyleBackColor = True
        '
        'switch_power_box
        '
        Me.switch_power_box.BackColor = System.Drawing.Color.Gainsboro
        Me.switch_power_box.Controls.Add(Me.LinkLabel1)
        Me.switch_power_box.Controls.Add(Me.sp_voltage)
        Me.switch_power_box.Controls.Add(Me.GroupBox2)
        Me.switch_power_box.Controls.Add(Me.sp_warm_up)
        Me.switch_power_box.Controls.Add(Me.Label6)
        Me.switch_power_box.Controls.Add(Me.Label17)
        Me.switch_power_box.Controls.Add(Me.Label18)
        Me.switch_power_box.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.switch_power_box.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.switch_power_box.ForeColor = System.Drawing.Color.Black
        Me.switch_power_box.Location = New System.Drawing.Point(91, 0)
        Me.switch_power_box.Margin = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Name = "switch_power_box"
        Me.switch_power_box.Padding = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Size = New System.Drawing.Size(455, 70)
        Me.switch_power_box.TabIndex = 5
        Me.switch_power_box.TabStop = False
        Me.switch_power_box.Text = "Switch Power Settings"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(330, 40)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(121, 14)
        Me.LinkLabel1.TabIndex = 21
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Ext. Input Read Settings"
        '
        'sp_voltage
        '
        Me.sp_voltage.DecimalPlaces = 1
        Me.sp_voltage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sp_voltage.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.sp_voltage.Location = New System.Drawing.Point(142, 38)
        Me.sp_voltage.Margin = New System.Windows.Forms.Padding(0)
        Me.sp_voltage.Maximum = New Decimal(New Integer() {285, 0, 0, 65536})
        Me.sp_voltage.Name = "sp_voltage"
        Me.sp_voltage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sp_voltage.Size = New System.Drawing.Size(50, 20)
        Me.sp_voltage.TabIndex = 11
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
        Me.enable_sp_1.BackColor = System.Drawing.Color.Gainsboro
        Me.enable_sp_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_sp_1.Location = New System.Drawing.Point(13, 13)
        Me.enable_sp_1.Margin = New System.Windows.Forms.Padding(0)
        Me.enable_sp_1.Name = "enable_sp_1"
        Me.enable_sp_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_sp_1.Size = New System.Drawing.Size(32, 18)
        Me.enable_sp_1.TabIndex = 0
        Me.enable_sp_1.Text = "1"
        Me.enable_sp_1.UseVisualStyleBackColor = False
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
        Me.enable_sp_4.BackColor = System.Drawing.Color.Gainsboro
        Me.enable_sp_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_sp_4.Location = New System.Drawing.Point(53, 29)
        Me.enable_sp_4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.enable_sp_4.Name = "enable_sp_4"
        Me.enable_sp_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_sp_4.Size = New System.Drawing.Size(32, 18)
        Me.enable_sp_4.TabIndex = 1
        Me.enable_sp_4.Text = "4"
        Me.enable_sp_4.UseVisualStyleBackColor = False
        Me.enable_sp_4.Visible = False
        '
        'sp_warm_up
        '
        Me.sp_warm_up.DecimalPlaces = 2
        Me.sp_warm_up.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sp_warm_up.Increment = New Decimal(New Integer() {4, 0, 0, 131072})
        Me.sp_warm_up.Location = New System.Drawing.Point(215, 38)
        Me.sp_warm_up.Margin = New System.Windows.Forms.Padding(0)
        Me.sp_warm_up.Maximum = New Decimal(New Integer() {171000000, 0, 0, 0})
        Me.sp_warm_up.Name = "sp_warm_up"
        Me.sp_warm_up.RightToLeft = System.Windows.Forms.RightToLeft.No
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
        Me.Label18.Location = New System.Drawing.Point(273, 40)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 14)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "seconds"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(93, 26)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 14)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Min Value"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(163, 26)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 14)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Max Value"
        '
        'min_value
        '
        Me.min_value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.min_value.Location = New System.Drawing.Point(94, 40)
        Me.min_value.Margin = New System.Windows.Forms.Padding(0)
        Me.min_value.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.min_value.Name = "min_value"
        Me.min_value.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.min_value.Size = New System.Drawing.Size(60, 20)
        Me.min_value.TabIndex = 22
        Me.min_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_value
        '
        Me.max_value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.max_value.Location = New System.Drawing.Point(166, 40)
        Me.max_value.Margin = New System.Windows.Forms.Padding(0)
        Me.max_value.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.max_value.Name = "max_value"
        Me.max_value.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.max_value.Size = New System.Drawing.Size(60, 20)
        Me.max_value.TabIndex = 24
        Me.max_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.fullscale_off)
        Me.GroupBox1.Controls.Add(Me.fullscale_on)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(78, 70)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fullscale"
        '
        'fullscale_off
        '
        Me.fullscale_off.AutoSize = True
        Me.fullscale_off.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fullscale_off.Location = New System.Drawing.Point(14, 43)
        Me.fullscale_off.Name = "fullscale_off"
        Me.fullscale_off.Size = New System.Drawing.Size(45, 18)
        Me.fullscale_off.TabIndex = 1
        Me.fullscale_off.TabStop = True
        Me.fullscale_off.Text = "OFF"
        Me.fullscale_off.UseVisualStyleBackColor = True
        '
        'fullscale_on
        '
        Me.fullscale_on.AutoSize = True
        Me.fullscale_on.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fullscale_on.Location = New System.Drawing.Point(14, 19)
        Me.fullscale_on.Name = "fullscale_on"
        Me.fullscale_on.Size = New System.Drawing.Size(40, 18)
        Me.fullscale_on.TabIndex = 0
        Me.fullscale_on.TabStop = True
        Me.fullscale_on.Text = "ON"
        Me.fullscale_on.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.max_value)
        Me.Panel4.Controls.Add(Me.min_value)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Location = New System.Drawing.Point(558, 30)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(232, 80)
        Me.Panel4.TabIndex = 159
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
        Me.Panel3.TabIndex = 162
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
        Me.PictureBox2.Image = My.Resources.small_black_plus_sign
        Me.PictureBox2.Location = New System.Drawing.Point(13, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'AnalogInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "AnalogInput"
        Me.Size = New System.Drawing.Size(790, 275)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.sample_interval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sample_low, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sample_high, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.delta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hysteresis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.threshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.switch_power_box.ResumeLayout(False)
        Me.switch_power_box.PerformLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.sp_warm_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.min_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.max_value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents switch_power_box As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents enable_box As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_1 As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_2 As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_3 As System.Windows.Forms.CheckBox
    Public WithEvents enable_sp_4 As System.Windows.Forms.CheckBox
    Public WithEvents sp_ext_input As System.Windows.Forms.NumericUpDown
    Public WithEvents sp_warm_up As System.Windows.Forms.NumericUpDown
    Public WithEvents min_value As System.Windows.Forms.NumericUpDown
    Public WithEvents max_value As System.Windows.Forms.NumericUpDown
    Public WithEvents fullscale_off As System.Windows.Forms.RadioButton
    Public WithEvents fullscale_on As System.Windows.Forms.RadioButton
    Public WithEvents sp_voltage As System.Windows.Forms.NumericUpDown
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Public WithEvents out_of_synch_box As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents cos_box As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents sample_interval As System.Windows.Forms.NumericUpDown
    Public WithEvents sample_low As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents sample_high As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents delta As System.Windows.Forms.NumericUpDown
    Public WithEvents hysteresis As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents threshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents submit As System.Windows.Forms.Button

End Class
