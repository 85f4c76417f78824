Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Location = New System.Drawing.Point(622, 22)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(84, 16)
        Me.LinkLabel3.TabIndex = 192
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Collapse All"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.LinkLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.LinkColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel5.Location = New System.Drawing.Point(711, 22)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(77, 16)
        Me.LinkLabel5.TabIndex = 191
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Expand All"
        '
        'dr_addressing_label
        '
        Me.dr_addressing_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dr_addressing_label.Location = New System.Drawing.Point(557, 29)
        Me.dr_addressing_label.Margin = New System.Windows.Forms.Padding(0)
        Me.dr_addressing_label.Name = "dr_addressing_label"
        Me.dr_addressing_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dr_addressing_label.Size = New System.Drawing.Size(135, 19)
        Me.dr_addressing_label.TabIndex = 179
        Me.dr_addressing_label.Text = "Device Address:"
        Me.dr_addressing_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cfgSubmit
        '
        Me.cfgSubmit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cfgSubmit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfgSubmit.Location = New System.Drawing.Point(790, 25)
        Me.cfgSubmit.Name = "cfgSubmit"
        Me.cfgSubmit.Size = New System.Drawing.Size(90, 27)
        Me.cfgSubmit.TabIndex = 144
        Me.cfgSubmit.Text = "Get"
        Me.cfgSubmit.UseVisualStyleBackColor = False
        '
        'm_addressing_label
        '
        Me.m_addressing_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_addressing_label.Location = New System.Drawing.Point(540, 29)
        Me.m_addressing_label.Margin = New System.Windows.Forms.Padding(0)
        Me.m_addressing_label.Name = "m_addressing_label"
        Me.m_addressing_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.m_addressing_label.Size = New System.Drawing.Size(152, 19)
        Me.m_addressing_label.TabIndex = 6
        Me.m_addressing_label.Text = "MultiHop Radio ID:"
        Me.m_addressing_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'slave_id
        '
        Me.slave_id.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slave_id.Location = New System.Drawing.Point(695, 25)
        Me.slave_id.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.slave_id.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.slave_id.Name = "slave_id"
        Me.slave_id.Size = New System.Drawing.Size(92, 26)
        Me.slave_id.TabIndex = 7
        Me.slave_id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.slave_id.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.gbMappingVals)
        Me.TabPage1.Controls.Add(Me.gbRegMapping)
        Me.TabPage1.Controls.Add(Me.lbl_mapping_addressing_label)
        Me.TabPage1.Controls.Add(Me.lbl_mapping_addressing)
        Me.TabPage1.Controls.Add(Me.nudRegMapping)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(961, 547)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Register Aliasing"
        '
        'gbMappingVals
        '
        Me.gbMappingVals.Controls.Add(Me.btnSendRegMapVals)
        Me.gbMappingVals.Controls.Add(Me.TableLayoutPanel4)
        Me.gbMappingVals.Controls.Add(Me.btnGetRegMapVals)
        Me.gbMappingVals.Location = New System.Drawing.Point(493, 56)
        Me.gbMappingVals.Name = "gbMappingVals"
        Me.gbMappingVals.Size = New System.Drawing.Size(311, 479)
        Me.gbMappingVals.TabIndex = 201
        Me.gbMappingVals.TabStop = False
        Me.gbMappingVals.Text = "Register Content (101 - 116)"
        '
        'btnSendRegMapVals
        '
        Me.btnSendRegMapVals.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSendRegMapVals.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendRegMapVals.Location = New System.Drawing.Point(207, 76)
        Me.btnSendRegMapVals.Name = "btnSendRegMapVals"
        Me.btnSendRegMapVals.Size = New System.Drawing.Size(90, 27)
        Me.btnSendRegMapVals.TabIndex = 199
        Me.btnSendRegMapVals.Text = "Send"
        Me.btnSendRegMapVals.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_16, 1, 16)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_14, 1, 14)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_13, 1, 13)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_12, 1, 12)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_11, 1, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_10, 1, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_9, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_8, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_7, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_6, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_5, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_4, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_3, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_2, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label73, 0, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.Label74, 0, 12)
        Me.TableLayoutPanel4.Controls.Add(Me.Label75, 0, 13)
        Me.TableLayoutPanel4.Controls.Add(Me.Label76, 0, 14)
        Me.TableLayoutPanel4.Controls.Add(Me.Label77, 0, 15)
        Me.TableLayoutPanel4.Controls.Add(Me.Label81, 0, 16)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_15, 1, 15)
        Me.TableLayoutPanel4.Controls.Add(Me.Label67, 0, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.Label69, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Label70, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label68, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label33, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label66, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.nudRegMap_1, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label34, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label35, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label36, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label37, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label41, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(31, 37)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 17
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(158, 442)
        Me.TableLayoutPanel4.TabIndex = 195
        '
        'nudRegMap_16
        '
        Me.nudRegMap_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_16.Location = New System.Drawing.Point(39, 418)
        Me.nudRegMap_16.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_16.Name = "nudRegMap_16"
        Me.nudRegMap_16.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_16.TabIndex = 216
        '
        'nudRegMap_14
        '
        Me.nudRegMap_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_14.Location = New System.Drawing.Point(39, 368)
        Me.nudRegMap_14.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_14.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_14.Name = "nudRegMap_14"
        Me.nudRegMap_14.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_14.TabIndex = 214
        '
        'nudRegMap_13
        '
        Me.nudRegMap_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_13.Location = New System.Drawing.Point(39, 343)
        Me.nudRegMap_13.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_13.Name = "nudRegMap_13"
        Me.nudRegMap_13.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_13.TabIndex = 213
        '
        'nudRegMap_12
        '
        Me.nudRegMap_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_12.Location = New System.Drawing.Point(39, 318)
        Me.nudRegMap_12.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_12.Name = "nudRegMap_12"
        Me.nudRegMap_12.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_12.TabIndex = 212
        '
        'nudRegMap_11
        '
        Me.nudRegMap_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_11.Location = New System.Drawing.Point(39, 293)
        Me.nudRegMap_11.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_11.Name = "nudRegMap_11"
        Me.nudRegMap_11.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_11.TabIndex = 211
        '
        'nudRegMap_10
        '
        Me.nudRegMap_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_10.Location = New System.Drawing.Point(39, 268)
        Me.nudRegMap_10.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_10.Name = "nudRegMap_10"
        Me.nudRegMap_10.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_10.TabIndex = 210
        '
        'nudRegMap_9
        '
        Me.nudRegMap_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_9.Location = New System.Drawing.Point(39, 243)
        Me.nudRegMap_9.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_9.Name = "nudRegMap_9"
        Me.nudRegMap_9.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_9.TabIndex = 209
        '
        'nudRegMap_8
        '
        Me.nudRegMap_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_8.Location = New System.Drawing.Point(39, 218)
        Me.nudRegMap_8.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_8.Name = "nudRegMap_8"
        Me.nudRegMap_8.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_8.TabIndex = 208
        '
        'nudRegMap_7
        '
        Me.nudRegMap_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_7.Location = New System.Drawing.Point(39, 193)
        Me.nudRegMap_7.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_7.Name = "nudRegMap_7"
        Me.nudRegMap_7.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_7.TabIndex = 207
        '
        'nudRegMap_6
        '
        Me.nudRegMap_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_6.Location = New System.Drawing.Point(39, 168)
        Me.nudRegMap_6.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_6.Name = "nudRegMap_6"
        Me.nudRegMap_6.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_6.TabIndex = 206
        '
        'nudRegMap_5
        '
        Me.nudRegMap_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_5.Location = New System.Drawing.Point(39, 143)
        Me.nudRegMap_5.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_5.Name = "nudRegMap_5"
        Me.nudRegMap_5.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_5.TabIndex = 205
        '
        'nudRegMap_4
        '
        Me.nudRegMap_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_4.Location = New System.Drawing.Point(39, 118)
        Me.nudRegMap_4.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_4.Name = "nudRegMap_4"
        Me.nudRegMap_4.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_4.TabIndex = 204
        '
        'nudRegMap_3
        '
        Me.nudRegMap_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_3.Location = New System.Drawing.Point(39, 93)
        Me.nudRegMap_3.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_3.Name = "nudRegMap_3"
        Me.nudRegMap_3.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_3.TabIndex = 203
        '
        'nudRegMap_2
        '
        Me.nudRegMap_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_2.Location = New System.Drawing.Point(39, 68)
        Me.nudRegMap_2.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_2.Name = "nudRegMap_2"
        Me.nudRegMap_2.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_2.TabIndex = 203
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Gray
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(1, 292)
        Me.Label73.Margin = New System.Windows.Forms.Padding(0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(36, 24)
        Me.Label73.TabIndex = 200
        Me.Label73.Text = "11"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Gray
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(1, 317)
        Me.Label74.Margin = New System.Windows.Forms.Padding(0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(36, 24)
        Me.Label74.TabIndex = 201
        Me.Label74.Text = "12"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Gray
        Me.Label75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(1, 342)
        Me.Label75.Margin = New System.Windows.Forms.Padding(0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(36, 24)
        Me.Label75.TabIndex = 202
        Me.Label75.Text = "13"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Gray
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(1, 367)
        Me.Label76.Margin = New System.Windows.Forms.Padding(0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(36, 24)
        Me.Label76.TabIndex = 203
        Me.Label76.Text = "14"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Gray
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(1, 392)
        Me.Label77.Margin = New System.Windows.Forms.Padding(0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(36, 24)
        Me.Label77.TabIndex = 204
        Me.Label77.Text = "15"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Gray
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(1, 417)
        Me.Label81.Margin = New System.Windows.Forms.Padding(0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(36, 24)
        Me.Label81.TabIndex = 205
        Me.Label81.Text = "16"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRegMap_15
        '
        Me.nudRegMap_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_15.Location = New System.Drawing.Point(39, 393)
        Me.nudRegMap_15.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_15.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_15.Name = "nudRegMap_15"
        Me.nudRegMap_15.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_15.TabIndex = 215
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Gray
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(1, 267)
        Me.Label67.Margin = New System.Windows.Forms.Padding(0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(36, 24)
        Me.Label67.TabIndex = 200
        Me.Label67.Text = "10"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Gray
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(1, 242)
        Me.Label69.Margin = New System.Windows.Forms.Padding(0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(36, 24)
        Me.Label69.TabIndex = 201
        Me.Label69.Text = "9"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Gray
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(1, 217)
        Me.Label70.Margin = New System.Windows.Forms.Padding(0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(36, 24)
        Me.Label70.TabIndex = 202
        Me.Label70.Text = "8"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Gray
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(1, 192)
        Me.Label68.Margin = New System.Windows.Forms.Padding(0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(36, 24)
        Me.Label68.TabIndex = 201
        Me.Label68.Text = "7"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Gray
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(1, 1)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Label30.Size = New System.Drawing.Size(36, 40)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "       "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Gray
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(1, 142)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 24)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "5"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Gray
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(1, 167)
        Me.Label66.Margin = New System.Windows.Forms.Padding(0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(36, 24)
        Me.Label66.TabIndex = 199
        Me.Label66.Text = "6"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRegMap_1
        '
        Me.nudRegMap_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMap_1.Location = New System.Drawing.Point(39, 43)
        Me.nudRegMap_1.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMap_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMap_1.Name = "nudRegMap_1"
        Me.nudRegMap_1.Size = New System.Drawing.Size(117, 22)
        Me.nudRegMap_1.TabIndex = 202
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Gray
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(1, 67)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 24)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gray
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(1, 42)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 24)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Gray
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(1, 117)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 24)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "4"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Gray
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(1, 92)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 24)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "3"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Gray
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(38, 1)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(119, 40)
        Me.Label41.TabIndex = 198
        Me.Label41.Text = "Register Content"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGetRegMapVals
        '
        Me.btnGetRegMapVals.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnGetRegMapVals.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetRegMapVals.Location = New System.Drawing.Point(207, 29)
        Me.btnGetRegMapVals.Name = "btnGetRegMapVals"
        Me.btnGetRegMapVals.Size = New System.Drawing.Size(90, 27)
        Me.btnGetRegMapVals.TabIndex = 197
        Me.btnGetRegMapVals.Text = "Get"
        Me.btnGetRegMapVals.UseVisualStyleBackColor = False
        '
        'gbRegMapping
        '
        Me.gbRegMapping.Controls.Add(Me.btnSendRegMap)
        Me.gbRegMapping.Controls.Add(Me.btnGetRegMap)
        Me.gbRegMapping.Controls.Add(Me.TableLayoutPanel8)
        Me.gbRegMapping.Location = New System.Drawing.Point(111, 56)
        Me.gbRegMapping.Name = "gbRegMapping"
        Me.gbRegMapping.Size = New System.Drawing.Size(310, 479)
        Me.gbRegMapping.TabIndex = 200
        Me.gbRegMapping.TabStop = False
        Me.gbRegMapping.Text = "Alias Registers (601 - 616)"
        '
        'btnSendRegMap
        '
        Me.btnSendRegMap.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSendRegMap.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendRegMap.Location = New System.Drawing.Point(201, 76)
        Me.btnSendRegMap.Name = "btnSendRegMap"
        Me.btnSendRegMap.Size = New System.Drawing.Size(90, 27)
        Me.btnSendRegMap.TabIndex = 199
        Me.btnSendRegMap.Text = "Send"
        Me.btnSendRegMap.UseVisualStyleBackColor = False
        '
        'btnGetRegMap
        '
        Me.btnGetRegMap.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnGetRegMap.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetRegMap.Location = New System.Drawing.Point(201, 29)
        Me.btnGetRegMap.Name = "btnGetRegMap"
        Me.btnGetRegMap.Size = New System.Drawing.Size(90, 27)
        Me.btnGetRegMap.TabIndex = 197
        Me.btnGetRegMap.Text = "Get"
        Me.btnGetRegMap.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_16, 1, 16)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_14, 1, 14)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_13, 1, 13)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_12, 1, 12)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_11, 1, 11)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_10, 1, 10)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_9, 1, 9)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_8, 1, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_7, 1, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_6, 1, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_5, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_4, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_3, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_2, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label42, 0, 11)
        Me.TableLayoutPanel8.Controls.Add(Me.Label43, 0, 12)
        Me.TableLayoutPanel8.Controls.Add(Me.Label44, 0, 13)
        Me.TableLayoutPanel8.Controls.Add(Me.Label45, 0, 14)
        Me.TableLayoutPanel8.Controls.Add(Me.Label49, 0, 15)
        Me.TableLayoutPanel8.Controls.Add(Me.Label50, 0, 16)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_15, 1, 15)
        Me.TableLayoutPanel8.Controls.Add(Me.Label51, 0, 10)
        Me.TableLayoutPanel8.Controls.Add(Me.Label52, 0, 9)
        Me.TableLayoutPanel8.Controls.Add(Me.Label53, 0, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.Label59, 0, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.Label60, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label62, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.Label63, 0, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.nudRegMapVals_1, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label64, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label82, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label83, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.Label84, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.Label85, 1, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(19, 38)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 17
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(155, 442)
        Me.TableLayoutPanel8.TabIndex = 196
        '
        'nudRegMapVals_16
        '
        Me.nudRegMapVals_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_16.Location = New System.Drawing.Point(39, 418)
        Me.nudRegMapVals_16.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_16.Name = "nudRegMapVals_16"
        Me.nudRegMapVals_16.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_16.TabIndex = 216
        Me.nudRegMapVals_16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRegMapVals_14
        '
        Me.nudRegMapVals_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_14.Location = New System.Drawing.Point(39, 368)
        Me.nudRegMapVals_14.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_14.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_14.Name = "nudRegMapVals_14"
        Me.nudRegMapVals_14.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_14.TabIndex = 214
        Me.nudRegMapVals_14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRegMapVals_13
        '
        Me.nudRegMapVals_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_13.Location = New System.Drawing.Point(39, 343)
        Me.nudRegMapVals_13.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_13.Name = "nudRegMapVals_13"
        Me.nudRegMapVals_13.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_13.TabIndex = 213
        Me.nudRegMapVals_13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRegMapVals_12
        '
        Me.nudRegMapVals_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_12.Location = New System.Drawing.Point(39, 318)
        Me.nudRegMapVals_12.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_12.Name = "nudRegMapVals_12"
        Me.nudRegMapVals_12.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_12.TabIndex = 212
        Me.nudRegMapVals_12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRegMapVals_11
        '
        Me.nudRegMapVals_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_11.Location = New System.Drawing.Point(39, 293)
        Me.nudRegMapVals_11.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_11.Name = "nudRegMapVals_11"
        Me.nudRegMapVals_11.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_11.TabIndex = 211
        Me.nudRegMapVals_11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRegMapVals_10
        '
        Me.nudRegMapVals_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_10.Location = New System.Drawing.Point(39, 268)
        Me.nudRegMapVals_10.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_10.Name = "nudRegMapVals_10"
        Me.nudRegMapVals_10.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_10.TabIndex = 210
        Me.nudRegMapVals_10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRegMapVals_9
        '
        Me.nudRegMapVals_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_9.Location = New System.Drawing.Point(39, 243)
        Me.nudRegMapVals_9.Margin = New System.Windows.Forms.Padding(1)
    End Sub

End Class
