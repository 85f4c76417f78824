' Loads the PushRegisters device panel from hex-encoded payload strings, one holding timing values
' and one holding four register numbers. Each function scans devicePanelList for panels named
' "PushRegisters", parses fixed-width hex fields with Int("&H" + ...), and writes the values into
' that panel's controls. Both return False if any parse or assignment throws, and True otherwise,
' including when no panel matches.
Imports System.Collections
Imports System.Windows.Forms
Imports System.Drawing.Image

Imports StaffDotNet.CollapsiblePanel

Imports libSXI
Imports libSXI.SXI_Object
Imports libSXI.SXI_Object.SXI_Header

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Global Declarations"

#End Region

#Region "Load Gui Data"

    Public Function setPushRegisterTiming(ByVal payload_string As String) As Boolean
        Dim i As Integer = 0
        Try
            For i = 0 To devicePanelList.Count - 1
                If devicePanelList.Item(i).Name = "PushRegisters" Then
                    ' The master sweep controls are shown only when the connected device reports
                    ' itself as master.
                    If gMHDevice.isMaster Then
                        devicePanelList.Item(i).master_sweep_panel.Visible = True
                    Else
                        devicePanelList.Item(i).master_sweep_panel.Visible = False
                    End If
                    ' Characters 0–7 hold a hex count scaled by GLOBAL_FRAME_SIZE; for example
                    ' "0000000A" becomes 10 * GLOBAL_FRAME_SIZE. A result outside the control's
                    ' Minimum/Maximum throws and ends up in the Catch.
                    devicePanelList.Item(i).nudSampleRate.Value = Int("&H" + payload_string.Substring(0, 8)) * GLOBAL_FRAME_SIZE
                    devicePanelList.Item(i).nudMasterInterval.Value = Int("&H" + payload_string.Substring(8, 8)) * GLOBAL_FRAME_SIZE
                    ' Characters 16–19 are stored unscaled, so the payload needs at least 20
                    ' characters or Substring throws.
                    devicePanelList.Item(i).RandomModulus = Int("&H" + payload_string.Substring(16, 4))
                End If
            Next
        Catch ex As Exception
            ' Controls assigned before the failure keep their new values; nothing is rolled back.
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Expects four 4-digit hex fields at offsets 0, 4, 8 and 12, so the payload needs at least 16
    ''' characters.
    ''' </summary>
    Public Function setPushRegisterDefinitions(ByVal payload_string As String) As Boolean
        Dim i As Integer = 0
        Dim j As Integer = 0
        Try
            For i = 0 To devicePanelList.Count - 1
                If devicePanelList.Item(i).Name = "PushRegisters" Then
                    '* Register 1

                    '* Determine radiobutton
                    devicePanelList.Item(i).rbOther1.Checked = True

                    '* Register Number
                    devicePanelList.Item(i).nudRegNum1.Value = Int("&H" + payload_string.Substring(0, 4)) + 1
                    ' The field is zero-based and the panel shows it one-based, so "0003" becomes
                    ' register 4. The loop looks for an IVList entry with that Index; a match
                    ' selects it in the combo box and switches to the Input radio button. With no
                    ' match, the Other button checked above stays selected. If several entries
                    ' match, the last one wins.
                    For j = 0 To devicePanelList.Item(i).IVList.Count - 1
                        If devicePanelList.Item(i).IVList(j).Index = Int("&H" + payload_string.Substring(0, 4)) + 1 Then
                            '* Input Value
                            devicePanelList.Item(i).cbPushReg1.SelectedIndex = j

                            devicePanelList.Item(i).rbInput1.Checked = True
                        End If
                    Next

                    '* Register 2

                    '* Determine radiobutton
                    devicePanelList.Item(i).rbOther2.Checked = True

                    '* Register Number
                    devicePanelList.Item(i).nudRegNum2.Value = Int("&H" + payload_string.Substring(4, 4)) + 1
                    ' Register 2 uses the same lookup, on characters 4–7.
                    For j = 0 To devicePanelList.Item(i).IVList.Count - 1
                        If devicePanelList.Item(i).IVList(j).Index = Int("&H" + payload_string.Substring(4, 4)) + 1 Then
                            '* Input Value
                            devicePanelList.Item(i).cbPushReg2.SelectedIndex = j
                            devicePanelList.Item(i).rbInput2.Checked = True
                        End If
                    Next

                    '* Register 3

                    '* Determine radiobutton
                    devicePanelList.Item(i).rbOther3.Checked = True

                    '* Register Number
                    devicePanelList.Item(i).nudRegNum3.Value = Int("&H" + payload_string.Substring(8, 4)) + 1
                    ' Register 3 uses the same lookup, on characters 8–11.
                    For j = 0 To devicePanelList.Item(i).IVList.Count - 1
                        If devicePanelList.Item(i).IVList(j).Index = Int("&H" + payload_string.Substring(8, 4)) + 1 Then
                            '* Input Value
                            devicePanelList.Item(i).cbPushReg3.SelectedIndex = j
                            devicePanelList.Item(i).rbInput3.Checked = True
                        End If
                    Next

                    '* Register 4

                    '* Determine radiobutton
                    devicePanelList.Item(i).rbOther4.Checked = True

                    '* Register Number
                    devicePanelList.Item(i).nudRegNum4.Value = Int("&H" + payload_string.Substring(12, 4)) + 1
                    ' Register 4 uses the same lookup, on characters 12–15.
                    For j = 0 To devicePanelList.Item(i).IVList.Count - 1
                        If devicePanelList.Item(i).IVList(j).Index = Int("&H" + payload_string.Substring(12, 4)) + 1 Then
                            '* Input Value
                            devicePanelList.Item(i).cbPushReg4.SelectedIndex = j
                            devicePanelList.Item(i).rbInput4.Checked = True
                        End If
                    Next

                End If
            Next
        Catch ex As Exception
            ' As with the timing load, any registers already set before the exception keep their
            ' new values.
            Return False
        End Try
        Return True
    End Function
#End Region

End Class
