' Holds the designer-managed half of a Windows Forms user control: two numbered sets of check
' boxes, a combo box, seven labels, a table layout panel and a panel, plus per-instance state for
' a serial port, an XML node, a command string, counters, flags and two lists. The constructor
' runs the designer setup, and Dispose releases the component container before the base control.
' Class-level Dim fields are Private and the controls are Friend, so other parts of the partial
' class share this state. Nothing in this file reads the state fields beyond giving them starting
' values.
Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FlashPattern
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose still runs if releasing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer and other managed objects
            ' may already be finalized, so the container is only released on an explicit Dispose.
            ' The Nothing check covers a control that never had a container created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on these fields attach handlers, and assigning another
    ''' control to a field moves those handlers with it. This set runs cb100 through cb126, which
    ''' makes 27 boxes declared out of numeric order, so no code should rely on field order.
    ''' </summary>
    Friend WithEvents cb100 As System.Windows.Forms.CheckBox
    Friend WithEvents cb101 As System.Windows.Forms.CheckBox
    Friend WithEvents cb102 As System.Windows.Forms.CheckBox
    Friend WithEvents cb126 As System.Windows.Forms.CheckBox
    Friend WithEvents cb103 As System.Windows.Forms.CheckBox
    Friend WithEvents cb104 As System.Windows.Forms.CheckBox
    Friend WithEvents cb105 As System.Windows.Forms.CheckBox
    Friend WithEvents cb125 As System.Windows.Forms.CheckBox
    Friend WithEvents cb106 As System.Windows.Forms.CheckBox
    Friend WithEvents cb107 As System.Windows.Forms.CheckBox
    Friend WithEvents cb124 As System.Windows.Forms.CheckBox
    Friend WithEvents cb108 As System.Windows.Forms.CheckBox
    Friend WithEvents cb109 As System.Windows.Forms.CheckBox
    Friend WithEvents cb123 As System.Windows.Forms.CheckBox
    Friend WithEvents cb110 As System.Windows.Forms.CheckBox
    Friend WithEvents cb111 As System.Windows.Forms.CheckBox
    Friend WithEvents cb122 As System.Windows.Forms.CheckBox
    Friend WithEvents cb112 As System.Windows.Forms.CheckBox
    Friend WithEvents cb113 As System.Windows.Forms.CheckBox
    Friend WithEvents cb121 As System.Windows.Forms.CheckBox
    Friend WithEvents cb114 As System.Windows.Forms.CheckBox
    Friend WithEvents cb120 As System.Windows.Forms.CheckBox
    Friend WithEvents cb115 As System.Windows.Forms.CheckBox
    Friend WithEvents cb119 As System.Windows.Forms.CheckBox
    Friend WithEvents cb116 As System.Windows.Forms.CheckBox
    Friend WithEvents cb118 As System.Windows.Forms.CheckBox
    Friend WithEvents cb117 As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' This second set runs cb32 down to cb1 in descending order, 32 boxes in all.
    ''' </summary>
    Friend WithEvents cb32 As System.Windows.Forms.CheckBox
    Friend WithEvents cb31 As System.Windows.Forms.CheckBox
    Friend WithEvents cb30 As System.Windows.Forms.CheckBox
    Friend WithEvents cb29 As System.Windows.Forms.CheckBox
    Friend WithEvents cb28 As System.Windows.Forms.CheckBox
    Friend WithEvents cb27 As System.Windows.Forms.CheckBox
    Friend WithEvents cb26 As System.Windows.Forms.CheckBox
    Friend WithEvents cb25 As System.Windows.Forms.CheckBox
    Friend WithEvents cb24 As System.Windows.Forms.CheckBox
    Friend WithEvents cb23 As System.Windows.Forms.CheckBox
    Friend WithEvents cb22 As System.Windows.Forms.CheckBox
    Friend WithEvents cb21 As System.Windows.Forms.CheckBox
    Friend WithEvents cb20 As System.Windows.Forms.CheckBox
    Friend WithEvents cb19 As System.Windows.Forms.CheckBox
    Friend WithEvents cb18 As System.Windows.Forms.CheckBox
    Friend WithEvents cb17 As System.Windows.Forms.CheckBox
    Friend WithEvents cb16 As System.Windows.Forms.CheckBox
    Friend WithEvents cb15 As System.Windows.Forms.CheckBox
    Friend WithEvents cb14 As System.Windows.Forms.CheckBox
    Friend WithEvents cb13 As System.Windows.Forms.CheckBox
    Friend WithEvents cb12 As System.Windows.Forms.CheckBox
    Friend WithEvents cb11 As System.Windows.Forms.CheckBox
    Friend WithEvents cb10 As System.Windows.Forms.CheckBox
    Friend WithEvents cb9 As System.Windows.Forms.CheckBox
    Friend WithEvents cb8 As System.Windows.Forms.CheckBox
    Friend WithEvents cb7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents flash_pattern_box As System.Windows.Forms.ComboBox
    Friend WithEvents fp_label_2 As System.Windows.Forms.Label
    Friend WithEvents fp_label_12 As System.Windows.Forms.Label
    Friend WithEvents fp_label_9 As System.Windows.Forms.Label
    Friend WithEvents fp_label_6 As System.Windows.Forms.Label
    Friend WithEvents fp_label_11 As System.Windows.Forms.Label
    Friend WithEvents fp_label_8 As System.Windows.Forms.Label
    Friend WithEvents fp_label_5 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Field initializers like this run after the base constructor and before the body of New, so
    ''' the port object exists before InitializeComponent is called.
    ''' </summary>
    Dim cp As New System.IO.Ports.SerialPort
    Dim gNode As Xml.XmlNode = Nothing
    Dim g_frame As Double = 0
    Dim write_device_params As Boolean = False
    Dim gStartAddr As Integer = -1
    Dim get_led_vals As Boolean = False
    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim MB_TIMEOUT As Integer = 0
    Dim conn As New Connection
    ''' <summary>
    ''' ArrayList stores elements as Object, so anything read from this list or fpLabelList must be
    ''' cast back to its control type. Both lists start empty.
    ''' </summary>
    Dim cbList As New ArrayList()
    Dim fpLabelList As New ArrayList()
    Dim AnimateLight As Boolean = False
    Dim gIsBig As Boolean = False

    ''' <summary>
    ''' Any setup that touches the designer controls must come after InitializeComponent, because
    ''' until then the WithEvents fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
