' Rebuilds the network tree list from scratch, one row per record in tList, clearing both the
' control and gTreeViewList first. Records whose DeviceType is not "NA" get a full row: name,
' type, Modbus address (shown red with an asterisk when another record shares it), extended
' address, packet statistics, model, serial and firmware columns. "NA" records get a short
' four-column row. Each row is also stored in gTreeViewList, so gTreeViewList stays index-aligned
' with TreeListView1. Option Strict Off lets the untyped tList be accessed late-bound.
Option Strict Off
Option Explicit On


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' tList is untyped, so its Count, Reverse, indexer and record properties are resolved at run
    ''' time; each item must expose every property read below.
    ''' </summary>
    Sub updateTreeListView(ByVal tList)
        Dim parentID, ModbusDeviceCounter, ModbusDeviceAddress As Integer
        Dim TreeNode As System.Windows.Forms.TreeListViewItem


        ModbusDeviceCounter = 0
        ModbusDeviceAddress = 0

        ' Both collections are emptied together so that entry i of gTreeViewList matches row i of
        ' the control.
        gTreeViewList.Clear()
        TreeListView1.Items.Clear()

        ' When sortAscending is False, rows appear in reverse list order.
        If sortAscending = False Then
            tList.Reverse()
        End If

        For ParentID = 0 To tList.Count - 1

            ' update to treelist control
            TreeListView1.Sorting = SortOrder.None

            ' "NA" marks a serial device with no slaves.
            If (tList(ParentID).DeviceType <> "NA") Then 'modbus device
                ModbusDeviceAddress = tList(ParentID).ModbusAddress

                'check to see if any other device in slave has the same address
                'if so, flag as conflict
                For ModbusDeviceCounter = 0 To tList.Count - 1
                    ' Every other record is compared, including "NA" ones; with addresses 5, 7, 5,
                    ' records 0 and 2 turn red and both show "5*".
                    If ParentID <> ModbusDeviceCounter Then
                        If (tList(ModbusDeviceCounter).ModbusAddress = ModbusDeviceAddress) Then
                            tList(ParentID).FontColor = Color.Red
                        End If
                    End If
                Next

                TreeNode = New System.Windows.Forms.TreeListViewItem(tList(ParentID).Name, get_node_color(tList(ParentID).DeviceType))
                TreeNode.Expand()
                TreeNode.SubItems.Add(tList(ParentID).DeviceType)
                If (CType(tList(ParentID).FontColor, Color) = Color.Red) Then
                    TreeNode.SubItems.Add(tList(ParentID).ModbusAddress.ToString() + "*")
                    multi_slave_id_label.Visible = True
                Else
                    TreeNode.SubItems.Add(tList(ParentID).ModbusAddress.ToString())
                End If

                ' This colours the address column just added, not the whole row.
                TreeNode.SubItems.Item(TreeNode.SubItems.Count - 1).ForeColor = CType(tList(ParentID).FontColor, Color)

                TreeNode.SubItems.Add(tList(ParentID).ExtendedAddress.ToString())

                'Add Packet stats
                If (tList(ParentID).GreenCount + tList(ParentID).YellowCount + tList(ParentID).RedCount + tList(ParentID).MissedCount) < 1 Then
                    ' With no packets counted, five placeholders stand in for the percentage and
                    ' four counts, keeping columns aligned and avoiding a division by zero.
                    TreeNode.SubItems.Add("---")
                    TreeNode.SubItems.Add("---")
                    TreeNode.SubItems.Add("---")
                    TreeNode.SubItems.Add("---")
                    TreeNode.SubItems.Add("---")
                Else
                    ' Green, yellow and red are summed and divided by all packets as the delivered
                    ' share, e.g. 80 + 10 + 5 with 5 missed shows "95 %".
                    TreeNode.SubItems.Add(((tList(ParentID).GreenCount + tList(ParentID).YellowCount + tList(ParentID).RedCount) * 100 \ (tList(ParentID).GreenCount + tList(ParentID).YellowCount + tList(ParentID).RedCount + tList(ParentID).MissedCount)).ToString() + " %")
                    ' The percentage above uses integer division, so 2 delivered of 3 shows "66
                    ' %"; each raw count then gets its own column, and missed keeps the default
                    ' colour.
                    TreeNode.SubItems.Add(tList(ParentID).GreenCount)
                    TreeNode.SubItems.Item(TreeNode.SubItems.Count - 1).ForeColor = Color.Green

                    TreeNode.SubItems.Add(tList(ParentID).YellowCount)
                    TreeNode.SubItems.Item(TreeNode.SubItems.Count - 1).ForeColor = Color.Orange

                    TreeNode.SubItems.Add(tList(ParentID).RedCount)
                    TreeNode.SubItems.Item(TreeNode.SubItems.Count - 1).ForeColor = Color.Red

                    TreeNode.SubItems.Add(tList(ParentID).MissedCount)
                End If

                ' Empty strings are shown as "---".
                If tList(ParentID).ModelNumber = "" Then
                    TreeNode.SubItems.Add("---")
                Else
                    TreeNode.SubItems.Add(tList(ParentID).ModelNumber)
                End If

                If tList(ParentID).SerialNumber = "" Then
                    TreeNode.SubItems.Add("---")
                Else
                    TreeNode.SubItems.Add(tList(ParentID).SerialNumber)
                End If

                ' Only the four firmware and EEPROM fields are guarded; on an exception a message
                ' box appears and the row is still added, possibly with fewer columns.
                Try

                    If tList(ParentID).RFFirmware = "" Then
                        TreeNode.SubItems.Add("---")
                    Else
                        TreeNode.SubItems.Add(tList(ParentID).RFFirmware)
                    End If

                    If tList(ParentID).RFEEprom = "" Then
                        TreeNode.SubItems.Add("---")
                    Else
                        TreeNode.SubItems.Add(tList(ParentID).RFEEprom)
                    End If

                    If tList(ParentID).LCDFirmware = "" Then
                        TreeNode.SubItems.Add("---")
                    Else
                        TreeNode.SubItems.Add(tList(ParentID).LCDFirmware)
                    End If

                    If tList(ParentID).LCDEEprom = "" Then
                        TreeNode.SubItems.Add("---")
                    Else
                        TreeNode.SubItems.Add(tList(ParentID).LCDEEprom)
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else 'serial device (no slaves)
                ' Serial rows use DeviceType as node text, show "---" for the Modbus address and
                ' stop after the extended address.
                TreeNode = New System.Windows.Forms.TreeListViewItem(tList(ParentID).DeviceType, _
                                                           get_node_color(tList(ParentID).DeviceType))
                TreeNode.Expand()
                TreeNode.SubItems.Add(tList(ParentID).DeviceType)
                TreeNode.SubItems.Add("---")
                TreeNode.SubItems.Add(tList(ParentID).ExtendedAddress.ToString())
            End If

            ' Each entry holds the node, its ExtendedAddress and an empty ArrayList, in that
            ' order.
            gTreeViewList.Add(New ArrayList())
            gTreeViewList(gTreeViewList.Count - 1).Add(TreeNode)
            gTreeViewList(gTreeViewList.Count - 1).Add(tList(ParentID).ExtendedAddress)
            gTreeViewList(gTreeViewList.Count - 1).Add(New ArrayList())

            ' Sorting is forced to None around the Add so rows keep insertion order.
            TreeListView1.Sorting = SortOrder.None
            TreeListView1.Items.Add(TreeNode)
            TreeListView1.Sorting = SortOrder.None

        Next ParentID
    End Sub

End Class 'end form class
