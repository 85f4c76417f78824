Partial Class otherSDI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.r_1_32bit = New System.Windows.Forms.RadioButton
        Me.r_1_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.r_1_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_1_signed_cb = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.r_1_scaling = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.r_1_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.r_2_scaling = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.r_2_32bit = New System.Windows.Forms.RadioButton
        Me.r_2_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.r_2_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_2_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_2_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.r_4_scaling = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.r_4_32bit = New System.Windows.Forms.RadioButton
        Me.r_4_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.r_4_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_4_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_4_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.r_3_scaling = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.r_3_32bit = New System.Windows.Forms.RadioButton
        Me.r_3_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.r_3_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_3_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_3_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.r_8_scaling = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.r_8_32bit = New System.Windows.Forms.RadioButton
        Me.r_8_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.r_8_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_8_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_8_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.r_7_scaling = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.r_7_32bit = New System.Windows.Forms.RadioButton
        Me.r_7_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.r_7_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_7_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_7_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.r_6_scaling = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.r_6_32bit = New System.Windows.Forms.RadioButton
        Me.r_6_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.r_6_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_6_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_6_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.r_5_32bit = New System.Windows.Forms.RadioButton
        Me.r_5_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.r_5_scaling = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.r_5_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_5_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_5_enable_box = New System.Windows.Forms.CheckBox
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.r_9_scaling = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.r_9_32bit = New System.Windows.Forms.RadioButton
        Me.r_9_16bit = New System.Windows.Forms.RadioButton
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.r_9_unsigned_cb = New System.Windows.Forms.RadioButton
        Me.r_9_signed_cb = New System.Windows.Forms.RadioButton
        Me.r_9_enable_box = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(356, 613)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.r_1_enable_box)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Register 1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.r_1_32bit)
        Me.GroupBox2.Controls.Add(Me.r_1_16bit)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Register Size"
        '
        'r_1_32bit
        '
        Me.r_1_32bit.AutoSize = True
        Me.r_1_32bit.Checked = True
        Me.r_1_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_1_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_1_32bit.Name = "r_1_32bit"
        Me.r_1_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_1_32bit.TabIndex = 0
        Me.r_1_32bit.TabStop = True
        Me.r_1_32bit.Text = "32-bit"
        Me.r_1_32bit.UseVisualStyleBackColor = True
        '
        'r_1_16bit
        '
        Me.r_1_16bit.AutoSize = True
        Me.r_1_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_1_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_1_16bit.Name = "r_1_16bit"
        Me.r_1_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_1_16bit.TabIndex = 1
        Me.r_1_16bit.Text = "16-bit"
        Me.r_1_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.r_1_unsigned_cb)
        Me.GroupBox1.Controls.Add(Me.r_1_signed_cb)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Register Representation"
        '
        'r_1_unsigned_cb
        '
        Me.r_1_unsigned_cb.AutoSize = True
        Me.r_1_unsigned_cb.Checked = True
        Me.r_1_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_1_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_1_unsigned_cb.Name = "r_1_unsigned_cb"
        Me.r_1_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_1_unsigned_cb.TabIndex = 0
        Me.r_1_unsigned_cb.TabStop = True
        Me.r_1_unsigned_cb.Text = "Unsigned"
        Me.r_1_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_1_signed_cb
        '
        Me.r_1_signed_cb.AutoSize = True
        Me.r_1_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_1_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_1_signed_cb.Name = "r_1_signed_cb"
        Me.r_1_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_1_signed_cb.TabIndex = 1
        Me.r_1_signed_cb.Text = "Signed"
        Me.r_1_signed_cb.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.r_1_scaling)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox4.TabIndex = 23
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Scaling"
        '
        'r_1_scaling
        '
        Me.r_1_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_1_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_1_scaling.FormattingEnabled = True
        Me.r_1_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_1_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_1_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_1_scaling.Name = "r_1_scaling"
        Me.r_1_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_1_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_1_scaling.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 14)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Multiplier:"
        '
        'r_1_enable_box
        '
        Me.r_1_enable_box.AutoSize = True
        Me.r_1_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_1_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_1_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_1_enable_box.Name = "r_1_enable_box"
        Me.r_1_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_1_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_1_enable_box.TabIndex = 18
        Me.r_1_enable_box.Text = "Enable"
        Me.r_1_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox5.Controls.Add(Me.GroupBox8)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.r_2_enable_box)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(5, 74)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox5.TabIndex = 22
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Register 2"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.r_2_scaling)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox8.TabIndex = 26
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Scaling"
        '
        'r_2_scaling
        '
        Me.r_2_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_2_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_2_scaling.FormattingEnabled = True
        Me.r_2_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_2_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_2_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_2_scaling.Name = "r_2_scaling"
        Me.r_2_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_2_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_2_scaling.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Multiplier:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.r_2_32bit)
        Me.GroupBox6.Controls.Add(Me.r_2_16bit)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Register Size"
        '
        'r_2_32bit
        '
        Me.r_2_32bit.AutoSize = True
        Me.r_2_32bit.Checked = True
        Me.r_2_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_2_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_2_32bit.Name = "r_2_32bit"
        Me.r_2_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_2_32bit.TabIndex = 0
        Me.r_2_32bit.TabStop = True
        Me.r_2_32bit.Text = "32-bit"
        Me.r_2_32bit.UseVisualStyleBackColor = True
        '
        'r_2_16bit
        '
        Me.r_2_16bit.AutoSize = True
        Me.r_2_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_2_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_2_16bit.Name = "r_2_16bit"
        Me.r_2_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_2_16bit.TabIndex = 1
        Me.r_2_16bit.Text = "16-bit"
        Me.r_2_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.r_2_unsigned_cb)
        Me.GroupBox7.Controls.Add(Me.r_2_signed_cb)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox7.TabIndex = 24
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Register Representation"
        '
        'r_2_unsigned_cb
        '
        Me.r_2_unsigned_cb.AutoSize = True
        Me.r_2_unsigned_cb.Checked = True
        Me.r_2_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_2_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_2_unsigned_cb.Name = "r_2_unsigned_cb"
        Me.r_2_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_2_unsigned_cb.TabIndex = 0
        Me.r_2_unsigned_cb.TabStop = True
        Me.r_2_unsigned_cb.Text = "Unsigned"
        Me.r_2_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_2_signed_cb
        '
        Me.r_2_signed_cb.AutoSize = True
        Me.r_2_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_2_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_2_signed_cb.Name = "r_2_signed_cb"
        Me.r_2_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_2_signed_cb.TabIndex = 1
        Me.r_2_signed_cb.Text = "Signed"
        Me.r_2_signed_cb.UseVisualStyleBackColor = True
        '
        'r_2_enable_box
        '
        Me.r_2_enable_box.AutoSize = True
        Me.r_2_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_2_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_2_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_2_enable_box.Name = "r_2_enable_box"
        Me.r_2_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_2_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_2_enable_box.TabIndex = 18
        Me.r_2_enable_box.Text = "Enable"
        Me.r_2_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox9.Controls.Add(Me.GroupBox16)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.r_4_enable_box)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(5, 203)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox9.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox9.TabIndex = 24
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Register 4"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.r_4_scaling)
        Me.GroupBox16.Controls.Add(Me.Label3)
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox16.TabIndex = 26
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Scaling"
        '
        'r_4_scaling
        '
        Me.r_4_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_4_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_4_scaling.FormattingEnabled = True
        Me.r_4_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_4_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_4_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_4_scaling.Name = "r_4_scaling"
        Me.r_4_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_4_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_4_scaling.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Multiplier:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.r_4_32bit)
        Me.GroupBox10.Controls.Add(Me.r_4_16bit)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox10.TabIndex = 25
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Register Size"
        '
        'r_4_32bit
        '
        Me.r_4_32bit.AutoSize = True
        Me.r_4_32bit.Checked = True
        Me.r_4_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_4_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_4_32bit.Name = "r_4_32bit"
        Me.r_4_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_4_32bit.TabIndex = 0
        Me.r_4_32bit.TabStop = True
        Me.r_4_32bit.Text = "32-bit"
        Me.r_4_32bit.UseVisualStyleBackColor = True
        '
        'r_4_16bit
        '
        Me.r_4_16bit.AutoSize = True
        Me.r_4_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_4_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_4_16bit.Name = "r_4_16bit"
        Me.r_4_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_4_16bit.TabIndex = 1
        Me.r_4_16bit.Text = "16-bit"
        Me.r_4_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.r_4_unsigned_cb)
        Me.GroupBox11.Controls.Add(Me.r_4_signed_cb)
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox11.TabIndex = 24
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Register Representation"
        '
        'r_4_unsigned_cb
        '
        Me.r_4_unsigned_cb.AutoSize = True
        Me.r_4_unsigned_cb.Checked = True
        Me.r_4_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_4_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_4_unsigned_cb.Name = "r_4_unsigned_cb"
        Me.r_4_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_4_unsigned_cb.TabIndex = 0
        Me.r_4_unsigned_cb.TabStop = True
        Me.r_4_unsigned_cb.Text = "Unsigned"
        Me.r_4_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_4_signed_cb
        '
        Me.r_4_signed_cb.AutoSize = True
        Me.r_4_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_4_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_4_signed_cb.Name = "r_4_signed_cb"
        Me.r_4_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_4_signed_cb.TabIndex = 1
        Me.r_4_signed_cb.Text = "Signed"
        Me.r_4_signed_cb.UseVisualStyleBackColor = True
        '
        'r_4_enable_box
        '
        Me.r_4_enable_box.AutoSize = True
        Me.r_4_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_4_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_4_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_4_enable_box.Name = "r_4_enable_box"
        Me.r_4_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_4_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_4_enable_box.TabIndex = 18
        Me.r_4_enable_box.Text = "Enable"
        Me.r_4_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox13.Controls.Add(Me.GroupBox12)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.r_3_enable_box)
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(5, 141)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox13.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox13.TabIndex = 23
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Register 3"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.r_3_scaling)
        Me.GroupBox12.Controls.Add(Me.Label2)
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox12.TabIndex = 26
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Scaling"
        '
        'r_3_scaling
        '
        Me.r_3_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_3_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_3_scaling.FormattingEnabled = True
        Me.r_3_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_3_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_3_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_3_scaling.Name = "r_3_scaling"
        Me.r_3_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_3_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_3_scaling.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Multiplier:"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.r_3_32bit)
        Me.GroupBox14.Controls.Add(Me.r_3_16bit)
        Me.GroupBox14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox14.TabIndex = 25
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Register Size"
        '
        'r_3_32bit
        '
        Me.r_3_32bit.AutoSize = True
        Me.r_3_32bit.Checked = True
        Me.r_3_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_3_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_3_32bit.Name = "r_3_32bit"
        Me.r_3_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_3_32bit.TabIndex = 0
        Me.r_3_32bit.TabStop = True
        Me.r_3_32bit.Text = "32-bit"
        Me.r_3_32bit.UseVisualStyleBackColor = True
        '
        'r_3_16bit
        '
        Me.r_3_16bit.AutoSize = True
        Me.r_3_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_3_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_3_16bit.Name = "r_3_16bit"
        Me.r_3_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_3_16bit.TabIndex = 1
        Me.r_3_16bit.Text = "16-bit"
        Me.r_3_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.r_3_unsigned_cb)
        Me.GroupBox15.Controls.Add(Me.r_3_signed_cb)
        Me.GroupBox15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox15.TabIndex = 24
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Register Representation"
        '
        'r_3_unsigned_cb
        '
        Me.r_3_unsigned_cb.AutoSize = True
        Me.r_3_unsigned_cb.Checked = True
        Me.r_3_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_3_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_3_unsigned_cb.Name = "r_3_unsigned_cb"
        Me.r_3_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_3_unsigned_cb.TabIndex = 0
        Me.r_3_unsigned_cb.TabStop = True
        Me.r_3_unsigned_cb.Text = "Unsigned"
        Me.r_3_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_3_signed_cb
        '
        Me.r_3_signed_cb.AutoSize = True
        Me.r_3_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_3_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_3_signed_cb.Name = "r_3_signed_cb"
        Me.r_3_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_3_signed_cb.TabIndex = 1
        Me.r_3_signed_cb.Text = "Signed"
        Me.r_3_signed_cb.UseVisualStyleBackColor = True
        '
        'r_3_enable_box
        '
        Me.r_3_enable_box.AutoSize = True
        Me.r_3_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_3_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_3_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_3_enable_box.Name = "r_3_enable_box"
        Me.r_3_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_3_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_3_enable_box.TabIndex = 18
        Me.r_3_enable_box.Text = "Enable"
        Me.r_3_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox17.Controls.Add(Me.GroupBox36)
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        Me.GroupBox17.Controls.Add(Me.GroupBox19)
        Me.GroupBox17.Controls.Add(Me.r_8_enable_box)
        Me.GroupBox17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(5, 471)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox17.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox17.TabIndex = 29
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Register 8"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.r_8_scaling)
        Me.GroupBox36.Controls.Add(Me.Label8)
        Me.GroupBox36.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox36.ForeColor = System.Drawing.Color.Black
        Me.GroupBox36.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox36.TabIndex = 26
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Scaling"
        '
        'r_8_scaling
        '
        Me.r_8_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_8_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_8_scaling.FormattingEnabled = True
        Me.r_8_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_8_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_8_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_8_scaling.Name = "r_8_scaling"
        Me.r_8_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_8_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_8_scaling.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Multiplier:"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.r_8_32bit)
        Me.GroupBox18.Controls.Add(Me.r_8_16bit)
        Me.GroupBox18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox18.TabIndex = 25
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Register Size"
        '
        'r_8_32bit
        '
        Me.r_8_32bit.AutoSize = True
        Me.r_8_32bit.Checked = True
        Me.r_8_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_8_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_8_32bit.Name = "r_8_32bit"
        Me.r_8_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_8_32bit.TabIndex = 0
        Me.r_8_32bit.TabStop = True
        Me.r_8_32bit.Text = "32-bit"
        Me.r_8_32bit.UseVisualStyleBackColor = True
        '
        'r_8_16bit
        '
        Me.r_8_16bit.AutoSize = True
        Me.r_8_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_8_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_8_16bit.Name = "r_8_16bit"
        Me.r_8_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_8_16bit.TabIndex = 1
        Me.r_8_16bit.Text = "16-bit"
        Me.r_8_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.r_8_unsigned_cb)
        Me.GroupBox19.Controls.Add(Me.r_8_signed_cb)
        Me.GroupBox19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox19.ForeColor = System.Drawing.Color.Black
        Me.GroupBox19.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox19.TabIndex = 24
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Register Representation"
        '
        'r_8_unsigned_cb
        '
        Me.r_8_unsigned_cb.AutoSize = True
        Me.r_8_unsigned_cb.Checked = True
        Me.r_8_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_8_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_8_unsigned_cb.Name = "r_8_unsigned_cb"
        Me.r_8_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_8_unsigned_cb.TabIndex = 0
        Me.r_8_unsigned_cb.TabStop = True
        Me.r_8_unsigned_cb.Text = "Unsigned"
        Me.r_8_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_8_signed_cb
        '
        Me.r_8_signed_cb.AutoSize = True
        Me.r_8_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_8_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_8_signed_cb.Name = "r_8_signed_cb"
        Me.r_8_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_8_signed_cb.TabIndex = 1
        Me.r_8_signed_cb.Text = "Signed"
        Me.r_8_signed_cb.UseVisualStyleBackColor = True
        '
        'r_8_enable_box
        '
        Me.r_8_enable_box.AutoSize = True
        Me.r_8_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_8_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_8_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_8_enable_box.Name = "r_8_enable_box"
        Me.r_8_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_8_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_8_enable_box.TabIndex = 18
        Me.r_8_enable_box.Text = "Enable"
        Me.r_8_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox21.Controls.Add(Me.GroupBox32)
        Me.GroupBox21.Controls.Add(Me.GroupBox24)
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.GroupBox23)
        Me.GroupBox21.Controls.Add(Me.r_7_enable_box)
        Me.GroupBox21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.ForeColor = System.Drawing.Color.Black
        Me.GroupBox21.Location = New System.Drawing.Point(5, 404)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox21.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox21.TabIndex = 28
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Register 7"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.r_7_scaling)
        Me.GroupBox32.Controls.Add(Me.Label7)
        Me.GroupBox32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox32.ForeColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox32.TabIndex = 27
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Scaling"
        '
        'r_7_scaling
        '
        Me.r_7_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_7_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_7_scaling.FormattingEnabled = True
        Me.r_7_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_7_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_7_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_7_scaling.Name = "r_7_scaling"
        Me.r_7_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_7_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_7_scaling.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Multiplier:"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.ComboBox5)
        Me.GroupBox24.Controls.Add(Me.Label5)
        Me.GroupBox24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(361, -54)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox24.TabIndex = 26
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Scaling"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.ComboBox5.Location = New System.Drawing.Point(57, 18)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox5.Size = New System.Drawing.Size(65, 22)
        Me.ComboBox5.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Multiplier:"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.r_7_32bit)
        Me.GroupBox22.Controls.Add(Me.r_7_16bit)
        Me.GroupBox22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox22.ForeColor = System.Drawing.Color.Black
        Me.GroupBox22.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox22.TabIndex = 25
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Register Size"
        '
        'r_7_32bit
        '
        Me.r_7_32bit.AutoSize = True
        Me.r_7_32bit.Checked = True
        Me.r_7_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_7_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_7_32bit.Name = "r_7_32bit"
        Me.r_7_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_7_32bit.TabIndex = 0
        Me.r_7_32bit.TabStop = True
        Me.r_7_32bit.Text = "32-bit"
        Me.r_7_32bit.UseVisualStyleBackColor = True
        '
        'r_7_16bit
        '
        Me.r_7_16bit.AutoSize = True
        Me.r_7_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_7_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_7_16bit.Name = "r_7_16bit"
        Me.r_7_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_7_16bit.TabIndex = 1
        Me.r_7_16bit.Text = "16-bit"
        Me.r_7_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.r_7_unsigned_cb)
        Me.GroupBox23.Controls.Add(Me.r_7_signed_cb)
        Me.GroupBox23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox23.TabIndex = 24
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Register Representation"
        '
        'r_7_unsigned_cb
        '
        Me.r_7_unsigned_cb.AutoSize = True
        Me.r_7_unsigned_cb.Checked = True
        Me.r_7_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_7_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_7_unsigned_cb.Name = "r_7_unsigned_cb"
        Me.r_7_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_7_unsigned_cb.TabIndex = 0
        Me.r_7_unsigned_cb.TabStop = True
        Me.r_7_unsigned_cb.Text = "Unsigned"
        Me.r_7_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_7_signed_cb
        '
        Me.r_7_signed_cb.AutoSize = True
        Me.r_7_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_7_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_7_signed_cb.Name = "r_7_signed_cb"
        Me.r_7_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_7_signed_cb.TabIndex = 1
        Me.r_7_signed_cb.Text = "Signed"
        Me.r_7_signed_cb.UseVisualStyleBackColor = True
        '
        'r_7_enable_box
        '
        Me.r_7_enable_box.AutoSize = True
        Me.r_7_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_7_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_7_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_7_enable_box.Name = "r_7_enable_box"
        Me.r_7_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_7_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_7_enable_box.TabIndex = 18
        Me.r_7_enable_box.Text = "Enable"
        Me.r_7_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox25.Controls.Add(Me.GroupBox28)
        Me.GroupBox25.Controls.Add(Me.GroupBox26)
        Me.GroupBox25.Controls.Add(Me.GroupBox27)
        Me.GroupBox25.Controls.Add(Me.r_6_enable_box)
        Me.GroupBox25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.ForeColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(5, 337)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox25.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox25.TabIndex = 27
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Register 6"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.r_6_scaling)
        Me.GroupBox28.Controls.Add(Me.Label6)
        Me.GroupBox28.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox28.TabIndex = 26
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Scaling"
        '
        'r_6_scaling
        '
        Me.r_6_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_6_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_6_scaling.FormattingEnabled = True
        Me.r_6_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_6_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_6_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_6_scaling.Name = "r_6_scaling"
        Me.r_6_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_6_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_6_scaling.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Multiplier:"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.r_6_32bit)
        Me.GroupBox26.Controls.Add(Me.r_6_16bit)
        Me.GroupBox26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox26.TabIndex = 25
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Register Size"
        '
        'r_6_32bit
        '
        Me.r_6_32bit.AutoSize = True
        Me.r_6_32bit.Checked = True
        Me.r_6_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_6_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_6_32bit.Name = "r_6_32bit"
        Me.r_6_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_6_32bit.TabIndex = 0
        Me.r_6_32bit.TabStop = True
        Me.r_6_32bit.Text = "32-bit"
        Me.r_6_32bit.UseVisualStyleBackColor = True
        '
        'r_6_16bit
        '
        Me.r_6_16bit.AutoSize = True
        Me.r_6_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_6_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_6_16bit.Name = "r_6_16bit"
        Me.r_6_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_6_16bit.TabIndex = 1
        Me.r_6_16bit.Text = "16-bit"
        Me.r_6_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.r_6_unsigned_cb)
        Me.GroupBox27.Controls.Add(Me.r_6_signed_cb)
        Me.GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox27.ForeColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox27.TabIndex = 24
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Register Representation"
        '
        'r_6_unsigned_cb
        '
        Me.r_6_unsigned_cb.AutoSize = True
        Me.r_6_unsigned_cb.Checked = True
        Me.r_6_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_6_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_6_unsigned_cb.Name = "r_6_unsigned_cb"
        Me.r_6_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_6_unsigned_cb.TabIndex = 0
        Me.r_6_unsigned_cb.TabStop = True
        Me.r_6_unsigned_cb.Text = "Unsigned"
        Me.r_6_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_6_signed_cb
        '
        Me.r_6_signed_cb.AutoSize = True
        Me.r_6_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_6_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_6_signed_cb.Name = "r_6_signed_cb"
        Me.r_6_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_6_signed_cb.TabIndex = 1
        Me.r_6_signed_cb.Text = "Signed"
        Me.r_6_signed_cb.UseVisualStyleBackColor = True
        '
        'r_6_enable_box
        '
        Me.r_6_enable_box.AutoSize = True
        Me.r_6_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_6_enable_box.Location = New System.Drawing.Point(5, 32)
        Me.r_6_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_6_enable_box.Name = "r_6_enable_box"
        Me.r_6_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_6_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_6_enable_box.TabIndex = 18
        Me.r_6_enable_box.Text = "Enable"
        Me.r_6_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Controls.Add(Me.GroupBox20)
        Me.GroupBox29.Controls.Add(Me.GroupBox31)
        Me.GroupBox29.Controls.Add(Me.r_5_enable_box)
        Me.GroupBox29.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(5, 270)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox29.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox29.TabIndex = 26
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Register 5"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.r_5_32bit)
        Me.GroupBox30.Controls.Add(Me.r_5_16bit)
        Me.GroupBox30.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox30.TabIndex = 27
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Register Size"
        '
        'r_5_32bit
        '
        Me.r_5_32bit.AutoSize = True
        Me.r_5_32bit.Checked = True
        Me.r_5_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_5_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_5_32bit.Name = "r_5_32bit"
        Me.r_5_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_5_32bit.TabIndex = 0
        Me.r_5_32bit.TabStop = True
        Me.r_5_32bit.Text = "32-bit"
        Me.r_5_32bit.UseVisualStyleBackColor = True
        '
        'r_5_16bit
        '
        Me.r_5_16bit.AutoSize = True
        Me.r_5_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_5_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_5_16bit.Name = "r_5_16bit"
        Me.r_5_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_5_16bit.TabIndex = 1
        Me.r_5_16bit.Text = "16-bit"
        Me.r_5_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.r_5_scaling)
        Me.GroupBox20.Controls.Add(Me.Label4)
        Me.GroupBox20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.Black
        Me.GroupBox20.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox20.TabIndex = 26
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Scaling"
        '
        'r_5_scaling
        '
        Me.r_5_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_5_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_5_scaling.FormattingEnabled = True
        Me.r_5_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_5_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_5_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_5_scaling.Name = "r_5_scaling"
        Me.r_5_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_5_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_5_scaling.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Multiplier:"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.r_5_unsigned_cb)
        Me.GroupBox31.Controls.Add(Me.r_5_signed_cb)
        Me.GroupBox31.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox31.ForeColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox31.TabIndex = 24
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Register Representation"
        '
        'r_5_unsigned_cb
        '
        Me.r_5_unsigned_cb.AutoSize = True
        Me.r_5_unsigned_cb.Checked = True
        Me.r_5_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_5_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_5_unsigned_cb.Name = "r_5_unsigned_cb"
        Me.r_5_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_5_unsigned_cb.TabIndex = 0
        Me.r_5_unsigned_cb.TabStop = True
        Me.r_5_unsigned_cb.Text = "Unsigned"
        Me.r_5_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_5_signed_cb
        '
        Me.r_5_signed_cb.AutoSize = True
        Me.r_5_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_5_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_5_signed_cb.Name = "r_5_signed_cb"
        Me.r_5_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_5_signed_cb.TabIndex = 1
        Me.r_5_signed_cb.Text = "Signed"
        Me.r_5_signed_cb.UseVisualStyleBackColor = True
        '
        'r_5_enable_box
        '
        Me.r_5_enable_box.AutoSize = True
        Me.r_5_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_5_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_5_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_5_enable_box.Name = "r_5_enable_box"
        Me.r_5_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_5_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_5_enable_box.TabIndex = 18
        Me.r_5_enable_box.Text = "Enable"
        Me.r_5_enable_box.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox33.Controls.Add(Me.GroupBox37)
        Me.GroupBox33.Controls.Add(Me.GroupBox34)
        Me.GroupBox33.Controls.Add(Me.GroupBox35)
        Me.GroupBox33.Controls.Add(Me.r_9_enable_box)
        Me.GroupBox33.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox33.ForeColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(5, 538)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox33.Size = New System.Drawing.Size(501, 62)
        Me.GroupBox33.TabIndex = 30
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Register 9"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.r_9_scaling)
        Me.GroupBox37.Controls.Add(Me.Label10)
        Me.GroupBox37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox37.ForeColor = System.Drawing.Color.Black
        Me.GroupBox37.Location = New System.Drawing.Point(364, 9)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox37.TabIndex = 26
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Scaling"
        '
        'r_9_scaling
        '
        Me.r_9_scaling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.r_9_scaling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_9_scaling.FormattingEnabled = True
        Me.r_9_scaling.Items.AddRange(New Object() {".001", ".01", ".1", "1", "10", "100", "1000"})
        Me.r_9_scaling.Location = New System.Drawing.Point(57, 18)
        Me.r_9_scaling.Margin = New System.Windows.Forms.Padding(0)
        Me.r_9_scaling.Name = "r_9_scaling"
        Me.r_9_scaling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r_9_scaling.Size = New System.Drawing.Size(65, 22)
        Me.r_9_scaling.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Multiplier:"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.r_9_32bit)
        Me.GroupBox34.Controls.Add(Me.r_9_16bit)
        Me.GroupBox34.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox34.ForeColor = System.Drawing.Color.Black
        Me.GroupBox34.Location = New System.Drawing.Point(229, 9)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(129, 46)
        Me.GroupBox34.TabIndex = 25
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Register Size"
        '
        'r_9_32bit
        '
        Me.r_9_32bit.AutoSize = True
        Me.r_9_32bit.Checked = True
        Me.r_9_32bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_9_32bit.Location = New System.Drawing.Point(74, 18)
        Me.r_9_32bit.Name = "r_9_32bit"
        Me.r_9_32bit.Size = New System.Drawing.Size(52, 18)
        Me.r_9_32bit.TabIndex = 0
        Me.r_9_32bit.TabStop = True
        Me.r_9_32bit.Text = "32-bit"
        Me.r_9_32bit.UseVisualStyleBackColor = True
        '
        'r_9_16bit
        '
        Me.r_9_16bit.AutoSize = True
        Me.r_9_16bit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_9_16bit.Location = New System.Drawing.Point(14, 19)
        Me.r_9_16bit.Name = "r_9_16bit"
        Me.r_9_16bit.Size = New System.Drawing.Size(52, 18)
        Me.r_9_16bit.TabIndex = 1
        Me.r_9_16bit.Text = "16-bit"
        Me.r_9_16bit.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.r_9_unsigned_cb)
        Me.GroupBox35.Controls.Add(Me.r_9_signed_cb)
        Me.GroupBox35.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox35.ForeColor = System.Drawing.Color.Black
        Me.GroupBox35.Location = New System.Drawing.Point(74, 9)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(149, 46)
        Me.GroupBox35.TabIndex = 24
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Register Representation"
        '
        'r_9_unsigned_cb
        '
        Me.r_9_unsigned_cb.AutoSize = True
        Me.r_9_unsigned_cb.Checked = True
        Me.r_9_unsigned_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_9_unsigned_cb.Location = New System.Drawing.Point(74, 18)
        Me.r_9_unsigned_cb.Name = "r_9_unsigned_cb"
        Me.r_9_unsigned_cb.Size = New System.Drawing.Size(70, 18)
        Me.r_9_unsigned_cb.TabIndex = 0
        Me.r_9_unsigned_cb.TabStop = True
        Me.r_9_unsigned_cb.Text = "Unsigned"
        Me.r_9_unsigned_cb.UseVisualStyleBackColor = True
        '
        'r_9_signed_cb
        '
        Me.r_9_signed_cb.AutoSize = True
        Me.r_9_signed_cb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_9_signed_cb.Location = New System.Drawing.Point(14, 19)
        Me.r_9_signed_cb.Name = "r_9_signed_cb"
        Me.r_9_signed_cb.Size = New System.Drawing.Size(58, 18)
        Me.r_9_signed_cb.TabIndex = 1
        Me.r_9_signed_cb.Text = "Signed"
        Me.r_9_signed_cb.UseVisualStyleBackColor = True
        '
        'r_9_enable_box
        '
        Me.r_9_enable_box.AutoSize = True
        Me.r_9_enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.r_9_enable_box.Location = New System.Drawing.Point(5, 27)
        Me.r_9_enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.r_9_enable_box.Name = "r_9_enable_box"
        Me.r_9_enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.r_9_enable_box.Size = New System.Drawing.Size(58, 18)
        Me.r_9_enable_box.TabIndex = 18
        Me.r_9_enable_box.Text = "Enable"
        Me.r_9_enable_box.UseVisualStyleBackColor = True
        '
        'otherSDI
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(514, 654)
        Me.Controls.Add(Me.GroupBox33)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox25)
        Me.Controls.Add(Me.GroupBox29)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "otherSDI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SDI Device Parameters"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
