Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'reg_lbl_24
        '
        Me.reg_lbl_24.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_24.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_24.Name = "reg_lbl_24"
        Me.reg_lbl_24.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_24.TabIndex = 4
        Me.reg_lbl_24.Text = "0000"
        Me.reg_lbl_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_24.Visible = False
        '
        'reg_lbl_23
        '
        Me.reg_lbl_23.AutoSize = True
        Me.reg_lbl_23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_23.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_23.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_23.Name = "reg_lbl_23"
        Me.reg_lbl_23.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_23.TabIndex = 5
        Me.reg_lbl_23.Text = "0000"
        Me.reg_lbl_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_23.Visible = False
        '
        'reg_box_24
        '
        Me.reg_box_24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_24.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_24.Name = "reg_box_24"
        Me.reg_box_24.ReadOnly = True
        Me.reg_box_24.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_24.TabIndex = 8
        Me.reg_box_24.Visible = False
        '
        'reg_box_23
        '
        Me.reg_box_23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_23.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_23.Name = "reg_box_23"
        Me.reg_box_23.ReadOnly = True
        Me.reg_box_23.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_23.TabIndex = 7
        Me.reg_box_23.Visible = False
        '
        'reg_box_25
        '
        Me.reg_box_25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_25.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_25.Name = "reg_box_25"
        Me.reg_box_25.ReadOnly = True
        Me.reg_box_25.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_25.TabIndex = 9
        Me.reg_box_25.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(46, 5)
        Me.Label86.Margin = New System.Windows.Forms.Padding(5)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(55, 14)
        Me.Label86.TabIndex = 198
        Me.Label86.Text = "Value"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label15)
        Me.GroupBox20.Controls.Add(Me.rr_start_reg)
        Me.GroupBox20.Controls.Add(Me.Label14)
        Me.GroupBox20.Controls.Add(Me.rr_num_box)
        Me.GroupBox20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(17, 25)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(410, 50)
        Me.GroupBox20.TabIndex = 199
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Register Information"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(192, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 16)
        Me.Label15.TabIndex = 191
        Me.Label15.Text = "Number of Registers:"
        '
        'rr_start_reg
        '
        Me.rr_start_reg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rr_start_reg.Location = New System.Drawing.Point(114, 20)
        Me.rr_start_reg.Maximum = New Decimal(New Integer() {25535, 0, 0, 0})
        Me.rr_start_reg.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.rr_start_reg.Name = "rr_start_reg"
        Me.rr_start_reg.Size = New System.Drawing.Size(68, 22)
        Me.rr_start_reg.TabIndex = 2
        Me.rr_start_reg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.rr_start_reg.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 16)
        Me.Label14.TabIndex = 189
        Me.Label14.Text = "Starting Register:"
        '
        'rr_num_box
        '
        Me.rr_num_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rr_num_box.Location = New System.Drawing.Point(325, 20)
        Me.rr_num_box.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.rr_num_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.rr_num_box.Name = "rr_num_box"
        Me.rr_num_box.Size = New System.Drawing.Size(68, 22)
        Me.rr_num_box.TabIndex = 3
        Me.rr_num_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.rr_num_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.poll_all)
        Me.GroupBox18.Controls.Add(Me.poll_one_time)
        Me.GroupBox18.Controls.Add(Me.Label26)
        Me.GroupBox18.Controls.Add(Me.poll_interval)
        Me.GroupBox18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(445, 25)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(329, 50)
        Me.GroupBox18.TabIndex = 198
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Polling Frequency"
        '
        'poll_all
        '
        Me.poll_all.AutoSize = True
        Me.poll_all.BackColor = System.Drawing.Color.White
        Me.poll_all.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poll_all.Location = New System.Drawing.Point(134, 22)
        Me.poll_all.Name = "poll_all"
        Me.poll_all.Size = New System.Drawing.Size(58, 20)
        Me.poll_all.TabIndex = 31
        Me.poll_all.Text = "Every"
        Me.poll_all.UseVisualStyleBackColor = False
        '
        'poll_one_time
        '
        Me.poll_one_time.AutoSize = True
        Me.poll_one_time.BackColor = System.Drawing.Color.White
        Me.poll_one_time.Checked = True
        Me.poll_one_time.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poll_one_time.Location = New System.Drawing.Point(19, 22)
        Me.poll_one_time.Name = "poll_one_time"
        Me.poll_one_time.Size = New System.Drawing.Size(82, 20)
        Me.poll_one_time.TabIndex = 30
        Me.poll_one_time.TabStop = True
        Me.poll_one_time.Text = "One Time"
        Me.poll_one_time.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(264, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 16)
        Me.Label26.TabIndex = 199
        Me.Label26.Text = "seconds"
        '
        'poll_interval
        '
        Me.poll_interval.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poll_interval.Location = New System.Drawing.Point(193, 22)
        Me.poll_interval.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.poll_interval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.poll_interval.Name = "poll_interval"
        Me.poll_interval.Size = New System.Drawing.Size(68, 22)
        Me.poll_interval.TabIndex = 32
        Me.poll_interval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.poll_interval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rr_table_3
        '
        Me.rr_table_3.AutoSize = True
        Me.rr_table_3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_3.ColumnCount = 2
        Me.rr_table_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_3.Controls.Add(Me.header_val_3, 1, 0)
        Me.rr_table_3.Controls.Add(Me.Label23, 0, 0)
        Me.rr_table_3.Controls.Add(Me.reg_lbl_20, 0, 5)
        Me.rr_table_3.Controls.Add(Me.reg_lbl_19, 0, 4)
        Me.rr_table_3.Controls.Add(Me.reg_lbl_18, 0, 3)
        Me.rr_table_3.Controls.Add(Me.reg_lbl_17, 0, 2)
        Me.rr_table_3.Controls.Add(Me.reg_lbl_16, 0, 1)
        Me.rr_table_3.Controls.Add(Me.reg_box_20, 1, 5)
        Me.rr_table_3.Controls.Add(Me.reg_box_19, 1, 4)
        Me.rr_table_3.Controls.Add(Me.reg_box_18, 1, 3)
        Me.rr_table_3.Controls.Add(Me.reg_box_17, 1, 2)
        Me.rr_table_3.Controls.Add(Me.reg_box_16, 1, 1)
        Me.rr_table_3.Location = New System.Drawing.Point(350, 89)
        Me.rr_table_3.Name = "rr_table_3"
        Me.rr_table_3.RowCount = 6
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rr_table_3.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_3.TabIndex = 197
        Me.rr_table_3.Visible = False
        '
        'header_val_3
        '
        Me.header_val_3.AutoSize = True
        Me.header_val_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_3.Location = New System.Drawing.Point(46, 5)
        Me.header_val_3.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_3.Name = "header_val_3"
        Me.header_val_3.Size = New System.Drawing.Size(55, 14)
        Me.header_val_3.TabIndex = 200
        Me.header_val_3.Text = "Value"
        Me.header_val_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(5, 5)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 14)
        Me.Label23.TabIndex = 199
        Me.Label23.Text = "Reg."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_20
        '
        Me.reg_lbl_20.AutoSize = True
        Me.reg_lbl_20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_20.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_20.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_20.Name = "reg_lbl_20"
        Me.reg_lbl_20.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_20.TabIndex = 6
        Me.reg_lbl_20.Text = "0000"
        Me.reg_lbl_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_19
        '
        Me.reg_lbl_19.AutoSize = True
        Me.reg_lbl_19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_19.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_19.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_19.Name = "reg_lbl_19"
        Me.reg_lbl_19.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_19.TabIndex = 4
        Me.reg_lbl_19.Text = "0000"
        Me.reg_lbl_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_18
        '
        Me.reg_lbl_18.AutoSize = True
        Me.reg_lbl_18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_18.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_18.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_18.Name = "reg_lbl_18"
        Me.reg_lbl_18.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_18.TabIndex = 5
        Me.reg_lbl_18.Text = "0000"
        Me.reg_lbl_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_17
        '
        Me.reg_lbl_17.AutoSize = True
        Me.reg_lbl_17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_17.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_17.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_17.Name = "reg_lbl_17"
        Me.reg_lbl_17.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_17.TabIndex = 2
        Me.reg_lbl_17.Text = "0000"
        Me.reg_lbl_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_16
        '
        Me.reg_lbl_16.AutoSize = True
        Me.reg_lbl_16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_16.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_16.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_16.Name = "reg_lbl_16"
        Me.reg_lbl_16.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_16.TabIndex = 0
        Me.reg_lbl_16.Text = "0000"
        Me.reg_lbl_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_20
        '
        Me.reg_box_20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_20.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_20.Name = "reg_box_20"
        Me.reg_box_20.ReadOnly = True
        Me.reg_box_20.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_20.TabIndex = 9
        '
        'reg_box_19
        '
        Me.reg_box_19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_19.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_19.Name = "reg_box_19"
        Me.reg_box_19.ReadOnly = True
        Me.reg_box_19.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_19.TabIndex = 8
        '
        'reg_box_18
        '
        Me.reg_box_18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_18.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_18.Name = "reg_box_18"
        Me.reg_box_18.ReadOnly = True
        Me.reg_box_18.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_18.TabIndex = 7
        '
        'reg_box_17
        '
        Me.reg_box_17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_17.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_17.Name = "reg_box_17"
        Me.reg_box_17.ReadOnly = True
        Me.reg_box_17.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_17.TabIndex = 3
        '
        'reg_box_16
        '
        Me.reg_box_16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_16.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_16.Name = "reg_box_16"
        Me.reg_box_16.ReadOnly = True
        Me.reg_box_16.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_16.TabIndex = 1
        '
        'rr_table_2
        '
        Me.rr_table_2.AutoSize = True
        Me.rr_table_2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_2.ColumnCount = 2
        Me.rr_table_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_2.Controls.Add(Me.Label29, 0, 0)
        Me.rr_table_2.Controls.Add(Me.reg_lbl_15, 0, 5)
        Me.rr_table_2.Controls.Add(Me.reg_box_12, 1, 2)
        Me.rr_table_2.Controls.Add(Me.reg_lbl_12, 0, 2)
        Me.rr_table_2.Controls.Add(Me.reg_box_11, 1, 1)
        Me.rr_table_2.Controls.Add(Me.reg_lbl_11, 0, 1)
        Me.rr_table_2.Controls.Add(Me.reg_lbl_14, 0, 4)
        Me.rr_table_2.Controls.Add(Me.reg_lbl_13, 0, 3)
        Me.rr_table_2.Controls.Add(Me.reg_box_14, 1, 4)
        Me.rr_table_2.Controls.Add(Me.reg_box_13, 1, 3)
        Me.rr_table_2.Controls.Add(Me.reg_box_15, 1, 5)
        Me.rr_table_2.Controls.Add(Me.header_val_2, 1, 0)
        Me.rr_table_2.Location = New System.Drawing.Point(238, 89)
        Me.rr_table_2.Name = "rr_table_2"
        Me.rr_table_2.RowCount = 6
        Me.rr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_2.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_2.TabIndex = 196
        Me.rr_table_2.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(5, 5)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 14)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Reg."
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_15
        '
        Me.reg_lbl_15.AutoSize = True
        Me.reg_lbl_15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_15.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_15.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_15.Name = "reg_lbl_15"
        Me.reg_lbl_15.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_15.TabIndex = 6
        Me.reg_lbl_15.Text = "0000"
        Me.reg_lbl_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_12
        '
        Me.reg_box_12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_12.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_12.Name = "reg_box_12"
        Me.reg_box_12.ReadOnly = True
        Me.reg_box_12.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_12.TabIndex = 3
        '
        'reg_lbl_12
        '
        Me.reg_lbl_12.AutoSize = True
        Me.reg_lbl_12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_12.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_12.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_12.Name = "reg_lbl_12"
        Me.reg_lbl_12.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_12.TabIndex = 2
        Me.reg_lbl_12.Text = "0000"
        Me.reg_lbl_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_11
        '
        Me.reg_box_11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_11.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_11.Name = "reg_box_11"
        Me.reg_box_11.ReadOnly = True
        Me.reg_box_11.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_11.TabIndex = 1
        '
        'reg_lbl_11
        '
        Me.reg_lbl_11.AutoSize = True
        Me.reg_lbl_11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_11.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_11.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_11.Name = "reg_lbl_11"
        Me.reg_lbl_11.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_11.TabIndex = 0
        Me.reg_lbl_11.Text = "0000"
        Me.reg_lbl_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_14
        '
        Me.reg_lbl_14.AutoSize = True
        Me.reg_lbl_14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_14.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_14.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_14.Name = "reg_lbl_14"
        Me.reg_lbl_14.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_14.TabIndex = 4
        Me.reg_lbl_14.Text = "0000"
        Me.reg_lbl_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_13
        '
        Me.reg_lbl_13.AutoSize = True
        Me.reg_lbl_13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_13.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_13.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_13.Name = "reg_lbl_13"
        Me.reg_lbl_13.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_13.TabIndex = 5
        Me.reg_lbl_13.Text = "0000"
        Me.reg_lbl_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_14
        '
        Me.reg_box_14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_14.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_14.Name = "reg_box_14"
        Me.reg_box_14.ReadOnly = True
        Me.reg_box_14.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_14.TabIndex = 8
        '
        'reg_box_13
        '
        Me.reg_box_13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_13.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_13.Name = "reg_box_13"
        Me.reg_box_13.ReadOnly = True
        Me.reg_box_13.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_13.TabIndex = 7
        '
        'reg_box_15
        '
        Me.reg_box_15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_15.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_15.Name = "reg_box_15"
        Me.reg_box_15.ReadOnly = True
        Me.reg_box_15.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_15.TabIndex = 9
        '
        'header_val_2
        '
        Me.header_val_2.AutoSize = True
        Me.header_val_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_2.Location = New System.Drawing.Point(46, 5)
        Me.header_val_2.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_2.Name = "header_val_2"
        Me.header_val_2.Size = New System.Drawing.Size(55, 14)
        Me.header_val_2.TabIndex = 198
        Me.header_val_2.Text = "Value"
        Me.header_val_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rr_table_1
        '
        Me.rr_table_1.AutoSize = True
        Me.rr_table_1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_1.ColumnCount = 2
        Me.rr_table_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_1.Controls.Add(Me.Label16, 0, 0)
        Me.rr_table_1.Controls.Add(Me.reg_lbl_10, 0, 5)
        Me.rr_table_1.Controls.Add(Me.reg_lbl_9, 0, 4)
        Me.rr_table_1.Controls.Add(Me.reg_lbl_8, 0, 3)
        Me.rr_table_1.Controls.Add(Me.reg_lbl_7, 0, 2)
        Me.rr_table_1.Controls.Add(Me.reg_lbl_6, 0, 1)
        Me.rr_table_1.Controls.Add(Me.reg_box_10, 1, 5)
        Me.rr_table_1.Controls.Add(Me.reg_box_9, 1, 4)
        Me.rr_table_1.Controls.Add(Me.reg_box_8, 1, 3)
        Me.rr_table_1.Controls.Add(Me.reg_box_7, 1, 2)
        Me.rr_table_1.Controls.Add(Me.reg_box_6, 1, 1)
        Me.rr_table_1.Controls.Add(Me.header_val_1, 1, 0)
        Me.rr_table_1.Location = New System.Drawing.Point(127, 89)
        Me.rr_table_1.Name = "rr_table_1"
        Me.rr_table_1.RowCount = 6
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rr_table_1.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_1.TabIndex = 195
        Me.rr_table_1.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 5)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 14)
        Me.Label16.TabIndex = 199
        Me.Label16.Text = "Reg."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_10
        '
        Me.reg_lbl_10.AutoSize = True
        Me.reg_lbl_10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_10.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_10.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_10.Name = "reg_lbl_10"
        Me.reg_lbl_10.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_10.TabIndex = 6
        Me.reg_lbl_10.Text = "0000"
        Me.reg_lbl_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_9
        '
        Me.reg_lbl_9.AutoSize = True
        Me.reg_lbl_9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_9.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_9.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_9.Name = "reg_lbl_9"
        Me.reg_lbl_9.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_9.TabIndex = 4
        Me.reg_lbl_9.Text = "0000"
        Me.reg_lbl_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_8
        '
        Me.reg_lbl_8.AutoSize = True
        Me.reg_lbl_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_8.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_8.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_8.Name = "reg_lbl_8"
        Me.reg_lbl_8.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_8.TabIndex = 5
        Me.reg_lbl_8.Text = "0000"
        Me.reg_lbl_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_7
        '
        Me.reg_lbl_7.AutoSize = True
        Me.reg_lbl_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_7.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_7.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_7.Name = "reg_lbl_7"
        Me.reg_lbl_7.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_7.TabIndex = 2
        Me.reg_lbl_7.Text = "0000"
        Me.reg_lbl_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_6
        '
        Me.reg_lbl_6.AutoSize = True
        Me.reg_lbl_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_6.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_6.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_6.Name = "reg_lbl_6"
        Me.reg_lbl_6.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_6.TabIndex = 0
        Me.reg_lbl_6.Text = "0000"
        Me.reg_lbl_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_10
        '
        Me.reg_box_10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_10.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_10.Name = "reg_box_10"
        Me.reg_box_10.ReadOnly = True
        Me.reg_box_10.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_10.TabIndex = 9
        '
        'reg_box_9
        '
        Me.reg_box_9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_9.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_9.Name = "reg_box_9"
        Me.reg_box_9.ReadOnly = True
        Me.reg_box_9.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_9.TabIndex = 8
        '
        'reg_box_8
        '
        Me.reg_box_8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_8.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_8.Name = "reg_box_8"
        Me.reg_box_8.ReadOnly = True
        Me.reg_box_8.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_8.TabIndex = 7
        '
        'reg_box_7
        '
        Me.reg_box_7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_7.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_7.Name = "reg_box_7"
        Me.reg_box_7.ReadOnly = True
        Me.reg_box_7.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_7.TabIndex = 3
        '
        'reg_box_6
        '
        Me.reg_box_6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_6.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_6.Name = "reg_box_6"
        Me.reg_box_6.ReadOnly = True
        Me.reg_box_6.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_6.TabIndex = 1
        '
        'header_val_1
        '
        Me.header_val_1.AutoSize = True
        Me.header_val_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_1.Location = New System.Drawing.Point(46, 5)
        Me.header_val_1.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_1.Name = "header_val_1"
        Me.header_val_1.Size = New System.Drawing.Size(55, 14)
        Me.header_val_1.TabIndex = 200
        Me.header_val_1.Text = "Value"
        Me.header_val_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rr_table_0
        '
        Me.rr_table_0.AutoSize = True
        Me.rr_table_0.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_0.ColumnCount = 2
        Me.rr_table_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.rr_table_0.Controls.Add(Me.header_lbl_0, 0, 0)
        Me.rr_table_0.Controls.Add(Me.reg_lbl_5, 0, 5)
        Me.rr_table_0.Controls.Add(Me.reg_box_2, 1, 2)
        Me.rr_table_0.Controls.Add(Me.reg_lbl_2, 0, 2)
        Me.rr_table_0.Controls.Add(Me.reg_box_1, 1, 1)
        Me.rr_table_0.Controls.Add(Me.reg_lbl_1, 0, 1)
        Me.rr_table_0.Controls.Add(Me.reg_lbl_4, 0, 4)
        Me.rr_table_0.Controls.Add(Me.reg_lbl_3, 0, 3)
        Me.rr_table_0.Controls.Add(Me.reg_box_4, 1, 4)
        Me.rr_table_0.Controls.Add(Me.reg_box_3, 1, 3)
        Me.rr_table_0.Controls.Add(Me.reg_box_5, 1, 5)
        Me.rr_table_0.Controls.Add(Me.header_val_0, 1, 0)
        Me.rr_table_0.Location = New System.Drawing.Point(15, 89)
        Me.rr_table_0.Name = "rr_table_0"
        Me.rr_table_0.RowCount = 6
        Me.rr_table_0.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_0.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_0.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_0.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_0.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_0.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.rr_table_0.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_0.TabIndex = 194
        '
        'header_lbl_0
        '
        Me.header_lbl_0.AutoSize = True
        Me.header_lbl_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_lbl_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_lbl_0.Location = New System.Drawing.Point(5, 5)
        Me.header_lbl_0.Margin = New System.Windows.Forms.Padding(5)
        Me.header_lbl_0.Name = "header_lbl_0"
        Me.header_lbl_0.Size = New System.Drawing.Size(31, 14)
        Me.header_lbl_0.TabIndex = 10
        Me.header_lbl_0.Text = "Reg."
        Me.header_lbl_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_5
        '
        Me.reg_lbl_5.AutoSize = True
        Me.reg_lbl_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_5.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_5.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_5.Name = "reg_lbl_5"
        Me.reg_lbl_5.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_5.TabIndex = 6
        Me.reg_lbl_5.Text = "0000"
        Me.reg_lbl_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_5.Visible = False
        '
        'reg_box_2
        '
        Me.reg_box_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_2.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_2.Name = "reg_box_2"
        Me.reg_box_2.ReadOnly = True
        Me.reg_box_2.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_2.TabIndex = 3
        Me.reg_box_2.Visible = False
        '
        'reg_lbl_2
        '
        Me.reg_lbl_2.AutoSize = True
        Me.reg_lbl_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_2.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_2.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_2.Name = "reg_lbl_2"
        Me.reg_lbl_2.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_2.TabIndex = 2
        Me.reg_lbl_2.Text = "0000"
        Me.reg_lbl_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_2.Visible = False
        '
        'reg_box_1
        '
        Me.reg_box_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_1.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_1.Name = "reg_box_1"
        Me.reg_box_1.ReadOnly = True
        Me.reg_box_1.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_1.TabIndex = 1
        '
        'reg_lbl_1
        '
        Me.reg_lbl_1.AutoSize = True
        Me.reg_lbl_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_1.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_1.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_1.Name = "reg_lbl_1"
        Me.reg_lbl_1.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_1.TabIndex = 0
        Me.reg_lbl_1.Text = "0000"
        Me.reg_lbl_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_4
        '
        Me.reg_lbl_4.AutoSize = True
        Me.reg_lbl_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_4.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_4.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_4.Name = "reg_lbl_4"
        Me.reg_lbl_4.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_4.TabIndex = 4
        Me.reg_lbl_4.Text = "0000"
        Me.reg_lbl_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_4.Visible = False
        '
        'reg_lbl_3
        '
        Me.reg_lbl_3.AutoSize = True
        Me.reg_lbl_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_3.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_3.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_3.Name = "reg_lbl_3"
        Me.reg_lbl_3.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_3.TabIndex = 5
        Me.reg_lbl_3.Text = "0000"
        Me.reg_lbl_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_3.Visible = False
        '
        'reg_box_4
        '
        Me.reg_box_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_4.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_4.Name = "reg_box_4"
        Me.reg_box_4.ReadOnly = True
        Me.reg_box_4.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_4.TabIndex = 8
        Me.reg_box_4.Visible = False
        '
        'reg_box_3
        '
        Me.reg_box_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_3.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_3.Name = "reg_box_3"
        Me.reg_box_3.ReadOnly = True
        Me.reg_box_3.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_3.TabIndex = 7
        Me.reg_box_3.Visible = False
        '
        'reg_box_5
        '
        Me.reg_box_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_5.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_5.Name = "reg_box_5"
        Me.reg_box_5.ReadOnly = True
        Me.reg_box_5.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_5.TabIndex = 9
        Me.reg_box_5.Visible = False
        '
        'header_val_0
        '
        Me.header_val_0.AutoSize = True
        Me.header_val_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_0.Location = New System.Drawing.Point(46, 5)
        Me.header_val_0.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_0.Name = "header_val_0"
        Me.header_val_0.Size = New System.Drawing.Size(55, 14)
        Me.header_val_0.TabIndex = 198
        Me.header_val_0.Text = "Value"
        Me.header_val_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rr_start_button
        '
        Me.rr_start_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rr_start_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.rr_start_button.Location = New System.Drawing.Point(807, 40)
        Me.rr_start_button.Name = "rr_start_button"
        Me.rr_start_button.Size = New System.Drawing.Size(92, 27)
        Me.rr_start_button.TabIndex = 4
        Me.rr_start_button.Text = "Read"
        Me.rr_start_button.UseVisualStyleBackColor = False
        '
        'rr_submit_button
        '
        Me.rr_submit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rr_submit_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.rr_submit_button.Location = New System.Drawing.Point(808, 40)
        Me.rr_submit_button.Name = "rr_submit_button"
        Me.rr_submit_button.Size = New System.Drawing.Size(92, 27)
        Me.rr_submit_button.TabIndex = 193
        Me.rr_submit_button.Text = "Submit"
        Me.rr_submit_button.UseVisualStyleBackColor = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.AutoSize = True
        Me.GroupBox19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox19.BackColor = System.Drawing.Color.White
        Me.GroupBox19.Controls.Add(Me.wr_table_7)
        Me.GroupBox19.Controls.Add(Me.wr_table_6)
        Me.GroupBox19.Controls.Add(Me.wr_table_5)
        Me.GroupBox19.Controls.Add(Me.wr_table_4)
        Me.GroupBox19.Controls.Add(Me.GroupBox21)
        Me.GroupBox19.Controls.Add(Me.wr_table_3)
        Me.GroupBox19.Controls.Add(Me.wr_table_2)
        Me.GroupBox19.Controls.Add(Me.wr_table_1)
        Me.GroupBox19.Controls.Add(Me.TableLayoutPanel14)
        Me.GroupBox19.Controls.Add(Me.wr_submit_button)
        Me.GroupBox19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox19.ForeColor = System.Drawing.Color.Black
        Me.GroupBox19.Location = New System.Drawing.Point(3, 287)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(921, 278)
        Me.GroupBox19.TabIndex = 159
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Write Registers"
        '
        'wr_table_7
        '
        Me.wr_table_7.AutoSize = True
        Me.wr_table_7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_7.ColumnCount = 2
    End Sub

End Class
