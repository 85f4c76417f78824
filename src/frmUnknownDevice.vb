' Shows a dialog that tells the user a device is unknown and lets them pick, create, edit or
' delete a device template. Template names come from each template element's name child in
' UserVariables.xml under the user's EvvoVio application-data folder. Creating and editing go
' through frmDeviceTemplate, and deleting removes the element from that file. After each change,
' ListBox1 is rebuilt from the file. A caller sets DeviceName and PartNumber, calls UpdateLabels,
' shows the form, and reads DeviceTemplate once the dialog returns OK.
Imports System.Windows.Forms
Imports System.Xml

Public Class frmUnknownDevice

    Private _pn As Integer
    Private _name As String
    Private _template As String
    Private _iList As New List(Of ComboBox)
    Private _oList As New List(Of ComboBox)

    Private _InputList As New List(Of String)
    Private _OutputList As New List(Of String)

    Public Property PartNumber() As Integer
        Get
            Return _pn
        End Get
        Set(ByVal value As Integer)
            _pn = value
        End Set
    End Property

    Public Property DeviceName() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Public Property DeviceTemplate() As String
        Get
            Return _template
        End Get
        Set(ByVal value As String)
            _template = value
        End Set
    End Property

    ''' <summary>
    ''' Reads _name and _pn only when called, so DeviceName and PartNumber must be set first or the
    ''' label shows stale values.
    ''' </summary>
    Sub UpdateLabels()
        Label1.Text = _name & " with part number " & Environment.NewLine & _pn.ToString() & " is an unknown MultiHop Device." & Environment.NewLine & "You can select a template or create " & Environment.NewLine & " a new template."
    End Sub

    ''' <summary>
    ''' Lists template names in document order. xd.Load throws if the file is missing, and nothing
    ''' here catches it.
    ''' </summary>
    Private Sub frmUnknownDevice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xd As New XmlDocument()
        ' Setting no resolver stops the parser from fetching external DTDs or entities named in
        ' the file.
        xd.XmlResolver = Nothing
        Dim sPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\EvvoVio\UserVariables.xml"
        xd.Load(sPath)

        Dim nodes As XmlNodeList = xd.GetElementsByTagName("template")

        Dim n As XmlNode
        For Each n In nodes
            ListBox1.Items.Add(n.Item("name").InnerText)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty name opens the editor for a new template rather than an existing one.
        Call editTemplate("")
    End Sub

    ''' <summary>
    ''' Hands the editor the template to edit and every name now in ListBox1, then reloads the list
    ''' from disk only if the editor returns OK.
    ''' </summary>
    Sub editTemplate(ByVal temp_name As String)
        Dim xd As New XmlDocument()
        xd.XmlResolver = Nothing
        Dim sPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\EvvoVio\UserVariables.xml"
        Dim num As Integer = 0

        Dim template_names As New List(Of String)
        Dim ctr As Integer = 0
        Try
            For ctr = 0 To ListBox1.Items.Count - 1
                template_names.Add(ListBox1.Items.Item(ctr))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Using f As New frmDeviceTemplate
            f.TemplateName = temp_name
            f.TemplateNameList = template_names

            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ListBox1.Items.Clear()
                ' The file is loaded only after the editor closes, so the rebuilt list matches the
                ' file at that point.
                xd.Load(sPath)

                Dim nodes As XmlNodeList = xd.GetElementsByTagName("template")
                Dim n As XmlNode
                For Each n In nodes
                    ListBox1.Items.Add(n.Item("name").InnerText)
                Next
            End If
        End Using
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Both actions need a selected template, so they stay disabled until a selection is made.
        Button2.Enabled = True
        btnDeleteDevice.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call editTemplate(ListBox1.SelectedItem)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With nothing selected, SelectedItem is Nothing, which VB's = treats as equal to "", so
        ' this prompt also covers no selection.
        If ListBox1.SelectedItem = "" Then
            MsgBox("Please select a template or select cancel to continue.")
        Else
            DeviceTemplate = ListBox1.SelectedItem
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cleared so a caller can't mistake a cancelled dialog for a chosen template.
        DeviceTemplate = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDeleteDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDevice.Click
        Dim xd As New XmlDocument()
        xd.XmlResolver = Nothing
        Dim sPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\EvvoVio\UserVariables.xml"

        ' With no selection the click does nothing.
        If ListBox1.SelectedItem = "" Then

        Else
            xd.Load(sPath)

            Dim nodes As XmlNodeList = xd.GetElementsByTagName("template")
            For Each n As XmlNode In nodes
                ' Matches by exact name text; only the first matching template is acted on.
                If ListBox1.SelectedItem = n.Item("name").InnerText Then
                    Using messageBox As New warning
                        messageBox.Label1.Text = (ListBox1.SelectedItem & " will be deleted. Would you like to continue?")
                        If messageBox.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Try
                                ' RemoveChild only accepts a direct child of the root element, and
                                ' any exception it throws is shown in the catch below.
                                xd.DocumentElement.RemoveChild(n)
                                xd.Save(sPath)

                                ' The list is rebuilt from the saved file rather than by removing
                                ' one entry, so it matches what was written.
                                ListBox1.Items.Clear()
                                xd.Load(sPath)
                                Dim nodes2 As XmlNodeList = xd.GetElementsByTagName("template")
                                Dim n_2 As XmlNode
                                For Each n_2 In nodes2
                                    ListBox1.Items.Add(n_2.Item("name").InnerText)
                                Next

                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                            ' Stops after one deletion, because the node list being iterated
                            ' reflects the document that was just changed.
                            Exit For

                        Else

                            ' Declining the confirmation leaves the file and list untouched.
                            Exit Sub

                        End If
                    End Using

                End If
            Next
        End If

    End Sub
End Class
