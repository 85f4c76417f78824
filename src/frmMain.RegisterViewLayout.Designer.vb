Imports libSXI_sns.SXI

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'wr_box_18
        '
        Me.wr_box_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_18.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_18.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_18.Name = "wr_box_18"
        Me.wr_box_18.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_18.TabIndex = 24
        '
        'wr_box_19
        '
        Me.wr_box_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_19.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_19.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_19.Name = "wr_box_19"
        Me.wr_box_19.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_19.TabIndex = 25
        '
        'wr_box_20
        '
        Me.wr_box_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_20.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_20.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_20.Name = "wr_box_20"
        Me.wr_box_20.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_20.TabIndex = 26
        '
        'wr_table_2
        '
        Me.wr_table_2.AutoSize = True
        Me.wr_table_2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_2.ColumnCount = 2
        Me.wr_table_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.wr_table_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.wr_table_2.Controls.Add(Me.Label32, 0, 0)
        Me.wr_table_2.Controls.Add(Me.wr_lbl_15, 0, 5)
        Me.wr_table_2.Controls.Add(Me.wr_lbl_12, 0, 2)
        Me.wr_table_2.Controls.Add(Me.wr_lbl_11, 0, 1)
        Me.wr_table_2.Controls.Add(Me.wr_lbl_14, 0, 4)
        Me.wr_table_2.Controls.Add(Me.wr_lbl_13, 0, 3)
        Me.wr_table_2.Controls.Add(Me.header_val_6, 1, 0)
        Me.wr_table_2.Controls.Add(Me.wr_box_11, 1, 1)
        Me.wr_table_2.Controls.Add(Me.wr_box_12, 1, 2)
        Me.wr_table_2.Controls.Add(Me.wr_box_13, 1, 3)
        Me.wr_table_2.Controls.Add(Me.wr_box_14, 1, 4)
        Me.wr_table_2.Controls.Add(Me.wr_box_15, 1, 5)
        Me.wr_table_2.Location = New System.Drawing.Point(239, 89)
        Me.wr_table_2.Name = "wr_table_2"
        Me.wr_table_2.RowCount = 6
        Me.wr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_2.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_2.TabIndex = 196
        Me.wr_table_2.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(5, 5)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 14)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Reg."
        '
        'wr_lbl_15
        '
        Me.wr_lbl_15.AutoSize = True
        Me.wr_lbl_15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_15.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_15.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_15.Name = "wr_lbl_15"
        Me.wr_lbl_15.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_15.TabIndex = 6
        Me.wr_lbl_15.Text = "0000"
        Me.wr_lbl_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_12
        '
        Me.wr_lbl_12.AutoSize = True
        Me.wr_lbl_12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_12.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_12.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_12.Name = "wr_lbl_12"
        Me.wr_lbl_12.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_12.TabIndex = 2
        Me.wr_lbl_12.Text = "0000"
        Me.wr_lbl_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_11
        '
        Me.wr_lbl_11.AutoSize = True
        Me.wr_lbl_11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_11.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_11.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_11.Name = "wr_lbl_11"
        Me.wr_lbl_11.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_11.TabIndex = 0
        Me.wr_lbl_11.Text = "0000"
        Me.wr_lbl_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_14
        '
        Me.wr_lbl_14.AutoSize = True
        Me.wr_lbl_14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_14.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_14.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_14.Name = "wr_lbl_14"
        Me.wr_lbl_14.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_14.TabIndex = 4
        Me.wr_lbl_14.Text = "0000"
        Me.wr_lbl_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_13
        '
        Me.wr_lbl_13.AutoSize = True
        Me.wr_lbl_13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_13.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_13.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_13.Name = "wr_lbl_13"
        Me.wr_lbl_13.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_13.TabIndex = 5
        Me.wr_lbl_13.Text = "0000"
        Me.wr_lbl_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'header_val_6
        '
        Me.header_val_6.AutoSize = True
        Me.header_val_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_6.Location = New System.Drawing.Point(46, 5)
        Me.header_val_6.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_6.Name = "header_val_6"
        Me.header_val_6.Size = New System.Drawing.Size(55, 14)
        Me.header_val_6.TabIndex = 198
        Me.header_val_6.Text = "Value"
        Me.header_val_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_11
        '
        Me.wr_box_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_11.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_11.Name = "wr_box_11"
        Me.wr_box_11.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_11.TabIndex = 17
        '
        'wr_box_12
        '
        Me.wr_box_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_12.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_12.Name = "wr_box_12"
        Me.wr_box_12.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_12.TabIndex = 18
        '
        'wr_box_13
        '
        Me.wr_box_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_13.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_13.Name = "wr_box_13"
        Me.wr_box_13.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_13.TabIndex = 19
        '
        'wr_box_14
        '
        Me.wr_box_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_14.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_14.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_14.Name = "wr_box_14"
        Me.wr_box_14.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_14.TabIndex = 20
        '
        'wr_box_15
        '
        Me.wr_box_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_15.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_15.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_15.Name = "wr_box_15"
        Me.wr_box_15.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_15.TabIndex = 21
        '
        'wr_table_1
        '
        Me.wr_table_1.AutoSize = True
        Me.wr_table_1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_1.ColumnCount = 2
        Me.wr_table_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.wr_table_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.wr_table_1.Controls.Add(Me.Label40, 0, 0)
        Me.wr_table_1.Controls.Add(Me.wr_lbl_10, 0, 5)
        Me.wr_table_1.Controls.Add(Me.wr_lbl_9, 0, 4)
        Me.wr_table_1.Controls.Add(Me.wr_lbl_8, 0, 3)
        Me.wr_table_1.Controls.Add(Me.wr_lbl_7, 0, 2)
        Me.wr_table_1.Controls.Add(Me.wr_lbl_6, 0, 1)
        Me.wr_table_1.Controls.Add(Me.header_val_5, 1, 0)
        Me.wr_table_1.Controls.Add(Me.wr_box_6, 1, 1)
        Me.wr_table_1.Controls.Add(Me.wr_box_7, 1, 2)
        Me.wr_table_1.Controls.Add(Me.wr_box_8, 1, 3)
        Me.wr_table_1.Controls.Add(Me.wr_box_9, 1, 4)
        Me.wr_table_1.Controls.Add(Me.wr_box_10, 1, 5)
        Me.wr_table_1.Location = New System.Drawing.Point(127, 89)
        Me.wr_table_1.Name = "wr_table_1"
        Me.wr_table_1.RowCount = 6
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.wr_table_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.wr_table_1.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_1.TabIndex = 195
        Me.wr_table_1.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(5, 5)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(31, 14)
        Me.Label40.TabIndex = 199
        Me.Label40.Text = "Reg."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_10
        '
        Me.wr_lbl_10.AutoSize = True
        Me.wr_lbl_10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_10.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_10.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_10.Name = "wr_lbl_10"
        Me.wr_lbl_10.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_10.TabIndex = 6
        Me.wr_lbl_10.Text = "0000"
        Me.wr_lbl_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_9
        '
        Me.wr_lbl_9.AutoSize = True
        Me.wr_lbl_9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_9.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_9.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_9.Name = "wr_lbl_9"
        Me.wr_lbl_9.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_9.TabIndex = 4
        Me.wr_lbl_9.Text = "0000"
        Me.wr_lbl_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_8
        '
        Me.wr_lbl_8.AutoSize = True
        Me.wr_lbl_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_8.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_8.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_8.Name = "wr_lbl_8"
        Me.wr_lbl_8.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_8.TabIndex = 5
        Me.wr_lbl_8.Text = "0000"
        Me.wr_lbl_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_7
        '
        Me.wr_lbl_7.AutoSize = True
        Me.wr_lbl_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_7.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_7.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_7.Name = "wr_lbl_7"
        Me.wr_lbl_7.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_7.TabIndex = 2
        Me.wr_lbl_7.Text = "0000"
        Me.wr_lbl_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_6
        '
        Me.wr_lbl_6.AutoSize = True
        Me.wr_lbl_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_6.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_6.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_6.Name = "wr_lbl_6"
        Me.wr_lbl_6.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_6.TabIndex = 0
        Me.wr_lbl_6.Text = "0000"
        Me.wr_lbl_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'header_val_5
        '
        Me.header_val_5.AutoSize = True
        Me.header_val_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_5.Location = New System.Drawing.Point(46, 5)
        Me.header_val_5.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_5.Name = "header_val_5"
        Me.header_val_5.Size = New System.Drawing.Size(55, 14)
        Me.header_val_5.TabIndex = 200
        Me.header_val_5.Text = "Value"
        Me.header_val_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_6
        '
        Me.wr_box_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_6.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_6.Name = "wr_box_6"
        Me.wr_box_6.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_6.TabIndex = 12
        '
        'wr_box_7
        '
        Me.wr_box_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_7.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_7.Name = "wr_box_7"
        Me.wr_box_7.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_7.TabIndex = 13
        '
        'wr_box_8
        '
        Me.wr_box_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_8.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_8.Name = "wr_box_8"
        Me.wr_box_8.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_8.TabIndex = 14
        '
        'wr_box_9
        '
        Me.wr_box_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_9.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_9.Name = "wr_box_9"
        Me.wr_box_9.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_9.TabIndex = 15
        '
        'wr_box_10
        '
        Me.wr_box_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_10.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_10.Name = "wr_box_10"
        Me.wr_box_10.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_10.TabIndex = 16
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.AutoSize = True
        Me.TableLayoutPanel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_box_5, 1, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_box_4, 1, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_box_3, 1, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_box_2, 1, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label47, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_lbl_5, 0, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_lbl_2, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_lbl_1, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_lbl_4, 0, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_lbl_3, 0, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.header_val_4, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.wr_box_1, 1, 1)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(15, 89)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 6
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(106, 164)
        Me.TableLayoutPanel14.TabIndex = 194
        '
        'wr_box_5
        '
        Me.wr_box_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_5.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_5.Name = "wr_box_5"
        Me.wr_box_5.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_5.TabIndex = 11
        Me.wr_box_5.Visible = False
        '
        'wr_box_4
        '
        Me.wr_box_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_4.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_4.Name = "wr_box_4"
        Me.wr_box_4.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_4.TabIndex = 10
        Me.wr_box_4.Visible = False
        '
        'wr_box_3
        '
        Me.wr_box_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_3.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_3.Name = "wr_box_3"
        Me.wr_box_3.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_3.TabIndex = 9
        Me.wr_box_3.Visible = False
        '
        'wr_box_2
        '
        Me.wr_box_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_2.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_2.Name = "wr_box_2"
        Me.wr_box_2.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_2.TabIndex = 8
        Me.wr_box_2.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(5, 5)
        Me.Label47.Margin = New System.Windows.Forms.Padding(5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 14)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "Reg."
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_5
        '
        Me.wr_lbl_5.AutoSize = True
        Me.wr_lbl_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_5.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_5.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_5.Name = "wr_lbl_5"
        Me.wr_lbl_5.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_5.TabIndex = 6
        Me.wr_lbl_5.Text = "0000"
        Me.wr_lbl_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_5.Visible = False
        '
        'wr_lbl_2
        '
        Me.wr_lbl_2.AutoSize = True
        Me.wr_lbl_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_2.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_2.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_2.Name = "wr_lbl_2"
        Me.wr_lbl_2.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_2.TabIndex = 2
        Me.wr_lbl_2.Text = "0000"
        Me.wr_lbl_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_2.Visible = False
        '
        'wr_lbl_1
        '
        Me.wr_lbl_1.AutoSize = True
        Me.wr_lbl_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_1.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_1.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_1.Name = "wr_lbl_1"
        Me.wr_lbl_1.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_1.TabIndex = 0
        Me.wr_lbl_1.Text = "0000"
        Me.wr_lbl_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_4
        '
        Me.wr_lbl_4.AutoSize = True
        Me.wr_lbl_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_4.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_4.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_4.Name = "wr_lbl_4"
        Me.wr_lbl_4.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_4.TabIndex = 4
        Me.wr_lbl_4.Text = "0000"
        Me.wr_lbl_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_4.Visible = False
        '
        'wr_lbl_3
        '
        Me.wr_lbl_3.AutoSize = True
        Me.wr_lbl_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_3.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_3.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_3.Name = "wr_lbl_3"
        Me.wr_lbl_3.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_3.TabIndex = 5
        Me.wr_lbl_3.Text = "0000"
        Me.wr_lbl_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_3.Visible = False
        '
        'header_val_4
        '
        Me.header_val_4.AutoSize = True
        Me.header_val_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_4.Location = New System.Drawing.Point(46, 5)
        Me.header_val_4.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_4.Name = "header_val_4"
        Me.header_val_4.Size = New System.Drawing.Size(55, 14)
        Me.header_val_4.TabIndex = 198
        Me.header_val_4.Text = "Value"
        Me.header_val_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_1
        '
        Me.wr_box_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_1.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_1.Name = "wr_box_1"
        Me.wr_box_1.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_1.TabIndex = 7
        '
        'wr_submit_button
        '
        Me.wr_submit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wr_submit_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.wr_submit_button.Location = New System.Drawing.Point(808, 37)
        Me.wr_submit_button.Name = "wr_submit_button"
        Me.wr_submit_button.Size = New System.Drawing.Size(92, 27)
        Me.wr_submit_button.TabIndex = 27
        Me.wr_submit_button.Text = "Write"
        Me.wr_submit_button.UseVisualStyleBackColor = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ascii_dt_cb)
        Me.GroupBox22.Controls.Add(Me.float_dt_cb)
        Me.GroupBox22.Controls.Add(Me.int_dt_cb)
        Me.GroupBox22.Controls.Add(Me.hex_dt_cb)
        Me.GroupBox22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.Location = New System.Drawing.Point(23, 24)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(212, 50)
        Me.GroupBox22.TabIndex = 199
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Data Type"
        '
        'ascii_dt_cb
        '
        Me.ascii_dt_cb.AutoSize = True
        Me.ascii_dt_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ascii_dt_cb.Location = New System.Drawing.Point(377, 22)
        Me.ascii_dt_cb.Name = "ascii_dt_cb"
        Me.ascii_dt_cb.Size = New System.Drawing.Size(59, 20)
        Me.ascii_dt_cb.TabIndex = 204
        Me.ascii_dt_cb.Text = "ASCII"
        Me.ascii_dt_cb.UseVisualStyleBackColor = True
        '
        'float_dt_cb
        '
        Me.float_dt_cb.AutoSize = True
        Me.float_dt_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.float_dt_cb.Location = New System.Drawing.Point(256, 22)
        Me.float_dt_cb.Name = "float_dt_cb"
        Me.float_dt_cb.Size = New System.Drawing.Size(110, 20)
        Me.float_dt_cb.TabIndex = 203
        Me.float_dt_cb.Text = " Floating Point"
        Me.float_dt_cb.UseVisualStyleBackColor = True
        '
        'int_dt_cb
        '
        Me.int_dt_cb.AutoSize = True
        Me.int_dt_cb.Checked = True
        Me.int_dt_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.int_dt_cb.Location = New System.Drawing.Point(14, 22)
        Me.int_dt_cb.Name = "int_dt_cb"
        Me.int_dt_cb.Size = New System.Drawing.Size(73, 20)
        Me.int_dt_cb.TabIndex = 28
        Me.int_dt_cb.TabStop = True
        Me.int_dt_cb.Text = "Decimal"
        Me.int_dt_cb.UseVisualStyleBackColor = True
        '
        'hex_dt_cb
        '
        Me.hex_dt_cb.AutoSize = True
        Me.hex_dt_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hex_dt_cb.Location = New System.Drawing.Point(98, 22)
        Me.hex_dt_cb.Name = "hex_dt_cb"
        Me.hex_dt_cb.Size = New System.Drawing.Size(101, 20)
        Me.hex_dt_cb.TabIndex = 29
        Me.hex_dt_cb.Text = "Hexadecimal"
        Me.hex_dt_cb.UseVisualStyleBackColor = True
        '
        'nv_dr_addressing_label
        '
        Me.nv_dr_addressing_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nv_dr_addressing_label.Location = New System.Drawing.Point(547, 38)
        Me.nv_dr_addressing_label.Margin = New System.Windows.Forms.Padding(0)
        Me.nv_dr_addressing_label.Name = "nv_dr_addressing_label"
        Me.nv_dr_addressing_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nv_dr_addressing_label.Size = New System.Drawing.Size(135, 19)
        Me.nv_dr_addressing_label.TabIndex = 182
        Me.nv_dr_addressing_label.Text = "Device Address:"
        Me.nv_dr_addressing_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reg_view_addr
        '
        Me.reg_view_addr.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_view_addr.Location = New System.Drawing.Point(685, 35)
        Me.reg_view_addr.Margin = New System.Windows.Forms.Padding(0)
        Me.reg_view_addr.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.reg_view_addr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.reg_view_addr.Name = "reg_view_addr"
        Me.reg_view_addr.Size = New System.Drawing.Size(92, 26)
        Me.reg_view_addr.TabIndex = 1
        Me.reg_view_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.reg_view_addr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nv_modbus_addressing_label
        '
        Me.nv_modbus_addressing_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nv_modbus_addressing_label.Location = New System.Drawing.Point(530, 38)
        Me.nv_modbus_addressing_label.Margin = New System.Windows.Forms.Padding(0)
        Me.nv_modbus_addressing_label.Name = "nv_modbus_addressing_label"
        Me.nv_modbus_addressing_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nv_modbus_addressing_label.Size = New System.Drawing.Size(152, 19)
        Me.nv_modbus_addressing_label.TabIndex = 180
        Me.nv_modbus_addressing_label.Text = "Modbus Slave ID:"
        Me.nv_modbus_addressing_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.TabControl2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 28)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(975, 579)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Device Config"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(969, 573)
        Me.TabControl2.TabIndex = 180
        '
        'TabPage9
        '
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.BackColor = System.Drawing.Color.White
        Me.TabPage9.Controls.Add(Me.dp_cPanel_3)
        Me.TabPage9.Controls.Add(Me.cPanel1)
        Me.TabPage9.Controls.Add(Me.dp_cPanel_2)
        Me.TabPage9.Controls.Add(Me.cPanel10)
        Me.TabPage9.Controls.Add(Me.cPanel22)
        Me.TabPage9.Controls.Add(Me.DeviceName)
        Me.TabPage9.Controls.Add(Me.dp_cPanel_1)
        Me.TabPage9.Controls.Add(Me.cPanel32)
        Me.TabPage9.Controls.Add(Me.lblDeviceName)
        Me.TabPage9.Controls.Add(Me.cPanel23)
        Me.TabPage9.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage9.Controls.Add(Me.cPanel11)
        Me.TabPage9.Controls.Add(Me.dr_addressing_label)
        Me.TabPage9.Controls.Add(Me.cPanel2)
        Me.TabPage9.Controls.Add(Me.cfgSubmit)
        Me.TabPage9.Controls.Add(Me.cpanel9)
        Me.TabPage9.Controls.Add(Me.m_addressing_label)
        Me.TabPage9.Controls.Add(Me.cPanel21)
        Me.TabPage9.Controls.Add(Me.slave_id)
        Me.TabPage9.Controls.Add(Me.cPanel3)
        Me.TabPage9.Controls.Add(Me.cPanel26)
        Me.TabPage9.Controls.Add(Me.cPanel24)
        Me.TabPage9.Controls.Add(Me.cPanel16)
        Me.TabPage9.Controls.Add(Me.cPanel14)
        Me.TabPage9.Controls.Add(Me.cPanel31)
        Me.TabPage9.Controls.Add(Me.cPanel29)
        Me.TabPage9.Controls.Add(Me.cPanel5)
        Me.TabPage9.Controls.Add(Me.cPanel8)
        Me.TabPage9.Controls.Add(Me.cPanel25)
        Me.TabPage9.Controls.Add(Me.cPanel20)
        Me.TabPage9.Controls.Add(Me.cPanel15)
        Me.TabPage9.Controls.Add(Me.cPanel7)
        Me.TabPage9.Controls.Add(Me.cPanel4)
        Me.TabPage9.Controls.Add(Me.cPanel17)
        Me.TabPage9.Controls.Add(Me.cPanel18)
        Me.TabPage9.Controls.Add(Me.cPanel12)
        Me.TabPage9.Controls.Add(Me.cPanel27)
        Me.TabPage9.Controls.Add(Me.cPanel19)
        Me.TabPage9.Controls.Add(Me.cPanel13)
        Me.TabPage9.Controls.Add(Me.cPanel28)
        Me.TabPage9.Controls.Add(Me.cPanel30)
        Me.TabPage9.Controls.Add(Me.cPanel6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 28)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(961, 541)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Device Parameters"
        '
        'dp_cPanel_3
        '
        Me.dp_cPanel_3.BackColor = System.Drawing.Color.Ivory
        Me.dp_cPanel_3.Controls.Add(Me.Panel2)
        Me.dp_cPanel_3.Controls.Add(Me.dpInnerPanel3)
        Me.dp_cPanel_3.ExpandedHeight = 10
        Me.dp_cPanel_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dp_cPanel_3.Location = New System.Drawing.Point(888, 303)
        Me.dp_cPanel_3.Margin = New System.Windows.Forms.Padding(0)
        Me.dp_cPanel_3.Name = "dp_cPanel_3"
        Me.dp_cPanel_3.NextPanel = Nothing
        Me.dp_cPanel_3.PanelTitle = "Device Name"
        Me.dp_cPanel_3.Size = New System.Drawing.Size(790, 35)
        Me.dp_cPanel_3.TabIndex = 194
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, -33124)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(0, 0)
        Me.Panel2.TabIndex = 2
        '
        'dpInnerPanel3
        '
        Me.dpInnerPanel3.Location = New System.Drawing.Point(0, 0)
        Me.dpInnerPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.dpInnerPanel3.Name = "dpInnerPanel3"
        Me.dpInnerPanel3.Size = New System.Drawing.Size(0, 0)
        Me.dpInnerPanel3.TabIndex = 3
        '
        'cPanel1
        '
        Me.cPanel1.BackColor = System.Drawing.Color.White
        Me.cPanel1.Controls.Add(Me.cInnerPanel1)
        Me.cPanel1.ExpandedHeight = 10
        Me.cPanel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel1.Location = New System.Drawing.Point(888, 364)
        Me.cPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel1.Name = "cPanel1"
        Me.cPanel1.NextPanel = Me.cPanel2
        Me.cPanel1.PanelTitle = "Input"
        Me.cPanel1.Size = New System.Drawing.Size(790, 35)
        Me.cPanel1.TabIndex = 175
        '
        'cInnerPanel1
        '
        Me.cInnerPanel1.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel1.Name = "cInnerPanel1"
        Me.cInnerPanel1.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel1.TabIndex = 1
        '
        'cPanel2
        '
        Me.cPanel2.Controls.Add(Me.cInnerPanel2)
        Me.cPanel2.ExpandedHeight = 10
        Me.cPanel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel2.Location = New System.Drawing.Point(888, 399)
        Me.cPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel2.Name = "cPanel2"
        Me.cPanel2.NextPanel = Me.cPanel3
        Me.cPanel2.PanelTitle = "Input"
        Me.cPanel2.Size = New System.Drawing.Size(790, 35)
        Me.cPanel2.TabIndex = 173
        '
        'cInnerPanel2
        '
        Me.cInnerPanel2.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel2.Name = "cInnerPanel2"
        Me.cInnerPanel2.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel2.TabIndex = 206
        '
        'cPanel3
        '
        Me.cPanel3.Controls.Add(Me.cInnerPanel3)
        Me.cPanel3.ExpandedHeight = 10
        Me.cPanel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel3.Location = New System.Drawing.Point(888, 434)
        Me.cPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel3.Name = "cPanel3"
        Me.cPanel3.NextPanel = Me.cPanel4
        Me.cPanel3.PanelTitle = "Input"
        Me.cPanel3.Size = New System.Drawing.Size(790, 35)
        Me.cPanel3.TabIndex = 174
        '
        'cInnerPanel3
        '
        Me.cInnerPanel3.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel3.Name = "cInnerPanel3"
        Me.cInnerPanel3.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel3.TabIndex = 206
        '
        'cPanel4
        '
        Me.cPanel4.Controls.Add(Me.cInnerPanel4)
        Me.cPanel4.ExpandedHeight = 10
        Me.cPanel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel4.Location = New System.Drawing.Point(888, 469)
        Me.cPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel4.Name = "cPanel4"
        Me.cPanel4.NextPanel = Me.cPanel5
        Me.cPanel4.PanelTitle = "Input"
        Me.cPanel4.Size = New System.Drawing.Size(790, 35)
        Me.cPanel4.TabIndex = 176
        '
        'cInnerPanel4
        '
        Me.cInnerPanel4.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel4.Name = "cInnerPanel4"
        Me.cInnerPanel4.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel4.TabIndex = 206
        '
        'cPanel5
        '
        Me.cPanel5.Controls.Add(Me.cInnerPanel5)
        Me.cPanel5.ExpandedHeight = 10
        Me.cPanel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel5.Location = New System.Drawing.Point(888, 504)
        Me.cPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel5.Name = "cPanel5"
        Me.cPanel5.NextPanel = Me.cPanel6
        Me.cPanel5.PanelTitle = "Input"
        Me.cPanel5.Size = New System.Drawing.Size(790, 35)
        Me.cPanel5.TabIndex = 177
        '
        'cInnerPanel5
        '
        Me.cInnerPanel5.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel5.Name = "cInnerPanel5"
        Me.cInnerPanel5.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel5.TabIndex = 206
        '
        'cPanel6
        '
        Me.cPanel6.Controls.Add(Me.cInnerPanel6)
        Me.cPanel6.ExpandedHeight = 10
        Me.cPanel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel6.Location = New System.Drawing.Point(888, 539)
    End Sub
End Class
