''' <summary>
''' Asks for a device name. TextBox1 holds at most the 18 characters that the name registers take.
''' </summary>
Public Class frmName
End Class
