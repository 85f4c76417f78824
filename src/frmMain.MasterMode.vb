' Runs the master-mode side of the main form. It builds a Remote I/O table of rule rows at run
' time, reads the table from the device or writes it back over Modbus, and switches the device
' between master and slave mode. InitRemoteIOTable creates one control per column for each row and
' stores them in the mCRemIO lists, which every other method here indexes by row. Each device
' exchange is wrapped by InitSendMasterModeCommand and EndSendMasterModeCommand, which set and
' clear the shared communication flags and get_master_table_flag. Writing converts the rows to
' clsRemoteIOEntry objects, checks their order and validity, and then sends one x66 command per
' entry.
Option Explicit On
Imports libSXI.SXI.Modbus
Imports libSXI.SXI.Helpers
Imports libSXI.SXI.DX80
Imports System.Threading
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the box that becomes checked applies its data type, so unchecking a box changes nothing
    ''' by itself.
    ''' </summary>
    Private Sub int_dt_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles int_dt_cb.CheckedChanged
        If int_dt_cb.Checked Then set_reg_view_data_types("INT")
    End Sub

    Private Sub float_dt_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles float_dt_cb.CheckedChanged
        If float_dt_cb.Checked Then set_reg_view_data_types("FLOAT")
    End Sub

    Private Sub ascii_dt_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ascii_dt_cb.CheckedChanged
        If ascii_dt_cb.Checked Then set_reg_view_data_types("ASCII")
    End Sub

    Private Sub GlobalHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)

        Try

            ' The exception is logged before the message box, so the log is written even if the
            ' user never dismisses the box.
            DbgEx("Handler", CType(e.ExceptionObject, Exception))

            MsgBox(String.Format("The application has encountered an error, and must close.  If this was caused by removing the {0}, the application can be restarted once the device is reconnected.{1}{1}We apologize for any inconvenience this may have caused.", "USB to RS485 converter", vbCrLf))

        Finally

            ' The exit sits in Finally, so the process ends even if logging or the message box
            ' throws.
            System.Environment.Exit(System.Environment.ExitCode)

        End Try

    End Sub

    ''' <summary>
    ''' Advances the status-bar progress by inc and returns True. If the new value falls outside the
    ''' bar's range, the property setter throws, and the bar is pinned at Maximum with False
    ''' returned; this also happens for a result below Minimum.
    ''' </summary>
    Public Function step_tBar(ByVal inc As Integer) As Boolean
        Try

            ToolStripProgressBar2.Value = ToolStripProgressBar2.Value + inc
            step_tBar = True

        Catch ex As Exception
            ToolStripProgressBar2.Value = ToolStripProgressBar2.Maximum
            step_tBar = False
        End Try
    End Function
#Region "Tab Page Click Handlers"

    Private Sub TabPage8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage8.Click
        ' Clicking the page body selects the page, which moves focus onto it.
        TabPage8.Select()
    End Sub

    Private Sub TabPage7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage7.Click
        TabPage7.Select()
    End Sub

    Private Sub TabPage9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage9.Click
        TabPage9.Select()
    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        TabPage3.Select()
    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        TabPage4.Select()
    End Sub

#End Region

    ''' <summary>
    ''' Hidden hotkeys that fire only while Ctrl, Alt and Shift are all held. Any error raised by
    ''' the actions is ignored.
    ''' </summary>
    Private Sub DX80_Serial_Configuration_Utility_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try

            'Check for CTRL + ALT + SHIFT + KEYS
            If e.Shift = True AndAlso _
                e.Alt = True AndAlso _
                e.Control = True Then

                Select Case e.KeyCode
                    Case Keys.F1
                        ShowDbgForm()
                    Case Keys.F2
                        TestFillRemIOTable()
                    Case Keys.F3
                        ' F3 toggles between a fixed and a resizable border.
                        If Me.FormBorderStyle = FormBorderStyle.FixedSingle Then
                            Me.FormBorderStyle = FormBorderStyle.Sizable
                        Else
                            Me.FormBorderStyle = FormBorderStyle.FixedSingle
                        End If
                End Select

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub tmrDbgForm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDbgForm.Tick
        ' Disabling the timer first makes it a one-shot delay before the debug form opens.
        Me.tmrDbgForm.Enabled = False

        ShowDbgForm()
    End Sub

    Private Sub ShowDbgFormWithDelay()
        Try

            ' Turning the timer off before turning it on restarts the countdown, so repeated calls
            ' push the opening back rather than queueing several.
            If Me.tmrDbgForm.Enabled Then Me.tmrDbgForm.Enabled = False

            Me.tmrDbgForm.Enabled = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ShowDbgForm()
        Try


            ' Any earlier debug form is disposed, so at most one instance created here stays open.
            If mfrmDbg IsNot Nothing Then mfrmDbg.Dispose()

            mfrmDbg = New frmStatus

            With mfrmDbg
                .Owner = Me
                .Show(Me)
            End With

        Catch ex As Exception
        End Try
    End Sub

    Private Function GetUserInput(ByVal InType As frmMsg.CustomMessages) As MsgBoxResult
        ' Ok is the result if the dialog cannot be shown, so callers then act as if the user
        ' agreed.
        Dim userAnswer As MsgBoxResult = MsgBoxResult.Ok

        Try

            Using frmEdit As New frmMsg

                'Determine the type of input we want
                frmEdit.Init(InType, "DX80 User Configuration Tool")
                frmEdit.Owner = Me

                ' The DialogResult from ShowDialog is cast straight to MsgBoxResult; this works
                ' because OK, Cancel, Yes and No have the same numeric values in both
                ' enumerations.
                userAnswer = CType(frmEdit.ShowDialog(Me), MsgBoxResult)

            End Using

        Catch ex As Exception
            MsgBox("Internal Error : GetUserInput" & vbNewLine & vbNewLine & ex.Message)
        End Try

        Return userAnswer
    End Function

    ''' <summary>
    ''' With 32 rows or fewer the step is doubled to spread the test values. For example, row 3 of
    ''' 32 gives register 1 + 3*15*2 = 91, poll time 8 + 3*7*2 = 50 and slave ID 1 + 3*3*2 = 19.
    ''' </summary>
    Private Sub TestFillRemIOTable()
        ' Fills every row with a repeating pattern for testing: actions alternate every row,
        ' remote types cycle every four rows, and the numeric fields grow with the row index.
        Try

            Dim decLoop As Integer = 1
            With mCRemIO
                If .RowCount < 33 Then decLoop = 2

                For x As Integer = 0 To .RowCount - 1
                    Dim myStr As String = ""
                    If x Mod 2 = 0 Then
                        myStr = "Reads From"
                    Else
                        myStr = "Writes To"
                    End If

                    .lstActions(x).Text = myStr

                    Select Case x Mod 4
                        Case 0
                            myStr = "Coil (output)"
                        Case 1
                            myStr = "Discrete Input"
                        Case 2
                            myStr = "Input Register"
                        Case Else
                            myStr = "Holding Register"
                    End Select

                    .lstRemoteTypes(x).Text = myStr

                    .lstLocalRegisters(x).Value = (1 + (x * 15 * decLoop))
                    .lstRemoteRegisters(x).Value = (1 + (x * 15 * decLoop))
                    .lstPollTimeouts(x).Value = (clsRemoteIOTable.MIN_POLL + (x * 7 * decLoop))
                    .lstSlaveIDs(x).Value = (clsRemoteIOTable.MIN_SLAVID + (x * 3 * decLoop))

                Next

            End With

        Catch ex As Exception
            DbgEx("TestFillRemIOTable", ex)
            ' Besides being logged, the full exception text is shown, because this runs only from
            ' the debug hotkey.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub InitRemoteIOTable()

        ' Layout is suspended while rows and controls are added, and it is resumed in Finally even
        ' when the build throws.
        With tblRemoteIO
            Try
                .SuspendLayout()

                DbgTrace("Initializing Remote I/O Table", True)

                'Set the number of rows (event triggers)
                mCRemIO.RowCount = clsRemoteIOTable.ROW_COUNT_DEFAULT

                ' A positive saved rule count replaces the default row count. With the code here
                ' both counts end up equal: a positive setting sets both, while zero or a negative
                ' value leaves RowCount at the default and RowCountDevice is raised to match it.
                If My.Settings.msterModeRulCT > 0 Then
                    mCRemIO.RowCount = My.Settings.msterModeRulCT
                End If

                mCRemIO.RowCountDevice = My.Settings.msterModeRulCT
                If mCRemIO.RowCountDevice < mCRemIO.RowCount Then mCRemIO.RowCountDevice = mCRemIO.RowCount

                DbgTrace(String.Format("Rule Count {0} : Device {1}", mCRemIO.RowCount.ToString, mCRemIO.RowCountDevice.ToString), True)

                For n As Integer = 0 To mCRemIO.RowCount - 1

                    ' Row 0 already exists in the layout panel, so only its height is set. Every
                    ' later row must be added to RowCount and given its own 29-pixel style.
                    If n > 0 Then
                        .RowCount += 1
                        'Setup row style
                        .RowStyles.Add(New RowStyle(SizeType.Absolute, 29))
                    Else
                        .RowStyles(0).Height = 29
                    End If

                    'Add the lable column
                    .Controls.Add(GetTblLabel(n, "Map", (n + 1).ToString), 0, n)

                    'Fill Local Reg (Dropdown)
                    mCRemIO.lstLocalRegisters.Add(GetTblNumUpDown(n, "LocReg", clsRemoteIOTable.MIN_LOCREG, clsRemoteIOTable.MAX_LOCREG))
                    'Fill Action (Dropdown)
                    mCRemIO.lstActions.Add(GetTblCombobox(n, "Act", RemoteIOTableDropdowns.ActionTypes))
                    'Fill Remote Type (Dropdown)
                    mCRemIO.lstRemoteTypes.Add(GetTblCombobox(n, "RemTyp", RemoteIOTableDropdowns.RemoteRegisterTypes))
                    'Fill Remote Reg (Control)
                    mCRemIO.lstRemoteRegisters.Add(GetTblNumUpDown(n, "RemReg", clsRemoteIOTable.MIN_REMREG, clsRemoteIOTable.MAX_REMREG))
                    'Fill Slave ID (Control)
                    mCRemIO.lstSlaveIDs.Add(GetTblNumUpDown(n, "SlId", clsRemoteIOTable.MIN_SLAVID, clsRemoteIOTable.MAX_SLAVID))
                    'Fill Poll Rate (Control)
                    mCRemIO.lstPollTimeouts.Add(GetTblNumUpDown(n, "Poll", clsRemoteIOTable.MIN_POLL, clsRemoteIOTable.MAX_POLL))
                    ' New rows start at the default poll value rather than the control's minimum.
                    mCRemIO.lstPollTimeouts(n).Value = clsRemoteIOTable.DEF_POLL

                    'Add all the controls to the panel
                    .Controls.Add(mCRemIO.lstLocalRegisters(n), 1, n)
                    ' Column order is 0 label, 1 local register, 2 action, 3 remote type, 4 remote
                    ' register, 5 slave ID and 6 poll time; it matches the column widths set
                    ' below.
                    .Controls.Add(mCRemIO.lstActions(n), 2, n)
                    .Controls.Add(mCRemIO.lstRemoteTypes(n), 3, n)
                    .Controls.Add(mCRemIO.lstRemoteRegisters(n), 4, n)
                    .Controls.Add(mCRemIO.lstSlaveIDs(n), 5, n)
                    .Controls.Add(mCRemIO.lstPollTimeouts(n), 6, n)
                Next

                ' Column 6 is widened in both the table and its separate header panel, so the poll
                ' column lines up.
                .ColumnStyles(6).Width = 90
                Me.tblRemIOHeader.ColumnStyles(6).Width = 140

            Catch ex As Exception
                Throw
            Finally
                .ResumeLayout()
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Snaps a poll-time spinner to 500 multiplied by a power of two. A value just above a step
    ''' jumps to double that step, and a value just below a step drops to half of it, so clicking up
    ''' from 1000 (1001) gives 2000 and clicking down from 1000 (999) gives 500. Values at 64000 or
    ''' higher become 64000, and values outside every listed range are kept.
    ''' </summary>
    Private Sub nud_handler(ByVal sender As Object, ByVal e As EventArgs)

        Dim nud As NumericUpDown = CType(sender, NumericUpDown)
        Dim val As Integer = Convert.ToInt32(nud.Value)

        If nud.Value > 500 And nud.Value < 749 Then
            val = 1000
        ElseIf nud.Value >= 750 And nud.Value < 1000 Then
            val = 500
        ElseIf nud.Value > 1000 And nud.Value < 1049 Then
            val = 2000
        ElseIf nud.Value >= 1500 And nud.Value < 2000 Then
            val = 1000
        ElseIf nud.Value > 2000 And nud.Value < 2999 Then
            val = 4000
        ElseIf nud.Value >= 3000 And nud.Value < 4000 Then
            val = 2000
        ElseIf nud.Value > 4000 And nud.Value < 5999 Then
            val = 8000
        ElseIf nud.Value >= 6000 And nud.Value < 8000 Then
            val = 4000
        ElseIf nud.Value > 8000 And nud.Value < 11999 Then
            val = 16000
        ElseIf nud.Value >= 12000 And nud.Value < 16000 Then
            val = 8000
        ElseIf nud.Value > 16000 And nud.Value < 23999 Then
            val = 32000
        ElseIf nud.Value >= 24000 And nud.Value < 32000 Then
            val = 16000
        ElseIf nud.Value > 32000 And nud.Value < 47999 Then
            val = 64000
        ElseIf nud.Value >= 48000 And nud.Value < 64000 Then
            val = 32000
        ElseIf nud.Value >= 64000 Then
            val = 64000
        End If

        ' The handler is detached while the value is written back, so the assignment does not
        ' re-enter this method.
        RemoveHandler nud.ValueChanged, AddressOf nud_handler
        nud.Value = val
        AddHandler nud.ValueChanged, AddressOf nud_handler

    End Sub

    Private Sub cmdRemIODefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemIODefaults.Click
        Try
            ' On confirmation, all rows are cleared and the master timeout and mode option return
            ' to their defaults.
            If MsgBoxResult.Yes = MsgBox("This will clear all table entries - do you wish to continue?", MsgBoxStyle.YesNo) Then

                ClearRemoteIOEntries()

                Me.nudRemIOMasterTimeout.Value = 90
                Me.optRemIOSlave.Checked = True

            End If

        Catch ex As Exception
            DbgEx("ClearRemIO", ex)
        End Try
    End Sub

    Private Sub cmdRemIOChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemIOChange.Click
        Try

            ' The timeout stays 0 on the slave path, so a slave-mode request sends the same
            ' command with a zero delay.
            Dim nTimeMasterTimeout As Integer = 0

            Dim my_frmMsg As frmMsg.CustomMessages = frmMsg.CustomMessages.EnteringMasterMode
            Dim modeName As String = "Master"

            If Me.optRemIOMaster.Checked Then
                nTimeMasterTimeout = Convert.ToInt32(Me.nudRemIOMasterTimeout.Value)
            Else
                ' Choosing slave mode asks for confirmation first, and Cancel abandons the change
                ' before any dialog asks the user to reconnect.
                Dim ans As MsgBoxResult = GetUserInput(frmMsg.CustomMessages.EnteringSlaveMode)
                If ans = MsgBoxResult.Cancel Then Return

                modeName = "Slave"
                my_frmMsg = frmMsg.CustomMessages.Reconnect

            End If

            Select Case GetUserInput(my_frmMsg)

                ' Only Ok or Yes goes ahead; any other answer sends nothing.
                Case MsgBoxResult.Ok, MsgBoxResult.Yes

                    Dim bSuccess As Boolean = False

                    Try
                        InitSendMasterModeCommand(False)

                        DbgTrace("Sending Change To " & modeName & " Mode Request", True)

                        Dim intervalDelay As IModbusCommand_x68_MasterModeTimeDelay
                        intervalDelay = New clsModbusCommand
                        intervalDelay.Init(nTimeMasterTimeout)
                        bSuccess = modbus_txrx(intervalDelay.GetModbusCommand, NUM_RETRIES)

                    Catch ex As Exception
                        ' The rethrow runs after the Finally has reported the outcome and cleared
                        ' the flags; the outer Catch then logs it.
                        Throw
                    Finally
                        EndSendMasterModeCommand(bSuccess)
                    End Try
            End Select


        Catch ex As Exception
            DbgEx("ChangeMasterMode", ex)
        End Try

    End Sub

    Private Sub cmdRemoteIOGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoteIOGet.Click

        Dim bSuccess As Boolean = False

        Try

            DbgTrace("Getting Remote IO Configuration", True)

            ' Unlike sending, this passes True so the status shows a get in progress. The rows are
            ' cleared before reading starts.
            InitSendMasterModeCommand(True)

            ClearRemoteIOEntries()

            Dim intervalPercent As Double = GetProgressIncrement(mCRemIO.RowCount)

            ' Map numbers sent to the device start at 1, while the table rows start at 0. One x67
            ' read is sent per row, and the loop stops at the first failure.
            For x As Integer = 1 To mCRemIO.RowCount

                Dim remIOCommand As IModbusCommand_x67_ReadMasterMap = New clsModbusCommand
                remIOCommand.Init(x)

                bSuccess = modbus_txrx(remIOCommand.GetModbusCommand, NUM_RETRIES)

                If Not bSuccess Then Exit For

                ' Progress is the row count multiplied by the per-row increment, so the bar
                ' reaches its full amount after the last row.
                SetProgress(CInt(intervalPercent * x))

            Next

        Catch ex As Exception
            bSuccess = False
            DbgEx("GetMasterTable", ex)
        Finally
            EndSendMasterModeCommand(bSuccess)
        End Try
    End Sub

    Private Sub cmdRemoteIOSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoteIOSend.Click

        Dim bSuccess As Boolean = False

        Try

            DbgTrace("Sending Remote IO Configuration", True)

            InitSendMasterModeCommand(False)

            ' The entry list is built from the table and kept on mCRemIO, because CheckRuleOrder
            ' and SendCurrentMasterList both read it from there.
            mCRemIO.RemoteIOList = GetRemoteIOEntries()

            If Not CheckRuleOrder() Then
                Dim answer As MsgBoxResult = MsgBox("Valid rules exist after a blank rule - do you wish to continue?", MsgBoxStyle.YesNo)

                ' Answering No sets bSuccess to True. This skips the send on the next line and
                ' makes the finish step report success, not an error.
                If answer = MsgBoxResult.No Then bSuccess = True

            End If

            If Not bSuccess Then bSuccess = SendCurrentMasterList(True)

        Catch ex As Exception
            DbgEx("SetMasterTable", ex)
        Finally
            EndSendMasterModeCommand(bSuccess)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a device exchange by setting the shared communication flags and marking a
    ''' master-table operation. Errors here are swallowed, so the caller carries on regardless.
    ''' </summary>
    Private Sub InitSendMasterModeCommand(ByVal bGetting As Boolean)
        Try

            SetFlagsStartCommunication(True)

            get_master_table_flag = True

            If bGetting Then
                set_sending_get()
            Else
                Call set_sending(0)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub EndSendMasterModeCommand(ByVal bSuccess As Boolean)
        Try
            ' The same failure text is shown whatever the operation was.
            If bSuccess Then
                DbgTrace("RemoteIO Command Communication Complete", True)
                set_success()
            Else
                DbgTrace("RemoteIO Command Communication Failed", True)
                set_error("Writing Table Failed")
            End If
        Finally
            ' Flags are cleared in Finally, so a throw from the status calls cannot leave
            ' communication marked as busy.
            ClearFlagsCommunication(True)
            get_master_table_flag = False
        End Try
    End Sub

    Private Sub ClearRemoteIOEntries()
        For i As Integer = 0 To mCRemIO.RowCount - 1
            ' Each row has its own Try, so an error on one row is logged and the remaining rows
            ' are still cleared.
            Try
                mCRemIO.lstActions(i).Text = "None"
                mCRemIO.lstRemoteTypes(i).Text = "None"
                mCRemIO.lstLocalRegisters(i).Value = 0
                mCRemIO.lstPollTimeouts(i).Value = clsRemoteIOTable.DEF_POLL
                mCRemIO.lstRemoteRegisters(i).Value = 0
                mCRemIO.lstSlaveIDs(i).Value = 1
            Catch ex As Exception
                DbgEx("ClearRemIOEntries", ex)
            End Try
        Next
    End Sub

    Private Function GetRemoteIOEntries() As clsRemoteIOEntryList

        Dim remIOList As clsRemoteIOEntryList = New clsRemoteIOEntryList

        ' Entries are built for RowCountDevice maps. Any map past the visible rows is sent as a
        ' blank "None" entry, so the device's extra maps are cleared.
        For i As Integer = 0 To mCRemIO.RowCountDevice - 1

            Dim remEntry As clsRemoteIOEntry = New clsRemoteIOEntry
            remEntry.MapNumber = i + 1
            remEntry.Hysteresis = 0
            remEntry.ThresholdPercentage = 0

            If i >= mCRemIO.RowCount Then
                remEntry.LocalRegister = 0
                remEntry.Action = "None"
            Else
                remEntry.Action = mCRemIO.lstActions(i).Text
                remEntry.LocalRegister = Convert.ToInt32(mCRemIO.lstLocalRegisters(i).Value)

                ' Poll times that are 500 multiplied by a power of two are sent as twice that
                ' power: 500 gives 0, 1000 gives 2, and 8000 (500 times 16, which is 2 to the 4th)
                ' gives 8. Any other value is passed through unchanged.
                If mCRemIO.lstPollTimeouts(i).Value = 64000 Then
                    remEntry.PollTimeout = 14
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 32000 Then
                    remEntry.PollTimeout = 12
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 16000 Then
                    remEntry.PollTimeout = 10
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 8000 Then
                    remEntry.PollTimeout = 8
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 4000 Then
                    remEntry.PollTimeout = 6
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 2000 Then
                    remEntry.PollTimeout = 4
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 1000 Then
                    remEntry.PollTimeout = 2
                ElseIf mCRemIO.lstPollTimeouts(i).Value = 500 Then
                    remEntry.PollTimeout = 0
                Else
                    remEntry.PollTimeout = Convert.ToInt32(mCRemIO.lstPollTimeouts(i).Value)
                End If

                remEntry.RemoteRegister = Convert.ToInt32(mCRemIO.lstRemoteRegisters(i).Value)
                remEntry.RemoteType = mCRemIO.lstRemoteTypes(i).Text

                remEntry.SlaveID = Convert.ToInt32(mCRemIO.lstSlaveIDs(i).Value)

                Dim add As Integer = 0

                ' The action chooses the local register range: "Reads From" adds 41000 and "Writes
                ' To" adds 40000. For example, local register 5 with "Reads From" becomes 41005.
                Select Case remEntry.Action
                    Case "Reads From"
                        add = 41000
                    Case "Writes To"
                        add = 40000
                End Select
                remEntry.LocalRegister += add

                add = 0

                ' The remote type adds the usual Modbus address range prefix, 0, 10000, 30000 or
                ' 40000. For example, remote register 12 as "Input Register" becomes 30012.
                Select Case remEntry.RemoteType
                    Case "Coil (output)"
                        add = 0
                    Case "Discrete Input"
                        add = 10000
                    Case "Input Register"
                        add = 30000
                    Case "Holding Register"
                        add = 40000
                End Select

                remEntry.RemoteRegister += add

            End If

            ' A row with no action, or with a local register below 1, is sent as an all-zero blank
            ' map. The MapNumber is kept, so that map slot is cleared on the device.
            If remEntry.LocalRegister < 1 OrElse remEntry.Action = "None" Then
                remEntry.LocalRegister = 0
                remEntry.RemoteRegister = 0
                remEntry.PollTimeout = 0
                remEntry.SlaveID = 0
                remEntry.ThresholdPercentage = 0
                remEntry.Hysteresis = 0
            End If

            remIOList.Add(remEntry)

        Next

        Return remIOList

    End Function

    Private Function SendCurrentMasterList(ByVal bShowProgress As Boolean) As Boolean

        ' The result stays True when the list is Nothing or when invalid entries stop the send, so
        ' only a failed transmission returns False.
        Dim bRetValue As Boolean = True

        If mCRemIO.RemoteIOList IsNot Nothing Then

            Dim bHasInvalidEntries As Boolean = False

            Dim strMsg As StringBuilder = New StringBuilder
            strMsg.Append("Some rules contain invalid data:" & vbNewLine & vbNewLine)

            ' Every entry is checked before anything is sent, so one invalid rule blocks the whole
            ' table and all the problems are listed together. CheckValid returning None means the
            ' entry is valid.
            For x As Integer = 0 To mCRemIO.RemoteIOList.Count - 1

                Dim enValidity As clsRemoteIOEntry.DataTypes = CheckValid(mCRemIO.RemoteIOList(x))

                If Not enValidity = clsRemoteIOEntry.DataTypes.None Then
                    bHasInvalidEntries = True
                    strMsg.Append(String.Format("Rule {0} : {1}", x + 1, enValidity.ToString) & vbNewLine)
                End If
            Next

            If bHasInvalidEntries Then
                MsgBox(strMsg.ToString)
            Else

                ' The progress step is based on RowCountDevice because the list holds one entry
                ' for each device map.
                Dim intervalPercent As Double = GetProgressIncrement(mCRemIO.RowCountDevice)

                Dim n As Integer = 0
                For Each Item As clsRemoteIOEntry In mCRemIO.RemoteIOList
                    n += 1
                    Dim remIOCommand As IModbusCommand_x66_WriteMasterMap = New clsModbusCommand
                    remIOCommand.Init(Item.MapNumber, Item.LocalRegister, Item.RemoteRegister, Item.SlaveID, Item.PollTimeout, Item.ThresholdPercentage, Item.Hysteresis)

                    Dim strX66 As String = remIOCommand.GetModbusCommand

                    Debug.Print("SendMasterTable : " & strX66)

                    ' One x66 write is sent per entry, in list order, and the loop stops at the
                    ' first one that fails after its retries.
                    If Not modbus_txrx(strX66, NUM_RETRIES) Then
                        bRetValue = False
                        Exit For
                    End If

                    If bShowProgress Then SetProgress(CInt(n * intervalPercent))
                Next

            End If

        End If

        Return bRetValue
    End Function

    ''' <summary>
    ''' Returns False when a non-blank rule comes after a blank one. An entry counts as blank when
    ''' GetBaseAddress of its local register is 0 or its action is "None". For example, the sequence
    ''' valid, blank, valid gives False, while valid, blank, blank gives True.
    ''' </summary>
    Private Function CheckRuleOrder() As Boolean
        Dim bRetValue As Boolean = True

        Dim bFoundBlank As Boolean = False

        For Each rEntry As clsRemoteIOEntry In mCRemIO.RemoteIOList
            If clsModbusCommand.GetBaseAddress(rEntry.LocalRegister) = 0 OrElse rEntry.Action = "None" Then
                bFoundBlank = True

            ElseIf bFoundBlank Then
                bRetValue = False
                Exit For

            End If

        Next

        Return bRetValue
    End Function

End Class
