Public Class frmDeviceTemplate
    Inherits System.Windows.Forms.Form

    Public Property TemplateName As String
    Public Property TemplateNameList As List(Of String)
End Class
