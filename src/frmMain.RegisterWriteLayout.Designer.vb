Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'wr_table_7
        '
        Me.wr_table_7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_7.Controls.Add(Me.Label13, 1, 0)
        Me.wr_table_7.Controls.Add(Me.Label19, 0, 0)
        Me.wr_table_7.Controls.Add(Me.wr_lbl_40, 0, 5)
        Me.wr_table_7.Controls.Add(Me.wr_lbl_39, 0, 4)
        Me.wr_table_7.Controls.Add(Me.wr_lbl_38, 0, 3)
        Me.wr_table_7.Controls.Add(Me.wr_lbl_37, 0, 2)
        Me.wr_table_7.Controls.Add(Me.wr_lbl_36, 0, 1)
        Me.wr_table_7.Controls.Add(Me.wr_box_36, 1, 1)
        Me.wr_table_7.Controls.Add(Me.wr_box_37, 1, 2)
        Me.wr_table_7.Controls.Add(Me.wr_box_38, 1, 3)
        Me.wr_table_7.Controls.Add(Me.wr_box_39, 1, 4)
        Me.wr_table_7.Controls.Add(Me.wr_box_40, 1, 5)
        Me.wr_table_7.Location = New System.Drawing.Point(799, 89)
        Me.wr_table_7.Name = "wr_table_7"
        Me.wr_table_7.RowCount = 6
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.wr_table_7.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_7.TabIndex = 204
        Me.wr_table_7.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(46, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 14)
        Me.Label13.TabIndex = 200
        Me.Label13.Text = "Value"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(5, 5)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 14)
        Me.Label19.TabIndex = 199
        Me.Label19.Text = "Reg."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_40
        '
        Me.wr_lbl_40.AutoSize = True
        Me.wr_lbl_40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_40.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_40.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_40.Name = "wr_lbl_40"
        Me.wr_lbl_40.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_40.TabIndex = 6
        Me.wr_lbl_40.Text = "0000"
        Me.wr_lbl_40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_39
        '
        Me.wr_lbl_39.AutoSize = True
        Me.wr_lbl_39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_39.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_39.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_39.Name = "wr_lbl_39"
        Me.wr_lbl_39.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_39.TabIndex = 4
        Me.wr_lbl_39.Text = "0000"
        Me.wr_lbl_39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_38
        '
        Me.wr_lbl_38.AutoSize = True
        Me.wr_lbl_38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_38.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_38.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_38.Name = "wr_lbl_38"
        Me.wr_lbl_38.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_38.TabIndex = 5
        Me.wr_lbl_38.Text = "0000"
        Me.wr_lbl_38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_37
        '
        Me.wr_lbl_37.AutoSize = True
        Me.wr_lbl_37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_37.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_37.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_37.Name = "wr_lbl_37"
        Me.wr_lbl_37.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_37.TabIndex = 2
        Me.wr_lbl_37.Text = "0000"
        Me.wr_lbl_37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_36
        '
        Me.wr_lbl_36.AutoSize = True
        Me.wr_lbl_36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_36.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_36.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_36.Name = "wr_lbl_36"
        Me.wr_lbl_36.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_36.TabIndex = 0
        Me.wr_lbl_36.Text = "0000"
        Me.wr_lbl_36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_36
        '
        Me.wr_box_36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_36.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_36.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_36.Name = "wr_box_36"
        Me.wr_box_36.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_36.TabIndex = 22
        '
        'wr_box_37
        '
        Me.wr_box_37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_37.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_37.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_37.Name = "wr_box_37"
        Me.wr_box_37.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_37.TabIndex = 23
        '
        'wr_box_38
        '
        Me.wr_box_38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_38.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_38.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_38.Name = "wr_box_38"
        Me.wr_box_38.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_38.TabIndex = 24
        '
        'wr_box_39
        '
        Me.wr_box_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_39.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_39.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_39.Name = "wr_box_39"
        Me.wr_box_39.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_39.TabIndex = 25
        '
        'wr_box_40
        '
        Me.wr_box_40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_40.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_40.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_40.Name = "wr_box_40"
        Me.wr_box_40.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_40.TabIndex = 26
        '
        'wr_table_6
        '
        Me.wr_table_6.AutoSize = True
        Me.wr_table_6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_6.ColumnCount = 2
        Me.wr_table_6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_6.Controls.Add(Me.Label31, 0, 0)
        Me.wr_table_6.Controls.Add(Me.wr_lbl_35, 0, 5)
        Me.wr_table_6.Controls.Add(Me.wr_lbl_32, 0, 2)
        Me.wr_table_6.Controls.Add(Me.wr_lbl_31, 0, 1)
        Me.wr_table_6.Controls.Add(Me.wr_lbl_34, 0, 4)
        Me.wr_table_6.Controls.Add(Me.wr_lbl_33, 0, 3)
        Me.wr_table_6.Controls.Add(Me.Label38, 1, 0)
        Me.wr_table_6.Controls.Add(Me.wr_box_31, 1, 1)
        Me.wr_table_6.Controls.Add(Me.wr_box_32, 1, 2)
        Me.wr_table_6.Controls.Add(Me.wr_box_33, 1, 3)
        Me.wr_table_6.Controls.Add(Me.wr_box_34, 1, 4)
        Me.wr_table_6.Controls.Add(Me.wr_box_35, 1, 5)
        Me.wr_table_6.Location = New System.Drawing.Point(687, 89)
        Me.wr_table_6.Name = "wr_table_6"
        Me.wr_table_6.RowCount = 6
        Me.wr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_6.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_6.TabIndex = 203
        Me.wr_table_6.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(5, 5)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 14)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Reg."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_35
        '
        Me.wr_lbl_35.AutoSize = True
        Me.wr_lbl_35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_35.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_35.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_35.Name = "wr_lbl_35"
        Me.wr_lbl_35.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_35.TabIndex = 6
        Me.wr_lbl_35.Text = "0000"
        Me.wr_lbl_35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_32
        '
        Me.wr_lbl_32.AutoSize = True
        Me.wr_lbl_32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_32.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_32.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_32.Name = "wr_lbl_32"
        Me.wr_lbl_32.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_32.TabIndex = 2
        Me.wr_lbl_32.Text = "0000"
        Me.wr_lbl_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_31
        '
        Me.wr_lbl_31.AutoSize = True
        Me.wr_lbl_31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_31.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_31.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_31.Name = "wr_lbl_31"
        Me.wr_lbl_31.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_31.TabIndex = 0
        Me.wr_lbl_31.Text = "0000"
        Me.wr_lbl_31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_34
        '
        Me.wr_lbl_34.AutoSize = True
        Me.wr_lbl_34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_34.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_34.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_34.Name = "wr_lbl_34"
        Me.wr_lbl_34.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_34.TabIndex = 4
        Me.wr_lbl_34.Text = "0000"
        Me.wr_lbl_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_33
        '
        Me.wr_lbl_33.AutoSize = True
        Me.wr_lbl_33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_33.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_33.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_33.Name = "wr_lbl_33"
        Me.wr_lbl_33.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_33.TabIndex = 5
        Me.wr_lbl_33.Text = "0000"
        Me.wr_lbl_33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(46, 5)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 14)
        Me.Label38.TabIndex = 198
        Me.Label38.Text = "Value"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_31
        '
        Me.wr_box_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_31.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_31.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_31.Name = "wr_box_31"
        Me.wr_box_31.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_31.TabIndex = 17
        '
        'wr_box_32
        '
        Me.wr_box_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_32.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_32.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_32.Name = "wr_box_32"
        Me.wr_box_32.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_32.TabIndex = 18
        '
        'wr_box_33
        '
        Me.wr_box_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_33.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_33.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_33.Name = "wr_box_33"
        Me.wr_box_33.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_33.TabIndex = 19
        '
        'wr_box_34
        '
        Me.wr_box_34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_34.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_34.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_34.Name = "wr_box_34"
        Me.wr_box_34.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_34.TabIndex = 20
        '
        'wr_box_35
        '
        Me.wr_box_35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_35.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_35.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_35.Name = "wr_box_35"
        Me.wr_box_35.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_35.TabIndex = 21
        '
        'wr_table_5
        '
        Me.wr_table_5.AutoSize = True
        Me.wr_table_5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_5.ColumnCount = 2
        Me.wr_table_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_5.Controls.Add(Me.Label39, 0, 0)
        Me.wr_table_5.Controls.Add(Me.wr_lbl_30, 0, 5)
        Me.wr_table_5.Controls.Add(Me.wr_lbl_29, 0, 4)
        Me.wr_table_5.Controls.Add(Me.wr_lbl_28, 0, 3)
        Me.wr_table_5.Controls.Add(Me.wr_lbl_27, 0, 2)
        Me.wr_table_5.Controls.Add(Me.wr_lbl_26, 0, 1)
        Me.wr_table_5.Controls.Add(Me.Label46, 1, 0)
        Me.wr_table_5.Controls.Add(Me.wr_box_26, 1, 1)
        Me.wr_table_5.Controls.Add(Me.wr_box_27, 1, 2)
        Me.wr_table_5.Controls.Add(Me.wr_box_28, 1, 3)
        Me.wr_table_5.Controls.Add(Me.wr_box_29, 1, 4)
        Me.wr_table_5.Controls.Add(Me.wr_box_30, 1, 5)
        Me.wr_table_5.Location = New System.Drawing.Point(575, 89)
        Me.wr_table_5.Name = "wr_table_5"
        Me.wr_table_5.RowCount = 6
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.wr_table_5.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_5.TabIndex = 202
        Me.wr_table_5.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(5, 5)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(31, 14)
        Me.Label39.TabIndex = 199
        Me.Label39.Text = "Reg."
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_30
        '
        Me.wr_lbl_30.AutoSize = True
        Me.wr_lbl_30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_30.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_30.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_30.Name = "wr_lbl_30"
        Me.wr_lbl_30.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_30.TabIndex = 6
        Me.wr_lbl_30.Text = "0000"
        Me.wr_lbl_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_29
        '
        Me.wr_lbl_29.AutoSize = True
        Me.wr_lbl_29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_29.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_29.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_29.Name = "wr_lbl_29"
        Me.wr_lbl_29.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_29.TabIndex = 4
        Me.wr_lbl_29.Text = "0000"
        Me.wr_lbl_29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_28
        '
        Me.wr_lbl_28.AutoSize = True
        Me.wr_lbl_28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_28.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_28.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_28.Name = "wr_lbl_28"
        Me.wr_lbl_28.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_28.TabIndex = 5
        Me.wr_lbl_28.Text = "0000"
        Me.wr_lbl_28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_27
        '
        Me.wr_lbl_27.AutoSize = True
        Me.wr_lbl_27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_27.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_27.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_27.Name = "wr_lbl_27"
        Me.wr_lbl_27.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_27.TabIndex = 2
        Me.wr_lbl_27.Text = "0000"
        Me.wr_lbl_27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_26
        '
        Me.wr_lbl_26.AutoSize = True
        Me.wr_lbl_26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_26.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_26.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_26.Name = "wr_lbl_26"
        Me.wr_lbl_26.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_26.TabIndex = 0
        Me.wr_lbl_26.Text = "0000"
        Me.wr_lbl_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_26.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(46, 5)
        Me.Label46.Margin = New System.Windows.Forms.Padding(5)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(55, 14)
        Me.Label46.TabIndex = 200
        Me.Label46.Text = "Value"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_26
        '
        Me.wr_box_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_26.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_26.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_26.Name = "wr_box_26"
        Me.wr_box_26.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_26.TabIndex = 12
        Me.wr_box_26.Visible = False
        '
        'wr_box_27
        '
        Me.wr_box_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_27.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_27.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_27.Name = "wr_box_27"
        Me.wr_box_27.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_27.TabIndex = 13
        '
        'wr_box_28
        '
        Me.wr_box_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_28.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_28.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_28.Name = "wr_box_28"
        Me.wr_box_28.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_28.TabIndex = 14
        '
        'wr_box_29
        '
        Me.wr_box_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_29.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_29.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_29.Name = "wr_box_29"
        Me.wr_box_29.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_29.TabIndex = 15
        '
        'wr_box_30
        '
        Me.wr_box_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_30.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_30.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_30.Name = "wr_box_30"
        Me.wr_box_30.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_30.TabIndex = 16
        '
        'wr_table_4
        '
        Me.wr_table_4.AutoSize = True
        Me.wr_table_4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_4.ColumnCount = 2
        Me.wr_table_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_4.Controls.Add(Me.wr_box_25, 1, 5)
        Me.wr_table_4.Controls.Add(Me.wr_box_24, 1, 4)
        Me.wr_table_4.Controls.Add(Me.wr_box_23, 1, 3)
        Me.wr_table_4.Controls.Add(Me.wr_box_22, 1, 2)
        Me.wr_table_4.Controls.Add(Me.Label48, 0, 0)
        Me.wr_table_4.Controls.Add(Me.wr_lbl_25, 0, 5)
        Me.wr_table_4.Controls.Add(Me.wr_lbl_22, 0, 2)
        Me.wr_table_4.Controls.Add(Me.wr_lbl_21, 0, 1)
        Me.wr_table_4.Controls.Add(Me.wr_lbl_24, 0, 4)
        Me.wr_table_4.Controls.Add(Me.wr_lbl_23, 0, 3)
        Me.wr_table_4.Controls.Add(Me.Label56, 1, 0)
        Me.wr_table_4.Controls.Add(Me.wr_box_21, 1, 1)
        Me.wr_table_4.Location = New System.Drawing.Point(463, 89)
        Me.wr_table_4.Name = "wr_table_4"
        Me.wr_table_4.RowCount = 6
        Me.wr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_4.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_4.TabIndex = 201
        Me.wr_table_4.Visible = False
        '
        'wr_box_25
        '
        Me.wr_box_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_25.Location = New System.Drawing.Point(44, 139)
        Me.wr_box_25.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_25.Name = "wr_box_25"
        Me.wr_box_25.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_25.TabIndex = 11
        Me.wr_box_25.Visible = False
        '
        'wr_box_24
        '
        Me.wr_box_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_24.Location = New System.Drawing.Point(44, 111)
        Me.wr_box_24.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_24.Name = "wr_box_24"
        Me.wr_box_24.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_24.TabIndex = 10
        Me.wr_box_24.Visible = False
        '
        'wr_box_23
        '
        Me.wr_box_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_23.Location = New System.Drawing.Point(44, 83)
        Me.wr_box_23.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_23.Name = "wr_box_23"
        Me.wr_box_23.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_23.TabIndex = 9
        Me.wr_box_23.Visible = False
        '
        'wr_box_22
        '
        Me.wr_box_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_22.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_22.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_22.Name = "wr_box_22"
        Me.wr_box_22.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_22.TabIndex = 8
        Me.wr_box_22.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(5, 5)
        Me.Label48.Margin = New System.Windows.Forms.Padding(5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(31, 14)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Reg."
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_25
        '
        Me.wr_lbl_25.AutoSize = True
        Me.wr_lbl_25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_25.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_25.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_25.Name = "wr_lbl_25"
        Me.wr_lbl_25.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_25.TabIndex = 6
        Me.wr_lbl_25.Text = "0000"
        Me.wr_lbl_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_25.Visible = False
        '
        'wr_lbl_22
        '
        Me.wr_lbl_22.AutoSize = True
        Me.wr_lbl_22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_22.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_22.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_22.Name = "wr_lbl_22"
        Me.wr_lbl_22.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_22.TabIndex = 2
        Me.wr_lbl_22.Text = "0000"
        Me.wr_lbl_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_21
        '
        Me.wr_lbl_21.AutoSize = True
        Me.wr_lbl_21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_21.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_21.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_21.Name = "wr_lbl_21"
        Me.wr_lbl_21.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_21.TabIndex = 0
        Me.wr_lbl_21.Text = "0000"
        Me.wr_lbl_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_24
        '
        Me.wr_lbl_24.AutoSize = True
        Me.wr_lbl_24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_24.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_24.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_24.Name = "wr_lbl_24"
        Me.wr_lbl_24.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_24.TabIndex = 4
        Me.wr_lbl_24.Text = "0000"
        Me.wr_lbl_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_24.Visible = False
        '
        'wr_lbl_23
        '
        Me.wr_lbl_23.AutoSize = True
        Me.wr_lbl_23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_23.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_23.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_23.Name = "wr_lbl_23"
        Me.wr_lbl_23.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_23.TabIndex = 5
        Me.wr_lbl_23.Text = "0000"
        Me.wr_lbl_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.wr_lbl_23.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(46, 5)
        Me.Label56.Margin = New System.Windows.Forms.Padding(5)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(55, 14)
        Me.Label56.TabIndex = 198
        Me.Label56.Text = "Value"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_21
        '
        Me.wr_box_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_21.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_21.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_21.Name = "wr_box_21"
        Me.wr_box_21.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_21.TabIndex = 7
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label54)
        Me.GroupBox21.Controls.Add(Me.wr_start_reg)
        Me.GroupBox21.Controls.Add(Me.Label55)
        Me.GroupBox21.Controls.Add(Me.wr_num_box)
        Me.GroupBox21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(14, 25)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(410, 50)
        Me.GroupBox21.TabIndex = 200
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Register Information"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(196, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(130, 16)
        Me.Label54.TabIndex = 191
        Me.Label54.Text = "Number of Registers:"
        '
        'wr_start_reg
        '
        Me.wr_start_reg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_start_reg.Location = New System.Drawing.Point(117, 21)
        Me.wr_start_reg.Maximum = New Decimal(New Integer() {25535, 0, 0, 0})
        Me.wr_start_reg.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.wr_start_reg.Name = "wr_start_reg"
        Me.wr_start_reg.Size = New System.Drawing.Size(68, 22)
        Me.wr_start_reg.TabIndex = 5
        Me.wr_start_reg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.wr_start_reg.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(6, 23)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(109, 16)
        Me.Label55.TabIndex = 189
        Me.Label55.Text = "Starting Register:"
        '
        'wr_num_box
        '
        Me.wr_num_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_num_box.Location = New System.Drawing.Point(328, 21)
        Me.wr_num_box.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.wr_num_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.wr_num_box.Name = "wr_num_box"
        Me.wr_num_box.Size = New System.Drawing.Size(68, 22)
        Me.wr_num_box.TabIndex = 6
        Me.wr_num_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.wr_num_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'wr_table_3
        '
        Me.wr_table_3.AutoSize = True
        Me.wr_table_3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.wr_table_3.ColumnCount = 2
        Me.wr_table_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.wr_table_3.Controls.Add(Me.header_val_7, 1, 0)
        Me.wr_table_3.Controls.Add(Me.Label25, 0, 0)
        Me.wr_table_3.Controls.Add(Me.wr_lbl_20, 0, 5)
        Me.wr_table_3.Controls.Add(Me.wr_lbl_19, 0, 4)
        Me.wr_table_3.Controls.Add(Me.wr_lbl_18, 0, 3)
        Me.wr_table_3.Controls.Add(Me.wr_lbl_17, 0, 2)
        Me.wr_table_3.Controls.Add(Me.wr_lbl_16, 0, 1)
        Me.wr_table_3.Controls.Add(Me.wr_box_16, 1, 1)
        Me.wr_table_3.Controls.Add(Me.wr_box_17, 1, 2)
        Me.wr_table_3.Controls.Add(Me.wr_box_18, 1, 3)
        Me.wr_table_3.Controls.Add(Me.wr_box_19, 1, 4)
        Me.wr_table_3.Controls.Add(Me.wr_box_20, 1, 5)
        Me.wr_table_3.Location = New System.Drawing.Point(351, 89)
        Me.wr_table_3.Name = "wr_table_3"
        Me.wr_table_3.RowCount = 6
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.wr_table_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.wr_table_3.Size = New System.Drawing.Size(106, 164)
        Me.wr_table_3.TabIndex = 197
        Me.wr_table_3.Visible = False
        '
        'header_val_7
        '
        Me.header_val_7.AutoSize = True
        Me.header_val_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.header_val_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.header_val_7.Location = New System.Drawing.Point(46, 5)
        Me.header_val_7.Margin = New System.Windows.Forms.Padding(5)
        Me.header_val_7.Name = "header_val_7"
        Me.header_val_7.Size = New System.Drawing.Size(55, 14)
        Me.header_val_7.TabIndex = 200
        Me.header_val_7.Text = "Value"
        Me.header_val_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(5, 5)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 14)
        Me.Label25.TabIndex = 199
        Me.Label25.Text = "Reg."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_20
        '
        Me.wr_lbl_20.AutoSize = True
        Me.wr_lbl_20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_20.Location = New System.Drawing.Point(5, 141)
        Me.wr_lbl_20.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_20.Name = "wr_lbl_20"
        Me.wr_lbl_20.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_20.TabIndex = 6
        Me.wr_lbl_20.Text = "0000"
        Me.wr_lbl_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_19
        '
        Me.wr_lbl_19.AutoSize = True
        Me.wr_lbl_19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_19.Location = New System.Drawing.Point(5, 113)
        Me.wr_lbl_19.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_19.Name = "wr_lbl_19"
        Me.wr_lbl_19.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_19.TabIndex = 4
        Me.wr_lbl_19.Text = "0000"
        Me.wr_lbl_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_18
        '
        Me.wr_lbl_18.AutoSize = True
        Me.wr_lbl_18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_18.Location = New System.Drawing.Point(5, 85)
        Me.wr_lbl_18.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_18.Name = "wr_lbl_18"
        Me.wr_lbl_18.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_18.TabIndex = 5
        Me.wr_lbl_18.Text = "0000"
        Me.wr_lbl_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_17
        '
        Me.wr_lbl_17.AutoSize = True
        Me.wr_lbl_17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_17.Location = New System.Drawing.Point(5, 57)
        Me.wr_lbl_17.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_17.Name = "wr_lbl_17"
        Me.wr_lbl_17.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_17.TabIndex = 2
        Me.wr_lbl_17.Text = "0000"
        Me.wr_lbl_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_lbl_16
        '
        Me.wr_lbl_16.AutoSize = True
        Me.wr_lbl_16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wr_lbl_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_lbl_16.Location = New System.Drawing.Point(5, 29)
        Me.wr_lbl_16.Margin = New System.Windows.Forms.Padding(5)
        Me.wr_lbl_16.Name = "wr_lbl_16"
        Me.wr_lbl_16.Size = New System.Drawing.Size(31, 18)
        Me.wr_lbl_16.TabIndex = 0
        Me.wr_lbl_16.Text = "0000"
        Me.wr_lbl_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wr_box_16
        '
        Me.wr_box_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_16.Location = New System.Drawing.Point(44, 27)
        Me.wr_box_16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_16.Name = "wr_box_16"
        Me.wr_box_16.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_16.TabIndex = 22
        '
        'wr_box_17
        '
        Me.wr_box_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wr_box_17.Location = New System.Drawing.Point(44, 55)
        Me.wr_box_17.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.wr_box_17.Name = "wr_box_17"
        Me.wr_box_17.Size = New System.Drawing.Size(59, 22)
        Me.wr_box_17.TabIndex = 23
    End Sub

End Class
