Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        '
        'lConfig_dev_addr_3
        '
        Me.lConfig_dev_addr_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_3.Location = New System.Drawing.Point(155, 3)
        Me.lConfig_dev_addr_3.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_3.Name = "lConfig_dev_addr_3"
        Me.lConfig_dev_addr_3.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_3.TabIndex = 188
        Me.lConfig_dev_addr_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_3.Visible = False
        '
        'lConfig_dev_addr_1
        '
        Me.lConfig_dev_addr_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_1.Location = New System.Drawing.Point(3, 3)
        Me.lConfig_dev_addr_1.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_1.Name = "lConfig_dev_addr_1"
        Me.lConfig_dev_addr_1.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_1.TabIndex = 181
        Me.lConfig_dev_addr_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lConfig_dev_addr_8
        '
        Me.lConfig_dev_addr_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_8.Location = New System.Drawing.Point(535, 3)
        Me.lConfig_dev_addr_8.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_8.Name = "lConfig_dev_addr_8"
        Me.lConfig_dev_addr_8.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_8.TabIndex = 191
        Me.lConfig_dev_addr_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_8.Visible = False
        '
        'lConfig_dev_addr_4
        '
        Me.lConfig_dev_addr_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_4.Location = New System.Drawing.Point(231, 3)
        Me.lConfig_dev_addr_4.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_4.Name = "lConfig_dev_addr_4"
        Me.lConfig_dev_addr_4.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_4.TabIndex = 184
        Me.lConfig_dev_addr_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_4.Visible = False
        '
        'lConfig_dev_addr_5
        '
        Me.lConfig_dev_addr_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_5.Location = New System.Drawing.Point(307, 3)
        Me.lConfig_dev_addr_5.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_5.Name = "lConfig_dev_addr_5"
        Me.lConfig_dev_addr_5.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_5.TabIndex = 183
        Me.lConfig_dev_addr_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_5.Visible = False
        '
        'lConfig_dev_addr_7
        '
        Me.lConfig_dev_addr_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_7.Location = New System.Drawing.Point(459, 3)
        Me.lConfig_dev_addr_7.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_7.Name = "lConfig_dev_addr_7"
        Me.lConfig_dev_addr_7.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_7.TabIndex = 186
        Me.lConfig_dev_addr_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_7.Visible = False
        '
        'lConfig_dev_addr_6
        '
        Me.lConfig_dev_addr_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_6.Location = New System.Drawing.Point(383, 3)
        Me.lConfig_dev_addr_6.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_6.Name = "lConfig_dev_addr_6"
        Me.lConfig_dev_addr_6.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_6.TabIndex = 185
        Me.lConfig_dev_addr_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_6.Visible = False
        '
        'lConfig_dev_addr_2
        '
        Me.lConfig_dev_addr_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_2.Location = New System.Drawing.Point(79, 3)
        Me.lConfig_dev_addr_2.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_2.Name = "lConfig_dev_addr_2"
        Me.lConfig_dev_addr_2.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_2.TabIndex = 187
        Me.lConfig_dev_addr_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_2.Visible = False
        '
        'dev_addr_panel_2
        '
        Me.dev_addr_panel_2.ColumnCount = 8
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_14, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_13, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_16, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_15, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_10, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_9, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_12, 0, 0)
        Me.dev_addr_panel_2.Controls.Add(Me.lConfig_dev_addr_11, 0, 0)
        Me.dev_addr_panel_2.Location = New System.Drawing.Point(133, 70)
        Me.dev_addr_panel_2.Name = "dev_addr_panel_2"
        Me.dev_addr_panel_2.RowCount = 1
        Me.dev_addr_panel_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.dev_addr_panel_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.dev_addr_panel_2.Size = New System.Drawing.Size(607, 27)
        Me.dev_addr_panel_2.TabIndex = 199
        Me.dev_addr_panel_2.Visible = False
        '
        'lConfig_dev_addr_14
        '
        Me.lConfig_dev_addr_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_14.Location = New System.Drawing.Point(383, 3)
        Me.lConfig_dev_addr_14.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_14.Name = "lConfig_dev_addr_14"
        Me.lConfig_dev_addr_14.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_14.TabIndex = 200
        Me.lConfig_dev_addr_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_14.Visible = False
        '
        'lConfig_dev_addr_13
        '
        Me.lConfig_dev_addr_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_13.Location = New System.Drawing.Point(307, 3)
        Me.lConfig_dev_addr_13.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_13.Name = "lConfig_dev_addr_13"
        Me.lConfig_dev_addr_13.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_13.TabIndex = 199
        Me.lConfig_dev_addr_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_13.Visible = False
        '
        'lConfig_dev_addr_16
        '
        Me.lConfig_dev_addr_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_16.Location = New System.Drawing.Point(535, 3)
        Me.lConfig_dev_addr_16.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_16.Name = "lConfig_dev_addr_16"
        Me.lConfig_dev_addr_16.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_16.TabIndex = 198
        Me.lConfig_dev_addr_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_16.Visible = False
        '
        'lConfig_dev_addr_15
        '
        Me.lConfig_dev_addr_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_15.Location = New System.Drawing.Point(459, 3)
        Me.lConfig_dev_addr_15.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_15.Name = "lConfig_dev_addr_15"
        Me.lConfig_dev_addr_15.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_15.TabIndex = 197
        Me.lConfig_dev_addr_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_15.Visible = False
        '
        'lConfig_dev_addr_10
        '
        Me.lConfig_dev_addr_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_10.Location = New System.Drawing.Point(79, 3)
        Me.lConfig_dev_addr_10.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_10.Name = "lConfig_dev_addr_10"
        Me.lConfig_dev_addr_10.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_10.TabIndex = 196
        Me.lConfig_dev_addr_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_10.Visible = False
        '
        'lConfig_dev_addr_9
        '
        Me.lConfig_dev_addr_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_9.Location = New System.Drawing.Point(3, 3)
        Me.lConfig_dev_addr_9.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_9.Name = "lConfig_dev_addr_9"
        Me.lConfig_dev_addr_9.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_9.TabIndex = 195
        Me.lConfig_dev_addr_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_9.Visible = False
        '
        'lConfig_dev_addr_12
        '
        Me.lConfig_dev_addr_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_12.Location = New System.Drawing.Point(231, 3)
        Me.lConfig_dev_addr_12.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_12.Name = "lConfig_dev_addr_12"
        Me.lConfig_dev_addr_12.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_12.TabIndex = 194
        Me.lConfig_dev_addr_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_12.Visible = False
        '
        'lConfig_dev_addr_11
        '
        Me.lConfig_dev_addr_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_11.Location = New System.Drawing.Point(155, 3)
        Me.lConfig_dev_addr_11.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_11.Name = "lConfig_dev_addr_11"
        Me.lConfig_dev_addr_11.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_11.TabIndex = 193
        Me.lConfig_dev_addr_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_11.Visible = False
        '
        'lConfig_extended_addr
        '
        Me.lConfig_extended_addr.AutoSize = True
        Me.lConfig_extended_addr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_extended_addr.Location = New System.Drawing.Point(12, 46)
        Me.lConfig_extended_addr.Margin = New System.Windows.Forms.Padding(0)
        Me.lConfig_extended_addr.Name = "lConfig_extended_addr"
        Me.lConfig_extended_addr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lConfig_extended_addr.Size = New System.Drawing.Size(124, 16)
        Me.lConfig_extended_addr.TabIndex = 196
        Me.lConfig_extended_addr.Text = "Device Address(es):"
        Me.lConfig_extended_addr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'add_dev_label
        '
        Me.add_dev_label.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.add_dev_label.AutoSize = True
        Me.add_dev_label.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.add_dev_label.LinkColor = System.Drawing.Color.SteelBlue
        Me.add_dev_label.Location = New System.Drawing.Point(146, 18)
        Me.add_dev_label.Margin = New System.Windows.Forms.Padding(5)
        Me.add_dev_label.Name = "add_dev_label"
        Me.add_dev_label.Size = New System.Drawing.Size(82, 16)
        Me.add_dev_label.TabIndex = 195
        Me.add_dev_label.TabStop = True
        Me.add_dev_label.Text = "Add a device"
        '
        'rem_dev
        '
        Me.rem_dev.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.rem_dev.AutoSize = True
        Me.rem_dev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rem_dev.LinkColor = System.Drawing.Color.SteelBlue
        Me.rem_dev.Location = New System.Drawing.Point(231, 18)
        Me.rem_dev.Margin = New System.Windows.Forms.Padding(5)
        Me.rem_dev.Name = "rem_dev"
        Me.rem_dev.Size = New System.Drawing.Size(119, 16)
        Me.rem_dev.TabIndex = 198
        Me.rem_dev.TabStop = True
        Me.rem_dev.Text = "Remove last device"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.ConfigLoadButton)
        Me.Panel1.Controls.Add(Me.lConfigFilename_box)
        Me.Panel1.Controls.Add(Me.lConfigBrowse)
        Me.Panel1.Location = New System.Drawing.Point(3, 155)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(899, 56)
        Me.Panel1.TabIndex = 203
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(96, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(29, 11)
        Me.Panel4.TabIndex = 202
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 16)
        Me.Label10.TabIndex = 140
        Me.Label10.Text = "Configuration File:"
        '
        'ConfigLoadButton
        '
        Me.ConfigLoadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfigLoadButton.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ConfigLoadButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigLoadButton.Location = New System.Drawing.Point(729, 16)
        Me.ConfigLoadButton.Name = "ConfigLoadButton"
        Me.ConfigLoadButton.Size = New System.Drawing.Size(134, 22)
        Me.ConfigLoadButton.TabIndex = 142
        Me.ConfigLoadButton.Text = "Load to Device(s)"
        Me.ConfigLoadButton.UseVisualStyleBackColor = False
        '
        'lConfigFilename_box
        '
        Me.lConfigFilename_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lConfigFilename_box.BackColor = System.Drawing.Color.White
        Me.lConfigFilename_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfigFilename_box.Location = New System.Drawing.Point(118, 16)
        Me.lConfigFilename_box.Name = "lConfigFilename_box"
        Me.lConfigFilename_box.ReadOnly = True
        Me.lConfigFilename_box.Size = New System.Drawing.Size(508, 22)
        Me.lConfigFilename_box.TabIndex = 0
        '
        'lConfigBrowse
        '
        Me.lConfigBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lConfigBrowse.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lConfigBrowse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfigBrowse.Location = New System.Drawing.Point(632, 16)
        Me.lConfigBrowse.Name = "lConfigBrowse"
        Me.lConfigBrowse.Size = New System.Drawing.Size(91, 22)
        Me.lConfigBrowse.TabIndex = 143
        Me.lConfigBrowse.Text = "Browse..."
        Me.lConfigBrowse.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Controls.Add(Me.sConfig_extended_addr)
        Me.GroupBox10.Controls.Add(Me.sConfig_dev_addr)
        Me.GroupBox10.Controls.Add(Me.sConfig_modbus_addr)
        Me.GroupBox10.Controls.Add(Me.sConfigFilename_box)
        Me.GroupBox10.Controls.Add(Me.sConfigBrowse)
        Me.GroupBox10.Controls.Add(Me.Label1)
        Me.GroupBox10.Controls.Add(Me.ConfigSaveButton)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(13, 20)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(934, 108)
        Me.GroupBox10.TabIndex = 153
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Save Device Configuration"
        '
        'sConfig_extended_addr
        '
        Me.sConfig_extended_addr.AutoSize = True
        Me.sConfig_extended_addr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sConfig_extended_addr.Location = New System.Drawing.Point(36, 29)
        Me.sConfig_extended_addr.Margin = New System.Windows.Forms.Padding(0)
        Me.sConfig_extended_addr.Name = "sConfig_extended_addr"
        Me.sConfig_extended_addr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sConfig_extended_addr.Size = New System.Drawing.Size(102, 16)
        Me.sConfig_extended_addr.TabIndex = 183
        Me.sConfig_extended_addr.Text = "Device Address:"
        Me.sConfig_extended_addr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sConfig_dev_addr
        '
        Me.sConfig_dev_addr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sConfig_dev_addr.Location = New System.Drawing.Point(141, 27)
        Me.sConfig_dev_addr.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.sConfig_dev_addr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sConfig_dev_addr.Name = "sConfig_dev_addr"
        Me.sConfig_dev_addr.Size = New System.Drawing.Size(68, 22)
        Me.sConfig_dev_addr.TabIndex = 181
        Me.sConfig_dev_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.sConfig_dev_addr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'sConfig_modbus_addr
        '
        Me.sConfig_modbus_addr.AutoSize = True
        Me.sConfig_modbus_addr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sConfig_modbus_addr.Location = New System.Drawing.Point(22, 29)
        Me.sConfig_modbus_addr.Margin = New System.Windows.Forms.Padding(0)
        Me.sConfig_modbus_addr.Name = "sConfig_modbus_addr"
        Me.sConfig_modbus_addr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sConfig_modbus_addr.Size = New System.Drawing.Size(116, 16)
        Me.sConfig_modbus_addr.TabIndex = 180
        Me.sConfig_modbus_addr.Text = "MultiHop Radio ID:"
        Me.sConfig_modbus_addr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sConfigFilename_box
        '
        Me.sConfigFilename_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sConfigFilename_box.BackColor = System.Drawing.Color.White
        Me.sConfigFilename_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sConfigFilename_box.Location = New System.Drawing.Point(141, 68)
        Me.sConfigFilename_box.Name = "sConfigFilename_box"
        Me.sConfigFilename_box.ReadOnly = True
        Me.sConfigFilename_box.Size = New System.Drawing.Size(504, 22)
        Me.sConfigFilename_box.TabIndex = 0
        '
        'sConfigBrowse
        '
        Me.sConfigBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sConfigBrowse.BackColor = System.Drawing.SystemColors.ControlLight
        Me.sConfigBrowse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sConfigBrowse.Location = New System.Drawing.Point(651, 68)
        Me.sConfigBrowse.Name = "sConfigBrowse"
        Me.sConfigBrowse.Size = New System.Drawing.Size(91, 22)
        Me.sConfigBrowse.TabIndex = 143
        Me.sConfigBrowse.Text = "Browse..."
        Me.sConfigBrowse.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Configuration File:"
        '
        'ConfigSaveButton
        '
        Me.ConfigSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfigSaveButton.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ConfigSaveButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigSaveButton.Location = New System.Drawing.Point(748, 68)
        Me.ConfigSaveButton.Name = "ConfigSaveButton"
        Me.ConfigSaveButton.Size = New System.Drawing.Size(134, 22)
        Me.ConfigSaveButton.TabIndex = 142
        Me.ConfigSaveButton.Text = "Read from Device"
        Me.ConfigSaveButton.UseVisualStyleBackColor = False
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.White
        Me.TabPage11.Controls.Add(Me.GroupBox3)
        Me.TabPage11.Controls.Add(Me.GroupBox2)
        Me.TabPage11.Controls.Add(Me.GroupBox5)
        Me.TabPage11.Controls.Add(Me.GroupBox6)
        Me.TabPage11.Controls.Add(Me.GroupBox1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(961, 547)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "Reprogram Device"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.check_version)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(197, 392)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(538, 92)
        Me.GroupBox3.TabIndex = 160
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Bootloader Settings"
        '
        'check_version
        '
        Me.check_version.AutoSize = True
        Me.check_version.Checked = True
        Me.check_version.CheckState = System.Windows.Forms.CheckState.Checked
        Me.check_version.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.check_version.Location = New System.Drawing.Point(297, 50)
        Me.check_version.Name = "check_version"
        Me.check_version.Size = New System.Drawing.Size(227, 20)
        Me.check_version.TabIndex = 22
        Me.check_version.Text = "Check Version when Programming"
        Me.check_version.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.manual_boot_button)
        Me.GroupBox4.Controls.Add(Me.auto_boot_button)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(9, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(236, 55)
        Me.GroupBox4.TabIndex = 157
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Programming Mode"
        '
        'manual_boot_button
        '
        Me.manual_boot_button.AutoSize = True
        Me.manual_boot_button.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.manual_boot_button.Location = New System.Drawing.Point(125, 25)
        Me.manual_boot_button.Name = "manual_boot_button"
        Me.manual_boot_button.Size = New System.Drawing.Size(99, 20)
        Me.manual_boot_button.TabIndex = 21
        Me.manual_boot_button.Text = "Manual Boot"
        Me.manual_boot_button.UseVisualStyleBackColor = True
        '
        'auto_boot_button
        '
        Me.auto_boot_button.AutoSize = True
        Me.auto_boot_button.Checked = True
        Me.auto_boot_button.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auto_boot_button.Location = New System.Drawing.Point(20, 25)
        Me.auto_boot_button.Name = "auto_boot_button"
        Me.auto_boot_button.Size = New System.Drawing.Size(84, 20)
        Me.auto_boot_button.TabIndex = 20
        Me.auto_boot_button.TabStop = True
        Me.auto_boot_button.Text = "Auto Boot"
        Me.auto_boot_button.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.ee_write)
        Me.GroupBox2.Controls.Add(Me.hex_text_box)
        Me.GroupBox2.Controls.Add(Me.write_hex_browse)
        Me.GroupBox2.Controls.Add(Me.ee_text_box)
        Me.GroupBox2.Controls.Add(Me.write_ee_browse)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.hex_write)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(22, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(919, 115)
        Me.GroupBox2.TabIndex = 152
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Write Program Data"
        '
        'ee_write
        '
        Me.ee_write.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ee_write.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ee_write.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ee_write.Location = New System.Drawing.Point(769, 75)
        Me.ee_write.Name = "ee_write"
        Me.ee_write.Size = New System.Drawing.Size(137, 22)
        Me.ee_write.TabIndex = 6
        Me.ee_write.Text = "Write to Device"
        Me.ee_write.UseVisualStyleBackColor = False
        '
        'hex_text_box
        '
        Me.hex_text_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hex_text_box.BackColor = System.Drawing.Color.White
        Me.hex_text_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hex_text_box.Location = New System.Drawing.Point(96, 30)
        Me.hex_text_box.Name = "hex_text_box"
        Me.hex_text_box.ReadOnly = True
        Me.hex_text_box.Size = New System.Drawing.Size(570, 22)
        Me.hex_text_box.TabIndex = 1
        '
        'write_hex_browse
        '
        Me.write_hex_browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.write_hex_browse.BackColor = System.Drawing.SystemColors.ControlLight
        Me.write_hex_browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.write_hex_browse.Location = New System.Drawing.Point(672, 30)
        Me.write_hex_browse.Name = "write_hex_browse"
        Me.write_hex_browse.Size = New System.Drawing.Size(91, 22)
        Me.write_hex_browse.TabIndex = 2
        Me.write_hex_browse.Text = "Browse..."
        Me.write_hex_browse.UseVisualStyleBackColor = False
        '
        'ee_text_box
        '
        Me.ee_text_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ee_text_box.BackColor = System.Drawing.Color.White
        Me.ee_text_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ee_text_box.Location = New System.Drawing.Point(96, 75)
        Me.ee_text_box.Name = "ee_text_box"
        Me.ee_text_box.ReadOnly = True
        Me.ee_text_box.Size = New System.Drawing.Size(570, 22)
        Me.ee_text_box.TabIndex = 4
        '
        'write_ee_browse
        '
        Me.write_ee_browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.write_ee_browse.BackColor = System.Drawing.SystemColors.ControlLight
        Me.write_ee_browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.write_ee_browse.Location = New System.Drawing.Point(672, 75)
        Me.write_ee_browse.Name = "write_ee_browse"
        Me.write_ee_browse.Size = New System.Drawing.Size(91, 22)
        Me.write_ee_browse.TabIndex = 5
        Me.write_ee_browse.Text = "Browse..."
        Me.write_ee_browse.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "Firmware File:"
        '
        'hex_write
        '
        Me.hex_write.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hex_write.BackColor = System.Drawing.SystemColors.ControlLight
        Me.hex_write.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hex_write.Location = New System.Drawing.Point(769, 30)
        Me.hex_write.Name = "hex_write"
        Me.hex_write.Size = New System.Drawing.Size(137, 22)
        Me.hex_write.TabIndex = 3
        Me.hex_write.Text = "Write to Device"
        Me.hex_write.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 16)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "EEPROM File:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.read_ee_dev_box)
        Me.GroupBox5.Controls.Add(Me.read_ee_file_box)
        Me.GroupBox5.Controls.Add(Me.read_ee_dev)
        Me.GroupBox5.Controls.Add(Me.read_ee_file)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(480, 291)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(241, 82)
        Me.GroupBox5.TabIndex = 159
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Read EEPROM Version"
        '
        'read_ee_dev_box
        '
        Me.read_ee_dev_box.BackColor = System.Drawing.Color.White
        Me.read_ee_dev_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_ee_dev_box.Location = New System.Drawing.Point(7, 53)
        Me.read_ee_dev_box.Name = "read_ee_dev_box"
        Me.read_ee_dev_box.ReadOnly = True
        Me.read_ee_dev_box.Size = New System.Drawing.Size(115, 22)
        Me.read_ee_dev_box.TabIndex = 19
        '
        'read_ee_file_box
        '
        Me.read_ee_file_box.BackColor = System.Drawing.Color.White
        Me.read_ee_file_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_ee_file_box.Location = New System.Drawing.Point(7, 25)
        Me.read_ee_file_box.Name = "read_ee_file_box"
        Me.read_ee_file_box.ReadOnly = True
        Me.read_ee_file_box.Size = New System.Drawing.Size(115, 22)
        Me.read_ee_file_box.TabIndex = 15
        '
        'read_ee_dev
        '
        Me.read_ee_dev.BackColor = System.Drawing.SystemColors.ControlLight
        Me.read_ee_dev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_ee_dev.Location = New System.Drawing.Point(128, 53)
        Me.read_ee_dev.Name = "read_ee_dev"
        Me.read_ee_dev.Size = New System.Drawing.Size(103, 22)
        Me.read_ee_dev.TabIndex = 160
        Me.read_ee_dev.Text = "From Device"
        Me.read_ee_dev.UseVisualStyleBackColor = False
        '
        'read_ee_file
        '
        Me.read_ee_file.BackColor = System.Drawing.SystemColors.ControlLight
        Me.read_ee_file.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_ee_file.Location = New System.Drawing.Point(128, 25)
        Me.read_ee_file.Name = "read_ee_file"
        Me.read_ee_file.Size = New System.Drawing.Size(103, 22)
        Me.read_ee_file.TabIndex = 16
        Me.read_ee_file.Text = "From File..."
        Me.read_ee_file.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.read_firm_dev_box)
        Me.GroupBox6.Controls.Add(Me.read_firm_file_box)
        Me.GroupBox6.Controls.Add(Me.read_firm_dev)
        Me.GroupBox6.Controls.Add(Me.read_firm_file)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(212, 291)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(239, 82)
        Me.GroupBox6.TabIndex = 154
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Read Firmware Version"
        '
        'read_firm_dev_box
        '
        Me.read_firm_dev_box.BackColor = System.Drawing.Color.White
        Me.read_firm_dev_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_firm_dev_box.Location = New System.Drawing.Point(6, 53)
        Me.read_firm_dev_box.Name = "read_firm_dev_box"
        Me.read_firm_dev_box.ReadOnly = True
        Me.read_firm_dev_box.Size = New System.Drawing.Size(121, 22)
        Me.read_firm_dev_box.TabIndex = 17
        '
        'read_firm_file_box
        '
        Me.read_firm_file_box.BackColor = System.Drawing.Color.White
        Me.read_firm_file_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_firm_file_box.Location = New System.Drawing.Point(6, 25)
        Me.read_firm_file_box.Name = "read_firm_file_box"
        Me.read_firm_file_box.ReadOnly = True
        Me.read_firm_file_box.Size = New System.Drawing.Size(121, 22)
        Me.read_firm_file_box.TabIndex = 13
        '
        'read_firm_dev
        '
        Me.read_firm_dev.BackColor = System.Drawing.SystemColors.ControlLight
        Me.read_firm_dev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_firm_dev.Location = New System.Drawing.Point(130, 54)
        Me.read_firm_dev.Name = "read_firm_dev"
        Me.read_firm_dev.Size = New System.Drawing.Size(103, 22)
        Me.read_firm_dev.TabIndex = 18
        Me.read_firm_dev.Text = "From Device"
        Me.read_firm_dev.UseVisualStyleBackColor = False
        '
        'read_firm_file
        '
        Me.read_firm_file.BackColor = System.Drawing.SystemColors.ControlLight
        Me.read_firm_file.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_firm_file.Location = New System.Drawing.Point(130, 25)
        Me.read_firm_file.Name = "read_firm_file"
        Me.read_firm_file.Size = New System.Drawing.Size(103, 22)
        Me.read_firm_file.TabIndex = 14
        Me.read_firm_file.Text = "From File..."
        Me.read_firm_file.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.read_hex_textbox)
        Me.GroupBox1.Controls.Add(Me.read_ee_textbox)
        Me.GroupBox1.Controls.Add(Me.ee_read)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.hex_read)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.read_ee_browse)
        Me.GroupBox1.Controls.Add(Me.read_hex_browse)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(22, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(919, 115)
        Me.GroupBox1.TabIndex = 151
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Read Program Data"
        '
        'read_hex_textbox
        '
        Me.read_hex_textbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.read_hex_textbox.BackColor = System.Drawing.Color.White
        Me.read_hex_textbox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region

End Class
