Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        'nudRegMapVals_9
        Me.nudRegMapVals_9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_9.Name = "nudRegMapVals_9"
        Me.nudRegMapVals_9.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_9.TabIndex = 209
        Me.nudRegMapVals_9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_8
        Me.nudRegMapVals_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_8.Location = New System.Drawing.Point(39, 218)
        Me.nudRegMapVals_8.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_8.Name = "nudRegMapVals_8"
        Me.nudRegMapVals_8.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_8.TabIndex = 208
        Me.nudRegMapVals_8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_7
        Me.nudRegMapVals_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_7.Location = New System.Drawing.Point(39, 193)
        Me.nudRegMapVals_7.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_7.Name = "nudRegMapVals_7"
        Me.nudRegMapVals_7.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_7.TabIndex = 207
        Me.nudRegMapVals_7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_6
        Me.nudRegMapVals_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_6.Location = New System.Drawing.Point(39, 168)
        Me.nudRegMapVals_6.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_6.Name = "nudRegMapVals_6"
        Me.nudRegMapVals_6.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_6.TabIndex = 206
        Me.nudRegMapVals_6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_5
        Me.nudRegMapVals_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_5.Location = New System.Drawing.Point(39, 143)
        Me.nudRegMapVals_5.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_5.Name = "nudRegMapVals_5"
        Me.nudRegMapVals_5.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_5.TabIndex = 205
        Me.nudRegMapVals_5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_4
        Me.nudRegMapVals_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_4.Location = New System.Drawing.Point(39, 118)
        Me.nudRegMapVals_4.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_4.Name = "nudRegMapVals_4"
        Me.nudRegMapVals_4.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_4.TabIndex = 204
        Me.nudRegMapVals_4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_3
        Me.nudRegMapVals_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_3.Location = New System.Drawing.Point(39, 93)
        Me.nudRegMapVals_3.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_3.Name = "nudRegMapVals_3"
        Me.nudRegMapVals_3.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_3.TabIndex = 203
        Me.nudRegMapVals_3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'nudRegMapVals_2
        Me.nudRegMapVals_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_2.Location = New System.Drawing.Point(39, 68)
        Me.nudRegMapVals_2.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_2.Name = "nudRegMapVals_2"
        Me.nudRegMapVals_2.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_2.TabIndex = 203
        Me.nudRegMapVals_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Gray
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(1, 292)
        Me.Label42.Margin = New System.Windows.Forms.Padding(0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(36, 24)
        Me.Label42.TabIndex = 200
        Me.Label42.Text = "11"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Gray
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(1, 317)
        Me.Label43.Margin = New System.Windows.Forms.Padding(0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 24)
        Me.Label43.TabIndex = 201
        Me.Label43.Text = "12"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Gray
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(1, 342)
        Me.Label44.Margin = New System.Windows.Forms.Padding(0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 24)
        Me.Label44.TabIndex = 202
        Me.Label44.Text = "13"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Gray
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(1, 367)
        Me.Label45.Margin = New System.Windows.Forms.Padding(0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 24)
        Me.Label45.TabIndex = 203
        Me.Label45.Text = "14"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Gray
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(1, 392)
        Me.Label49.Margin = New System.Windows.Forms.Padding(0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(36, 24)
        Me.Label49.TabIndex = 204
        Me.Label49.Text = "15"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Gray
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(1, 417)
        Me.Label50.Margin = New System.Windows.Forms.Padding(0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 24)
        Me.Label50.TabIndex = 205
        Me.Label50.Text = "16"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRegMapVals_15
        Me.nudRegMapVals_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_15.Location = New System.Drawing.Point(39, 393)
        Me.nudRegMapVals_15.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_15.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_15.Name = "nudRegMapVals_15"
        Me.nudRegMapVals_15.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_15.TabIndex = 215
        Me.nudRegMapVals_15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Gray
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(1, 267)
        Me.Label51.Margin = New System.Windows.Forms.Padding(0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 24)
        Me.Label51.TabIndex = 200
        Me.Label51.Text = "10"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Gray
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(1, 242)
        Me.Label52.Margin = New System.Windows.Forms.Padding(0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 24)
        Me.Label52.TabIndex = 201
        Me.Label52.Text = "9"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Gray
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(1, 217)
        Me.Label53.Margin = New System.Windows.Forms.Padding(0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 24)
        Me.Label53.TabIndex = 202
        Me.Label53.Text = "8"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Gray
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(1, 192)
        Me.Label59.Margin = New System.Windows.Forms.Padding(0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(36, 24)
        Me.Label59.TabIndex = 201
        Me.Label59.Text = "7"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Gray
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(1, 1)
        Me.Label60.Margin = New System.Windows.Forms.Padding(0)
        Me.Label60.Name = "Label60"
        Me.Label60.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Label60.Size = New System.Drawing.Size(36, 40)
        Me.Label60.TabIndex = 10
        Me.Label60.Text = "       "
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Gray
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(1, 142)
        Me.Label62.Margin = New System.Windows.Forms.Padding(0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(36, 24)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "5"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Gray
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(1, 167)
        Me.Label63.Margin = New System.Windows.Forms.Padding(0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(36, 24)
        Me.Label63.TabIndex = 199
        Me.Label63.Text = "6"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRegMapVals_1
        Me.nudRegMapVals_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapVals_1.Location = New System.Drawing.Point(39, 43)
        Me.nudRegMapVals_1.Margin = New System.Windows.Forms.Padding(1)
        Me.nudRegMapVals_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegMapVals_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapVals_1.Name = "nudRegMapVals_1"
        Me.nudRegMapVals_1.Size = New System.Drawing.Size(114, 22)
        Me.nudRegMapVals_1.TabIndex = 202
        Me.nudRegMapVals_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Gray
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(1, 67)
        Me.Label64.Margin = New System.Windows.Forms.Padding(0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(36, 24)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "2"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Gray
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(1, 42)
        Me.Label82.Margin = New System.Windows.Forms.Padding(0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(36, 24)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "1"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label83
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Gray
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(1, 117)
        Me.Label83.Margin = New System.Windows.Forms.Padding(0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(36, 24)
        Me.Label83.TabIndex = 4
        Me.Label83.Text = "4"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label84
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Gray
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(1, 92)
        Me.Label84.Margin = New System.Windows.Forms.Padding(0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(36, 24)
        Me.Label84.TabIndex = 5
        Me.Label84.Text = "3"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label85
        Me.Label85.BackColor = System.Drawing.Color.Gray
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(38, 1)
        Me.Label85.Margin = New System.Windows.Forms.Padding(0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(116, 40)
        Me.Label85.TabIndex = 198
        Me.Label85.Text = "Source Register"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbl_mapping_addressing_label
        Me.lbl_mapping_addressing_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mapping_addressing_label.Location = New System.Drawing.Point(715, 21)
        Me.lbl_mapping_addressing_label.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_mapping_addressing_label.Name = "lbl_mapping_addressing_label"
        Me.lbl_mapping_addressing_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_mapping_addressing_label.Size = New System.Drawing.Size(135, 19)
        Me.lbl_mapping_addressing_label.TabIndex = 183
        Me.lbl_mapping_addressing_label.Text = "Device Address:"
        Me.lbl_mapping_addressing_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lbl_mapping_addressing
        Me.lbl_mapping_addressing.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mapping_addressing.Location = New System.Drawing.Point(698, 21)
        Me.lbl_mapping_addressing.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_mapping_addressing.Name = "lbl_mapping_addressing"
        Me.lbl_mapping_addressing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_mapping_addressing.Size = New System.Drawing.Size(152, 19)
        Me.lbl_mapping_addressing.TabIndex = 180
        Me.lbl_mapping_addressing.Text = "MultiHop Radio ID:"
        Me.lbl_mapping_addressing.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudRegMapping
        Me.nudRegMapping.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRegMapping.Location = New System.Drawing.Point(853, 17)
        Me.nudRegMapping.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudRegMapping.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRegMapping.Name = "nudRegMapping"
        Me.nudRegMapping.Size = New System.Drawing.Size(92, 26)
        Me.nudRegMapping.TabIndex = 181
        Me.nudRegMapping.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudRegMapping.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'TabPage10
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.BackColor = System.Drawing.Color.White
        Me.TabPage10.Controls.Add(Me.GroupBox11)
        Me.TabPage10.Controls.Add(Me.GroupBox10)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(961, 547)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "Save/Load"
        'GroupBox11
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(13, 150)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox11.Size = New System.Drawing.Size(934, 338)
        Me.GroupBox11.TabIndex = 184
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Load Device Configuration"
        'TableLayoutPanel3
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox12, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox13, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(16, 39)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(905, 280)
        Me.TableLayoutPanel3.TabIndex = 202
        'GroupBox12
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.app_param_cb)
        Me.GroupBox12.Controls.Add(Me.network_param_cb)
        Me.GroupBox12.Controls.Add(Me.radio_param_cb)
        Me.GroupBox12.Controls.Add(Me.device_param_cb)
        Me.GroupBox12.Controls.Add(Me.io_param_cb)
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(3, 217)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(899, 60)
        Me.GroupBox12.TabIndex = 193
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Parameters to Write"
        'app_param_cb
        Me.app_param_cb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.app_param_cb.AutoSize = True
        Me.app_param_cb.Checked = True
        Me.app_param_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.app_param_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.app_param_cb.Location = New System.Drawing.Point(659, 28)
        Me.app_param_cb.Name = "app_param_cb"
        Me.app_param_cb.Size = New System.Drawing.Size(162, 20)
        Me.app_param_cb.TabIndex = 4
        Me.app_param_cb.Text = "Application Parameters"
        Me.app_param_cb.UseVisualStyleBackColor = True
        'network_param_cb
        Me.network_param_cb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.network_param_cb.AutoSize = True
        Me.network_param_cb.Checked = True
        Me.network_param_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.network_param_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.network_param_cb.Location = New System.Drawing.Point(501, 28)
        Me.network_param_cb.Name = "network_param_cb"
        Me.network_param_cb.Size = New System.Drawing.Size(145, 20)
        Me.network_param_cb.TabIndex = 3
        Me.network_param_cb.Text = "Network Parameters"
        Me.network_param_cb.UseVisualStyleBackColor = True
        'radio_param_cb
        Me.radio_param_cb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.radio_param_cb.AutoSize = True
        Me.radio_param_cb.Checked = True
        Me.radio_param_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.radio_param_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_param_cb.Location = New System.Drawing.Point(357, 28)
        Me.radio_param_cb.Name = "radio_param_cb"
        Me.radio_param_cb.Size = New System.Drawing.Size(131, 20)
        Me.radio_param_cb.TabIndex = 2
        Me.radio_param_cb.Text = "Radio Parameters"
        Me.radio_param_cb.UseVisualStyleBackColor = True
        'device_param_cb
        Me.device_param_cb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.device_param_cb.AutoSize = True
        Me.device_param_cb.Checked = True
        Me.device_param_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.device_param_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.device_param_cb.Location = New System.Drawing.Point(206, 28)
        Me.device_param_cb.Name = "device_param_cb"
        Me.device_param_cb.Size = New System.Drawing.Size(136, 20)
        Me.device_param_cb.TabIndex = 1
        Me.device_param_cb.Text = "Device Parameters"
        Me.device_param_cb.UseVisualStyleBackColor = True
        'io_param_cb
        Me.io_param_cb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.io_param_cb.AutoSize = True
        Me.io_param_cb.Checked = True
        Me.io_param_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.io_param_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.io_param_cb.Location = New System.Drawing.Point(79, 28)
        Me.io_param_cb.Name = "io_param_cb"
        Me.io_param_cb.Size = New System.Drawing.Size(115, 20)
        Me.io_param_cb.TabIndex = 0
        Me.io_param_cb.Text = "I/O Parameters"
        Me.io_param_cb.UseVisualStyleBackColor = True
        'GroupBox13
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.Panel3)
        Me.GroupBox13.Controls.Add(Me.lConfig_modbus_addr)
        Me.GroupBox13.Controls.Add(Me.dev_addr_panel_3)
        Me.GroupBox13.Controls.Add(Me.dev_addr_panel_1)
        Me.GroupBox13.Controls.Add(Me.dev_addr_panel_2)
        Me.GroupBox13.Controls.Add(Me.lConfig_extended_addr)
        Me.GroupBox13.Controls.Add(Me.add_dev_label)
        Me.GroupBox13.Controls.Add(Me.rem_dev)
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(899, 146)
        Me.GroupBox13.TabIndex = 201
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Device(s) to Load"
        'Panel3
        Me.Panel3.Location = New System.Drawing.Point(729, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(29, 14)
        Me.Panel3.TabIndex = 201
        'lConfig_modbus_addr
        Me.lConfig_modbus_addr.AutoSize = True
        Me.lConfig_modbus_addr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_modbus_addr.Location = New System.Drawing.Point(2, 46)
        Me.lConfig_modbus_addr.Margin = New System.Windows.Forms.Padding(0)
        Me.lConfig_modbus_addr.Name = "lConfig_modbus_addr"
        Me.lConfig_modbus_addr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lConfig_modbus_addr.Size = New System.Drawing.Size(131, 16)
        Me.lConfig_modbus_addr.TabIndex = 194
        Me.lConfig_modbus_addr.Text = "MultiHop Radio ID(s):"
        Me.lConfig_modbus_addr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'dev_addr_panel_3
        Me.dev_addr_panel_3.ColumnCount = 8
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_22, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_21, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_24, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_23, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_18, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_17, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_20, 0, 0)
        Me.dev_addr_panel_3.Controls.Add(Me.lConfig_dev_addr_19, 0, 0)
        Me.dev_addr_panel_3.Location = New System.Drawing.Point(133, 99)
        Me.dev_addr_panel_3.Name = "dev_addr_panel_3"
        Me.dev_addr_panel_3.RowCount = 1
        Me.dev_addr_panel_3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.dev_addr_panel_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.dev_addr_panel_3.Size = New System.Drawing.Size(607, 27)
        Me.dev_addr_panel_3.TabIndex = 200
        Me.dev_addr_panel_3.Visible = False
        'lConfig_dev_addr_22
        Me.lConfig_dev_addr_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_22.Location = New System.Drawing.Point(383, 3)
        Me.lConfig_dev_addr_22.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_22.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_22.Name = "lConfig_dev_addr_22"
        Me.lConfig_dev_addr_22.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_22.TabIndex = 200
        Me.lConfig_dev_addr_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_22.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_22.Visible = False
        'lConfig_dev_addr_21
        Me.lConfig_dev_addr_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_21.Location = New System.Drawing.Point(307, 3)
        Me.lConfig_dev_addr_21.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_21.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_21.Name = "lConfig_dev_addr_21"
        Me.lConfig_dev_addr_21.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_21.TabIndex = 199
        Me.lConfig_dev_addr_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_21.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_21.Visible = False
        'lConfig_dev_addr_24
        Me.lConfig_dev_addr_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_24.Location = New System.Drawing.Point(535, 3)
        Me.lConfig_dev_addr_24.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_24.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_24.Name = "lConfig_dev_addr_24"
        Me.lConfig_dev_addr_24.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_24.TabIndex = 198
        Me.lConfig_dev_addr_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_24.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_24.Visible = False
        'lConfig_dev_addr_23
        Me.lConfig_dev_addr_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_23.Location = New System.Drawing.Point(459, 3)
        Me.lConfig_dev_addr_23.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_23.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_23.Name = "lConfig_dev_addr_23"
        Me.lConfig_dev_addr_23.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_23.TabIndex = 197
        Me.lConfig_dev_addr_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_23.Visible = False
        'lConfig_dev_addr_18
        Me.lConfig_dev_addr_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_18.Location = New System.Drawing.Point(79, 3)
        Me.lConfig_dev_addr_18.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_18.Name = "lConfig_dev_addr_18"
        Me.lConfig_dev_addr_18.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_18.TabIndex = 196
        Me.lConfig_dev_addr_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_18.Visible = False
        'lConfig_dev_addr_17
        Me.lConfig_dev_addr_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_17.Location = New System.Drawing.Point(3, 3)
        Me.lConfig_dev_addr_17.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_17.Name = "lConfig_dev_addr_17"
        Me.lConfig_dev_addr_17.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_17.TabIndex = 195
        Me.lConfig_dev_addr_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_17.Visible = False
        'lConfig_dev_addr_20
        Me.lConfig_dev_addr_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_20.Location = New System.Drawing.Point(231, 3)
        Me.lConfig_dev_addr_20.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_20.Name = "lConfig_dev_addr_20"
        Me.lConfig_dev_addr_20.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_20.TabIndex = 194
        Me.lConfig_dev_addr_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_20.Visible = False
        'lConfig_dev_addr_19
        Me.lConfig_dev_addr_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig_dev_addr_19.Location = New System.Drawing.Point(155, 3)
        Me.lConfig_dev_addr_19.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.lConfig_dev_addr_19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_19.Name = "lConfig_dev_addr_19"
        Me.lConfig_dev_addr_19.Size = New System.Drawing.Size(70, 22)
        Me.lConfig_dev_addr_19.TabIndex = 193
        Me.lConfig_dev_addr_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lConfig_dev_addr_19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lConfig_dev_addr_19.Visible = False
        'dev_addr_panel_1
        Me.dev_addr_panel_1.ColumnCount = 8
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_3, 2, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_1, 0, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_8, 7, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_4, 3, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_5, 4, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_7, 6, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_6, 5, 0)
        Me.dev_addr_panel_1.Controls.Add(Me.lConfig_dev_addr_2, 1, 0)
        Me.dev_addr_panel_1.Location = New System.Drawing.Point(133, 40)
        Me.dev_addr_panel_1.Name = "dev_addr_panel_1"
        Me.dev_addr_panel_1.RowCount = 1
        Me.dev_addr_panel_1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.dev_addr_panel_1.Size = New System.Drawing.Size(607, 27)
        Me.dev_addr_panel_1.TabIndex = 197
    End Sub
End Class
