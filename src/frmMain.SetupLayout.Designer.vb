Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        'read_hex_textbox
        '
        Me.read_hex_textbox.Location = New System.Drawing.Point(96, 30)
        Me.read_hex_textbox.Name = "read_hex_textbox"
        Me.read_hex_textbox.ReadOnly = True
        Me.read_hex_textbox.Size = New System.Drawing.Size(570, 22)
        Me.read_hex_textbox.TabIndex = 7
        '
        'read_ee_textbox
        '
        Me.read_ee_textbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.read_ee_textbox.BackColor = System.Drawing.Color.White
        Me.read_ee_textbox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_ee_textbox.Location = New System.Drawing.Point(96, 75)
        Me.read_ee_textbox.Name = "read_ee_textbox"
        Me.read_ee_textbox.ReadOnly = True
        Me.read_ee_textbox.Size = New System.Drawing.Size(570, 22)
        Me.read_ee_textbox.TabIndex = 10
        '
        'ee_read
        '
        Me.ee_read.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ee_read.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ee_read.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ee_read.Location = New System.Drawing.Point(769, 75)
        Me.ee_read.Name = "ee_read"
        Me.ee_read.Size = New System.Drawing.Size(137, 22)
        Me.ee_read.TabIndex = 12
        Me.ee_read.Text = "Read from Device"
        Me.ee_read.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 151
        Me.Label4.Text = "Firmware File:"
        '
        'hex_read
        '
        Me.hex_read.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hex_read.BackColor = System.Drawing.SystemColors.ControlLight
        Me.hex_read.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hex_read.Location = New System.Drawing.Point(769, 30)
        Me.hex_read.Name = "hex_read"
        Me.hex_read.Size = New System.Drawing.Size(137, 22)
        Me.hex_read.TabIndex = 9
        Me.hex_read.Text = "Read from Device"
        Me.hex_read.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 16)
        Me.Label5.TabIndex = 152
        Me.Label5.Text = "EEPROM File:"
        '
        'read_ee_browse
        '
        Me.read_ee_browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.read_ee_browse.BackColor = System.Drawing.SystemColors.ControlLight
        Me.read_ee_browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_ee_browse.Location = New System.Drawing.Point(672, 75)
        Me.read_ee_browse.Name = "read_ee_browse"
        Me.read_ee_browse.Size = New System.Drawing.Size(91, 22)
        Me.read_ee_browse.TabIndex = 11
        Me.read_ee_browse.Text = "Browse..."
        Me.read_ee_browse.UseVisualStyleBackColor = False
        '
        'read_hex_browse
        '
        Me.read_hex_browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.read_hex_browse.BackColor = System.Drawing.SystemColors.ControlLight
        Me.read_hex_browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.read_hex_browse.Location = New System.Drawing.Point(672, 30)
        Me.read_hex_browse.Name = "read_hex_browse"
        Me.read_hex_browse.Size = New System.Drawing.Size(91, 22)
        Me.read_hex_browse.TabIndex = 8
        Me.read_hex_browse.Text = "Browse..."
        Me.read_hex_browse.UseVisualStyleBackColor = False
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Button4)
        Me.TabPage12.Controls.Add(Me.RichTextBox2)
        Me.TabPage12.Controls.Add(Me.at_recv)
        Me.TabPage12.Controls.Add(Me.at_2)
        Me.TabPage12.Controls.Add(Me.at_1)
        Me.TabPage12.Controls.Add(Me.send_button)
        Me.TabPage12.Controls.Add(Me.at_0)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(961, 547)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "AT Mode"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button4.Location = New System.Drawing.Point(723, 123)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 26)
        Me.Button4.TabIndex = 146
        Me.Button4.Text = "Send"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(21, 155)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(792, 249)
        Me.RichTextBox2.TabIndex = 145
        Me.RichTextBox2.Text = ""
        Me.RichTextBox2.Visible = False
        '
        'at_recv
        '
        Me.at_recv.Location = New System.Drawing.Point(30, 113)
        Me.at_recv.MaxLength = 4
        Me.at_recv.Name = "at_recv"
        Me.at_recv.ReadOnly = True
        Me.at_recv.Size = New System.Drawing.Size(160, 26)
        Me.at_recv.TabIndex = 144
        Me.at_recv.Text = "---"
        '
        'at_2
        '
        Me.at_2.Location = New System.Drawing.Point(117, 45)
        Me.at_2.MaxLength = 10
        Me.at_2.Name = "at_2"
        Me.at_2.Size = New System.Drawing.Size(101, 26)
        Me.at_2.TabIndex = 2
        '
        'at_1
        '
        Me.at_1.Location = New System.Drawing.Point(65, 45)
        Me.at_1.MaxLength = 2
        Me.at_1.Name = "at_1"
        Me.at_1.Size = New System.Drawing.Size(46, 26)
        Me.at_1.TabIndex = 1
        '
        'send_button
        '
        Me.send_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.send_button.Enabled = False
        Me.send_button.Location = New System.Drawing.Point(224, 44)
        Me.send_button.Name = "send_button"
        Me.send_button.Size = New System.Drawing.Size(90, 26)
        Me.send_button.TabIndex = 3
        Me.send_button.Text = "Send"
        Me.send_button.UseVisualStyleBackColor = False
        '
        'at_0
        '
        Me.at_0.Location = New System.Drawing.Point(30, 45)
        Me.at_0.MaxLength = 2
        Me.at_0.Name = "at_0"
        Me.at_0.ReadOnly = True
        Me.at_0.Size = New System.Drawing.Size(29, 26)
        Me.at_0.TabIndex = 138
        Me.at_0.Text = "AT"
        '
        'tabMasterTable
        '
        Me.tabMasterTable.BackColor = System.Drawing.Color.White
        Me.tabMasterTable.Controls.Add(Me.remote_io_slaveID_box)
        Me.tabMasterTable.Controls.Add(Me.Label7)
        Me.tabMasterTable.Controls.Add(Me.cmdRemIODefaults)
        Me.tabMasterTable.Controls.Add(Me.pnlRemIOMaster)
        Me.tabMasterTable.Controls.Add(Me.tblRemoteIO)
        Me.tabMasterTable.Controls.Add(Me.tblRemIOHeader)
        Me.tabMasterTable.Controls.Add(Me.cmdRemoteIOGet)
        Me.tabMasterTable.Controls.Add(Me.cmdRemoteIOSend)
        Me.tabMasterTable.Location = New System.Drawing.Point(4, 28)
        Me.tabMasterTable.Name = "tabMasterTable"
        Me.tabMasterTable.Size = New System.Drawing.Size(975, 579)
        Me.tabMasterTable.TabIndex = 10
        Me.tabMasterTable.Text = "Master Mode"
        Me.tabMasterTable.UseVisualStyleBackColor = True
        '
        'remote_io_slaveID_box
        '
        Me.remote_io_slaveID_box.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remote_io_slaveID_box.Location = New System.Drawing.Point(685, 35)
        Me.remote_io_slaveID_box.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.remote_io_slaveID_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.remote_io_slaveID_box.Name = "remote_io_slaveID_box"
        Me.remote_io_slaveID_box.Size = New System.Drawing.Size(92, 26)
        Me.remote_io_slaveID_box.TabIndex = 181
        Me.remote_io_slaveID_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.remote_io_slaveID_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(530, 38)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(152, 19)
        Me.Label7.TabIndex = 180
        Me.Label7.Text = "Modbus Slave ID:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdRemIODefaults
        '
        Me.cmdRemIODefaults.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemIODefaults.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRemIODefaults.Location = New System.Drawing.Point(780, 33)
        Me.cmdRemIODefaults.Name = "cmdRemIODefaults"
        Me.cmdRemIODefaults.Size = New System.Drawing.Size(87, 27)
        Me.cmdRemIODefaults.TabIndex = 93
        Me.cmdRemIODefaults.Text = "Clear"
        Me.cmdRemIODefaults.UseVisualStyleBackColor = False
        '
        'pnlRemIOMaster
        '
        Me.pnlRemIOMaster.Controls.Add(Me.nudRemIOMasterTimeout)
        Me.pnlRemIOMaster.Controls.Add(Me.cmdRemIOChange)
        Me.pnlRemIOMaster.Controls.Add(Me.lblRemIOMasterTimeout)
        Me.pnlRemIOMaster.Controls.Add(Me.optRemIOSlave)
        Me.pnlRemIOMaster.Controls.Add(Me.optRemIOMaster)
        Me.pnlRemIOMaster.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRemIOMaster.Location = New System.Drawing.Point(30, 12)
        Me.pnlRemIOMaster.Name = "pnlRemIOMaster"
        Me.pnlRemIOMaster.Size = New System.Drawing.Size(375, 94)
        Me.pnlRemIOMaster.TabIndex = 92
        '
        'nudRemIOMasterTimeout
        '
        Me.nudRemIOMasterTimeout.Location = New System.Drawing.Point(111, 60)
        Me.nudRemIOMasterTimeout.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRemIOMasterTimeout.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRemIOMasterTimeout.Name = "nudRemIOMasterTimeout"
        Me.nudRemIOMasterTimeout.Size = New System.Drawing.Size(88, 21)
        Me.nudRemIOMasterTimeout.TabIndex = 89
        Me.nudRemIOMasterTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRemIOMasterTimeout.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'cmdRemIOChange
        '
        Me.cmdRemIOChange.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemIOChange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemIOChange.Location = New System.Drawing.Point(214, 56)
        Me.cmdRemIOChange.Name = "cmdRemIOChange"
        Me.cmdRemIOChange.Size = New System.Drawing.Size(129, 26)
        Me.cmdRemIOChange.TabIndex = 88
        Me.cmdRemIOChange.Text = "Change Mode"
        Me.cmdRemIOChange.UseVisualStyleBackColor = False
        '
        'lblRemIOMasterTimeout
        '
        Me.lblRemIOMasterTimeout.AutoSize = True
        Me.lblRemIOMasterTimeout.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOMasterTimeout.Location = New System.Drawing.Point(9, 62)
        Me.lblRemIOMasterTimeout.Name = "lblRemIOMasterTimeout"
        Me.lblRemIOMasterTimeout.Size = New System.Drawing.Size(96, 15)
        Me.lblRemIOMasterTimeout.TabIndex = 3
        Me.lblRemIOMasterTimeout.Text = "Master Timeout"
        '
        'optRemIOSlave
        '
        Me.optRemIOSlave.AutoSize = True
        Me.optRemIOSlave.Checked = True
        Me.optRemIOSlave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRemIOSlave.Location = New System.Drawing.Point(10, 6)
        Me.optRemIOSlave.Name = "optRemIOSlave"
        Me.optRemIOSlave.Size = New System.Drawing.Size(226, 19)
        Me.optRemIOSlave.TabIndex = 2
        Me.optRemIOSlave.TabStop = True
        Me.optRemIOSlave.Text = "DX8x is Modbus RTU Slave (default)"
        Me.optRemIOSlave.UseVisualStyleBackColor = True
        '
        'optRemIOMaster
        '
        Me.optRemIOMaster.AutoSize = True
        Me.optRemIOMaster.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRemIOMaster.Location = New System.Drawing.Point(10, 31)
        Me.optRemIOMaster.Name = "optRemIOMaster"
        Me.optRemIOMaster.Size = New System.Drawing.Size(185, 19)
        Me.optRemIOMaster.TabIndex = 1
        Me.optRemIOMaster.Text = "DX8x is Modbus RTU Master"
        Me.optRemIOMaster.UseVisualStyleBackColor = True
        '
        'tblRemoteIO
        '
        Me.tblRemoteIO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblRemoteIO.AutoScroll = True
        Me.tblRemoteIO.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tblRemoteIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tblRemoteIO.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblRemoteIO.ColumnCount = 7
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.tblRemoteIO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.tblRemoteIO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblRemoteIO.Location = New System.Drawing.Point(6, 147)
        Me.tblRemoteIO.Name = "tblRemoteIO"
        Me.tblRemoteIO.RowCount = 1
        Me.tblRemoteIO.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 273.0!))
        Me.tblRemoteIO.Size = New System.Drawing.Size(964, 415)
        Me.tblRemoteIO.TabIndex = 91
        '
        'tblRemIOHeader
        '
        Me.tblRemIOHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblRemIOHeader.BackColor = System.Drawing.Color.Black
        Me.tblRemIOHeader.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblRemIOHeader.ColumnCount = 7
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.tblRemIOHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOPoll, 6, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOMap, 0, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOSlaveID, 5, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOLocReg, 1, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIORemReg, 4, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIOAction, 2, 0)
        Me.tblRemIOHeader.Controls.Add(Me.lblRemIORemType, 3, 0)
        Me.tblRemIOHeader.Location = New System.Drawing.Point(6, 123)
        Me.tblRemIOHeader.Name = "tblRemIOHeader"
        Me.tblRemIOHeader.RowCount = 1
        Me.tblRemIOHeader.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblRemIOHeader.Size = New System.Drawing.Size(964, 23)
        Me.tblRemIOHeader.TabIndex = 90
        '
        'lblRemIOPoll
        '
        Me.lblRemIOPoll.AutoSize = True
        Me.lblRemIOPoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOPoll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOPoll.ForeColor = System.Drawing.Color.White
        Me.lblRemIOPoll.Location = New System.Drawing.Point(765, 1)
        Me.lblRemIOPoll.Name = "lblRemIOPoll"
        Me.lblRemIOPoll.Size = New System.Drawing.Size(195, 21)
        Me.lblRemIOPoll.TabIndex = 128
        Me.lblRemIOPoll.Text = "Poll Timeout ms    "
        Me.lblRemIOPoll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOMap
        '
        Me.lblRemIOMap.AutoSize = True
        Me.lblRemIOMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOMap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOMap.ForeColor = System.Drawing.Color.White
        Me.lblRemIOMap.Location = New System.Drawing.Point(4, 1)
        Me.lblRemIOMap.Name = "lblRemIOMap"
        Me.lblRemIOMap.Size = New System.Drawing.Size(80, 21)
        Me.lblRemIOMap.TabIndex = 122
        Me.lblRemIOMap.Text = "Map #"
        Me.lblRemIOMap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOSlaveID
        '
        Me.lblRemIOSlaveID.AutoSize = True
        Me.lblRemIOSlaveID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOSlaveID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOSlaveID.ForeColor = System.Drawing.Color.White
        Me.lblRemIOSlaveID.Location = New System.Drawing.Point(645, 1)
        Me.lblRemIOSlaveID.Name = "lblRemIOSlaveID"
        Me.lblRemIOSlaveID.Size = New System.Drawing.Size(113, 21)
        Me.lblRemIOSlaveID.TabIndex = 127
        Me.lblRemIOSlaveID.Text = "Slave ID"
        Me.lblRemIOSlaveID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOLocReg
        '
        Me.lblRemIOLocReg.AutoSize = True
        Me.lblRemIOLocReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOLocReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOLocReg.ForeColor = System.Drawing.Color.White
        Me.lblRemIOLocReg.Location = New System.Drawing.Point(91, 1)
        Me.lblRemIOLocReg.Name = "lblRemIOLocReg"
        Me.lblRemIOLocReg.Size = New System.Drawing.Size(139, 21)
        Me.lblRemIOLocReg.TabIndex = 123
        Me.lblRemIOLocReg.Text = "Local Register"
        Me.lblRemIOLocReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIORemReg
        '
        Me.lblRemIORemReg.AutoSize = True
        Me.lblRemIORemReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIORemReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIORemReg.ForeColor = System.Drawing.Color.White
        Me.lblRemIORemReg.Location = New System.Drawing.Point(519, 1)
        Me.lblRemIORemReg.Name = "lblRemIORemReg"
        Me.lblRemIORemReg.Size = New System.Drawing.Size(119, 21)
        Me.lblRemIORemReg.TabIndex = 126
        Me.lblRemIORemReg.Text = "Remote Register"
        Me.lblRemIORemReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIOAction
        '
        Me.lblRemIOAction.AutoSize = True
        Me.lblRemIOAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIOAction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIOAction.ForeColor = System.Drawing.Color.White
        Me.lblRemIOAction.Location = New System.Drawing.Point(237, 1)
        Me.lblRemIOAction.Name = "lblRemIOAction"
        Me.lblRemIOAction.Size = New System.Drawing.Size(123, 21)
        Me.lblRemIOAction.TabIndex = 124
        Me.lblRemIOAction.Text = "Action"
        Me.lblRemIOAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemIORemType
        '
        Me.lblRemIORemType.AutoSize = True
        Me.lblRemIORemType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRemIORemType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemIORemType.ForeColor = System.Drawing.Color.White
        Me.lblRemIORemType.Location = New System.Drawing.Point(367, 1)
        Me.lblRemIORemType.Name = "lblRemIORemType"
        Me.lblRemIORemType.Size = New System.Drawing.Size(145, 21)
        Me.lblRemIORemType.TabIndex = 125
        Me.lblRemIORemType.Text = "Remote Type"
        Me.lblRemIORemType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRemoteIOGet
        '
        Me.cmdRemoteIOGet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemoteIOGet.Location = New System.Drawing.Point(780, 74)
        Me.cmdRemoteIOGet.Name = "cmdRemoteIOGet"
        Me.cmdRemoteIOGet.Size = New System.Drawing.Size(87, 27)
        Me.cmdRemoteIOGet.TabIndex = 87
        Me.cmdRemoteIOGet.Text = "Get"
        Me.cmdRemoteIOGet.UseVisualStyleBackColor = False
        '
        'cmdRemoteIOSend
        '
        Me.cmdRemoteIOSend.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemoteIOSend.Location = New System.Drawing.Point(687, 74)
        Me.cmdRemoteIOSend.Name = "cmdRemoteIOSend"
        Me.cmdRemoteIOSend.Size = New System.Drawing.Size(87, 27)
        Me.cmdRemoteIOSend.TabIndex = 86
        Me.cmdRemoteIOSend.Text = "Send"
        Me.cmdRemoteIOSend.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox29)
        Me.TabPage3.Controls.Add(Me.GroupBox28)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(975, 579)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Setup"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label28)
        Me.GroupBox29.Controls.Add(Me.btnGetDevBaud)
        Me.GroupBox29.Controls.Add(Me.btnSetDevBaud)
        Me.GroupBox29.Controls.Add(Me.cbDevBaudRate)
        Me.GroupBox29.Controls.Add(Me.Label87)
        Me.GroupBox29.Location = New System.Drawing.Point(27, 466)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(390, 100)
        Me.GroupBox29.TabIndex = 187
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Device Communication Settings"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label28.Location = New System.Drawing.Point(10, 70)
        Me.Label28.Margin = New System.Windows.Forms.Padding(0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(342, 14)
        Me.Label28.TabIndex = 189
        Me.Label28.Text = "*DIP Switches 1 and 2 must be set to ON to set this baud rate."
        '
        'btnGetDevBaud
        '
        Me.btnGetDevBaud.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnGetDevBaud.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnGetDevBaud.Location = New System.Drawing.Point(228, 31)
        Me.btnGetDevBaud.Name = "btnGetDevBaud"
        Me.btnGetDevBaud.Size = New System.Drawing.Size(55, 24)
        Me.btnGetDevBaud.TabIndex = 149
        Me.btnGetDevBaud.Text = "Get"
        Me.btnGetDevBaud.UseVisualStyleBackColor = False
        '
        'btnSetDevBaud
        '
        Me.btnSetDevBaud.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSetDevBaud.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSetDevBaud.Location = New System.Drawing.Point(294, 31)
        Me.btnSetDevBaud.Name = "btnSetDevBaud"
        Me.btnSetDevBaud.Size = New System.Drawing.Size(55, 24)
        Me.btnSetDevBaud.TabIndex = 148
        Me.btnSetDevBaud.Text = "Set"
        Me.btnSetDevBaud.UseVisualStyleBackColor = False
        '
        'cbDevBaudRate
        '
        Me.cbDevBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDevBaudRate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDevBaudRate.FormattingEnabled = True
        Me.cbDevBaudRate.Location = New System.Drawing.Point(93, 31)
        Me.cbDevBaudRate.Name = "cbDevBaudRate"
        Me.cbDevBaudRate.Size = New System.Drawing.Size(105, 24)
        Me.cbDevBaudRate.TabIndex = 72
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(20, 36)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(73, 16)
        Me.Label87.TabIndex = 74
        Me.Label87.Text = "Baud Rate:"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.GroupBox7)
        Me.GroupBox28.Controls.Add(Me.LinkLabel1)
        Me.GroupBox28.Controls.Add(Me.GroupBox9)
        Me.GroupBox28.Controls.Add(Me.GroupBox15)
        Me.GroupBox28.Controls.Add(Me.GroupBox27)
        Me.GroupBox28.Location = New System.Drawing.Point(484, 20)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(435, 546)
        Me.GroupBox28.TabIndex = 185
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "System Parameters"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.nudSystemPing)
        Me.GroupBox7.Controls.Add(Me.Panel5)
        Me.GroupBox7.Controls.Add(Me.Label89)
        Me.GroupBox7.Controls.Add(Me.data_radio_addressing_mode)
        Me.GroupBox7.Controls.Add(Me.modbus_addressing_mode)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(20, 31)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(394, 110)
        Me.GroupBox7.TabIndex = 179
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Addressing Mode"
        '
        'nudSystemPing
        '
        Me.nudSystemPing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSystemPing.Location = New System.Drawing.Point(213, 76)
        Me.nudSystemPing.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudSystemPing.Name = "nudSystemPing"
        Me.nudSystemPing.Size = New System.Drawing.Size(54, 22)
        Me.nudSystemPing.TabIndex = 199
        Me.nudSystemPing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.Location = New System.Drawing.Point(16, 62)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(370, 1)
        Me.Panel5.TabIndex = 198
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(73, 78)
        Me.Label89.Margin = New System.Windows.Forms.Padding(0)
        Me.Label89.Name = "Label89"
        Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label89.Size = New System.Drawing.Size(139, 16)
        Me.Label89.TabIndex = 196
        Me.Label89.Text = "System Ping Address:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'data_radio_addressing_mode
        '
        Me.data_radio_addressing_mode.AutoSize = True
        Me.data_radio_addressing_mode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data_radio_addressing_mode.Location = New System.Drawing.Point(233, 29)
        Me.data_radio_addressing_mode.Margin = New System.Windows.Forms.Padding(0)
        Me.data_radio_addressing_mode.Name = "data_radio_addressing_mode"
        Me.data_radio_addressing_mode.Size = New System.Drawing.Size(116, 20)
        Me.data_radio_addressing_mode.TabIndex = 31
        Me.data_radio_addressing_mode.Text = "Device Address"
        Me.data_radio_addressing_mode.UseVisualStyleBackColor = True
        '
        'modbus_addressing_mode
        '
        Me.modbus_addressing_mode.AutoSize = True
        Me.modbus_addressing_mode.Checked = True
        Me.modbus_addressing_mode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modbus_addressing_mode.Location = New System.Drawing.Point(40, 30)
        Me.modbus_addressing_mode.Margin = New System.Windows.Forms.Padding(0)
        Me.modbus_addressing_mode.Name = "modbus_addressing_mode"
        Me.modbus_addressing_mode.Size = New System.Drawing.Size(130, 20)
        Me.modbus_addressing_mode.TabIndex = 30
        Me.modbus_addressing_mode.TabStop = True
        Me.modbus_addressing_mode.Text = "MultiHop Radio ID"
        Me.modbus_addressing_mode.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(136, 513)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(178, 16)
        Me.LinkLabel1.TabIndex = 186
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Check for Software Update"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.max_num_get)
        Me.GroupBox9.Controls.Add(Me.max_num_send)
        Me.GroupBox9.Controls.Add(Me.max_dev_box)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.offset_dr_label)
        Me.GroupBox9.Controls.Add(Me.offset_addr)
        Me.GroupBox9.Controls.Add(Me.offset_modbus_label)
        Me.GroupBox9.Controls.Add(Me.offset_get)
        Me.GroupBox9.Controls.Add(Me.offset_send)
        Me.GroupBox9.Controls.Add(Me.dev_offset_box)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(21, 279)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(393, 184)
        Me.GroupBox9.TabIndex = 181
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Modbus Parameters"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 132)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(202, 16)
        Me.Label27.TabIndex = 196
        Me.Label27.Text = "Max. Number of Remote Devices:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'max_num_get
        '
        Me.max_num_get.BackColor = System.Drawing.SystemColors.ControlLight
        Me.max_num_get.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.max_num_get.Location = New System.Drawing.Point(270, 127)
        Me.max_num_get.Name = "max_num_get"
        Me.max_num_get.Size = New System.Drawing.Size(55, 24)
        Me.max_num_get.TabIndex = 195
        Me.max_num_get.Text = "Get"
        Me.max_num_get.UseVisualStyleBackColor = False
        '
        'max_num_send
        '
        Me.max_num_send.BackColor = System.Drawing.SystemColors.ControlLight
        Me.max_num_send.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.max_num_send.Location = New System.Drawing.Point(330, 127)
        Me.max_num_send.Name = "max_num_send"
        Me.max_num_send.Size = New System.Drawing.Size(55, 24)
        Me.max_num_send.TabIndex = 194
        Me.max_num_send.Text = "Set"
        Me.max_num_send.UseVisualStyleBackColor = False
        '
        'max_dev_box
        '
        Me.max_dev_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.max_dev_box.Location = New System.Drawing.Point(217, 129)
        Me.max_dev_box.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.max_dev_box.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.max_dev_box.Name = "max_dev_box"
        Me.max_dev_box.Size = New System.Drawing.Size(47, 22)
        Me.max_dev_box.TabIndex = 193
        Me.max_dev_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.max_dev_box.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(61, 92)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(154, 16)
        Me.Label8.TabIndex = 192
        Me.Label8.Text = "Lowest Remote Address:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'offset_dr_label
        '
        Me.offset_dr_label.AutoSize = True
        Me.offset_dr_label.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offset_dr_label.Location = New System.Drawing.Point(63, 38)
        Me.offset_dr_label.Margin = New System.Windows.Forms.Padding(0)
        Me.offset_dr_label.Name = "offset_dr_label"
        Me.offset_dr_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.offset_dr_label.Size = New System.Drawing.Size(115, 16)
        Me.offset_dr_label.TabIndex = 191
        Me.offset_dr_label.Text = "DR MAC Address:"
        Me.offset_dr_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'offset_addr
        '
        Me.offset_addr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offset_addr.Location = New System.Drawing.Point(184, 36)
        Me.offset_addr.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.offset_addr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.offset_addr.Name = "offset_addr"
        Me.offset_addr.Size = New System.Drawing.Size(92, 22)
        Me.offset_addr.TabIndex = 190
        Me.offset_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.offset_addr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'offset_modbus_label
        '
        Me.offset_modbus_label.AutoSize = True
        Me.offset_modbus_label.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offset_modbus_label.Location = New System.Drawing.Point(21, 38)
        Me.offset_modbus_label.Margin = New System.Windows.Forms.Padding(0)
        Me.offset_modbus_label.Name = "offset_modbus_label"
        Me.offset_modbus_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.offset_modbus_label.Size = New System.Drawing.Size(160, 16)
        Me.offset_modbus_label.TabIndex = 189
        Me.offset_modbus_label.Text = "MultiHop Radio Master ID:"
        Me.offset_modbus_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'offset_get
        '
        Me.offset_get.BackColor = System.Drawing.SystemColors.ControlLight
        Me.offset_get.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.offset_get.Location = New System.Drawing.Point(270, 87)
        Me.offset_get.Name = "offset_get"
        Me.offset_get.Size = New System.Drawing.Size(55, 24)
        Me.offset_get.TabIndex = 147
        Me.offset_get.Text = "Get"
        Me.offset_get.UseVisualStyleBackColor = False
        '
        'offset_send
        '
        Me.offset_send.BackColor = System.Drawing.SystemColors.ControlLight
        Me.offset_send.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.offset_send.Location = New System.Drawing.Point(330, 87)
        Me.offset_send.Name = "offset_send"
        Me.offset_send.Size = New System.Drawing.Size(55, 24)
        Me.offset_send.TabIndex = 146
        Me.offset_send.Text = "Set"
        Me.offset_send.UseVisualStyleBackColor = False
        '
        'dev_offset_box
        '
        Me.dev_offset_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dev_offset_box.Location = New System.Drawing.Point(217, 89)
        Me.dev_offset_box.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.dev_offset_box.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dev_offset_box.Name = "dev_offset_box"
        Me.dev_offset_box.Size = New System.Drawing.Size(47, 22)
        Me.dev_offset_box.TabIndex = 145
        Me.dev_offset_box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.dev_offset_box.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox15.BackColor = System.Drawing.Color.White
        Me.GroupBox15.Controls.Add(Me.cbCommandSequence)
        Me.GroupBox15.Controls.Add(Me.Label88)
        Me.GroupBox15.Controls.Add(Me.enable_AT_cb)
        Me.GroupBox15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(20, 163)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(394, 101)
        Me.GroupBox15.TabIndex = 183
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "AT Command Mode"
        '
        'cbCommandSequence
        '
        Me.cbCommandSequence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCommandSequence.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCommandSequence.FormattingEnabled = True
        Me.cbCommandSequence.Items.AddRange(New Object() {"#", "$", "%", "^", "&", "*", "~", "!", "@"})
        Me.cbCommandSequence.Location = New System.Drawing.Point(224, 64)
        Me.cbCommandSequence.Name = "cbCommandSequence"
        Me.cbCommandSequence.Size = New System.Drawing.Size(105, 24)
        Me.cbCommandSequence.TabIndex = 195
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(29, 67)
        Me.Label88.Margin = New System.Windows.Forms.Padding(0)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(193, 16)
        Me.Label88.TabIndex = 194
        Me.Label88.Text = "Command Sequence Character:"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'enable_AT_cb
        '
        Me.enable_AT_cb.AutoSize = True
        Me.enable_AT_cb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enable_AT_cb.Location = New System.Drawing.Point(31, 29)
        Me.enable_AT_cb.Name = "enable_AT_cb"
        Me.enable_AT_cb.Size = New System.Drawing.Size(186, 20)
        Me.enable_AT_cb.TabIndex = 159
        Me.enable_AT_cb.Text = "Enable AT Command Mode"
        Me.enable_AT_cb.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox27.BackColor = System.Drawing.Color.White
        Me.GroupBox27.Controls.Add(Me.cbFullMacWhen)
        Me.GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox27.ForeColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(21, 477)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(393, 63)
        Me.GroupBox27.TabIndex = 184
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "High Speed Mode"
        Me.GroupBox27.Visible = False
        '
        'cbFullMacWhen
        '
        Me.cbFullMacWhen.AutoSize = True
        Me.cbFullMacWhen.Checked = True
        Me.cbFullMacWhen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFullMacWhen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFullMacWhen.Location = New System.Drawing.Point(30, 28)
        Me.cbFullMacWhen.Name = "cbFullMacWhen"
        Me.cbFullMacWhen.Size = New System.Drawing.Size(174, 20)
        Me.cbFullMacWhen.TabIndex = 160
        Me.cbFullMacWhen.Text = "Enable High Speed Mode"
        Me.cbFullMacWhen.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.lblConStatus)
        Me.GroupBox8.Controls.Add(Me.tbDevInfoConnected)
        Me.GroupBox8.Controls.Add(Me.GroupBox25)
        Me.GroupBox8.Controls.Add(Me.GroupBox26)
        Me.GroupBox8.Controls.Add(Me.GroupBox14)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.btnTestCon)
        Me.GroupBox8.Controls.Add(Me.GroupBox23)
        Me.GroupBox8.Controls.Add(Me.GroupBox24)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(27, 20)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(436, 440)
        Me.GroupBox8.TabIndex = 180
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Computer Communication Settings"
        '
        'lblConStatus
        '
        Me.lblConStatus.BackColor = System.Drawing.Color.White
        Me.lblConStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblConStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblConStatus.Location = New System.Drawing.Point(233, 370)
        Me.lblConStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.lblConStatus.Multiline = True
        Me.lblConStatus.Name = "lblConStatus"
        Me.lblConStatus.ReadOnly = True
        Me.lblConStatus.Size = New System.Drawing.Size(200, 64)
        Me.lblConStatus.TabIndex = 191
    End Sub

End Class
