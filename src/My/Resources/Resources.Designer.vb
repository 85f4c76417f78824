Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MultiHop_Configuration_Tool.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _150473_MultiHopConfigTool() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_150473_MultiHopConfigTool", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property bootloader_partNumbers() As String
            Get
                Return ResourceManager.GetString("bootloader_partNumbers", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Data_Radio_Apps_Manual() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Data_Radio_Apps_Manual", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property data_radio_device_definition() As String
            Get
                Return ResourceManager.GetString("data_radio_device_definition", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property dot_green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dot_green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dot_red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dot_red", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dot_yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dot_yellow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MultiHop_Device_Definition() As String
            Get
                Return ResourceManager.GetString("MultiHop_Device_Definition", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MultiHopConfigTool_HelpFile() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("MultiHopConfigTool_HelpFile", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property RF_by_Pelvelin_Logo_200pxls() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RF_by_Pelvelin_Logo_200pxls", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SDI_DEVICES() As String
            Get
                Return ResourceManager.GetString("SDI_DEVICES", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property settings() As String
            Get
                Return ResourceManager.GetString("settings", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property small_black_minus_sign() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_black_minus_sign", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property small_black_plus_sign() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_black_plus_sign", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
