<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatteryRead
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
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.IO_Name = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.submit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.hardware_volts_33 = New System.Windows.Forms.RadioButton()
        Me.hardware_volts_30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.sp_voltage = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.sample_interval = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.enable_box = New System.Windows.Forms.CheckBox()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.IO_Name)
        Me.Panel8.Controls.Add(Me.PictureBox2)
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(790, 30)
        Me.Panel8.TabIndex = 174
        '
        'IO_Name
        '
        Me.IO_Name.AutoSize = True
        Me.IO_Name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IO_Name.Location = New System.Drawing.Point(40, 6)
        Me.IO_Name.Name = "IO_Name"
        Me.IO_Name.Size = New System.Drawing.Size(90, 16)
        Me.IO_Name.TabIndex = 10
        Me.IO_Name.Text = "Battery Read"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.MultiHop_Configuration_Tool.My.Resources.Resources.small_black_plus_sign
        Me.PictureBox2.Location = New System.Drawing.Point(13, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.submit)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.enable_box)
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(790, 170)
        Me.Panel1.TabIndex = 175
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.Color.Gainsboro
        Me.submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.Location = New System.Drawing.Point(720, 134)
        Me.submit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(63, 30)
        Me.submit.TabIndex = 35
        Me.submit.Text = "Send"
        Me.submit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.hardware_volts_33)
        Me.GroupBox1.Controls.Add(Me.hardware_volts_30)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(506, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 84)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hardware Select"
        '
        'hardware_volts_33
        '
        Me.hardware_volts_33.AutoSize = True
        Me.hardware_volts_33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hardware_volts_33.Location = New System.Drawing.Point(98, 42)
        Me.hardware_volts_33.Margin = New System.Windows.Forms.Padding(0)
        Me.hardware_volts_33.Name = "hardware_volts_33"
        Me.hardware_volts_33.Size = New System.Drawing.Size(62, 18)
        Me.hardware_volts_33.TabIndex = 31
        Me.hardware_volts_33.TabStop = True
        Me.hardware_volts_33.Text = "3.3 Volt"
        Me.hardware_volts_33.UseVisualStyleBackColor = True
        '
        'hardware_volts_30
        '
        Me.hardware_volts_30.AutoSize = True
        Me.hardware_volts_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hardware_volts_30.Location = New System.Drawing.Point(21, 42)
        Me.hardware_volts_30.Margin = New System.Windows.Forms.Padding(0)
        Me.hardware_volts_30.Name = "hardware_volts_30"
        Me.hardware_volts_30.Size = New System.Drawing.Size(62, 18)
        Me.hardware_volts_30.TabIndex = 30
        Me.hardware_volts_30.TabStop = True
        Me.hardware_volts_30.Text = "3.0 Volt"
        Me.hardware_volts_30.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox4.Controls.Add(Me.sp_voltage)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(348, 37)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(129, 84)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Voltage Threshold"
        '
        'sp_voltage
        '
        Me.sp_voltage.DecimalPlaces = 2
        Me.sp_voltage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sp_voltage.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.sp_voltage.Location = New System.Drawing.Point(35, 43)
        Me.sp_voltage.Margin = New System.Windows.Forms.Padding(0)
        Me.sp_voltage.Maximum = New Decimal(New Integer() {285, 0, 0, 65536})
        Me.sp_voltage.Name = "sp_voltage"
        Me.sp_voltage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sp_voltage.Size = New System.Drawing.Size(61, 20)
        Me.sp_voltage.TabIndex = 22
        Me.sp_voltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(33, 29)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 14)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Voltage"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Controls.Add(Me.sample_interval)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(142, 37)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(175, 84)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Input Sample Rate"
        '
        'sample_interval
        '
        Me.sample_interval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sample_interval.FormattingEnabled = True
        Me.sample_interval.Items.AddRange(New Object() {"0", "0.004", "0.008", "0.016", "0.032", "0.064", "0.128", "0.256", "0.512", "1.024", "2.048", "4.096", "8.192", "16.384", "32.768", "65.536", "131.072", "262.144", "524.288", "1048.576", "2097.152", "4194.304", "8388.608", "16777.216", "33554.432", "67108.864", "134217.728", "268435.456", "536870.912", "1073741.824", "2147483.648", "4294967.296"})
        Me.sample_interval.Location = New System.Drawing.Point(18, 40)
        Me.sample_interval.Name = "sample_interval"
        Me.sample_interval.Size = New System.Drawing.Size(96, 23)
        Me.sample_interval.TabIndex = 36
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(122, 46)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 14)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "seconds"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label23.Location = New System.Drawing.Point(15, 23)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 14)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Sample Interval"
        '
        'enable_box
        '
        Me.enable_box.AutoSize = True
        Me.enable_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.enable_box.Location = New System.Drawing.Point(43, 67)
        Me.enable_box.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.enable_box.Name = "enable_box"
        Me.enable_box.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.enable_box.Size = New System.Drawing.Size(58, 18)
        Me.enable_box.TabIndex = 0
        Me.enable_box.Text = "Enable"
        Me.enable_box.UseVisualStyleBackColor = True
        '
        'BatteryRead
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "BatteryRead"
        Me.Size = New System.Drawing.Size(790, 200)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.sp_voltage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents IO_Name As System.Windows.Forms.Label
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents enable_box As System.Windows.Forms.CheckBox
    Public WithEvents sp_voltage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents hardware_volts_33 As System.Windows.Forms.RadioButton
    Public WithEvents hardware_volts_30 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents submit As System.Windows.Forms.Button
    Public WithEvents sample_interval As System.Windows.Forms.ComboBox

End Class
