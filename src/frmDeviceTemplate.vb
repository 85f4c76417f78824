Imports System.Xml

''' <summary>
''' Creates a user template, or edits the one named TemplateName, in UserVariables.xml: a
''' &lt;template&gt; with a &lt;name&gt; and a copy of the chosen device definition's &lt;device&gt;,
''' which get_custom_device_part_number reads back. TemplateNameList holds the names already taken.
''' </summary>
Public Class frmDeviceTemplate
    Inherits System.Windows.Forms.Form

    Public Property TemplateName As String
    Public Property TemplateNameList As List(Of String)

    Private ReadOnly sPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\EvvoVio\UserVariables.xml"
    Private definition As New XmlDocument
    Private devices As New List(Of XmlNode)

    Private Sub frmDeviceTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xd As New XmlDocument()
        Dim pn As String = ""

        ' An existing template is shown with its name and the model its device was copied from.
        If TemplateName <> "" Then
            xd.Load(sPath)
            For Each n As XmlNode In xd.GetElementsByTagName("template")
                If n.Item("name").InnerText = TemplateName Then pn = n.Item("device").Item("part_numbers").InnerText
            Next
        End If
        txtName.Text = TemplateName

        ' Each model of the device definition is listed by its part number and I/O names.
        definition.LoadXml(My.Resources.data_radio_device_definition)
        For Each d As XmlNode In definition.GetElementsByTagName("device")
            Dim names As New List(Of String)
            For Each n As XmlNode In d.SelectNodes("io_parameters/io/*/*/name")
                names.Add(n.InnerText)
            Next
            devices.Add(d)
            cbDevice.Items.Add(d.Item("part_numbers").InnerText & ": " & String.Join(", ", names))
            If d.Item("part_numbers").InnerText = pn Then cbDevice.SelectedIndex = cbDevice.Items.Count - 1
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim xd As New XmlDocument()
        Dim newName As String = txtName.Text.Trim()

        If newName = "" Or cbDevice.SelectedIndex < 0 Then
            MsgBox("Please enter a template name and select a device.")
            Return
        End If
        If newName <> TemplateName And TemplateNameList IsNot Nothing AndAlso TemplateNameList.Contains(newName) Then
            MsgBox("A template named " & newName & " already exists.")
            Return
        End If

        ' An edited template is removed and saved anew with its new name and device.
        xd.Load(sPath)
        For Each n As XmlNode In xd.GetElementsByTagName("template")
            If n.Item("name").InnerText = TemplateName Then
                xd.DocumentElement.RemoveChild(n)
                Exit For
            End If
        Next
        Dim template As XmlElement = xd.CreateElement("template")
        template.AppendChild(xd.CreateElement("name")).InnerText = newName
        template.AppendChild(xd.ImportNode(devices(cbDevice.SelectedIndex), True))
        xd.DocumentElement.AppendChild(template)
        xd.Save(sPath)

        TemplateName = newName
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
