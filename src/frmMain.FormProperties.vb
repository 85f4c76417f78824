' Exposes two form-level properties: a read-only view of gAddressingMode and a read/write wrapper
' around the sp_state_list ArrayList.
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents cbDevBaudRate As System.Windows.Forms.ComboBox
    Public WithEvents cbCommandSequence As System.Windows.Forms.ComboBox

    ReadOnly Property AddressingMode() As Integer
        Get
            Return gAddressingMode
        End Get
    End Property


    '-----------------local Properties-----------------
    Property SwitchPowerState() As ArrayList
        Get
            Return sp_state_list
        End Get
        Set(ByVal value As ArrayList)
            ' Assigns the reference rather than a copy, so later changes through either name
            ' affect the same list.
            sp_state_list = value
        End Set
    End Property

End Class
