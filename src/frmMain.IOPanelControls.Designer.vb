Imports System.Windows.Forms
Imports StaffDotNet.CollapsiblePanel

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents cPanel1 As CollapsiblePanel
    Private WithEvents cPanel2 As CollapsiblePanel
    Private WithEvents cPanel3 As CollapsiblePanel
    Private WithEvents cPanel4 As CollapsiblePanel
    Private WithEvents cPanel5 As CollapsiblePanel
    Private WithEvents cPanel6 As CollapsiblePanel
    Private WithEvents cPanel7 As CollapsiblePanel
    Private WithEvents cPanel8 As CollapsiblePanel
    Private WithEvents cpanel9 As CollapsiblePanel
    Private WithEvents cPanel10 As CollapsiblePanel
    Private WithEvents cPanel11 As CollapsiblePanel
    Private WithEvents cPanel12 As CollapsiblePanel
    Private WithEvents cPanel13 As CollapsiblePanel
    Private WithEvents cPanel14 As CollapsiblePanel
    Private WithEvents cPanel15 As CollapsiblePanel
    Private WithEvents cPanel16 As CollapsiblePanel
    Private WithEvents cPanel17 As CollapsiblePanel
    Private WithEvents cPanel18 As CollapsiblePanel
    Private WithEvents cPanel19 As CollapsiblePanel
    Private WithEvents cPanel20 As CollapsiblePanel
    Private WithEvents cPanel21 As CollapsiblePanel
    Private WithEvents cPanel22 As CollapsiblePanel
    Private WithEvents cPanel23 As CollapsiblePanel
    Private WithEvents cPanel24 As CollapsiblePanel
    Private WithEvents cPanel25 As CollapsiblePanel
    Private WithEvents cPanel26 As CollapsiblePanel
    Private WithEvents cPanel27 As CollapsiblePanel
    Private WithEvents cPanel28 As CollapsiblePanel
    Private WithEvents cPanel29 As CollapsiblePanel
    Private WithEvents cPanel30 As CollapsiblePanel
    Private WithEvents cPanel31 As CollapsiblePanel
    Private WithEvents cPanel32 As CollapsiblePanel

    Friend WithEvents cInnerPanel1 As Panel
    Friend WithEvents cInnerPanel2 As Panel
    Friend WithEvents cInnerPanel3 As Panel
    Friend WithEvents cInnerPanel4 As Panel
    Friend WithEvents cInnerPanel5 As Panel
    Friend WithEvents cInnerPanel6 As Panel
    Friend WithEvents cInnerPanel7 As Panel
    Friend WithEvents cInnerPanel8 As Panel
    Friend WithEvents cInnerPanel9 As Panel
    Friend WithEvents cInnerPanel10 As Panel
    Friend WithEvents cInnerPanel11 As Panel
    Friend WithEvents cInnerPanel12 As Panel
    Friend WithEvents cInnerPanel13 As Panel
    Friend WithEvents cInnerPanel14 As Panel
    Friend WithEvents cInnerPanel15 As Panel
    Friend WithEvents cInnerPanel16 As Panel
    Friend WithEvents cInnerPanel17 As Panel
    Friend WithEvents cInnerPanel18 As Panel
    Friend WithEvents cInnerPanel19 As Panel
    Friend WithEvents cInnerPanel20 As Panel
    Friend WithEvents cInnerPanel21 As Panel
    Friend WithEvents cInnerPanel22 As Panel
    Friend WithEvents cInnerPanel23 As Panel

    Friend WithEvents cInnerPanel24 As Panel
    Friend WithEvents cInnerPanel25 As Panel

    Friend WithEvents cInnerPanel26 As Panel
    Friend WithEvents cInnerPanel27 As Panel
    Friend WithEvents cInnerPanel28 As Panel
    Friend WithEvents cInnerPanel29 As Panel
    Friend WithEvents cInnerPanel30 As Panel
    Friend WithEvents cInnerPanel31 As Panel
    Friend WithEvents cInnerPanel32 As Panel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents dr_addressing_label As System.Windows.Forms.Label
    Public WithEvents parity_box As System.Windows.Forms.ComboBox
    Public WithEvents ComPortsBox As System.Windows.Forms.ComboBox
    Public WithEvents BaudRateBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents data_radio_addressing_mode As System.Windows.Forms.RadioButton
    Public WithEvents modbus_addressing_mode As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
