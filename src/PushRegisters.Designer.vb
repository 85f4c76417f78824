<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PushRegisters
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.IO_Name = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.master_sweep_panel = New System.Windows.Forms.Panel
        Me.nudMasterInterval = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudSampleRate = New System.Windows.Forms.NumericUpDown
        Me.lblHeartbeatTime = New System.Windows.Forms.Label
        Me.switch_power_box = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblRN4 = New System.Windows.Forms.Label
        Me.nudRegNum4 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbInput4 = New System.Windows.Forms.RadioButton
        Me.rbOther4 = New System.Windows.Forms.RadioButton
        Me.cbPushReg4 = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblRN3 = New System.Windows.Forms.Label
        Me.nudRegNum3 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbInput3 = New System.Windows.Forms.RadioButton
        Me.rbOther3 = New System.Windows.Forms.RadioButton
        Me.cbPushReg3 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.nudRegNum2 = New System.Windows.Forms.NumericUpDown
        Me.lblRN2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rbInput2 = New System.Windows.Forms.RadioButton
        Me.rbOther2 = New System.Windows.Forms.RadioButton
        Me.cbPushReg2 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblRN1 = New System.Windows.Forms.Label
        Me.nudRegNum1 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbPushReg1 = New System.Windows.Forms.ComboBox
        Me.rbInput1 = New System.Windows.Forms.RadioButton
        Me.rbOther1 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.submit = New System.Windows.Forms.Button
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.master_sweep_panel.SuspendLayout()
        CType(Me.nudMasterInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSampleRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.switch_power_box.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.nudRegNum4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.nudRegNum3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.nudRegNum2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nudRegNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.IO_Name)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(790, 30)
        Me.Panel3.TabIndex = 166
        '
        'IO_Name
        '
        Me.IO_Name.AutoSize = True
        Me.IO_Name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IO_Name.Location = New System.Drawing.Point(40, 6)
        Me.IO_Name.Name = "IO_Name"
        Me.IO_Name.Size = New System.Drawing.Size(101, 16)
        Me.IO_Name.TabIndex = 10
        Me.IO_Name.Text = "Push Registers"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.small_black_plus_sign
        Me.PictureBox2.Location = New System.Drawing.Point(13, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.master_sweep_panel)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.nudSampleRate)
        Me.Panel5.Controls.Add(Me.lblHeartbeatTime)
        Me.Panel5.Controls.Add(Me.switch_power_box)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.submit)
        Me.Panel5.Location = New System.Drawing.Point(0, 30)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(790, 195)
        Me.Panel5.TabIndex = 167
        '
        'master_sweep_panel
        '
        Me.master_sweep_panel.Controls.Add(Me.nudMasterInterval)
        Me.master_sweep_panel.Controls.Add(Me.Label7)
        Me.master_sweep_panel.Controls.Add(Me.Label8)
        Me.master_sweep_panel.Location = New System.Drawing.Point(0, 94)
        Me.master_sweep_panel.Margin = New System.Windows.Forms.Padding(0)
        Me.master_sweep_panel.Name = "master_sweep_panel"
        Me.master_sweep_panel.Size = New System.Drawing.Size(252, 35)
        Me.master_sweep_panel.TabIndex = 193
        '
        'nudMasterInterval
        '
        Me.nudMasterInterval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMasterInterval.Location = New System.Drawing.Point(130, 8)
        Me.nudMasterInterval.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudMasterInterval.Name = "nudMasterInterval"
        Me.nudMasterInterval.Size = New System.Drawing.Size(81, 20)
        Me.nudMasterInterval.TabIndex = 191
        Me.nudMasterInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(214, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 14)
        Me.Label7.TabIndex = 192
        Me.Label7.Text = "sec."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 14)
        Me.Label8.TabIndex = 190
        Me.Label8.Text = "Master Sweep Interval:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(214, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 14)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "sec."
        '
        'nudSampleRate
        '
        Me.nudSampleRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSampleRate.Location = New System.Drawing.Point(130, 56)
        Me.nudSampleRate.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudSampleRate.Name = "nudSampleRate"
        Me.nudSampleRate.Size = New System.Drawing.Size(81, 20)
        Me.nudSampleRate.TabIndex = 188
        Me.nudSampleRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHeartbeatTime
        '
        Me.lblHeartbeatTime.AutoSize = True
        Me.lblHeartbeatTime.Location = New System.Drawing.Point(58, 148)
        Me.lblHeartbeatTime.Name = "lblHeartbeatTime"
        Me.lblHeartbeatTime.Size = New System.Drawing.Size(39, 13)
        Me.lblHeartbeatTime.TabIndex = 186
        Me.lblHeartbeatTime.Text = "Label5"
        Me.lblHeartbeatTime.Visible = False
        '
        'switch_power_box
        '
        Me.switch_power_box.BackColor = System.Drawing.Color.Gainsboro
        Me.switch_power_box.Controls.Add(Me.Panel6)
        Me.switch_power_box.Controls.Add(Me.Panel4)
        Me.switch_power_box.Controls.Add(Me.Panel2)
        Me.switch_power_box.Controls.Add(Me.Panel1)
        Me.switch_power_box.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.switch_power_box.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.switch_power_box.Location = New System.Drawing.Point(261, 13)
        Me.switch_power_box.Margin = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Name = "switch_power_box"
        Me.switch_power_box.Padding = New System.Windows.Forms.Padding(0)
        Me.switch_power_box.Size = New System.Drawing.Size(454, 172)
        Me.switch_power_box.TabIndex = 185
        Me.switch_power_box.TabStop = False
        Me.switch_power_box.Text = "Push Registers"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblRN4)
        Me.Panel6.Controls.Add(Me.nudRegNum4)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.rbInput4)
        Me.Panel6.Controls.Add(Me.rbOther4)
        Me.Panel6.Controls.Add(Me.cbPushReg4)
        Me.Panel6.Location = New System.Drawing.Point(20, 126)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(420, 35)
        Me.Panel6.TabIndex = 39
        '
        'lblRN4
        '
        Me.lblRN4.AutoSize = True
        Me.lblRN4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRN4.Location = New System.Drawing.Point(221, 8)
        Me.lblRN4.Name = "lblRN4"
        Me.lblRN4.Size = New System.Drawing.Size(104, 14)
        Me.lblRN4.TabIndex = 189
        Me.lblRN4.Text = "Register Number:"
        '
        'nudRegNum4
        '
        Me.nudRegNum4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nudRegNum4.Location = New System.Drawing.Point(340, 6)
        Me.nudRegNum4.Maximum = New Decimal(New Integer() {25535, 0, 0, 0})
        Me.nudRegNum4.Name = "nudRegNum4"
        Me.nudRegNum4.Size = New System.Drawing.Size(67, 21)
        Me.nudRegNum4.TabIndex = 188
        Me.nudRegNum4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudRegNum4.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 14)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Push Register 4:"
        '
        'rbInput4
        '
        Me.rbInput4.AutoSize = True
        Me.rbInput4.Checked = True
        Me.rbInput4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbInput4.Location = New System.Drawing.Point(106, 7)
        Me.rbInput4.Name = "rbInput4"
        Me.rbInput4.Size = New System.Drawing.Size(48, 18)
        Me.rbInput4.TabIndex = 31
        Me.rbInput4.TabStop = True
        Me.rbInput4.Text = "Input"
        Me.rbInput4.UseVisualStyleBackColor = True
        '
        'rbOther4
        '
        Me.rbOther4.AutoSize = True
        Me.rbOther4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOther4.Location = New System.Drawing.Point(160, 7)
        Me.rbOther4.Name = "rbOther4"
        Me.rbOther4.Size = New System.Drawing.Size(52, 18)
        Me.rbOther4.TabIndex = 35
        Me.rbOther4.Text = "Other"
        Me.rbOther4.UseVisualStyleBackColor = True
        '
        'cbPushReg4
        '
        Me.cbPushReg4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPushReg4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPushReg4.FormattingEnabled = True
        Me.cbPushReg4.Location = New System.Drawing.Point(269, 6)
        Me.cbPushReg4.Name = "cbPushReg4"
        Me.cbPushReg4.Size = New System.Drawing.Size(140, 22)
        Me.cbPushReg4.TabIndex = 27
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblRN3)
        Me.Panel4.Controls.Add(Me.nudRegNum3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.rbInput3)
        Me.Panel4.Controls.Add(Me.rbOther3)
        Me.Panel4.Controls.Add(Me.cbPushReg3)
        Me.Panel4.Location = New System.Drawing.Point(20, 92)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(420, 35)
        Me.Panel4.TabIndex = 38
        '
        'lblRN3
        '
        Me.lblRN3.AutoSize = True
        Me.lblRN3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRN3.Location = New System.Drawing.Point(221, 8)
        Me.lblRN3.Name = "lblRN3"
        Me.lblRN3.Size = New System.Drawing.Size(104, 14)
        Me.lblRN3.TabIndex = 189
        Me.lblRN3.Text = "Register Number:"
        '
        'nudRegNum3
        '
        Me.nudRegNum3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nudRegNum3.Location = New System.Drawing.Point(340, 6)
        Me.nudRegNum3.Maximum = New Decimal(New Integer() {25535, 0, 0, 0})
        Me.nudRegNum3.Name = "nudRegNum3"
        Me.nudRegNum3.Size = New System.Drawing.Size(67, 21)
        Me.nudRegNum3.TabIndex = 188
        Me.nudRegNum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudRegNum3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Push Register 3:"
        '
        'rbInput3
        '
        Me.rbInput3.AutoSize = True
        Me.rbInput3.Checked = True
        Me.rbInput3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbInput3.Location = New System.Drawing.Point(106, 7)
        Me.rbInput3.Name = "rbInput3"
        Me.rbInput3.Size = New System.Drawing.Size(48, 18)
        Me.rbInput3.TabIndex = 30
        Me.rbInput3.TabStop = True
        Me.rbInput3.Text = "Input"
        Me.rbInput3.UseVisualStyleBackColor = True
        '
        'rbOther3
        '
        Me.rbOther3.AutoSize = True
        Me.rbOther3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOther3.Location = New System.Drawing.Point(160, 7)
        Me.rbOther3.Name = "rbOther3"
        Me.rbOther3.Size = New System.Drawing.Size(52, 18)
        Me.rbOther3.TabIndex = 34
        Me.rbOther3.Text = "Other"
        Me.rbOther3.UseVisualStyleBackColor = True
        '
        'cbPushReg3
        '
        Me.cbPushReg3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPushReg3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPushReg3.FormattingEnabled = True
        Me.cbPushReg3.Location = New System.Drawing.Point(269, 6)
        Me.cbPushReg3.Name = "cbPushReg3"
        Me.cbPushReg3.Size = New System.Drawing.Size(140, 22)
        Me.cbPushReg3.TabIndex = 26
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.nudRegNum2)
        Me.Panel2.Controls.Add(Me.lblRN2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.rbInput2)
        Me.Panel2.Controls.Add(Me.rbOther2)
        Me.Panel2.Controls.Add(Me.cbPushReg2)
        Me.Panel2.Location = New System.Drawing.Point(20, 58)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(420, 35)
        Me.Panel2.TabIndex = 37
        '
        'nudRegNum2
        '
        Me.nudRegNum2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nudRegNum2.Location = New System.Drawing.Point(340, 6)
        Me.nudRegNum2.Maximum = New Decimal(New Integer() {25535, 0, 0, 0})
        Me.nudRegNum2.Name = "nudRegNum2"
        Me.nudRegNum2.Size = New System.Drawing.Size(67, 21)
        Me.nudRegNum2.TabIndex = 188
        Me.nudRegNum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudRegNum2.Visible = False
        '
        'lblRN2
        '
        Me.lblRN2.AutoSize = True
        Me.lblRN2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRN2.Location = New System.Drawing.Point(221, 8)
        Me.lblRN2.Name = "lblRN2"
        Me.lblRN2.Size = New System.Drawing.Size(104, 14)
        Me.lblRN2.TabIndex = 189
        Me.lblRN2.Text = "Register Number:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 14)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Push Register 2:"
        '
        'rbInput2
        '
        Me.rbInput2.AutoSize = True
        Me.rbInput2.Checked = True
        Me.rbInput2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbInput2.Location = New System.Drawing.Point(106, 7)
        Me.rbInput2.Name = "rbInput2"
        Me.rbInput2.Size = New System.Drawing.Size(48, 18)
        Me.rbInput2.TabIndex = 29
        Me.rbInput2.TabStop = True
        Me.rbInput2.Text = "Input"
        Me.rbInput2.UseVisualStyleBackColor = True
        '
        'rbOther2
        '
        Me.rbOther2.AutoSize = True
        Me.rbOther2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOther2.Location = New System.Drawing.Point(160, 7)
        Me.rbOther2.Name = "rbOther2"
        Me.rbOther2.Size = New System.Drawing.Size(52, 18)
        Me.rbOther2.TabIndex = 33
        Me.rbOther2.Text = "Other"
        Me.rbOther2.UseVisualStyleBackColor = True
        '
        'cbPushReg2
        '
        Me.cbPushReg2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPushReg2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPushReg2.FormattingEnabled = True
        Me.cbPushReg2.Location = New System.Drawing.Point(269, 6)
        Me.cbPushReg2.Name = "cbPushReg2"
        Me.cbPushReg2.Size = New System.Drawing.Size(140, 22)
        Me.cbPushReg2.TabIndex = 25
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblRN1)
        Me.Panel1.Controls.Add(Me.nudRegNum1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbPushReg1)
        Me.Panel1.Controls.Add(Me.rbInput1)
        Me.Panel1.Controls.Add(Me.rbOther1)
        Me.Panel1.Location = New System.Drawing.Point(20, 24)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 35)
        Me.Panel1.TabIndex = 36
        '
        'lblRN1
        '
        Me.lblRN1.AutoSize = True
        Me.lblRN1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRN1.Location = New System.Drawing.Point(221, 8)
        Me.lblRN1.Name = "lblRN1"
        Me.lblRN1.Size = New System.Drawing.Size(38, 14)
        Me.lblRN1.TabIndex = 187
        Me.lblRN1.Text = "Input:"
        '
        'nudRegNum1
        '
        Me.nudRegNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nudRegNum1.Location = New System.Drawing.Point(340, 6)
        Me.nudRegNum1.Maximum = New Decimal(New Integer() {25535, 0, 0, 0})
        Me.nudRegNum1.Name = "nudRegNum1"
        Me.nudRegNum1.Size = New System.Drawing.Size(67, 21)
        Me.nudRegNum1.TabIndex = 187
        Me.nudRegNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudRegNum1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 14)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Push Register 1:"
        '
        'cbPushReg1
        '
        Me.cbPushReg1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPushReg1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPushReg1.FormattingEnabled = True
        Me.cbPushReg1.Location = New System.Drawing.Point(269, 6)
        Me.cbPushReg1.Name = "cbPushReg1"
        Me.cbPushReg1.Size = New System.Drawing.Size(140, 22)
        Me.cbPushReg1.TabIndex = 24
        '
        'rbInput1
        '
        Me.rbInput1.AutoSize = True
        Me.rbInput1.Checked = True
        Me.rbInput1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbInput1.Location = New System.Drawing.Point(106, 7)
        Me.rbInput1.Name = "rbInput1"
        Me.rbInput1.Size = New System.Drawing.Size(48, 18)
        Me.rbInput1.TabIndex = 28
        Me.rbInput1.TabStop = True
        Me.rbInput1.Text = "Input"
        Me.rbInput1.UseVisualStyleBackColor = True
        '
        'rbOther1
        '
        Me.rbOther1.AutoSize = True
        Me.rbOther1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOther1.Location = New System.Drawing.Point(160, 7)
        Me.rbOther1.Name = "rbOther1"
        Me.rbOther1.Size = New System.Drawing.Size(52, 18)
        Me.rbOther1.TabIndex = 32
        Me.rbOther1.Text = "Other"
        Me.rbOther1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(54, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 14)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Push Interval:"
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.Location = New System.Drawing.Point(720, 155)
        Me.submit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(63, 30)
        Me.submit.TabIndex = 19
        Me.submit.Text = "Send"
        Me.submit.UseVisualStyleBackColor = False
        '
        'PushRegisters
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "PushRegisters"
        Me.Size = New System.Drawing.Size(790, 225)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.master_sweep_panel.ResumeLayout(False)
        Me.master_sweep_panel.PerformLayout()
        CType(Me.nudMasterInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSampleRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.switch_power_box.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.nudRegNum4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudRegNum3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nudRegNum2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudRegNum1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents submit As System.Windows.Forms.Button

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents switch_power_box As System.Windows.Forms.GroupBox
    Public WithEvents cbPushReg4 As System.Windows.Forms.ComboBox
    Public WithEvents cbPushReg3 As System.Windows.Forms.ComboBox
    Public WithEvents cbPushReg2 As System.Windows.Forms.ComboBox
    Public WithEvents cbPushReg1 As System.Windows.Forms.ComboBox
    Public WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents lblRN4 As System.Windows.Forms.Label
    Public WithEvents nudRegNum4 As System.Windows.Forms.NumericUpDown
    Public WithEvents rbInput4 As System.Windows.Forms.RadioButton
    Public WithEvents rbOther4 As System.Windows.Forms.RadioButton
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents lblRN3 As System.Windows.Forms.Label
    Public WithEvents nudRegNum3 As System.Windows.Forms.NumericUpDown
    Public WithEvents rbInput3 As System.Windows.Forms.RadioButton
    Public WithEvents rbOther3 As System.Windows.Forms.RadioButton
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents nudRegNum2 As System.Windows.Forms.NumericUpDown
    Public WithEvents lblRN2 As System.Windows.Forms.Label
    Public WithEvents rbInput2 As System.Windows.Forms.RadioButton
    Public WithEvents rbOther2 As System.Windows.Forms.RadioButton
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents lblRN1 As System.Windows.Forms.Label
    Public WithEvents nudRegNum1 As System.Windows.Forms.NumericUpDown
    Public WithEvents rbInput1 As System.Windows.Forms.RadioButton
    Public WithEvents rbOther1 As System.Windows.Forms.RadioButton
    Public WithEvents lblHeartbeatTime As System.Windows.Forms.Label
    Public WithEvents nudSampleRate As System.Windows.Forms.NumericUpDown
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents nudMasterInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents master_sweep_panel As System.Windows.Forms.Panel

End Class
