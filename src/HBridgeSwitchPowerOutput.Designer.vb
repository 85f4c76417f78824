<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HBridgeSwitchPowerOutput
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
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.hbridge_ontime = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.fe_do2 = New System.Windows.Forms.RadioButton()
        Me.fe_do1 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.fe_sp2 = New System.Windows.Forms.RadioButton()
        Me.fe_sp1 = New System.Windows.Forms.RadioButton()
        Me.hbridge_warmup = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hbridge_enable = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.re_do2 = New System.Windows.Forms.RadioButton()
        Me.re_do1 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.re_sp2 = New System.Windows.Forms.RadioButton()
        Me.re_sp1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.enable_fp_ON = New System.Windows.Forms.RadioButton()
        Me.enable_fp_OFF = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.fp_dropdown = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sp_voltage = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.submit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.enable_box = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.df_ON = New System.Windows.Forms.RadioButton()
        Me.df_OFF = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.hold_state_ON = New System.Windows.Forms.RadioButton()
        Me.hold_state_OFF = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.IO_Name = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.hbridge_ontime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.hbridge_warmup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Location = New System.Drawing.Point(435, 30)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(355, 80)
        Me.Panel3.TabIndex = 156
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.hbridge_ontime)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.hbridge_warmup)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.hbridge_enable)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Size = New System.Drawing.Size(343, 70)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "H-Bridge Settings"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(291, 37)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "seconds"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(154, 37)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 14)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "seconds"
        '
        'hbridge_ontime
        '
        Me.hbridge_ontime.DecimalPlaces = 2
        Me.hbridge_ontime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hbridge_ontime.Increment = New Decimal(New Integer() {4, 0, 0, 131072})
        Me.hbridge_ontime.Location = New System.Drawing.Point(221, 35)
        Me.hbridge_ontime.Margin = New System.Windows.Forms.Padding(0)
        Me.hbridge_ontime.Maximum = New Decimal(New Integer() {171000000, 0, 0, 0})
        Me.hbridge_ontime.Name = "hbridge_ontime"
        Me.hbridge_ontime.Size = New System.Drawing.Size(70, 20)
        Me.hbridge_ontime.TabIndex = 17
        Me.hbridge_ontime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(83, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 14)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Warm-up"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.Panel6)
        Me.GroupBox8.Controls.Add(Me.Panel7)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(460, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(105, 57)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Falling Edge"
        Me.GroupBox8.Visible = False
        '
        'Panel6
        '
        Me.Panel6.AutoSize = True
        Me.Panel6.Controls.Add(Me.fe_do2)
        Me.Panel6.Controls.Add(Me.fe_do1)
        Me.Panel6.Location = New System.Drawing.Point(5, 35)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(94, 17)
        Me.Panel6.TabIndex = 34
        '
        'fe_do2
        '
        Me.fe_do2.AutoSize = True
        Me.fe_do2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fe_do2.Location = New System.Drawing.Point(45, -1)
        Me.fe_do2.Margin = New System.Windows.Forms.Padding(0)
        Me.fe_do2.Name = "fe_do2"
        Me.fe_do2.Size = New System.Drawing.Size(46, 18)
        Me.fe_do2.TabIndex = 35
        Me.fe_do2.Text = "DO2"
        Me.fe_do2.UseVisualStyleBackColor = True
        '
        'fe_do1
        '
        Me.fe_do1.AutoSize = True
        Me.fe_do1.Checked = True
        Me.fe_do1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fe_do1.Location = New System.Drawing.Point(3, -1)
        Me.fe_do1.Margin = New System.Windows.Forms.Padding(0)
        Me.fe_do1.Name = "fe_do1"
        Me.fe_do1.Size = New System.Drawing.Size(46, 18)
        Me.fe_do1.TabIndex = 34
        Me.fe_do1.TabStop = True
        Me.fe_do1.Text = "DO1"
        Me.fe_do1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.AutoSize = True
        Me.Panel7.Controls.Add(Me.fe_sp2)
        Me.Panel7.Controls.Add(Me.fe_sp1)
        Me.Panel7.Location = New System.Drawing.Point(5, 15)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(94, 21)
        Me.Panel7.TabIndex = 33
        '
        'fe_sp2
        '
        Me.fe_sp2.AutoSize = True
        Me.fe_sp2.Checked = True
        Me.fe_sp2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fe_sp2.Location = New System.Drawing.Point(45, 3)
        Me.fe_sp2.Margin = New System.Windows.Forms.Padding(0)
        Me.fe_sp2.Name = "fe_sp2"
        Me.fe_sp2.Size = New System.Drawing.Size(44, 18)
        Me.fe_sp2.TabIndex = 31
        Me.fe_sp2.TabStop = True
        Me.fe_sp2.Text = "SP2"
        Me.fe_sp2.UseVisualStyleBackColor = True
        '
        'fe_sp1
        '
        Me.fe_sp1.AutoSize = True
        Me.fe_sp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fe_sp1.Location = New System.Drawing.Point(3, 3)
        Me.fe_sp1.Margin = New System.Windows.Forms.Padding(0)
        Me.fe_sp1.Name = "fe_sp1"
        Me.fe_sp1.Size = New System.Drawing.Size(44, 18)
        Me.fe_sp1.TabIndex = 30
        Me.fe_sp1.Text = "SP1"
        Me.fe_sp1.UseVisualStyleBackColor = True
        '
        'hbridge_warmup
        '
        Me.hbridge_warmup.DecimalPlaces = 2
        Me.hbridge_warmup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hbridge_warmup.Increment = New Decimal(New Integer() {4, 0, 0, 131072})
        Me.hbridge_warmup.Location = New System.Drawing.Point(84, 35)
        Me.hbridge_warmup.Margin = New System.Windows.Forms.Padding(0)
        Me.hbridge_warmup.Maximum = New Decimal(New Integer() {171000000, 0, 0, 0})
        Me.hbridge_warmup.Name = "hbridge_warmup"
        Me.hbridge_warmup.Size = New System.Drawing.Size(70, 20)
        Me.hbridge_warmup.TabIndex = 15
        Me.hbridge_warmup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(220, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 14)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "On-Time Duration"
        '
        'hbridge_enable
        '
        Me.hbridge_enable.AutoSize = True
        Me.hbridge_enable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hbridge_enable.Location = New System.Drawing.Point(9, 30)
        Me.hbridge_enable.Margin = New System.Windows.Forms.Padding(0)
        Me.hbridge_enable.Name = "hbridge_enable"
        Me.hbridge_enable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.hbridge_enable.Size = New System.Drawing.Size(58, 18)
        Me.hbridge_enable.TabIndex = 24
        Me.hbridge_enable.Text = "Enable"
        Me.hbridge_enable.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox7.Controls.Add(Me.Panel5)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(349, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(105, 57)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Rising Edge"
        Me.GroupBox7.Visible = False
        '
        'Panel5
        '
        Me.Panel5.AutoSize = True
        Me.Panel5.Controls.Add(Me.re_do2)
        Me.Panel5.Controls.Add(Me.re_do1)
        Me.Panel5.Location = New System.Drawing.Point(6, 34)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(94, 17)
        Me.Panel5.TabIndex = 32
        '
        're_do2
        '
        Me.re_do2.AutoSize = True
        Me.re_do2.Checked = True
        Me.re_do2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.re_do2.Location = New System.Drawing.Point(45, -1)
        Me.re_do2.Margin = New System.Windows.Forms.Padding(0)
        Me.re_do2.Name = "re_do2"
        Me.re_do2.Size = New System.Drawing.Size(46, 18)
        Me.re_do2.TabIndex = 35
        Me.re_do2.TabStop = True
        Me.re_do2.Text = "DO2"
        Me.re_do2.UseVisualStyleBackColor = True
        '
        're_do1
        '
        Me.re_do1.AutoSize = True
        Me.re_do1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.re_do1.Location = New System.Drawing.Point(3, -1)
        Me.re_do1.Margin = New System.Windows.Forms.Padding(0)
        Me.re_do1.Name = "re_do1"
        Me.re_do1.Size = New System.Drawing.Size(46, 18)
        Me.re_do1.TabIndex = 34
        Me.re_do1.Text = "DO1"
        Me.re_do1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.AutoSize = True
        Me.Panel4.Controls.Add(Me.re_sp2)
        Me.Panel4.Controls.Add(Me.re_sp1)
        Me.Panel4.Location = New System.Drawing.Point(6, 14)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(94, 21)
        Me.Panel4.TabIndex = 23
        '
        're_sp2
        '
        Me.re_sp2.AutoSize = True
        Me.re_sp2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.re_sp2.Location = New System.Drawing.Point(45, 3)
        Me.re_sp2.Margin = New System.Windows.Forms.Padding(0)
        Me.re_sp2.Name = "re_sp2"
        Me.re_sp2.Size = New System.Drawing.Size(44, 18)
        Me.re_sp2.TabIndex = 31
        Me.re_sp2.Text = "SP2"
        Me.re_sp2.UseVisualStyleBackColor = True
        '
        're_sp1
        '
        Me.re_sp1.AutoSize = True
        Me.re_sp1.Checked = True
        Me.re_sp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.re_sp1.Location = New System.Drawing.Point(3, 3)
        Me.re_sp1.Margin = New System.Windows.Forms.Padding(0)
        Me.re_sp1.Name = "re_sp1"
        Me.re_sp1.Size = New System.Drawing.Size(44, 18)
        Me.re_sp1.TabIndex = 30
        Me.re_sp1.TabStop = True
        Me.re_sp1.Text = "SP1"
        Me.re_sp1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.fp_dropdown)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(91, 4)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Size = New System.Drawing.Size(336, 70)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "FP Settings"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox4.Controls.Add(Me.enable_fp_ON)
        Me.GroupBox4.Controls.Add(Me.enable_fp_OFF)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(17, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(151, 50)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Enable Flash Pattern"
        '
        'enable_fp_ON
        '
        Me.enable_fp_ON.AutoSize = True
        Me.enable_fp_ON.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_fp_ON.Location = New System.Drawing.Point(91, 21)
        Me.enable_fp_ON.Margin = New System.Windows.Forms.Padding(0)
        Me.enable_fp_ON.Name = "enable_fp_ON"
        Me.enable_fp_ON.Size = New System.Drawing.Size(40, 18)
        Me.enable_fp_ON.TabIndex = 31
        Me.enable_fp_ON.TabStop = True
        Me.enable_fp_ON.Text = "ON"
        Me.enable_fp_ON.UseVisualStyleBackColor = True
        '
        'enable_fp_OFF
        '
        Me.enable_fp_OFF.AutoSize = True
        Me.enable_fp_OFF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_fp_OFF.Location = New System.Drawing.Point(22, 21)
        Me.enable_fp_OFF.Margin = New System.Windows.Forms.Padding(0)
        Me.enable_fp_OFF.Name = "enable_fp_OFF"
        Me.enable_fp_OFF.Size = New System.Drawing.Size(45, 18)
        Me.enable_fp_OFF.TabIndex = 30
        Me.enable_fp_OFF.TabStop = True
        Me.enable_fp_OFF.Text = "OFF"
        Me.enable_fp_OFF.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(210, 18)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 14)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Flash Pattern"
        '
        'fp_dropdown
        '
        Me.fp_dropdown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.fp_dropdown.FormattingEnabled = True
        Me.fp_dropdown.Items.AddRange(New Object() {"1", "2"})
        Me.fp_dropdown.Location = New System.Drawing.Point(212, 32)
        Me.fp_dropdown.Margin = New System.Windows.Forms.Padding(0)
        Me.fp_dropdown.Name = "fp_dropdown"
        Me.fp_dropdown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fp_dropdown.Size = New System.Drawing.Size(80, 22)
        Me.fp_dropdown.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.sp_voltage)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.submit)
        Me.Panel2.Location = New System.Drawing.Point(0, 110)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(790, 90)
        Me.Panel2.TabIndex = 155
        '
        'sp_voltage
        '
        Me.sp_voltage.DecimalPlaces = 1
        Me.sp_voltage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sp_voltage.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.sp_voltage.Location = New System.Drawing.Point(527, 36)
        Me.sp_voltage.Margin = New System.Windows.Forms.Padding(0)
        Me.sp_voltage.Maximum = New Decimal(New Integer() {285, 0, 0, 65536})
        Me.sp_voltage.Name = "sp_voltage"
        Me.sp_voltage.Size = New System.Drawing.Size(80, 20)
        Me.sp_voltage.TabIndex = 24
        Me.sp_voltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(525, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 14)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Voltage"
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
        Me.Panel1.Controls.Add(Me.enable_box)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(435, 80)
        Me.Panel1.TabIndex = 154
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
        Me.enable_box.TabIndex = 23
        Me.enable_box.Text = "Enable"
        Me.enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(91, 2)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(336, 70)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Output Settings"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox5.Controls.Add(Me.df_ON)
        Me.GroupBox5.Controls.Add(Me.df_OFF)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(174, 14)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(151, 50)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Default State"
        '
        'df_ON
        '
        Me.df_ON.AutoSize = True
        Me.df_ON.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.df_ON.Location = New System.Drawing.Point(91, 21)
        Me.df_ON.Margin = New System.Windows.Forms.Padding(0)
        Me.df_ON.Name = "df_ON"
        Me.df_ON.Size = New System.Drawing.Size(40, 18)
        Me.df_ON.TabIndex = 31
        Me.df_ON.TabStop = True
        Me.df_ON.Text = "ON"
        Me.df_ON.UseVisualStyleBackColor = True
        '
        'df_OFF
        '
        Me.df_OFF.AutoSize = True
        Me.df_OFF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.df_OFF.Location = New System.Drawing.Point(22, 21)
        Me.df_OFF.Margin = New System.Windows.Forms.Padding(0)
        Me.df_OFF.Name = "df_OFF"
        Me.df_OFF.Size = New System.Drawing.Size(45, 18)
        Me.df_OFF.TabIndex = 30
        Me.df_OFF.TabStop = True
        Me.df_OFF.Text = "OFF"
        Me.df_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.hold_state_ON)
        Me.GroupBox1.Controls.Add(Me.hold_state_OFF)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(17, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(151, 50)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hold Last Voltage"
        '
        'hold_state_ON
        '
        Me.hold_state_ON.AutoSize = True
        Me.hold_state_ON.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hold_state_ON.Location = New System.Drawing.Point(91, 21)
        Me.hold_state_ON.Margin = New System.Windows.Forms.Padding(0)
        Me.hold_state_ON.Name = "hold_state_ON"
        Me.hold_state_ON.Size = New System.Drawing.Size(40, 18)
        Me.hold_state_ON.TabIndex = 31
        Me.hold_state_ON.TabStop = True
        Me.hold_state_ON.Text = "ON"
        Me.hold_state_ON.UseVisualStyleBackColor = True
        '
        'hold_state_OFF
        '
        Me.hold_state_OFF.AutoSize = True
        Me.hold_state_OFF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hold_state_OFF.Location = New System.Drawing.Point(22, 21)
        Me.hold_state_OFF.Margin = New System.Windows.Forms.Padding(0)
        Me.hold_state_OFF.Name = "hold_state_OFF"
        Me.hold_state_OFF.Size = New System.Drawing.Size(45, 18)
        Me.hold_state_OFF.TabIndex = 30
        Me.hold_state_OFF.TabStop = True
        Me.hold_state_OFF.Text = "OFF"
        Me.hold_state_OFF.UseVisualStyleBackColor = True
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
        Me.Panel8.TabIndex = 169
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
        Me.PictureBox2.Image = Global.MultiHop_Configuration_Tool.My.Resources.Resources.small_black_plus_sign
        Me.PictureBox2.Location = New System.Drawing.Point(13, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'HBridgeSwitchPowerOutput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "HBridgeSwitchPowerOutput"
        Me.Size = New System.Drawing.Size(790, 200)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.hbridge_ontime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.hbridge_warmup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents enable_fp_ON As System.Windows.Forms.RadioButton
    Public WithEvents enable_fp_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents fp_dropdown As System.Windows.Forms.ComboBox
    Public WithEvents submit As System.Windows.Forms.Button
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents enable_box As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents df_ON As System.Windows.Forms.RadioButton
    Public WithEvents df_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents hold_state_ON As System.Windows.Forms.RadioButton
    Public WithEvents hold_state_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents hbridge_ontime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents hbridge_warmup As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents re_sp2 As System.Windows.Forms.RadioButton
    Public WithEvents re_sp1 As System.Windows.Forms.RadioButton
    Public WithEvents hbridge_enable As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents fe_do2 As System.Windows.Forms.RadioButton
    Public WithEvents fe_do1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Public WithEvents fe_sp2 As System.Windows.Forms.RadioButton
    Public WithEvents fe_sp1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents re_do2 As System.Windows.Forms.RadioButton
    Public WithEvents re_do1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents sp_voltage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
