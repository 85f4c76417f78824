Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim TreeListViewItemCollectionComparer1 As System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer = New System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer
        Me.lblConStatus.Text = "---"
        Me.tbDevInfoConnected.BackColor = System.Drawing.Color.White
        Me.tbDevInfoConnected.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbDevInfoConnected.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbDevInfoConnected.Location = New System.Drawing.Point(144, 402)
        Me.tbDevInfoConnected.Margin = New System.Windows.Forms.Padding(0)
        Me.tbDevInfoConnected.Multiline = True
        Me.tbDevInfoConnected.Name = "tbDevInfoConnected"
        Me.tbDevInfoConnected.ReadOnly = True
        Me.tbDevInfoConnected.Size = New System.Drawing.Size(243, 32)
        Me.tbDevInfoConnected.TabIndex = 192
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label17)
        Me.GroupBox25.Controls.Add(Me.disconnect)
        Me.GroupBox25.Controls.Add(Me.connect)
        Me.GroupBox25.Controls.Add(Me.BaudRateBox)
        Me.GroupBox25.Controls.Add(Me.parity_box)
        Me.GroupBox25.Controls.Add(Me.isZenremex)
        Me.GroupBox25.Controls.Add(Me.Label18)
        Me.GroupBox25.Controls.Add(Me.ComPortsBox)
        Me.GroupBox25.Controls.Add(Me.Label61)
        Me.GroupBox25.Location = New System.Drawing.Point(51, 203)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(324, 142)
        Me.GroupBox25.TabIndex = 186
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Computer Serial Port Settings"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(66, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 16)
        Me.Label17.TabIndex = 73
        Me.Label17.Text = "Com Port:"
        '
        'disconnect
        '
        Me.disconnect.BackColor = System.Drawing.SystemColors.ControlLight
        Me.disconnect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disconnect.Location = New System.Drawing.Point(352, 76)
        Me.disconnect.Name = "disconnect"
        Me.disconnect.Size = New System.Drawing.Size(88, 28)
        Me.disconnect.TabIndex = 76
        Me.disconnect.Text = "Disconnect"
        Me.disconnect.UseVisualStyleBackColor = False
        Me.disconnect.Visible = False
        '
        'connect
        '
        Me.connect.BackColor = System.Drawing.SystemColors.ControlLight
        Me.connect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.connect.Location = New System.Drawing.Point(261, 75)
        Me.connect.Name = "connect"
        Me.connect.Size = New System.Drawing.Size(76, 28)
        Me.connect.TabIndex = 75
        Me.connect.Text = "Connect"
        Me.connect.UseVisualStyleBackColor = False
        Me.connect.Visible = False
        '
        'BaudRateBox
        '
        Me.BaudRateBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudRateBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaudRateBox.FormattingEnabled = True
        Me.BaudRateBox.Location = New System.Drawing.Point(133, 71)
        Me.BaudRateBox.Name = "BaudRateBox"
        Me.BaudRateBox.Size = New System.Drawing.Size(105, 24)
        Me.BaudRateBox.TabIndex = 72
        '
        'parity_box
        '
        Me.parity_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.parity_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parity_box.FormattingEnabled = True
        Me.parity_box.Items.AddRange(New Object() {"ODD", "EVEN", "NONE"})
        Me.parity_box.Location = New System.Drawing.Point(133, 101)
        Me.parity_box.Name = "parity_box"
        Me.parity_box.Size = New System.Drawing.Size(105, 24)
        Me.parity_box.TabIndex = 77
        '
        'isZenremex
        '
        Me.isZenremex.AutoSize = True
        Me.isZenremex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.isZenremex.Location = New System.Drawing.Point(269, 103)
        Me.isZenremex.Name = "isZenremex"
        Me.isZenremex.Size = New System.Drawing.Size(104, 20)
        Me.isZenremex.TabIndex = 147
        Me.isZenremex.Text = "Zenremex Device"
        Me.isZenremex.UseVisualStyleBackColor = True
        Me.isZenremex.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(60, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 16)
        Me.Label18.TabIndex = 74
        Me.Label18.Text = "Baud Rate:"
        '
        'ComPortsBox
        '
        Me.ComPortsBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComPortsBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComPortsBox.FormattingEnabled = True
        Me.ComPortsBox.Location = New System.Drawing.Point(133, 41)
        Me.ComPortsBox.Name = "ComPortsBox"
        Me.ComPortsBox.Size = New System.Drawing.Size(105, 24)
        Me.ComPortsBox.TabIndex = 71
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(87, 104)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(46, 16)
        Me.Label61.TabIndex = 78
        Me.Label61.Text = "Parity:"
        '
        'GroupBox26
        '
        Me.GroupBox26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox26.BackColor = System.Drawing.Color.White
        Me.GroupBox26.Controls.Add(Me.Label20)
        Me.GroupBox26.Controls.Add(Me.mRetry_box)
        Me.GroupBox26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(248, 104)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(128, 72)
        Me.GroupBox26.TabIndex = 190
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Comm Retry"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(70, 38)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(49, 16)
        Me.Label20.TabIndex = 186
        Me.Label20.Text = "Retries"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mRetry_box
        '
        Me.mRetry_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mRetry_box.Location = New System.Drawing.Point(13, 34)
        Me.mRetry_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mRetry_box.Name = "mRetry_box"
        Me.mRetry_box.Size = New System.Drawing.Size(54, 22)
        Me.mRetry_box.TabIndex = 185
        Me.mRetry_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mRetry_box.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox14.BackColor = System.Drawing.Color.White
        Me.GroupBox14.Controls.Add(Me.Label11)
        Me.GroupBox14.Controls.Add(Me.mTimeout_box)
        Me.GroupBox14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(52, 104)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(169, 72)
        Me.GroupBox14.TabIndex = 182
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Comm Timeout"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(85, 38)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 184
        Me.Label11.Text = "milliseconds"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mTimeout_box
        '
        Me.mTimeout_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mTimeout_box.Location = New System.Drawing.Point(11, 36)
        Me.mTimeout_box.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.mTimeout_box.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.mTimeout_box.Name = "mTimeout_box"
        Me.mTimeout_box.Size = New System.Drawing.Size(71, 22)
        Me.mTimeout_box.TabIndex = 145
        Me.mTimeout_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mTimeout_box.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(141, 370)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 16)
        Me.Label24.TabIndex = 188
        Me.Label24.Text = "Conn. Status:"
        '
        'btnTestCon
        '
        Me.btnTestCon.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnTestCon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestCon.Location = New System.Drawing.Point(12, 364)
        Me.btnTestCon.Name = "btnTestCon"
        Me.btnTestCon.Size = New System.Drawing.Size(121, 28)
        Me.btnTestCon.TabIndex = 187
        Me.btnTestCon.Text = "Test Connection"
        Me.btnTestCon.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox23.BackColor = System.Drawing.Color.White
        Me.GroupBox23.Controls.Add(Me.Label12)
        Me.GroupBox23.Controls.Add(Me.ip_addr_box)
        Me.GroupBox23.Controls.Add(Me.Label9)
        Me.GroupBox23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(52, 203)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(324, 75)
        Me.GroupBox23.TabIndex = 184
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "TCP Settings"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(207, 37)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(112, 14)
        Me.Label12.TabIndex = 194
        Me.Label12.Text = "example: 192.168.0.1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ip_addr_box
        '
        Me.ip_addr_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ip_addr_box.Location = New System.Drawing.Point(88, 34)
        Me.ip_addr_box.Name = "ip_addr_box"
        Me.ip_addr_box.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ip_addr_box.Size = New System.Drawing.Size(116, 22)
        Me.ip_addr_box.TabIndex = 193
        Me.ip_addr_box.Text = "0.0.0.0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 37)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(76, 16)
        Me.Label9.TabIndex = 191
        Me.Label9.Text = "IP Address:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox24
        '
        Me.GroupBox24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox24.BackColor = System.Drawing.Color.White
        Me.GroupBox24.Controls.Add(Me.modB_tcp_cb)
        Me.GroupBox24.Controls.Add(Me.modB_serial_cb)
        Me.GroupBox24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(52, 30)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(324, 63)
        Me.GroupBox24.TabIndex = 185
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Communication Mode"
        '
        'modB_tcp_cb
        '
        Me.modB_tcp_cb.AutoSize = True
        Me.modB_tcp_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modB_tcp_cb.Location = New System.Drawing.Point(171, 30)
        Me.modB_tcp_cb.Margin = New System.Windows.Forms.Padding(0)
        Me.modB_tcp_cb.Name = "modB_tcp_cb"
        Me.modB_tcp_cb.Size = New System.Drawing.Size(128, 20)
        Me.modB_tcp_cb.TabIndex = 31
        Me.modB_tcp_cb.Text = "Modbus over TCP"
        Me.modB_tcp_cb.UseVisualStyleBackColor = True
        '
        'modB_serial_cb
        '
        Me.modB_serial_cb.AutoSize = True
        Me.modB_serial_cb.Checked = True
        Me.modB_serial_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modB_serial_cb.Location = New System.Drawing.Point(19, 30)
        Me.modB_serial_cb.Margin = New System.Windows.Forms.Padding(0)
        Me.modB_serial_cb.Name = "modB_serial_cb"
        Me.modB_serial_cb.Size = New System.Drawing.Size(136, 20)
        Me.modB_serial_cb.TabIndex = 30
        Me.modB_serial_cb.TabStop = True
        Me.modB_serial_cb.Text = "Modbus over Serial"
        Me.modB_serial_cb.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.RF_by_Pelvelin_Logo_200pxls
        Me.PictureBox3.Location = New System.Drawing.Point(-15466, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(194, 15)
        Me.PictureBox3.TabIndex = 146
        Me.PictureBox3.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.TreeListView2)
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.RichTextBox1)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.LinkLabel6)
        Me.TabPage4.Controls.Add(Me.LinkLabel7)
        Me.TabPage4.Controls.Add(Me.copyright_val)
        Me.TabPage4.Controls.Add(Me.PictureBox4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(975, 579)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Help"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TreeListView2
        '
        Me.TreeListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        TreeListViewItemCollectionComparer1.Column = 0
        TreeListViewItemCollectionComparer1.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.TreeListView2.Comparer = TreeListViewItemCollectionComparer1
        Me.TreeListView2.Location = New System.Drawing.Point(729, 198)
        Me.TreeListView2.Name = "TreeListView2"
        Me.TreeListView2.Size = New System.Drawing.Size(121, 97)
        Me.TreeListView2.TabIndex = 193
        Me.TreeListView2.UseCompatibleStateImageBehavior = False
        Me.TreeListView2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(84, 366)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(117, 27)
        Me.Button3.TabIndex = 192
        Me.Button3.Text = "Blah"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(84, 292)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 27)
        Me.Button2.TabIndex = 191
        Me.Button2.Text = "Stop Timer"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(265, 181)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(325, 212)
        Me.RichTextBox1.TabIndex = 190
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(84, 229)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 27)
        Me.Button1.TabIndex = 189
        Me.Button1.Text = "Start Timer"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Label79
        '
        Me.Label79.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(194, 128)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(303, 19)
        Me.Label79.TabIndex = 151
        Me.Label79.Text = "MultiHop Configuration Tool Help File: "
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(500, 128)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(148, 19)
        Me.LinkLabel6.TabIndex = 150
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Electronic Version"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(659, 128)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(114, 19)
        Me.LinkLabel7.TabIndex = 149
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Printable PDF"
        '
        'copyright_val
        '
        Me.copyright_val.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.copyright_val.AutoSize = True
        Me.copyright_val.Location = New System.Drawing.Point(218, 469)
        Me.copyright_val.Name = "copyright_val"
        Me.copyright_val.Size = New System.Drawing.Size(508, 19)
        Me.copyright_val.TabIndex = 147
        Me.copyright_val.Text = "Copyright (c) Example Wireless Inc., 2010 All Rights Reserved"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = My.Resources.RF_by_Pelvelin_Logo_200pxls
        Me.PictureBox4.Location = New System.Drawing.Point(-15435, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(194, 15)
        Me.PictureBox4.TabIndex = 146
        Me.PictureBox4.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.version_number_1, Me.ToolStripSeparator3, Me.status_com_1, Me.ToolStripSeparator4, Me.ToolStripLabel3, Me.status_sending_1, Me.status_success_1, Me.status_init_1, Me.status_getting_1, Me.status_error_1, Me.ToolStripProgressBar2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 672)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(989, 23)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 139
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'version_number_1
        '
        Me.version_number_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version_number_1.Name = "version_number_1"
        Me.version_number_1.Size = New System.Drawing.Size(52, 21)
        Me.version_number_1.Text = "Version:"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'status_com_1
        '
        Me.status_com_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.status_com_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_com_1.Name = "status_com_1"
        Me.status_com_1.Size = New System.Drawing.Size(23, 21)
        Me.status_com_1.Text = "----"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(139, 21)
        Me.ToolStripLabel3.Text = "Communication Status: "
        '
        'status_sending_1
        '
        Me.status_sending_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.status_sending_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_sending_1.Image = My.Resources.dot_yellow
        Me.status_sending_1.Name = "status_sending_1"
        Me.status_sending_1.Size = New System.Drawing.Size(59, 21)
        Me.status_sending_1.Text = "Busy..."
        '
        'status_success_1
        '
        Me.status_success_1.ActiveLinkColor = System.Drawing.Color.Red
        Me.status_success_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.status_success_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_success_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.status_success_1.Image = My.Resources.dot_green
        Me.status_success_1.Name = "status_success_1"
        Me.status_success_1.Size = New System.Drawing.Size(70, 21)
        Me.status_success_1.Text = "  Ready  "
        '
        'status_init_1
        '
        Me.status_init_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.status_init_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_init_1.Image = My.Resources.dot_yellow
        Me.status_init_1.Name = "status_init_1"
        Me.status_init_1.Size = New System.Drawing.Size(86, 21)
        Me.status_init_1.Text = "Initializing..."
        '
        'status_getting_1
        '
        Me.status_getting_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.status_getting_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_getting_1.Image = My.Resources.dot_yellow
        Me.status_getting_1.Name = "status_getting_1"
        Me.status_getting_1.Size = New System.Drawing.Size(59, 21)
        Me.status_getting_1.Text = "Busy..."
        '
        'status_error_1
        '
        Me.status_error_1.ActiveLinkColor = System.Drawing.Color.Red
        Me.status_error_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.status_error_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_error_1.Image = My.Resources.dot_red
        Me.status_error_1.Name = "status_error_1"
        Me.status_error_1.Size = New System.Drawing.Size(67, 21)
        Me.status_error_1.Text = "ERROR"
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(200, 17)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(989, 55)
        Me.PictureBox1.TabIndex = 135
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 58)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(989, 617)
        Me.TableLayoutPanel2.TabIndex = 140
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 65
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox1, 64, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 277
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 8)
        Me.CheckBox2.TabIndex = 278
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 65
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.Controls.Add(Me.CheckBox3, 64, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 263
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 244
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.Label21, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox6, 1, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 85)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 10)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Label21"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(58, 23)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 22)
        Me.TextBox6.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 34)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 19)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Label22"
        '
        'tmrDbgForm
        '
        Me.tmrDbgForm.Interval = 1500
        '
        'Timer2
        '
        Me.Timer2.Interval = 250
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(989, 695)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MultiHop Configuration Tool"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.query_network_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.rr_table_7.ResumeLayout(False)
        Me.rr_table_7.PerformLayout()
        Me.rr_table_6.ResumeLayout(False)
        Me.rr_table_6.PerformLayout()
        Me.rr_table_5.ResumeLayout(False)
        Me.rr_table_5.PerformLayout()
        Me.rr_table_4.ResumeLayout(False)
        Me.rr_table_4.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.rr_start_reg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rr_num_box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.poll_interval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rr_table_3.ResumeLayout(False)
        Me.rr_table_3.PerformLayout()
        Me.rr_table_2.ResumeLayout(False)
        Me.rr_table_2.PerformLayout()
        Me.rr_table_1.ResumeLayout(False)
        Me.rr_table_1.PerformLayout()
        Me.rr_table_0.ResumeLayout(False)
        Me.rr_table_0.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.wr_table_7.ResumeLayout(False)
        Me.wr_table_7.PerformLayout()
        CType(Me.wr_box_36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wr_table_6.ResumeLayout(False)
        Me.wr_table_6.PerformLayout()
        CType(Me.wr_box_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wr_box_35, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


End Class
