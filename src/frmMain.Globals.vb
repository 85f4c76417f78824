' Holds the shared state of the main form: fixed limits and timing values, dozens of Boolean
' flags, string fields for part numbers and file names, untyped and typed lists, three XML
' documents, text buffers, one device object and one serial port. Each field declared with Dim at
' class level is Private, so every part of the partial class frmMain can read and change these
' values but nothing outside it can. Field initializers run before the body of the constructor, so
' none of these values may depend on controls built by InitializeComponent.
Imports System
Imports System.Text
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Global Variable Declarations"

    '********* GLOBALS ******************************************
    '************************************************************

    Dim VER_NUMBER As String = String.Format("{0}", My.Application.Info.Version.ToString().Substring(0, My.Application.Info.Version.ToString().Length - 2))
    ''' <summary>
    ''' Read from the application's user or application settings once, when the form is constructed,
    ''' so a later change to the setting does not update this field.
    ''' </summary>
    Dim BUILD_BIT_TYPE As String = My.Settings.BuildVersion
    Dim COPYRIGHT As String = "Copyright (c) Contoso Devices Corp., 2013 All Rights Reserved"
    Dim TIME_CONSTANT As Integer = 200
    Dim MAX_EE_ADDR As Integer = 3840
    Dim MAX_HEX_ADDR As Integer = 64512
    ''' <summary>
    ''' Starts negative, unlike the other numeric limits above it.
    ''' </summary>
    Dim H_ADDR_OFFSET As Integer = -1
    Dim NUM_RETRIES As Integer = 10
    Dim GLOBAL_DEVICE_PN As String = ""
    Dim DEAD_TIME As Integer = 500

    ''' <summary>
    ''' Starts at 1 rather than 0, so code that uses it as a zero-based index skips the first entry
    ''' unless it resets the value first.
    ''' </summary>
    Dim gDevAddrListIndex As Integer = 1
    ''' <summary>
    ''' ArrayList holds Object, so every read from this and the other ArrayList fields needs a cast
    ''' to the stored type, and a wrong cast fails only at run time.
    ''' </summary>
    Dim sp_state_list As New ArrayList
    Dim g_sdi_list As New ArrayList

    Dim regMapppingList As New List(Of NumericUpDown)
    Dim regMappValueList As New List(Of NumericUpDown)
    Dim ivList As New List(Of InputValPair)

    ''' <summary>
    ''' One device instance is created with the form, and every reference to gMHDevice shares it
    ''' until the field is reassigned.
    ''' </summary>
    Dim gMHDevice As New MHDevice
    Dim write_at_cmd_flag As Boolean = False

    ''' <summary>
    ''' All three documents start empty, and their contents stay empty until Load or LoadXml is
    ''' called on them.
    ''' </summary>
    Dim xmlDoc As New XmlDocument
    Dim xmlVersionDoc As New XmlDocument
    Dim deviceTemplate As New XmlDocument

    Dim g_is_busy As Boolean = False
    Dim g_NO_RESPONSE As Boolean = False
    Dim tFlag As Boolean = False
    ''' <summary>
    ''' The SerialPort is created with the form but not opened; Open must be called, and the port
    ''' settings set, before any read or write.
    ''' </summary>
    Private Property COMPort As New IO.Ports.SerialPort
    Dim valid_com As Boolean = False

    ''' <summary>
    ''' Only this flag and check_version_flag start True; every other Boolean flag below starts
    ''' False.
    ''' </summary>
    Dim isAutoBoot As Boolean = True
    Dim check_version_flag As Boolean = True
    Dim get_ee_pn As Boolean = False
    Dim get_hex_pn As Boolean = False
    Dim test_debug As Boolean = False
    Dim write_system_params As Boolean = False
    Dim check_all_pns_flag As Boolean = False
    Dim get_device_name As Boolean = False
    Dim get_isMaster As Boolean = False
    Dim get_num_devs_in_ft As Boolean = False
    Dim get_next_hop_list As Boolean = False
    Dim get_g_dev_addr_list As Boolean = False
    Dim get_software_info As Boolean = False
    Dim get_device_name_in_nt As Boolean = False
    Dim get_serial_num_nt As Boolean = False
    Dim get_model_num_nt As Boolean = False
    Dim get_mod_offset_flag As Boolean = False
    Dim get_rygm As Boolean = False
    Dim reg_read_flag As Boolean = False
    Dim get_mod_addr As Boolean = False
    Dim valid_rygm As Boolean = False
    Dim g_net_view As Boolean = False
    Dim get_testConn As Boolean = False
    Dim sortAscending As Boolean = False
    Dim get_push_reg_defs As Boolean = False
    Dim get_push_reg_timing As Boolean = False
    Dim get_device_pn As Boolean = False
    Dim get_device_type As Boolean = False
    Dim get_device_params As Boolean = False
    Dim get_frame_size As Boolean = False
    Dim save_io_parameters As Boolean = False
    Dim save_device_parameters As Boolean = False
    Dim save_radio_parameters As Boolean = False
    Dim save_network_parameters As Boolean = False
    Dim save_application_parameters As Boolean = False
    Dim get_save_device_pn As Boolean = False
    Dim get_dev_addr_list As Boolean = False
    Dim get_software_info1 As Boolean = False
    Dim get_unknown_name As Boolean = False
    Dim get_master_table_flag As Boolean = False
    Dim reg_view_read_flag As Boolean = False
    Dim get_RegMappingVals As Boolean = False
    Dim get_RegMapping As Boolean = False
    Dim get_device_type_dev_page As Boolean = False
    Dim get_num_devs_flag As Boolean = False
    Dim gSetBaud As Boolean = False
    Dim gGetBaud As Boolean = False
    Dim get_testConn_deviceAddr As Boolean = False
    Dim get_testConn_slave As Boolean = False

    Dim num_bytes As Integer = 0
    Dim modbus_command_length As Integer = 0
    Dim global_modbus_command As String = ""
    Dim g_hexPN As String = ""
    Dim g_eePN As String = ""
    Dim ee_filename As String = ""
    Dim hex_filename As String = ""
    Dim read_ee_filename As String = ""
    Dim read_hex_filename As String = ""
    Dim ResourceFilePathPrefix As String = ""
    Dim sConfigFilename As String = ""
    Dim lConfigFilename As String = ""
    Dim g_unknown_dev_name As String = ""

    ''' <summary>
    ''' Starts at -1, which lies outside the range of any zero-based list index.
    ''' </summary>
    Dim gControlIndex As Integer = -1
    Dim gControlKey As String = ""
    Dim gAddressingMode As Integer = 0
    Dim gInputName As String = ""
    Dim cPanelList As New ArrayList
    Dim cInnerPanelList As New ArrayList
    Dim ioPanelList As New ArrayList
    Dim network_parameters_list As New ArrayList
    Dim application_parameters_list As New ArrayList
    Dim dpPanelList As New ArrayList
    Dim dpInnerPanelList As New ArrayList
    Dim devicePanelList As New ArrayList

    Dim NetworkTable As New List(Of MHDevice)
    Dim gDeviceAddressLength As Integer = 0
    Dim gDeviceAddressIndex As Integer = 0
    Dim TreeNodeList As New ArrayList
    Dim gTreeViewList As New ArrayList
    Dim regViewList As New ArrayList
    Dim config_dev_addr_list As New ArrayList
    Dim sp_enabled_list As New ArrayList

    Dim io_parameters_list As New ArrayList
    Dim device_parameters_list As New ArrayList
    Dim radio_parameters_list As New ArrayList

    ''' <summary>
    ''' All four builders start empty and grow as text is appended; Clear or a new instance is
    ''' needed to reuse one.
    ''' </summary>
    Dim HEX_BUF As New StringBuilder
    Dim EE_BUF As New StringBuilder
    Dim VER_HEX_BUF As New StringBuilder
    Dim VER_EE_BUF As New StringBuilder

    Dim rrList As New ArrayList
    Dim wrList As New ArrayList


#End Region

    ''' <summary>
    ''' Builds the designer controls; all field initializers above have already run when this body
    ''' starts.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
