' Declares one part of the main Windows Forms window as a partial class, holding its controls and
' its private working state. Each control is a Friend WithEvents field, so code anywhere in the
' same assembly can reach it, and handlers declared with Handles clauses stay attached even when
' the field is given a new control. The private fields below the controls start at their type
' defaults: zero for numbers, False for flags and Nothing for object references. They keep those
' values until other members of the class assign them. No member here imposes an order of calls.
Imports System.IO.Ports
Imports System.Threading
Imports System.Xml
Imports System.Text
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves every
    ''' Handles-based handler from the old instance to the new one. Setting a field to Nothing
    ''' detaches those handlers.
    ''' </summary>
    Friend WithEvents dpInnerPanel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents network_dr_addressing_label As System.Windows.Forms.Label
    Friend WithEvents query_network_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents network_modbus_label As System.Windows.Forms.Label
    Friend WithEvents query_network_button As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The ColumnHeader fields that follow are declared separately from this list view, so their
    ''' order and placement come only from how they are added to its Columns collection when the
    ''' form is built.
    ''' </summary>
    Friend WithEvents TreeListView1 As System.Windows.Forms.TreeListView
    Friend WithEvents c0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents c10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so code that feeds this value into an Integer field such
    ''' as MODBUS_TIMEOUT needs a conversion, and the control's Minimum and Maximum decide the range
    ''' that can reach it.
    ''' </summary>
    Friend WithEvents mTimeout_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents offset_get As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal held between the control's Minimum and Maximum, so a count read from here
    ''' cannot fall outside that range without code setting it directly.
    ''' </summary>
    Friend WithEvents rr_num_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rr_start_reg As System.Windows.Forms.NumericUpDown
    Friend WithEvents rr_submit_button As System.Windows.Forms.Button
    Friend WithEvents rr_table_0 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents reg_box_1 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_1 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_2 As System.Windows.Forms.Label
    Friend WithEvents reg_box_2 As System.Windows.Forms.TextBox
    Friend WithEvents rr_table_1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents reg_lbl_10 As System.Windows.Forms.Label
    Friend WithEvents reg_box_7 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_7 As System.Windows.Forms.Label
    Friend WithEvents reg_box_6 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_6 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_9 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_8 As System.Windows.Forms.Label
    Friend WithEvents reg_box_9 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_8 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_10 As System.Windows.Forms.TextBox
    Friend WithEvents reg_lbl_5 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_4 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_3 As System.Windows.Forms.Label
    Friend WithEvents reg_box_4 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_3 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_5 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents header_val_0 As System.Windows.Forms.Label
    Friend WithEvents header_lbl_0 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents header_val_1 As System.Windows.Forms.Label
    Friend WithEvents rr_table_3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents header_val_3 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_20 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_19 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_18 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_17 As System.Windows.Forms.Label
    Friend WithEvents reg_lbl_16 As System.Windows.Forms.Label
    Friend WithEvents reg_box_20 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_19 As System.Windows.Forms.TextBox
    Friend WithEvents reg_box_18 As System.Windows.Forms.TextBox
    '//////////////////////////////////////////////////Remote IO/////////////////////////////////////////////////////
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the thread that owns the form, so Tick handlers
    ''' can update the labels and text boxes directly without Invoke. A long handler blocks the
    ''' window while it runs.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents EditDeviceNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents max_num_get As System.Windows.Forms.Button
    Friend WithEvents max_num_send As System.Windows.Forms.Button
    Friend WithEvents max_dev_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' A RichTextBox keeps all appended text in memory until it is cleared, so anything that
    ''' appends to it repeatedly makes its content grow without limit.
    ''' </summary>
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGetDevBaud As System.Windows.Forms.Button
    Friend WithEvents btnSetDevBaud As System.Windows.Forms.Button
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tbDevInfoConnected As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents nudSystemPing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label

#Region "Variable Declarations"

    ''' <summary>
    ''' Every field in this region is private and set to its type default when the form is built. A
    ''' size or index that is read before it is assigned is zero, and any arithmetic or array sizing
    ''' based on it works with zero.
    ''' </summary>
    Private SIGNATURE As Integer
    Private EE_SIZE As Integer
    Private NO_COMM As Boolean
    Private MODBUS_TIMEOUT As Integer
    ''' <summary>
    ''' This is the only size declared as Double, so expressions that mix it with the Integer sizes
    ''' produce a Double. Converting the result back with CInt rounds half to even, so 2.5 becomes
    ''' 2.
    ''' </summary>
    Private GLOBAL_FRAME_SIZE As Double
    Private RF_VER_BLOCK As Integer
    Private RF_VER_INDEX As Integer
    Private EE_VER_BLOCK As Integer
    Private EE_VER_INDEX As Integer
    Private BLOCK_SIZE As Integer
    Private gStartAddr As Integer
    Private gSaveDev As Integer 'this variable makes note of the list index of the Save_button_X when it is clicked. this allows easy access to associated list items
    Private gTLColumn As Integer
    ''' <summary>
    ''' This is a second Integer kept apart from gTLColumn. Comparing the two tells whether the
    ''' column value has changed since this one was last set, and both start at zero.
    ''' </summary>
    Private old_gTLColumn As Integer
    Private gDevPN As Integer

    Private dDPControlIndex As Integer

    'globals

    'Serial stuff

    'The instanstiation of Ports.SerialPort Class Ports.SerialPort

    Private initialization_flag As Boolean
    ''' <summary>
    ''' Every flag in this group starts as False, so any check on one of them takes the False branch
    ''' until code sets it.
    ''' </summary>
    Private unloading_flag As Boolean
    Private manual_coms_config As Boolean

    'Configuration flags
    Private communication_flag As Boolean
    Private enter_flag As Boolean
    Private exit_flag As Boolean
    Private five_byte_flag As Boolean
    Private writeout As Boolean
    Private reset_flag As Boolean

    'Global counter and modbus command vars

    'Other globals

    '//////////////////////////////////////////////////Multi-Hop Stuff//////////////////////////////////////////////////////////
    Private gDeviceNode As XmlNode

    ''' <summary>
    ''' A frmStatus reference that is Nothing until one is created. A form that has been closed is
    ''' disposed, so code has to check for Nothing or IsDisposed before showing it again.
    ''' </summary>
    Private mfrmDbg As frmStatus

#End Region

End Class
