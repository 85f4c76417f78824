Option Strict Off
Option Explicit On

Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_35 As System.Windows.Forms.Label
    Friend WithEvents reg_box_32 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_32 As System.Windows.Forms.Label
    Friend WithEvents reg_box_31 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_31 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_34 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_33 As System.Windows.Forms.Label
    Friend WithEvents reg_box_34 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_33 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_35 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents rr_table_5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_30 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_29 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_28 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_27 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_26 As System.Windows.Forms.Label
    Friend WithEvents reg_box_30 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_29 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_28 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_27 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_26 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents rr_table_4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_25 As System.Windows.Forms.Label
    Friend WithEvents reg_box_22 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_22 As System.Windows.Forms.Label
    Friend WithEvents reg_box_21 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_21 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_24 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_23 As System.Windows.Forms.Label
    Friend WithEvents reg_box_24 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_23 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_25 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents get_factory_box As System.Windows.Forms.CheckBox
    Friend WithEvents DeviceName As System.Windows.Forms.Label
    Friend WithEvents lblDeviceName As System.Windows.Forms.Label
	Friend WithEvents ioTbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents devTbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSaveNetwork As System.Windows.Forms.Button
    Friend WithEvents TreeListView2 As System.Windows.Forms.TreeListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TreeListView3 As System.Windows.Forms.TreeListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSignalQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetFactoryInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents mRetry_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnTestCon As System.Windows.Forms.Button
    Friend WithEvents lblConStatus As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents gbMappingVals As System.Windows.Forms.GroupBox
    Friend WithEvents nudRegMapVals_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRegMapVals_3 As System.Windows.Forms.NumericUpDown
#End Region
End Class
