Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Dim TreeListViewItemCollectionComparer5 As System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer = New System.Windows.Forms.TreeListViewItemCollection.TreeListViewItemCollectionComparer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.network_modbus_label = New System.Windows.Forms.Label
        Me.TreeListView3 = New System.Windows.Forms.TreeListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.btnSaveNetwork = New System.Windows.Forms.Button
        Me.get_factory_box = New System.Windows.Forms.CheckBox
        Me.multi_slave_id_label = New System.Windows.Forms.Label
        Me.get_sig_quality_box = New System.Windows.Forms.CheckBox
        Me.network_dr_addressing_label = New System.Windows.Forms.Label
        Me.query_network_button = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.lblNumDevsInNetwork = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TreeListView1 = New System.Windows.Forms.TreeListView
        Me.c0 = New System.Windows.Forms.ColumnHeader
        Me.c1 = New System.Windows.Forms.ColumnHeader
        Me.c2 = New System.Windows.Forms.ColumnHeader
        Me.c3 = New System.Windows.Forms.ColumnHeader
        Me.c4 = New System.Windows.Forms.ColumnHeader
        Me.c5 = New System.Windows.Forms.ColumnHeader
        Me.c6 = New System.Windows.Forms.ColumnHeader
        Me.c7 = New System.Windows.Forms.ColumnHeader
        Me.c8 = New System.Windows.Forms.ColumnHeader
        Me.c9 = New System.Windows.Forms.ColumnHeader
        Me.c10 = New System.Windows.Forms.ColumnHeader
        Me.c11 = New System.Windows.Forms.ColumnHeader
        Me.c12 = New System.Windows.Forms.ColumnHeader
        Me.c13 = New System.Windows.Forms.ColumnHeader
        Me.c14 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetSignalQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetFactoryInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditDeviceNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.query_network_box = New System.Windows.Forms.NumericUpDown
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.rr_table_7 = New System.Windows.Forms.TableLayoutPanel
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.reg_lbl_40 = New System.Windows.Forms.Label
        Me.reg_lbl_39 = New System.Windows.Forms.Label
        Me.reg_lbl_38 = New System.Windows.Forms.Label
        Me.reg_lbl_37 = New System.Windows.Forms.Label
        Me.reg_lbl_36 = New System.Windows.Forms.Label
        Me.reg_box_40 = New System.Windows.Forms.TextBox
        Me.reg_box_39 = New System.Windows.Forms.TextBox
        Me.reg_box_38 = New System.Windows.Forms.TextBox
        Me.reg_box_37 = New System.Windows.Forms.TextBox
        Me.reg_box_36 = New System.Windows.Forms.TextBox
        Me.rr_table_6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label65 = New System.Windows.Forms.Label
        Me.reg_lbl_35 = New System.Windows.Forms.Label
        Me.reg_box_32 = New System.Windows.Forms.TextBox
        Me.reg_lbl_32 = New System.Windows.Forms.Label
        Me.reg_box_31 = New System.Windows.Forms.TextBox
        Me.reg_lbl_31 = New System.Windows.Forms.Label
        Me.reg_lbl_34 = New System.Windows.Forms.Label
        Me.reg_lbl_33 = New System.Windows.Forms.Label
        Me.reg_box_34 = New System.Windows.Forms.TextBox
        Me.reg_box_33 = New System.Windows.Forms.TextBox
        Me.reg_box_35 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.rr_table_5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label72 = New System.Windows.Forms.Label
        Me.reg_lbl_30 = New System.Windows.Forms.Label
        Me.reg_lbl_29 = New System.Windows.Forms.Label
        Me.reg_lbl_28 = New System.Windows.Forms.Label
        Me.reg_lbl_27 = New System.Windows.Forms.Label
        Me.reg_lbl_26 = New System.Windows.Forms.Label
        Me.reg_box_30 = New System.Windows.Forms.TextBox
        Me.reg_box_29 = New System.Windows.Forms.TextBox
        Me.reg_box_28 = New System.Windows.Forms.TextBox
        Me.reg_box_27 = New System.Windows.Forms.TextBox
        Me.reg_box_26 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.rr_table_4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label80 = New System.Windows.Forms.Label
        Me.reg_lbl_25 = New System.Windows.Forms.Label
        Me.reg_box_22 = New System.Windows.Forms.TextBox
        Me.reg_lbl_22 = New System.Windows.Forms.Label
        Me.reg_box_21 = New System.Windows.Forms.TextBox
        Me.reg_lbl_21 = New System.Windows.Forms.Label
        Me.reg_lbl_24 = New System.Windows.Forms.Label
        Me.reg_lbl_23 = New System.Windows.Forms.Label
        Me.reg_box_24 = New System.Windows.Forms.TextBox
        Me.reg_box_23 = New System.Windows.Forms.TextBox
        Me.reg_box_25 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.rr_start_reg = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.rr_num_box = New System.Windows.Forms.NumericUpDown
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.poll_all = New System.Windows.Forms.RadioButton
        Me.poll_one_time = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.poll_interval = New System.Windows.Forms.NumericUpDown
        Me.rr_table_3 = New System.Windows.Forms.TableLayoutPanel
        Me.header_val_3 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.reg_lbl_20 = New System.Windows.Forms.Label
        Me.reg_lbl_19 = New System.Windows.Forms.Label
        Me.reg_lbl_18 = New System.Windows.Forms.Label
        Me.reg_lbl_17 = New System.Windows.Forms.Label
        Me.reg_lbl_16 = New System.Windows.Forms.Label
        Me.reg_box_20 = New System.Windows.Forms.TextBox
        Me.reg_box_19 = New System.Windows.Forms.TextBox
        Me.reg_box_18 = New System.Windows.Forms.TextBox
        Me.reg_box_17 = New System.Windows.Forms.TextBox
        Me.reg_box_16 = New System.Windows.Forms.TextBox
        Me.rr_table_2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label29 = New System.Windows.Forms.Label
        Me.reg_lbl_15 = New System.Windows.Forms.Label
        Me.reg_box_12 = New System.Windows.Forms.TextBox
        Me.reg_lbl_12 = New System.Windows.Forms.Label
        Me.reg_box_11 = New System.Windows.Forms.TextBox
        Me.reg_lbl_11 = New System.Windows.Forms.Label
        Me.reg_lbl_14 = New System.Windows.Forms.Label
        Me.reg_lbl_13 = New System.Windows.Forms.Label
        Me.reg_box_14 = New System.Windows.Forms.TextBox
        Me.reg_box_13 = New System.Windows.Forms.TextBox
        Me.reg_box_15 = New System.Windows.Forms.TextBox
        Me.header_val_2 = New System.Windows.Forms.Label
        Me.rr_table_1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label16 = New System.Windows.Forms.Label
        Me.reg_lbl_10 = New System.Windows.Forms.Label
        Me.reg_lbl_9 = New System.Windows.Forms.Label
        Me.reg_lbl_8 = New System.Windows.Forms.Label
        Me.reg_lbl_7 = New System.Windows.Forms.Label
        Me.reg_lbl_6 = New System.Windows.Forms.Label
        Me.reg_box_10 = New System.Windows.Forms.TextBox
        Me.reg_box_9 = New System.Windows.Forms.TextBox
        Me.reg_box_8 = New System.Windows.Forms.TextBox
        Me.reg_box_7 = New System.Windows.Forms.TextBox
        Me.reg_box_6 = New System.Windows.Forms.TextBox
        Me.header_val_1 = New System.Windows.Forms.Label
        Me.rr_table_0 = New System.Windows.Forms.TableLayoutPanel
        Me.header_lbl_0 = New System.Windows.Forms.Label
        Me.reg_lbl_5 = New System.Windows.Forms.Label
        Me.reg_box_2 = New System.Windows.Forms.TextBox
        Me.reg_lbl_2 = New System.Windows.Forms.Label
        Me.reg_box_1 = New System.Windows.Forms.TextBox
        Me.reg_lbl_1 = New System.Windows.Forms.Label
        Me.reg_lbl_4 = New System.Windows.Forms.Label
        Me.reg_lbl_3 = New System.Windows.Forms.Label
        Me.reg_box_4 = New System.Windows.Forms.TextBox
        Me.reg_box_3 = New System.Windows.Forms.TextBox
        Me.reg_box_5 = New System.Windows.Forms.TextBox
        Me.header_val_0 = New System.Windows.Forms.Label
        Me.rr_start_button = New System.Windows.Forms.Button
        Me.rr_submit_button = New System.Windows.Forms.Button
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.wr_table_7 = New System.Windows.Forms.TableLayoutPanel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.wr_lbl_40 = New System.Windows.Forms.Label
        Me.wr_lbl_39 = New System.Windows.Forms.Label
        Me.wr_lbl_38 = New System.Windows.Forms.Label
        Me.wr_lbl_37 = New System.Windows.Forms.Label
        Me.wr_lbl_36 = New System.Windows.Forms.Label
        Me.wr_box_36 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_37 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_38 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_39 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_40 = New System.Windows.Forms.NumericUpDown
        Me.wr_table_6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label31 = New System.Windows.Forms.Label
        Me.wr_lbl_35 = New System.Windows.Forms.Label
        Me.wr_lbl_32 = New System.Windows.Forms.Label
        Me.wr_lbl_31 = New System.Windows.Forms.Label
        Me.wr_lbl_34 = New System.Windows.Forms.Label
        Me.wr_lbl_33 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.wr_box_31 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_32 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_33 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_34 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_35 = New System.Windows.Forms.NumericUpDown
        Me.wr_table_5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label39 = New System.Windows.Forms.Label
        Me.wr_lbl_30 = New System.Windows.Forms.Label
        Me.wr_lbl_29 = New System.Windows.Forms.Label
        Me.wr_lbl_28 = New System.Windows.Forms.Label
        Me.wr_lbl_27 = New System.Windows.Forms.Label
        Me.wr_lbl_26 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.wr_box_26 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_27 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_28 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_29 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_30 = New System.Windows.Forms.NumericUpDown
        Me.wr_table_4 = New System.Windows.Forms.TableLayoutPanel
        Me.wr_box_25 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_24 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_23 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_22 = New System.Windows.Forms.NumericUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.wr_lbl_25 = New System.Windows.Forms.Label
        Me.wr_lbl_22 = New System.Windows.Forms.Label
        Me.wr_lbl_21 = New System.Windows.Forms.Label
        Me.wr_lbl_24 = New System.Windows.Forms.Label
        Me.wr_lbl_23 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.wr_box_21 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.wr_start_reg = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.wr_num_box = New System.Windows.Forms.NumericUpDown
        Me.wr_table_3 = New System.Windows.Forms.TableLayoutPanel
        Me.header_val_7 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.wr_lbl_20 = New System.Windows.Forms.Label
        Me.wr_lbl_19 = New System.Windows.Forms.Label
        Me.wr_lbl_18 = New System.Windows.Forms.Label
        Me.wr_lbl_17 = New System.Windows.Forms.Label
        Me.wr_lbl_16 = New System.Windows.Forms.Label
        Me.wr_box_16 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_17 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_18 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_19 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_20 = New System.Windows.Forms.NumericUpDown
        Me.wr_table_2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label32 = New System.Windows.Forms.Label
        Me.wr_lbl_15 = New System.Windows.Forms.Label
        Me.wr_lbl_12 = New System.Windows.Forms.Label
        Me.wr_lbl_11 = New System.Windows.Forms.Label
        Me.wr_lbl_14 = New System.Windows.Forms.Label
        Me.wr_lbl_13 = New System.Windows.Forms.Label
        Me.header_val_6 = New System.Windows.Forms.Label
        Me.wr_box_11 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_12 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_13 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_14 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_15 = New System.Windows.Forms.NumericUpDown
        Me.wr_table_1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label40 = New System.Windows.Forms.Label
        Me.wr_lbl_10 = New System.Windows.Forms.Label
        Me.wr_lbl_9 = New System.Windows.Forms.Label
        Me.wr_lbl_8 = New System.Windows.Forms.Label
        Me.wr_lbl_7 = New System.Windows.Forms.Label
        Me.wr_lbl_6 = New System.Windows.Forms.Label
        Me.header_val_5 = New System.Windows.Forms.Label
        Me.wr_box_6 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_7 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_8 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_9 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_10 = New System.Windows.Forms.NumericUpDown
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.wr_box_5 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_4 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_3 = New System.Windows.Forms.NumericUpDown
        Me.wr_box_2 = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.wr_lbl_5 = New System.Windows.Forms.Label
        Me.wr_lbl_2 = New System.Windows.Forms.Label
        Me.wr_lbl_1 = New System.Windows.Forms.Label
        Me.wr_lbl_4 = New System.Windows.Forms.Label
        Me.wr_lbl_3 = New System.Windows.Forms.Label
        Me.header_val_4 = New System.Windows.Forms.Label
        Me.wr_box_1 = New System.Windows.Forms.NumericUpDown
        Me.wr_submit_button = New System.Windows.Forms.Button
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.ascii_dt_cb = New System.Windows.Forms.RadioButton
        Me.float_dt_cb = New System.Windows.Forms.RadioButton
        Me.int_dt_cb = New System.Windows.Forms.RadioButton
        Me.hex_dt_cb = New System.Windows.Forms.RadioButton
        Me.nv_dr_addressing_label = New System.Windows.Forms.Label
        Me.reg_view_addr = New System.Windows.Forms.NumericUpDown
        Me.nv_modbus_addressing_label = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.dp_cPanel_3 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.dpInnerPanel3 = New System.Windows.Forms.Panel
        Me.cPanel1 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel1 = New System.Windows.Forms.Panel
        Me.cPanel2 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel2 = New System.Windows.Forms.Panel
        Me.cPanel3 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel3 = New System.Windows.Forms.Panel
        Me.cPanel4 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel4 = New System.Windows.Forms.Panel
        Me.cPanel5 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel5 = New System.Windows.Forms.Panel
        Me.cPanel6 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel6 = New System.Windows.Forms.Panel
        Me.cPanel7 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel7 = New System.Windows.Forms.Panel
        Me.cPanel8 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel8 = New System.Windows.Forms.Panel
        Me.cpanel9 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel9 = New System.Windows.Forms.Panel
        Me.cPanel10 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel10 = New System.Windows.Forms.Panel
        Me.cPanel11 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel11 = New System.Windows.Forms.Panel
        Me.cPanel12 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel12 = New System.Windows.Forms.Panel
        Me.cPanel13 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel13 = New System.Windows.Forms.Panel
        Me.cPanel14 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel14 = New System.Windows.Forms.Panel
        Me.cPanel15 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel15 = New System.Windows.Forms.Panel
        Me.cPanel16 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel16 = New System.Windows.Forms.Panel
        Me.cPanel17 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel17 = New System.Windows.Forms.Panel
        Me.cPanel18 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel18 = New System.Windows.Forms.Panel
        Me.cPanel19 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel19 = New System.Windows.Forms.Panel
        Me.cPanel20 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel20 = New System.Windows.Forms.Panel
        Me.cPanel21 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel21 = New System.Windows.Forms.Panel
        Me.cPanel22 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel22 = New System.Windows.Forms.Panel
        Me.cPanel23 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel23 = New System.Windows.Forms.Panel
        Me.cPanel24 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel24 = New System.Windows.Forms.Panel
        Me.cPanel25 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel25 = New System.Windows.Forms.Panel
        Me.cPanel26 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel26 = New System.Windows.Forms.Panel
        Me.cPanel27 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel27 = New System.Windows.Forms.Panel
        Me.cPanel28 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel28 = New System.Windows.Forms.Panel
        Me.cPanel29 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel29 = New System.Windows.Forms.Panel
        Me.cPanel30 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel30 = New System.Windows.Forms.Panel
        Me.cPanel31 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel31 = New System.Windows.Forms.Panel
        Me.cPanel32 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.cInnerPanel32 = New System.Windows.Forms.Panel
        Me.dp_cPanel_2 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.dpInnerPanel2 = New System.Windows.Forms.Panel
        Me.DeviceName = New System.Windows.Forms.Label
        Me.dp_cPanel_1 = New StaffDotNet.CollapsiblePanel.CollapsiblePanel
        Me.dpInnerPanel1 = New System.Windows.Forms.Panel
        Me.lblDeviceName = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.io_group_box = New System.Windows.Forms.GroupBox
        Me.ioTbl = New System.Windows.Forms.TableLayoutPanel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.restore_dev_group_box = New System.Windows.Forms.GroupBox
        Me.restore_from_sn = New System.Windows.Forms.CheckBox
        Me.restore_default_system_configuration = New System.Windows.Forms.CheckBox
        Me.restore_default_io_configuration = New System.Windows.Forms.CheckBox
        Me.restore_dev = New System.Windows.Forms.Button
        Me.restore_defaults_button = New System.Windows.Forms.Button
        Me.sys_param_group_box = New System.Windows.Forms.GroupBox
        Me.devTbl = New System.Windows.Forms.TableLayoutPanel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.dr_addressing_label = New System.Windows.Forms.Label
        Me.cfgSubmit = New System.Windows.Forms.Button
        Me.m_addressing_label = New System.Windows.Forms.Label
        Me.slave_id = New System.Windows.Forms.NumericUpDown
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbMappingVals = New System.Windows.Forms.GroupBox
        Me.btnSendRegMapVals = New System.Windows.Forms.Button
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.nudRegMap_16 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_14 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_13 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_12 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_11 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_10 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_9 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_8 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_7 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_6 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_5 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_4 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_3 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMap_2 = New System.Windows.Forms.NumericUpDown
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.nudRegMap_15 = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.nudRegMap_1 = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnGetRegMapVals = New System.Windows.Forms.Button
        Me.gbRegMapping = New System.Windows.Forms.GroupBox
        Me.btnSendRegMap = New System.Windows.Forms.Button
        Me.btnGetRegMap = New System.Windows.Forms.Button
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.nudRegMapVals_16 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_14 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_13 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_12 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_11 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_10 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_9 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_8 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_7 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_6 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_5 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_4 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_3 = New System.Windows.Forms.NumericUpDown
        Me.nudRegMapVals_2 = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.nudRegMapVals_15 = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.nudRegMapVals_1 = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.lbl_mapping_addressing_label = New System.Windows.Forms.Label
        Me.lbl_mapping_addressing = New System.Windows.Forms.Label
        Me.nudRegMapping = New System.Windows.Forms.NumericUpDown
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.app_param_cb = New System.Windows.Forms.CheckBox
        Me.network_param_cb = New System.Windows.Forms.CheckBox
        Me.radio_param_cb = New System.Windows.Forms.CheckBox
        Me.device_param_cb = New System.Windows.Forms.CheckBox
        Me.io_param_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lConfig_modbus_addr = New System.Windows.Forms.Label
        Me.dev_addr_panel_3 = New System.Windows.Forms.TableLayoutPanel
        Me.lConfig_dev_addr_22 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_21 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_24 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_23 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_18 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_17 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_20 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_19 = New System.Windows.Forms.NumericUpDown
        Me.dev_addr_panel_1 = New System.Windows.Forms.TableLayoutPanel
        Me.lConfig_dev_addr_3 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_1 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_8 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_4 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_5 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_7 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_6 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_2 = New System.Windows.Forms.NumericUpDown
        Me.dev_addr_panel_2 = New System.Windows.Forms.TableLayoutPanel
        Me.lConfig_dev_addr_14 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_13 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_16 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_15 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_10 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_9 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_12 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_dev_addr_11 = New System.Windows.Forms.NumericUpDown
        Me.lConfig_extended_addr = New System.Windows.Forms.Label
        Me.add_dev_label = New System.Windows.Forms.LinkLabel
        Me.rem_dev = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.ConfigLoadButton = New System.Windows.Forms.Button
        Me.lConfigFilename_box = New System.Windows.Forms.TextBox
        Me.lConfigBrowse = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.sConfig_extended_addr = New System.Windows.Forms.Label
        Me.sConfig_dev_addr = New System.Windows.Forms.NumericUpDown
        Me.sConfig_modbus_addr = New System.Windows.Forms.Label
        Me.sConfigFilename_box = New System.Windows.Forms.TextBox
        Me.sConfigBrowse = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ConfigSaveButton = New System.Windows.Forms.Button
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.check_version = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.manual_boot_button = New System.Windows.Forms.RadioButton
        Me.auto_boot_button = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ee_write = New System.Windows.Forms.Button
        Me.hex_text_box = New System.Windows.Forms.TextBox
        Me.write_hex_browse = New System.Windows.Forms.Button
        Me.ee_text_box = New System.Windows.Forms.TextBox
        Me.write_ee_browse = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.hex_write = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.read_ee_dev_box = New System.Windows.Forms.TextBox
        Me.read_ee_file_box = New System.Windows.Forms.TextBox
        Me.read_ee_dev = New System.Windows.Forms.Button
        Me.read_ee_file = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.read_firm_dev_box = New System.Windows.Forms.TextBox
        Me.read_firm_file_box = New System.Windows.Forms.TextBox
        Me.read_firm_dev = New System.Windows.Forms.Button
        Me.read_firm_file = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.read_hex_textbox = New System.Windows.Forms.TextBox
        Me.read_ee_textbox = New System.Windows.Forms.TextBox
        Me.ee_read = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.hex_read = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.read_ee_browse = New System.Windows.Forms.Button
        Me.read_hex_browse = New System.Windows.Forms.Button
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.Button4 = New System.Windows.Forms.Button
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.at_recv = New System.Windows.Forms.TextBox
        Me.at_2 = New System.Windows.Forms.TextBox
        Me.at_1 = New System.Windows.Forms.TextBox
        Me.send_button = New System.Windows.Forms.Button
        Me.at_0 = New System.Windows.Forms.TextBox
        Me.tabMasterTable = New System.Windows.Forms.TabPage
        Me.remote_io_slaveID_box = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdRemIODefaults = New System.Windows.Forms.Button
        Me.pnlRemIOMaster = New System.Windows.Forms.Panel
        Me.nudRemIOMasterTimeout = New System.Windows.Forms.NumericUpDown
        Me.cmdRemIOChange = New System.Windows.Forms.Button
        Me.lblRemIOMasterTimeout = New System.Windows.Forms.Label
        Me.optRemIOSlave = New System.Windows.Forms.RadioButton
        Me.optRemIOMaster = New System.Windows.Forms.RadioButton
        Me.tblRemoteIO = New System.Windows.Forms.TableLayoutPanel
        Me.tblRemIOHeader = New System.Windows.Forms.TableLayoutPanel
        Me.lblRemIOPoll = New System.Windows.Forms.Label
        Me.lblRemIOMap = New System.Windows.Forms.Label
        Me.lblRemIOSlaveID = New System.Windows.Forms.Label
        Me.lblRemIOLocReg = New System.Windows.Forms.Label
        Me.lblRemIORemReg = New System.Windows.Forms.Label
        Me.lblRemIOAction = New System.Windows.Forms.Label
        Me.lblRemIORemType = New System.Windows.Forms.Label
        Me.cmdRemoteIOGet = New System.Windows.Forms.Button
        Me.cmdRemoteIOSend = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.btnGetDevBaud = New System.Windows.Forms.Button
        Me.btnSetDevBaud = New System.Windows.Forms.Button
        Me.cbDevBaudRate = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.nudSystemPing = New System.Windows.Forms.NumericUpDown
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label89 = New System.Windows.Forms.Label
        Me.data_radio_addressing_mode = New System.Windows.Forms.RadioButton
        Me.modbus_addressing_mode = New System.Windows.Forms.RadioButton
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.max_num_get = New System.Windows.Forms.Button
        Me.max_num_send = New System.Windows.Forms.Button
        Me.max_dev_box = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.offset_dr_label = New System.Windows.Forms.Label
        Me.offset_addr = New System.Windows.Forms.NumericUpDown
        Me.offset_modbus_label = New System.Windows.Forms.Label
        Me.offset_get = New System.Windows.Forms.Button
        Me.offset_send = New System.Windows.Forms.Button
        Me.dev_offset_box = New System.Windows.Forms.NumericUpDown
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.cbCommandSequence = New System.Windows.Forms.ComboBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.enable_AT_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.cbFullMacWhen = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.lblConStatus = New System.Windows.Forms.TextBox
        Me.tbDevInfoConnected = New System.Windows.Forms.TextBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.disconnect = New System.Windows.Forms.Button
        Me.connect = New System.Windows.Forms.Button
        Me.BaudRateBox = New System.Windows.Forms.ComboBox
        Me.parity_box = New System.Windows.Forms.ComboBox
        Me.isZenremex = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComPortsBox = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.mRetry_box = New System.Windows.Forms.NumericUpDown
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.mTimeout_box = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnTestCon = New System.Windows.Forms.Button
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ip_addr_box = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.modB_tcp_cb = New System.Windows.Forms.RadioButton
        Me.modB_serial_cb = New System.Windows.Forms.RadioButton
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TreeListView2 = New System.Windows.Forms.TreeListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label79 = New System.Windows.Forms.Label
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.copyright_val = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.version_number_1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.status_com_1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.status_sending_1 = New System.Windows.Forms.ToolStripLabel
        Me.status_success_1 = New System.Windows.Forms.ToolStripLabel
        Me.status_init_1 = New System.Windows.Forms.ToolStripLabel
        Me.status_getting_1 = New System.Windows.Forms.ToolStripLabel
        Me.status_error_1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrGaugeAuto = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDbgForm = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.query_network_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.rr_table_7.SuspendLayout()
        Me.rr_table_6.SuspendLayout()
        Me.rr_table_5.SuspendLayout()
        Me.rr_table_4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.rr_start_reg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rr_num_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.poll_interval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rr_table_3.SuspendLayout()
        Me.rr_table_2.SuspendLayout()
        Me.rr_table_1.SuspendLayout()
        Me.rr_table_0.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.wr_table_7.SuspendLayout()
        CType(Me.wr_box_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wr_table_6.SuspendLayout()
        CType(Me.wr_box_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wr_table_5.SuspendLayout()
        CType(Me.wr_box_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wr_table_4.SuspendLayout()
        CType(Me.wr_box_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.wr_start_reg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_num_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wr_table_3.SuspendLayout()
        CType(Me.wr_box_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wr_table_2.SuspendLayout()
        CType(Me.wr_box_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wr_table_1.SuspendLayout()
        CType(Me.wr_box_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.wr_box_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wr_box_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        CType(Me.reg_view_addr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.dp_cPanel_3.SuspendLayout()
        Me.cPanel1.SuspendLayout()
        Me.cPanel2.SuspendLayout()
        Me.cPanel3.SuspendLayout()
        Me.cPanel4.SuspendLayout()
        Me.cPanel5.SuspendLayout()
        Me.cPanel6.SuspendLayout()
        Me.cPanel7.SuspendLayout()
        Me.cPanel8.SuspendLayout()
        Me.cpanel9.SuspendLayout()
        Me.cPanel10.SuspendLayout()
        Me.cPanel11.SuspendLayout()
        Me.cPanel12.SuspendLayout()
        Me.cPanel13.SuspendLayout()
        Me.cPanel14.SuspendLayout()
        Me.cPanel15.SuspendLayout()
        Me.cPanel16.SuspendLayout()
        Me.cPanel17.SuspendLayout()
        Me.cPanel18.SuspendLayout()
        Me.cPanel19.SuspendLayout()
        Me.cPanel20.SuspendLayout()
        Me.cPanel21.SuspendLayout()
        Me.cPanel22.SuspendLayout()
        Me.cPanel23.SuspendLayout()
        Me.cPanel24.SuspendLayout()
        Me.cPanel25.SuspendLayout()
        Me.cPanel26.SuspendLayout()
        Me.cPanel27.SuspendLayout()
        Me.cPanel28.SuspendLayout()
        Me.cPanel29.SuspendLayout()
        Me.cPanel30.SuspendLayout()
        Me.cPanel31.SuspendLayout()
        Me.cPanel32.SuspendLayout()
        Me.dp_cPanel_2.SuspendLayout()
        Me.dp_cPanel_1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.io_group_box.SuspendLayout()
        Me.restore_dev_group_box.SuspendLayout()
        Me.sys_param_group_box.SuspendLayout()
        CType(Me.slave_id, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.gbMappingVals.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.nudRegMap_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMap_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRegMapping.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.nudRegMapVals_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapVals_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRegMapping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.dev_addr_panel_3.SuspendLayout()
        CType(Me.lConfig_dev_addr_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dev_addr_panel_1.SuspendLayout()
        CType(Me.lConfig_dev_addr_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dev_addr_panel_2.SuspendLayout()
        CType(Me.lConfig_dev_addr_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lConfig_dev_addr_11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.sConfig_dev_addr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.tabMasterTable.SuspendLayout()
        CType(Me.remote_io_slaveID_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRemIOMaster.SuspendLayout()
        CType(Me.nudRemIOMasterTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblRemIOHeader.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.nudSystemPing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.max_dev_box, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_addr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dev_offset_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.mRetry_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.mTimeout_box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.tabMasterTable)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(983, 611)
        Me.TabControl1.TabIndex = 138
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.network_modbus_label)
        Me.TabPage8.Controls.Add(Me.TreeListView3)
        Me.TabPage8.Controls.Add(Me.btnSaveNetwork)
        Me.TabPage8.Controls.Add(Me.get_factory_box)
        Me.TabPage8.Controls.Add(Me.multi_slave_id_label)
        Me.TabPage8.Controls.Add(Me.get_sig_quality_box)
        Me.TabPage8.Controls.Add(Me.network_dr_addressing_label)
        Me.TabPage8.Controls.Add(Me.query_network_button)
        Me.TabPage8.Controls.Add(Me.GroupBox16)
        Me.TabPage8.Controls.Add(Me.query_network_box)
        Me.TabPage8.Location = New System.Drawing.Point(4, 28)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(975, 579)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "Network View"
        '
        'network_modbus_label
        '
        Me.network_modbus_label.AutoSize = True
        Me.network_modbus_label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.network_modbus_label.Location = New System.Drawing.Point(530, 38)
        Me.network_modbus_label.Margin = New System.Windows.Forms.Padding(0)
        Me.network_modbus_label.Name = "network_modbus_label"
        Me.network_modbus_label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.network_modbus_label.Size = New System.Drawing.Size(152, 19)
        Me.network_modbus_label.TabIndex = 186
        Me.network_modbus_label.Text = "MultiHop Radio ID:"
        Me.network_modbus_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TreeListView3
        '
        Me.TreeListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        TreeListViewItemCollectionComparer5.Column = 0
        TreeListViewItemCollectionComparer5.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.TreeListView3.Comparer = TreeListViewItemCollectionComparer5
        ListViewGroup1.Header = "ListViewGroup"
        ListViewGroup1.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup1.Name = "ListViewGroup1"
        ListViewGroup2.Header = "ListViewGroup"
        ListViewGroup2.Name = "ListViewGroup2"
        ListViewGroup3.Header = "ListViewGroup"
        ListViewGroup3.Name = "ListViewGroup3"
        Me.TreeListView3.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
    End Sub

End Class
