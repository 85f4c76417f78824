Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim TreeListViewItemCollectionComparer1 As System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer = New System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'TreeListView3
        '
        Me.TreeListView3.Location = New System.Drawing.Point(946, 51)
        Me.TreeListView3.Name = "TreeListView3"
        Me.TreeListView3.Size = New System.Drawing.Size(10, 10)
        Me.TreeListView3.TabIndex = 194
        Me.TreeListView3.UseCompatibleStateImageBehavior = False
        Me.TreeListView3.Visible = False
        '
        'btnSaveNetwork
        '
        Me.btnSaveNetwork.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveNetwork.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSaveNetwork.Location = New System.Drawing.Point(746, 547)
        Me.btnSaveNetwork.Name = "btnSaveNetwork"
        Me.btnSaveNetwork.Size = New System.Drawing.Size(211, 27)
        Me.btnSaveNetwork.TabIndex = 191
        Me.btnSaveNetwork.Text = "Save network to file..."
        Me.btnSaveNetwork.UseVisualStyleBackColor = False
        '
        'get_factory_box
        '
        Me.get_factory_box.AutoSize = True
        Me.get_factory_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.get_factory_box.Location = New System.Drawing.Point(213, 39)
        Me.get_factory_box.Name = "get_factory_box"
        Me.get_factory_box.Size = New System.Drawing.Size(128, 20)
        Me.get_factory_box.TabIndex = 190
        Me.get_factory_box.Text = "Get Factory Info"
        Me.get_factory_box.UseVisualStyleBackColor = True
        '
        'multi_slave_id_label
        '
        Me.multi_slave_id_label.AutoSize = True
        Me.multi_slave_id_label.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multi_slave_id_label.ForeColor = System.Drawing.Color.Red
        Me.multi_slave_id_label.Location = New System.Drawing.Point(21, 546)
        Me.multi_slave_id_label.Name = "multi_slave_id_label"
        Me.multi_slave_id_label.Size = New System.Drawing.Size(406, 16)
        Me.multi_slave_id_label.TabIndex = 189
        Me.multi_slave_id_label.Text = "*WARNING: Multiple Devices share the same MultiHop Radio ID"
        Me.multi_slave_id_label.Visible = False
        '
        'get_sig_quality_box
        '
        Me.get_sig_quality_box.AutoSize = True
        Me.get_sig_quality_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.get_sig_quality_box.Location = New System.Drawing.Point(356, 38)
        Me.get_sig_quality_box.Name = "get_sig_quality_box"
        Me.get_sig_quality_box.Size = New System.Drawing.Size(143, 20)
        Me.get_sig_quality_box.TabIndex = 186
        Me.get_sig_quality_box.Text = "Get Signal Quality"
        Me.get_sig_quality_box.UseVisualStyleBackColor = True
        '
        'network_dr_addressing_label
        '
        Me.network_dr_addressing_label.AutoSize = True
        Me.network_dr_addressing_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.network_dr_addressing_label.Location = New System.Drawing.Point(547, 38)
        Me.network_dr_addressing_label.Margin = New System.Windows.Forms.Padding(0)
        Me.network_dr_addressing_label.Name = "network_dr_addressing_label"
        Me.network_dr_addressing_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.network_dr_addressing_label.Size = New System.Drawing.Size(134, 19)
        Me.network_dr_addressing_label.TabIndex = 188
        Me.network_dr_addressing_label.Text = "Device Address:"
        Me.network_dr_addressing_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'query_network_button
        '
        Me.query_network_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.query_network_button.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.query_network_button.Location = New System.Drawing.Point(780, 34)
        Me.query_network_button.Name = "query_network_button"
        Me.query_network_button.Size = New System.Drawing.Size(117, 27)
        Me.query_network_button.TabIndex = 188
        Me.query_network_button.Text = "Get Network"
        Me.query_network_button.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.BackColor = System.Drawing.Color.White
        Me.GroupBox16.Controls.Add(Me.lblNumDevsInNetwork)
        Me.GroupBox16.Controls.Add(Me.Label6)
        Me.GroupBox16.Controls.Add(Me.TreeListView1)
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(6, 63)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(950, 481)
        Me.GroupBox16.TabIndex = 184
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "My Network"
        '
        'lblNumDevsInNetwork
        '
        Me.lblNumDevsInNetwork.AutoSize = True
        Me.lblNumDevsInNetwork.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumDevsInNetwork.Location = New System.Drawing.Point(243, 28)
        Me.lblNumDevsInNetwork.Margin = New System.Windows.Forms.Padding(0)
        Me.lblNumDevsInNetwork.Name = "lblNumDevsInNetwork"
        Me.lblNumDevsInNetwork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumDevsInNetwork.Size = New System.Drawing.Size(20, 16)
        Me.lblNumDevsInNetwork.TabIndex = 191
        Me.lblNumDevsInNetwork.Text = "---"
        Me.lblNumDevsInNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(225, 16)
        Me.Label6.TabIndex = 190
        Me.Label6.Text = "Number of devices in the network:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TreeListView1
        '
        Me.TreeListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeListView1.BackColor = System.Drawing.Color.White
        Me.TreeListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.c0, Me.c1, Me.c2, Me.c3, Me.c4, Me.c5, Me.c6, Me.c7, Me.c8, Me.c9, Me.c10, Me.c11, Me.c12, Me.c13, Me.c14})
        TreeListViewItemCollectionComparer1.Column = 0
        TreeListViewItemCollectionComparer1.SortOrder = System.Windows.Forms.SortOrder.None
        Me.TreeListView1.Comparer = TreeListViewItemCollectionComparer1
        Me.TreeListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TreeListView1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeListView1.Location = New System.Drawing.Point(16, 55)
        Me.TreeListView1.MultiSelect = False
        Me.TreeListView1.Name = "TreeListView1"
        Me.TreeListView1.PlusMinusLineColor = System.Drawing.Color.Black
        Me.TreeListView1.Size = New System.Drawing.Size(920, 410)
        Me.TreeListView1.SmallImageList = Me.ImageList1
        Me.TreeListView1.Sorting = System.Windows.Forms.SortOrder.None
        Me.TreeListView1.TabIndex = 189
        Me.TreeListView1.UseCompatibleStateImageBehavior = False
        '
        'c0
        '
        Me.c0.Text = "Device"
        Me.c0.Width = 223
        '
        'c1
        '
        Me.c1.Text = "Device Type"
        Me.c1.Width = 84
        '
        'c2
        '
        Me.c2.Text = "MultiHop Radio ID"
        Me.c2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c2.Width = 117
        '
        'c3
        '
        Me.c3.Text = "Device Address"
        Me.c3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c3.Width = 109
        '
        'c4
        '
        Me.c4.Text = "Signal Strength"
        Me.c4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c4.Width = 96
        '
        'c5
        '
        Me.c5.Text = "Green"
        Me.c5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c5.Width = 55
        '
        'c6
        '
        Me.c6.Text = "Yellow"
        Me.c6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c6.Width = 55
        '
        'c7
        '
        Me.c7.Text = "Red"
        Me.c7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c7.Width = 55
        '
        'c8
        '
        Me.c8.Text = "Missed"
        Me.c8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c8.Width = 55
        '
        'c9
        '
        Me.c9.Text = "Model Number"
        Me.c9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c9.Width = 96
        '
        'c10
        '
        Me.c10.Text = "Serial Number"
        Me.c10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c10.Width = 95
        '
        'c11
        '
        Me.c11.Text = "RF Firmware"
        Me.c11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c11.Width = 89
        '
        'c12
        '
        Me.c12.Text = "RF EEPROM"
        Me.c12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c12.Width = 93
        '
        'c13
        '
        Me.c13.Text = "LCD Firmware"
        Me.c13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c13.Width = 94
        '
        'c14
        '
        Me.c14.Text = "LCD EEPROM"
        Me.c14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c14.Width = 120
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.GetSignalQualityToolStripMenuItem, Me.GetFactoryInfoToolStripMenuItem, Me.EditDeviceNameToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 92)
        Me.ContextMenuStrip1.Text = "Get Signal Quality"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "Get Device Info..."
        '
        'GetSignalQualityToolStripMenuItem
        '
        Me.GetSignalQualityToolStripMenuItem.Name = "GetSignalQualityToolStripMenuItem"
        Me.GetSignalQualityToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GetSignalQualityToolStripMenuItem.Text = "Get Signal Quality..."
        '
        'GetFactoryInfoToolStripMenuItem
        '
        Me.GetFactoryInfoToolStripMenuItem.Name = "GetFactoryInfoToolStripMenuItem"
        Me.GetFactoryInfoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GetFactoryInfoToolStripMenuItem.Text = "Get Factory Info..."
        '
        'EditDeviceNameToolStripMenuItem
        '
        Me.EditDeviceNameToolStripMenuItem.Name = "EditDeviceNameToolStripMenuItem"
        Me.EditDeviceNameToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EditDeviceNameToolStripMenuItem.Text = "Edit Device Name"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icon_sureCross_M.png")
        Me.ImageList1.Images.SetKeyName(1, "icon_sureCross_R.png")
        Me.ImageList1.Images.SetKeyName(2, "icon_sureCross_S.png")
        Me.ImageList1.Images.SetKeyName(3, "icon_sureCross_X.png")
        Me.ImageList1.Images.SetKeyName(4, "icon_sureCross_waves.png")
        '
        'query_network_box
        '
        Me.query_network_box.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.query_network_box.Location = New System.Drawing.Point(685, 35)
        Me.query_network_box.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.query_network_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.query_network_box.Name = "query_network_box"
        Me.query_network_box.Size = New System.Drawing.Size(92, 26)
        Me.query_network_box.TabIndex = 187
        Me.query_network_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.query_network_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.AutoScrollMargin = New System.Drawing.Size(0, 25)
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel11)
        Me.TabPage7.Controls.Add(Me.GroupBox22)
        Me.TabPage7.Controls.Add(Me.nv_dr_addressing_label)
        Me.TabPage7.Controls.Add(Me.reg_view_addr)
        Me.TabPage7.Controls.Add(Me.nv_modbus_addressing_label)
        Me.TabPage7.Location = New System.Drawing.Point(4, 28)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(975, 579)
        Me.TabPage7.TabIndex = 9
        Me.TabPage7.Text = "Register View"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.GroupBox17, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.GroupBox19, 0, 1)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(23, 90)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(927, 568)
        Me.TableLayoutPanel11.TabIndex = 200
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox17.AutoSize = True
        Me.GroupBox17.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox17.BackColor = System.Drawing.Color.White
        Me.GroupBox17.Controls.Add(Me.rr_table_7)
        Me.GroupBox17.Controls.Add(Me.rr_table_6)
        Me.GroupBox17.Controls.Add(Me.rr_table_5)
        Me.GroupBox17.Controls.Add(Me.rr_table_4)
        Me.GroupBox17.Controls.Add(Me.GroupBox20)
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        Me.GroupBox17.Controls.Add(Me.rr_table_3)
        Me.GroupBox17.Controls.Add(Me.rr_table_2)
        Me.GroupBox17.Controls.Add(Me.rr_table_1)
        Me.GroupBox17.Controls.Add(Me.rr_table_0)
        Me.GroupBox17.Controls.Add(Me.rr_start_button)
        Me.GroupBox17.Controls.Add(Me.rr_submit_button)
        Me.GroupBox17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(921, 278)
        Me.GroupBox17.TabIndex = 153
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Read Registers"
        '
        'rr_table_7
        '
        Me.rr_table_7.AutoSize = True
        Me.rr_table_7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_7.ColumnCount = 2
        Me.rr_table_7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_7.Controls.Add(Me.Label57, 1, 0)
        Me.rr_table_7.Controls.Add(Me.Label58, 0, 0)
        Me.rr_table_7.Controls.Add(Me.reg_lbl_40, 0, 5)
        Me.rr_table_7.Controls.Add(Me.reg_lbl_39, 0, 4)
        Me.rr_table_7.Controls.Add(Me.reg_lbl_38, 0, 3)
        Me.rr_table_7.Controls.Add(Me.reg_lbl_37, 0, 2)
        Me.rr_table_7.Controls.Add(Me.reg_lbl_36, 0, 1)
        Me.rr_table_7.Controls.Add(Me.reg_box_40, 1, 5)
        Me.rr_table_7.Controls.Add(Me.reg_box_39, 1, 4)
        Me.rr_table_7.Controls.Add(Me.reg_box_38, 1, 3)
        Me.rr_table_7.Controls.Add(Me.reg_box_37, 1, 2)
        Me.rr_table_7.Controls.Add(Me.reg_box_36, 1, 1)
        Me.rr_table_7.Location = New System.Drawing.Point(798, 89)
        Me.rr_table_7.Name = "rr_table_7"
        Me.rr_table_7.RowCount = 6
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rr_table_7.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_7.TabIndex = 203
        Me.rr_table_7.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(46, 5)
        Me.Label57.Margin = New System.Windows.Forms.Padding(5)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(55, 14)
        Me.Label57.TabIndex = 200
        Me.Label57.Text = "Value"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(5, 5)
        Me.Label58.Margin = New System.Windows.Forms.Padding(5)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(31, 14)
        Me.Label58.TabIndex = 199
        Me.Label58.Text = "Reg."
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_40
        '
        Me.reg_lbl_40.AutoSize = True
        Me.reg_lbl_40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_40.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_40.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_40.Name = "reg_lbl_40"
        Me.reg_lbl_40.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_40.TabIndex = 6
        Me.reg_lbl_40.Text = "0000"
        Me.reg_lbl_40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_39
        '
        Me.reg_lbl_39.AutoSize = True
        Me.reg_lbl_39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_39.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_39.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_39.Name = "reg_lbl_39"
        Me.reg_lbl_39.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_39.TabIndex = 4
        Me.reg_lbl_39.Text = "0000"
        Me.reg_lbl_39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_38
        '
        Me.reg_lbl_38.AutoSize = True
        Me.reg_lbl_38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_38.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_38.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_38.Name = "reg_lbl_38"
        Me.reg_lbl_38.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_38.TabIndex = 5
        Me.reg_lbl_38.Text = "0000"
        Me.reg_lbl_38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_37
        '
        Me.reg_lbl_37.AutoSize = True
        Me.reg_lbl_37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_37.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_37.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_37.Name = "reg_lbl_37"
        Me.reg_lbl_37.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_37.TabIndex = 2
        Me.reg_lbl_37.Text = "0000"
        Me.reg_lbl_37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_36
        '
        Me.reg_lbl_36.AutoSize = True
        Me.reg_lbl_36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_36.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_36.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_36.Name = "reg_lbl_36"
        Me.reg_lbl_36.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_36.TabIndex = 0
        Me.reg_lbl_36.Text = "0000"
        Me.reg_lbl_36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_40
        '
        Me.reg_box_40.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_40.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_40.Name = "reg_box_40"
        Me.reg_box_40.ReadOnly = True
        Me.reg_box_40.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_40.TabIndex = 9
        '
        'reg_box_39
        '
        Me.reg_box_39.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_39.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_39.Name = "reg_box_39"
        Me.reg_box_39.ReadOnly = True
        Me.reg_box_39.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_39.TabIndex = 8
        '
        'reg_box_38
        '
        Me.reg_box_38.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_38.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_38.Name = "reg_box_38"
        Me.reg_box_38.ReadOnly = True
        Me.reg_box_38.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_38.TabIndex = 7
        '
        'reg_box_37
        '
        Me.reg_box_37.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_37.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_37.Name = "reg_box_37"
        Me.reg_box_37.ReadOnly = True
        Me.reg_box_37.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_37.TabIndex = 3
        '
        'reg_box_36
        '
        Me.reg_box_36.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_36.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_36.Name = "reg_box_36"
        Me.reg_box_36.ReadOnly = True
        Me.reg_box_36.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_36.TabIndex = 1
        '
        'rr_table_6
        '
        Me.rr_table_6.AutoSize = True
        Me.rr_table_6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_6.ColumnCount = 2
        Me.rr_table_6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_6.Controls.Add(Me.Label65, 0, 0)
        Me.rr_table_6.Controls.Add(Me.reg_lbl_35, 0, 5)
        Me.rr_table_6.Controls.Add(Me.reg_box_32, 1, 2)
        Me.rr_table_6.Controls.Add(Me.reg_lbl_32, 0, 2)
        Me.rr_table_6.Controls.Add(Me.reg_box_31, 1, 1)
        Me.rr_table_6.Controls.Add(Me.reg_lbl_31, 0, 1)
        Me.rr_table_6.Controls.Add(Me.reg_lbl_34, 0, 4)
        Me.rr_table_6.Controls.Add(Me.reg_lbl_33, 0, 3)
        Me.rr_table_6.Controls.Add(Me.reg_box_34, 1, 4)
        Me.rr_table_6.Controls.Add(Me.reg_box_33, 1, 3)
        Me.rr_table_6.Controls.Add(Me.reg_box_35, 1, 5)
        Me.rr_table_6.Controls.Add(Me.Label71, 1, 0)
        Me.rr_table_6.Location = New System.Drawing.Point(686, 89)
        Me.rr_table_6.Name = "rr_table_6"
        Me.rr_table_6.RowCount = 6
        Me.rr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_6.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_6.TabIndex = 202
        Me.rr_table_6.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(5, 5)
        Me.Label65.Margin = New System.Windows.Forms.Padding(5)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(31, 14)
        Me.Label65.TabIndex = 10
        Me.Label65.Text = "Reg."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_35
        '
        Me.reg_lbl_35.AutoSize = True
        Me.reg_lbl_35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_35.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_35.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_35.Name = "reg_lbl_35"
        Me.reg_lbl_35.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_35.TabIndex = 6
        Me.reg_lbl_35.Text = "0000"
        Me.reg_lbl_35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_32
        '
        Me.reg_box_32.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_32.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_32.Name = "reg_box_32"
        Me.reg_box_32.ReadOnly = True
        Me.reg_box_32.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_32.TabIndex = 3
        '
        'reg_lbl_32
        '
        Me.reg_lbl_32.AutoSize = True
        Me.reg_lbl_32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_32.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_32.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_32.Name = "reg_lbl_32"
        Me.reg_lbl_32.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_32.TabIndex = 2
        Me.reg_lbl_32.Text = "0000"
        Me.reg_lbl_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_31
        '
        Me.reg_box_31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_31.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_31.Name = "reg_box_31"
        Me.reg_box_31.ReadOnly = True
        Me.reg_box_31.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_31.TabIndex = 1
        '
        'reg_lbl_31
        '
        Me.reg_lbl_31.AutoSize = True
        Me.reg_lbl_31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_31.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_31.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_31.Name = "reg_lbl_31"
        Me.reg_lbl_31.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_31.TabIndex = 0
        Me.reg_lbl_31.Text = "0000"
        Me.reg_lbl_31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_34
        '
        Me.reg_lbl_34.AutoSize = True
        Me.reg_lbl_34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_34.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_34.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_34.Name = "reg_lbl_34"
        Me.reg_lbl_34.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_34.TabIndex = 4
        Me.reg_lbl_34.Text = "0000"
        Me.reg_lbl_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_33
        '
        Me.reg_lbl_33.AutoSize = True
        Me.reg_lbl_33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_33.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_33.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_33.Name = "reg_lbl_33"
        Me.reg_lbl_33.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_33.TabIndex = 5
        Me.reg_lbl_33.Text = "0000"
        Me.reg_lbl_33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_box_34
        '
        Me.reg_box_34.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_34.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_34.Name = "reg_box_34"
        Me.reg_box_34.ReadOnly = True
        Me.reg_box_34.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_34.TabIndex = 8
        '
        'reg_box_33
        '
        Me.reg_box_33.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_33.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_33.Name = "reg_box_33"
        Me.reg_box_33.ReadOnly = True
        Me.reg_box_33.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_33.TabIndex = 7
        '
        'reg_box_35
        '
        Me.reg_box_35.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_35.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_35.Name = "reg_box_35"
        Me.reg_box_35.ReadOnly = True
        Me.reg_box_35.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_35.TabIndex = 9
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(46, 5)
        Me.Label71.Margin = New System.Windows.Forms.Padding(5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(55, 14)
        Me.Label71.TabIndex = 198
        Me.Label71.Text = "Value"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rr_table_5
        '
        Me.rr_table_5.AutoSize = True
        Me.rr_table_5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_5.ColumnCount = 2
        Me.rr_table_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_5.Controls.Add(Me.Label72, 0, 0)
        Me.rr_table_5.Controls.Add(Me.reg_lbl_30, 0, 5)
        Me.rr_table_5.Controls.Add(Me.reg_lbl_29, 0, 4)
        Me.rr_table_5.Controls.Add(Me.reg_lbl_28, 0, 3)
        Me.rr_table_5.Controls.Add(Me.reg_lbl_27, 0, 2)
        Me.rr_table_5.Controls.Add(Me.reg_lbl_26, 0, 1)
        Me.rr_table_5.Controls.Add(Me.reg_box_30, 1, 5)
        Me.rr_table_5.Controls.Add(Me.reg_box_29, 1, 4)
        Me.rr_table_5.Controls.Add(Me.reg_box_28, 1, 3)
        Me.rr_table_5.Controls.Add(Me.reg_box_27, 1, 2)
        Me.rr_table_5.Controls.Add(Me.reg_box_26, 1, 1)
        Me.rr_table_5.Controls.Add(Me.Label78, 1, 0)
        Me.rr_table_5.Location = New System.Drawing.Point(574, 89)
        Me.rr_table_5.Name = "rr_table_5"
        Me.rr_table_5.RowCount = 6
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.rr_table_5.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_5.TabIndex = 201
        Me.rr_table_5.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(5, 5)
        Me.Label72.Margin = New System.Windows.Forms.Padding(5)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(31, 14)
        Me.Label72.TabIndex = 199
        Me.Label72.Text = "Reg."
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_30
        '
        Me.reg_lbl_30.AutoSize = True
        Me.reg_lbl_30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_30.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_30.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_30.Name = "reg_lbl_30"
        Me.reg_lbl_30.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_30.TabIndex = 6
        Me.reg_lbl_30.Text = "0000"
        Me.reg_lbl_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_29
        '
        Me.reg_lbl_29.AutoSize = True
        Me.reg_lbl_29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_29.Location = New System.Drawing.Point(5, 113)
        Me.reg_lbl_29.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_29.Name = "reg_lbl_29"
        Me.reg_lbl_29.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_29.TabIndex = 4
        Me.reg_lbl_29.Text = "0000"
        Me.reg_lbl_29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_28
        '
        Me.reg_lbl_28.AutoSize = True
        Me.reg_lbl_28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_28.Location = New System.Drawing.Point(5, 85)
        Me.reg_lbl_28.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_28.Name = "reg_lbl_28"
        Me.reg_lbl_28.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_28.TabIndex = 5
        Me.reg_lbl_28.Text = "0000"
        Me.reg_lbl_28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_27
        '
        Me.reg_lbl_27.AutoSize = True
        Me.reg_lbl_27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_27.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_27.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_27.Name = "reg_lbl_27"
        Me.reg_lbl_27.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_27.TabIndex = 2
        Me.reg_lbl_27.Text = "0000"
        Me.reg_lbl_27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_26
        '
        Me.reg_lbl_26.AutoSize = True
        Me.reg_lbl_26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_26.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_26.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_26.Name = "reg_lbl_26"
        Me.reg_lbl_26.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_26.TabIndex = 0
        Me.reg_lbl_26.Text = "0000"
        Me.reg_lbl_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_26.Visible = False
        '
        'reg_box_30
        '
        Me.reg_box_30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_30.Location = New System.Drawing.Point(44, 139)
        Me.reg_box_30.Name = "reg_box_30"
        Me.reg_box_30.ReadOnly = True
        Me.reg_box_30.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_30.TabIndex = 9
        '
        'reg_box_29
        '
        Me.reg_box_29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_29.Location = New System.Drawing.Point(44, 111)
        Me.reg_box_29.Name = "reg_box_29"
        Me.reg_box_29.ReadOnly = True
        Me.reg_box_29.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_29.TabIndex = 8
        '
        'reg_box_28
        '
        Me.reg_box_28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_28.Location = New System.Drawing.Point(44, 83)
        Me.reg_box_28.Name = "reg_box_28"
        Me.reg_box_28.ReadOnly = True
        Me.reg_box_28.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_28.TabIndex = 7
        '
        'reg_box_27
        '
        Me.reg_box_27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_27.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_27.Name = "reg_box_27"
        Me.reg_box_27.ReadOnly = True
        Me.reg_box_27.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_27.TabIndex = 3
        '
        'reg_box_26
        '
        Me.reg_box_26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_26.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_26.Name = "reg_box_26"
        Me.reg_box_26.ReadOnly = True
        Me.reg_box_26.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_26.TabIndex = 1
        Me.reg_box_26.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(46, 5)
        Me.Label78.Margin = New System.Windows.Forms.Padding(5)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(55, 14)
        Me.Label78.TabIndex = 200
        Me.Label78.Text = "Value"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rr_table_4
        '
        Me.rr_table_4.AutoSize = True
        Me.rr_table_4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rr_table_4.ColumnCount = 2
        Me.rr_table_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.rr_table_4.Controls.Add(Me.Label80, 0, 0)
        Me.rr_table_4.Controls.Add(Me.reg_lbl_25, 0, 5)
        Me.rr_table_4.Controls.Add(Me.reg_box_22, 1, 2)
        Me.rr_table_4.Controls.Add(Me.reg_lbl_22, 0, 2)
        Me.rr_table_4.Controls.Add(Me.reg_box_21, 1, 1)
        Me.rr_table_4.Controls.Add(Me.reg_lbl_21, 0, 1)
        Me.rr_table_4.Controls.Add(Me.reg_lbl_24, 0, 4)
        Me.rr_table_4.Controls.Add(Me.reg_lbl_23, 0, 3)
        Me.rr_table_4.Controls.Add(Me.reg_box_24, 1, 4)
        Me.rr_table_4.Controls.Add(Me.reg_box_23, 1, 3)
        Me.rr_table_4.Controls.Add(Me.reg_box_25, 1, 5)
        Me.rr_table_4.Controls.Add(Me.Label86, 1, 0)
        Me.rr_table_4.Location = New System.Drawing.Point(462, 89)
        Me.rr_table_4.Name = "rr_table_4"
        Me.rr_table_4.RowCount = 6
        Me.rr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.rr_table_4.Size = New System.Drawing.Size(106, 164)
        Me.rr_table_4.TabIndex = 200
        Me.rr_table_4.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(5, 5)
        Me.Label80.Margin = New System.Windows.Forms.Padding(5)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(31, 14)
        Me.Label80.TabIndex = 10
        Me.Label80.Text = "Reg."
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_25
        '
        Me.reg_lbl_25.AutoSize = True
        Me.reg_lbl_25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_25.Location = New System.Drawing.Point(5, 141)
        Me.reg_lbl_25.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_25.Name = "reg_lbl_25"
        Me.reg_lbl_25.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_25.TabIndex = 6
        Me.reg_lbl_25.Text = "0000"
        Me.reg_lbl_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_25.Visible = False
        '
        'reg_box_22
        '
        Me.reg_box_22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_22.Location = New System.Drawing.Point(44, 55)
        Me.reg_box_22.Name = "reg_box_22"
        Me.reg_box_22.ReadOnly = True
        Me.reg_box_22.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_22.TabIndex = 3
        Me.reg_box_22.Visible = False
        '
        'reg_lbl_22
        '
        Me.reg_lbl_22.AutoSize = True
        Me.reg_lbl_22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_22.Location = New System.Drawing.Point(5, 57)
        Me.reg_lbl_22.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_22.Name = "reg_lbl_22"
        Me.reg_lbl_22.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_22.TabIndex = 2
        Me.reg_lbl_22.Text = "0000"
        Me.reg_lbl_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.reg_lbl_22.Visible = False
        '
        'reg_box_21
        '
        Me.reg_box_21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.reg_box_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_box_21.Location = New System.Drawing.Point(44, 27)
        Me.reg_box_21.Name = "reg_box_21"
        Me.reg_box_21.ReadOnly = True
        Me.reg_box_21.Size = New System.Drawing.Size(59, 22)
        Me.reg_box_21.TabIndex = 1
        '
        'reg_lbl_21
        '
        Me.reg_lbl_21.AutoSize = True
        Me.reg_lbl_21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg_lbl_21.Location = New System.Drawing.Point(5, 29)
        Me.reg_lbl_21.Margin = New System.Windows.Forms.Padding(5)
        Me.reg_lbl_21.Name = "reg_lbl_21"
        Me.reg_lbl_21.Size = New System.Drawing.Size(31, 18)
        Me.reg_lbl_21.TabIndex = 0
        Me.reg_lbl_21.Text = "0000"
        Me.reg_lbl_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg_lbl_24
        '
        Me.reg_lbl_24.AutoSize = True
        Me.reg_lbl_24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reg_lbl_24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
