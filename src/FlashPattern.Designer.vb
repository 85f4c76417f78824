Partial Class FlashPattern
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlashPattern))
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.led_yellow = New System.Windows.Forms.PictureBox()
        Me.led_clear = New System.Windows.Forms.PictureBox()
        Me.play_simulation = New System.Windows.Forms.Button()
        Me.fp_group_box = New System.Windows.Forms.GroupBox()
        Me.fp_label_11 = New System.Windows.Forms.Label()
        Me.fp_label_8 = New System.Windows.Forms.Label()
        Me.fp_label_5 = New System.Windows.Forms.Label()
        Me.fp_label_2 = New System.Windows.Forms.Label()
        Me.fp_label_12 = New System.Windows.Forms.Label()
        Me.fp_label_9 = New System.Windows.Forms.Label()
        Me.fp_label_6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.cb64 = New System.Windows.Forms.CheckBox()
        Me.cb33 = New System.Windows.Forms.CheckBox()
        Me.cb34 = New System.Windows.Forms.CheckBox()
        Me.cb63 = New System.Windows.Forms.CheckBox()
        Me.cb35 = New System.Windows.Forms.CheckBox()
        Me.cb36 = New System.Windows.Forms.CheckBox()
        Me.cb37 = New System.Windows.Forms.CheckBox()
        Me.cb38 = New System.Windows.Forms.CheckBox()
        Me.cb62 = New System.Windows.Forms.CheckBox()
        Me.cb39 = New System.Windows.Forms.CheckBox()
        Me.cb40 = New System.Windows.Forms.CheckBox()
        Me.cb41 = New System.Windows.Forms.CheckBox()
        Me.cb61 = New System.Windows.Forms.CheckBox()
        Me.cb42 = New System.Windows.Forms.CheckBox()
        Me.cb43 = New System.Windows.Forms.CheckBox()
        Me.cb60 = New System.Windows.Forms.CheckBox()
        Me.cb44 = New System.Windows.Forms.CheckBox()
        Me.cb45 = New System.Windows.Forms.CheckBox()
        Me.cb59 = New System.Windows.Forms.CheckBox()
        Me.cb46 = New System.Windows.Forms.CheckBox()
        Me.cb47 = New System.Windows.Forms.CheckBox()
        Me.cb58 = New System.Windows.Forms.CheckBox()
        Me.cb48 = New System.Windows.Forms.CheckBox()
        Me.cb49 = New System.Windows.Forms.CheckBox()
        Me.cb57 = New System.Windows.Forms.CheckBox()
        Me.cb50 = New System.Windows.Forms.CheckBox()
        Me.cb56 = New System.Windows.Forms.CheckBox()
        Me.cb51 = New System.Windows.Forms.CheckBox()
        Me.cb55 = New System.Windows.Forms.CheckBox()
        Me.cb52 = New System.Windows.Forms.CheckBox()
        Me.cb54 = New System.Windows.Forms.CheckBox()
        Me.cb53 = New System.Windows.Forms.CheckBox()
        Me.fp_label_3 = New System.Windows.Forms.Label()
        Me.fp_label_1 = New System.Windows.Forms.Label()
        Me.fp_label_10 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cb96 = New System.Windows.Forms.CheckBox()
        Me.cb95 = New System.Windows.Forms.CheckBox()
        Me.cb94 = New System.Windows.Forms.CheckBox()
        Me.cb93 = New System.Windows.Forms.CheckBox()
        Me.cb92 = New System.Windows.Forms.CheckBox()
        Me.cb91 = New System.Windows.Forms.CheckBox()
        Me.cb90 = New System.Windows.Forms.CheckBox()
        Me.cb89 = New System.Windows.Forms.CheckBox()
        Me.cb88 = New System.Windows.Forms.CheckBox()
        Me.cb87 = New System.Windows.Forms.CheckBox()
        Me.cb86 = New System.Windows.Forms.CheckBox()
        Me.cb85 = New System.Windows.Forms.CheckBox()
        Me.cb84 = New System.Windows.Forms.CheckBox()
        Me.cb83 = New System.Windows.Forms.CheckBox()
        Me.cb82 = New System.Windows.Forms.CheckBox()
        Me.cb81 = New System.Windows.Forms.CheckBox()
        Me.cb80 = New System.Windows.Forms.CheckBox()
        Me.cb79 = New System.Windows.Forms.CheckBox()
        Me.cb78 = New System.Windows.Forms.CheckBox()
        Me.cb77 = New System.Windows.Forms.CheckBox()
        Me.cb76 = New System.Windows.Forms.CheckBox()
        Me.cb75 = New System.Windows.Forms.CheckBox()
        Me.cb74 = New System.Windows.Forms.CheckBox()
        Me.cb73 = New System.Windows.Forms.CheckBox()
        Me.cb72 = New System.Windows.Forms.CheckBox()
        Me.cb71 = New System.Windows.Forms.CheckBox()
        Me.cb70 = New System.Windows.Forms.CheckBox()
        Me.cb69 = New System.Windows.Forms.CheckBox()
        Me.cb68 = New System.Windows.Forms.CheckBox()
        Me.cb67 = New System.Windows.Forms.CheckBox()
        Me.cb66 = New System.Windows.Forms.CheckBox()
        Me.cb65 = New System.Windows.Forms.CheckBox()
        Me.fp_label_7 = New System.Windows.Forms.Label()
        Me.fp_label_4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.cb128 = New System.Windows.Forms.CheckBox()
        Me.cb97 = New System.Windows.Forms.CheckBox()
        Me.cb98 = New System.Windows.Forms.CheckBox()
        Me.cb127 = New System.Windows.Forms.CheckBox()
        Me.cb99 = New System.Windows.Forms.CheckBox()
        Me.cb100 = New System.Windows.Forms.CheckBox()
        Me.cb101 = New System.Windows.Forms.CheckBox()
        Me.cb102 = New System.Windows.Forms.CheckBox()
        Me.cb126 = New System.Windows.Forms.CheckBox()
        Me.cb103 = New System.Windows.Forms.CheckBox()
        Me.cb104 = New System.Windows.Forms.CheckBox()
        Me.cb105 = New System.Windows.Forms.CheckBox()
        Me.cb125 = New System.Windows.Forms.CheckBox()
        Me.cb106 = New System.Windows.Forms.CheckBox()
        Me.cb107 = New System.Windows.Forms.CheckBox()
        Me.cb124 = New System.Windows.Forms.CheckBox()
        Me.cb108 = New System.Windows.Forms.CheckBox()
        Me.cb109 = New System.Windows.Forms.CheckBox()
        Me.cb123 = New System.Windows.Forms.CheckBox()
        Me.cb110 = New System.Windows.Forms.CheckBox()
        Me.cb111 = New System.Windows.Forms.CheckBox()
        Me.cb122 = New System.Windows.Forms.CheckBox()
        Me.cb112 = New System.Windows.Forms.CheckBox()
        Me.cb113 = New System.Windows.Forms.CheckBox()
        Me.cb121 = New System.Windows.Forms.CheckBox()
        Me.cb114 = New System.Windows.Forms.CheckBox()
        Me.cb120 = New System.Windows.Forms.CheckBox()
        Me.cb115 = New System.Windows.Forms.CheckBox()
        Me.cb119 = New System.Windows.Forms.CheckBox()
        Me.cb116 = New System.Windows.Forms.CheckBox()
        Me.cb118 = New System.Windows.Forms.CheckBox()
        Me.cb117 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.cb32 = New System.Windows.Forms.CheckBox()
        Me.cb31 = New System.Windows.Forms.CheckBox()
        Me.cb30 = New System.Windows.Forms.CheckBox()
        Me.cb29 = New System.Windows.Forms.CheckBox()
        Me.cb28 = New System.Windows.Forms.CheckBox()
        Me.cb27 = New System.Windows.Forms.CheckBox()
        Me.cb26 = New System.Windows.Forms.CheckBox()
        Me.cb25 = New System.Windows.Forms.CheckBox()
        Me.cb24 = New System.Windows.Forms.CheckBox()
        Me.cb23 = New System.Windows.Forms.CheckBox()
        Me.cb22 = New System.Windows.Forms.CheckBox()
        Me.cb21 = New System.Windows.Forms.CheckBox()
        Me.cb20 = New System.Windows.Forms.CheckBox()
        Me.cb19 = New System.Windows.Forms.CheckBox()
        Me.cb18 = New System.Windows.Forms.CheckBox()
        Me.cb17 = New System.Windows.Forms.CheckBox()
        Me.cb16 = New System.Windows.Forms.CheckBox()
        Me.cb15 = New System.Windows.Forms.CheckBox()
        Me.cb14 = New System.Windows.Forms.CheckBox()
        Me.cb13 = New System.Windows.Forms.CheckBox()
        Me.cb12 = New System.Windows.Forms.CheckBox()
        Me.cb11 = New System.Windows.Forms.CheckBox()
        Me.cb10 = New System.Windows.Forms.CheckBox()
        Me.cb9 = New System.Windows.Forms.CheckBox()
        Me.cb8 = New System.Windows.Forms.CheckBox()
        Me.cb7 = New System.Windows.Forms.CheckBox()
        Me.cb6 = New System.Windows.Forms.CheckBox()
        Me.cb5 = New System.Windows.Forms.CheckBox()
        Me.cb4 = New System.Windows.Forms.CheckBox()
        Me.cb3 = New System.Windows.Forms.CheckBox()
        Me.cb2 = New System.Windows.Forms.CheckBox()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.flash_pattern_box = New System.Windows.Forms.ComboBox()
        Me.submit = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.IO_Name = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel5.SuspendLayout()
        CType(Me.led_yellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.led_clear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fp_group_box.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.led_yellow)
        Me.Panel5.Controls.Add(Me.led_clear)
        Me.Panel5.Controls.Add(Me.play_simulation)
        Me.Panel5.Controls.Add(Me.fp_group_box)
        Me.Panel5.Controls.Add(Me.flash_pattern_box)
        Me.Panel5.Controls.Add(Me.submit)
        Me.Panel5.Location = New System.Drawing.Point(0, 30)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(790, 200)
        Me.Panel5.TabIndex = 163
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(36, 9)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 326
        Me.Label9.Text = "Flash Pattern"
        '
        'led_yellow
        '
        Me.led_yellow.BackColor = System.Drawing.SystemColors.ControlLight
        Me.led_yellow.BackgroundImage = CType(resources.GetObject("led_yellow.BackgroundImage"), System.Drawing.Image)
        Me.led_yellow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.led_yellow.Location = New System.Drawing.Point(25, 69)
        Me.led_yellow.Margin = New System.Windows.Forms.Padding(4)
        Me.led_yellow.Name = "led_yellow"
        Me.led_yellow.Size = New System.Drawing.Size(108, 95)
        Me.led_yellow.TabIndex = 325
        Me.led_yellow.TabStop = False
        Me.led_yellow.Visible = False
        '
        'led_clear
        '
        Me.led_clear.BackgroundImage = CType(resources.GetObject("led_clear.BackgroundImage"), System.Drawing.Image)
        Me.led_clear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.led_clear.Location = New System.Drawing.Point(25, 69)
        Me.led_clear.Margin = New System.Windows.Forms.Padding(4)
        Me.led_clear.Name = "led_clear"
        Me.led_clear.Size = New System.Drawing.Size(108, 95)
        Me.led_clear.TabIndex = 324
        Me.led_clear.TabStop = False
        Me.led_clear.Visible = False
        '
        'play_simulation
        '
        Me.play_simulation.BackColor = System.Drawing.Color.Gainsboro
        Me.play_simulation.Enabled = False
        Me.play_simulation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.play_simulation.Location = New System.Drawing.Point(14, 168)
        Me.play_simulation.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.play_simulation.Name = "play_simulation"
        Me.play_simulation.Size = New System.Drawing.Size(129, 25)
        Me.play_simulation.TabIndex = 323
        Me.play_simulation.Text = "Start Animation"
        Me.play_simulation.UseVisualStyleBackColor = False
        '
        'fp_group_box
        '
        Me.fp_group_box.BackColor = System.Drawing.Color.Gainsboro
        Me.fp_group_box.Controls.Add(Me.fp_label_11)
        Me.fp_group_box.Controls.Add(Me.fp_label_8)
        Me.fp_group_box.Controls.Add(Me.fp_label_5)
        Me.fp_group_box.Controls.Add(Me.fp_label_2)
        Me.fp_group_box.Controls.Add(Me.fp_label_12)
        Me.fp_group_box.Controls.Add(Me.fp_label_9)
        Me.fp_group_box.Controls.Add(Me.fp_label_6)
        Me.fp_group_box.Controls.Add(Me.TableLayoutPanel5)
        Me.fp_group_box.Controls.Add(Me.fp_label_3)
        Me.fp_group_box.Controls.Add(Me.fp_label_1)
        Me.fp_group_box.Controls.Add(Me.fp_label_10)
        Me.fp_group_box.Controls.Add(Me.TableLayoutPanel3)
        Me.fp_group_box.Controls.Add(Me.fp_label_7)
        Me.fp_group_box.Controls.Add(Me.fp_label_4)
        Me.fp_group_box.Controls.Add(Me.TableLayoutPanel8)
        Me.fp_group_box.Controls.Add(Me.TableLayoutPanel4)
        Me.fp_group_box.Enabled = False
        Me.fp_group_box.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_group_box.Location = New System.Drawing.Point(173, 11)
        Me.fp_group_box.Margin = New System.Windows.Forms.Padding(4)
        Me.fp_group_box.Name = "fp_group_box"
        Me.fp_group_box.Padding = New System.Windows.Forms.Padding(4)
        Me.fp_group_box.Size = New System.Drawing.Size(539, 184)
        Me.fp_group_box.TabIndex = 321
        Me.fp_group_box.TabStop = False
        Me.fp_group_box.Text = "Flash Pattern"
        '
        'fp_label_11
        '
        Me.fp_label_11.AutoSize = True
        Me.fp_label_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_11.Location = New System.Drawing.Point(245, 137)
        Me.fp_label_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_11.Name = "fp_label_11"
        Me.fp_label_11.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_11.TabIndex = 320
        Me.fp_label_11.Text = "10ms"
        Me.fp_label_11.Visible = False
        '
        'fp_label_8
        '
        Me.fp_label_8.AutoSize = True
        Me.fp_label_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_8.Location = New System.Drawing.Point(244, 97)
        Me.fp_label_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_8.Name = "fp_label_8"
        Me.fp_label_8.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_8.TabIndex = 319
        Me.fp_label_8.Text = "10ms"
        Me.fp_label_8.Visible = False
        '
        'fp_label_5
        '
        Me.fp_label_5.AutoSize = True
        Me.fp_label_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_5.Location = New System.Drawing.Point(245, 57)
        Me.fp_label_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_5.Name = "fp_label_5"
        Me.fp_label_5.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_5.TabIndex = 318
        Me.fp_label_5.Text = "10ms"
        Me.fp_label_5.Visible = False
        '
        'fp_label_2
        '
        Me.fp_label_2.AutoSize = True
        Me.fp_label_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_2.Location = New System.Drawing.Point(245, 17)
        Me.fp_label_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_2.Name = "fp_label_2"
        Me.fp_label_2.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_2.TabIndex = 317
        Me.fp_label_2.Text = "10ms"
        Me.fp_label_2.Visible = False
        '
        'fp_label_12
        '
        Me.fp_label_12.AutoSize = True
        Me.fp_label_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_12.Location = New System.Drawing.Point(473, 137)
        Me.fp_label_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_12.Name = "fp_label_12"
        Me.fp_label_12.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_12.TabIndex = 316
        Me.fp_label_12.Text = "10ms"
        Me.fp_label_12.Visible = False
        '
        'fp_label_9
        '
        Me.fp_label_9.AutoSize = True
        Me.fp_label_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_9.Location = New System.Drawing.Point(472, 97)
        Me.fp_label_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_9.Name = "fp_label_9"
        Me.fp_label_9.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_9.TabIndex = 315
        Me.fp_label_9.Text = "10ms"
        Me.fp_label_9.Visible = False
        '
        'fp_label_6
        '
        Me.fp_label_6.AutoSize = True
        Me.fp_label_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_6.Location = New System.Drawing.Point(473, 57)
        Me.fp_label_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_6.Name = "fp_label_6"
        Me.fp_label_6.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_6.TabIndex = 314
        Me.fp_label_6.Text = "10ms"
        Me.fp_label_6.Visible = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 65
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.cb64, 64, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb33, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb34, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb63, 30, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb35, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb36, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb37, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb38, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb62, 29, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb39, 6, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb40, 7, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb41, 8, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb61, 28, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb42, 9, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb43, 10, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb60, 27, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb44, 11, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb45, 12, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb59, 26, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb46, 13, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb47, 14, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb58, 25, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb48, 15, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb49, 16, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb57, 24, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb50, 17, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb56, 23, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb51, 18, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb55, 22, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb52, 19, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb54, 21, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cb53, 20, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(11, 75)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(494, 14)
        Me.TableLayoutPanel5.TabIndex = 313
        '
        'cb64
        '
        Me.cb64.AutoSize = True
        Me.cb64.Location = New System.Drawing.Point(465, 0)
        Me.cb64.Margin = New System.Windows.Forms.Padding(0)
        Me.cb64.Name = "cb64"
        Me.cb64.Size = New System.Drawing.Size(15, 14)
        Me.cb64.TabIndex = 263
        Me.cb64.UseVisualStyleBackColor = True
        '
        'cb33
        '
        Me.cb33.AutoSize = True
        Me.cb33.Location = New System.Drawing.Point(0, 0)
        Me.cb33.Margin = New System.Windows.Forms.Padding(0)
        Me.cb33.Name = "cb33"
        Me.cb33.Size = New System.Drawing.Size(15, 14)
        Me.cb33.TabIndex = 244
        Me.cb33.UseVisualStyleBackColor = True
        '
        'cb34
        '
        Me.cb34.AutoSize = True
        Me.cb34.Location = New System.Drawing.Point(15, 0)
        Me.cb34.Margin = New System.Windows.Forms.Padding(0)
        Me.cb34.Name = "cb34"
        Me.cb34.Size = New System.Drawing.Size(15, 14)
        Me.cb34.TabIndex = 243
        Me.cb34.UseVisualStyleBackColor = True
        '
        'cb63
        '
        Me.cb63.AutoSize = True
        Me.cb63.Location = New System.Drawing.Point(450, 0)
        Me.cb63.Margin = New System.Windows.Forms.Padding(0)
        Me.cb63.Name = "cb63"
        Me.cb63.Size = New System.Drawing.Size(15, 14)
        Me.cb63.TabIndex = 280
        Me.cb63.UseVisualStyleBackColor = True
        '
        'cb35
        '
        Me.cb35.AutoSize = True
        Me.cb35.Location = New System.Drawing.Point(30, 0)
        Me.cb35.Margin = New System.Windows.Forms.Padding(0)
        Me.cb35.Name = "cb35"
        Me.cb35.Size = New System.Drawing.Size(15, 14)
        Me.cb35.TabIndex = 242
        Me.cb35.UseVisualStyleBackColor = True
        '
        'cb36
        '
        Me.cb36.AutoSize = True
        Me.cb36.Location = New System.Drawing.Point(45, 0)
        Me.cb36.Margin = New System.Windows.Forms.Padding(0)
        Me.cb36.Name = "cb36"
        Me.cb36.Size = New System.Drawing.Size(15, 14)
        Me.cb36.TabIndex = 241
        Me.cb36.UseVisualStyleBackColor = True
        '
        'cb37
        '
        Me.cb37.AutoSize = True
        Me.cb37.Location = New System.Drawing.Point(60, 0)
        Me.cb37.Margin = New System.Windows.Forms.Padding(0)
        Me.cb37.Name = "cb37"
        Me.cb37.Size = New System.Drawing.Size(15, 14)
        Me.cb37.TabIndex = 240
        Me.cb37.UseVisualStyleBackColor = True
        '
        'cb38
        '
        Me.cb38.AutoSize = True
        Me.cb38.Location = New System.Drawing.Point(75, 0)
        Me.cb38.Margin = New System.Windows.Forms.Padding(0)
        Me.cb38.Name = "cb38"
        Me.cb38.Size = New System.Drawing.Size(15, 14)
        Me.cb38.TabIndex = 239
        Me.cb38.UseVisualStyleBackColor = True
        '
        'cb62
        '
        Me.cb62.AutoSize = True
        Me.cb62.Location = New System.Drawing.Point(435, 0)
        Me.cb62.Margin = New System.Windows.Forms.Padding(0)
        Me.cb62.Name = "cb62"
        Me.cb62.Size = New System.Drawing.Size(15, 14)
        Me.cb62.TabIndex = 279
        Me.cb62.UseVisualStyleBackColor = True
        '
        'cb39
        '
        Me.cb39.AutoSize = True
        Me.cb39.Location = New System.Drawing.Point(90, 0)
        Me.cb39.Margin = New System.Windows.Forms.Padding(0)
        Me.cb39.Name = "cb39"
        Me.cb39.Size = New System.Drawing.Size(15, 14)
        Me.cb39.TabIndex = 238
        Me.cb39.UseVisualStyleBackColor = True
        '
        'cb40
        '
        Me.cb40.AutoSize = True
        Me.cb40.Location = New System.Drawing.Point(105, 0)
        Me.cb40.Margin = New System.Windows.Forms.Padding(0)
        Me.cb40.Name = "cb40"
        Me.cb40.Size = New System.Drawing.Size(15, 14)
        Me.cb40.TabIndex = 237
        Me.cb40.UseVisualStyleBackColor = True
        '
        'cb41
        '
        Me.cb41.AutoSize = True
        Me.cb41.Location = New System.Drawing.Point(120, 0)
        Me.cb41.Margin = New System.Windows.Forms.Padding(0)
        Me.cb41.Name = "cb41"
        Me.cb41.Size = New System.Drawing.Size(15, 14)
        Me.cb41.TabIndex = 236
        Me.cb41.UseVisualStyleBackColor = True
        '
        'cb61
        '
        Me.cb61.AutoSize = True
        Me.cb61.Location = New System.Drawing.Point(420, 0)
        Me.cb61.Margin = New System.Windows.Forms.Padding(0)
        Me.cb61.Name = "cb61"
        Me.cb61.Size = New System.Drawing.Size(15, 14)
        Me.cb61.TabIndex = 278
        Me.cb61.UseVisualStyleBackColor = True
        '
        'cb42
        '
        Me.cb42.AutoSize = True
        Me.cb42.Location = New System.Drawing.Point(135, 0)
        Me.cb42.Margin = New System.Windows.Forms.Padding(0)
        Me.cb42.Name = "cb42"
        Me.cb42.Size = New System.Drawing.Size(15, 14)
        Me.cb42.TabIndex = 235
        Me.cb42.UseVisualStyleBackColor = True
        '
        'cb43
        '
        Me.cb43.AutoSize = True
        Me.cb43.Location = New System.Drawing.Point(150, 0)
        Me.cb43.Margin = New System.Windows.Forms.Padding(0)
        Me.cb43.Name = "cb43"
        Me.cb43.Size = New System.Drawing.Size(15, 14)
        Me.cb43.TabIndex = 234
        Me.cb43.UseVisualStyleBackColor = True
        '
        'cb60
        '
        Me.cb60.AutoSize = True
        Me.cb60.Location = New System.Drawing.Point(405, 0)
        Me.cb60.Margin = New System.Windows.Forms.Padding(0)
        Me.cb60.Name = "cb60"
        Me.cb60.Size = New System.Drawing.Size(15, 14)
        Me.cb60.TabIndex = 277
        Me.cb60.UseVisualStyleBackColor = True
        '
        'cb44
        '
        Me.cb44.AutoSize = True
        Me.cb44.Location = New System.Drawing.Point(165, 0)
        Me.cb44.Margin = New System.Windows.Forms.Padding(0)
        Me.cb44.Name = "cb44"
        Me.cb44.Size = New System.Drawing.Size(15, 14)
        Me.cb44.TabIndex = 233
        Me.cb44.UseVisualStyleBackColor = True
        '
        'cb45
        '
        Me.cb45.AutoSize = True
        Me.cb45.Location = New System.Drawing.Point(180, 0)
        Me.cb45.Margin = New System.Windows.Forms.Padding(0)
        Me.cb45.Name = "cb45"
        Me.cb45.Size = New System.Drawing.Size(15, 14)
        Me.cb45.TabIndex = 232
        Me.cb45.UseVisualStyleBackColor = True
        '
        'cb59
        '
        Me.cb59.AutoSize = True
        Me.cb59.Location = New System.Drawing.Point(390, 0)
        Me.cb59.Margin = New System.Windows.Forms.Padding(0)
        Me.cb59.Name = "cb59"
        Me.cb59.Size = New System.Drawing.Size(15, 14)
        Me.cb59.TabIndex = 276
        Me.cb59.UseVisualStyleBackColor = True
        '
        'cb46
        '
        Me.cb46.AutoSize = True
        Me.cb46.Location = New System.Drawing.Point(195, 0)
        Me.cb46.Margin = New System.Windows.Forms.Padding(0)
        Me.cb46.Name = "cb46"
        Me.cb46.Size = New System.Drawing.Size(15, 14)
        Me.cb46.TabIndex = 231
        Me.cb46.UseVisualStyleBackColor = True
        '
        'cb47
        '
        Me.cb47.AutoSize = True
        Me.cb47.Location = New System.Drawing.Point(210, 0)
        Me.cb47.Margin = New System.Windows.Forms.Padding(0)
        Me.cb47.Name = "cb47"
        Me.cb47.Size = New System.Drawing.Size(15, 14)
        Me.cb47.TabIndex = 269
        Me.cb47.UseVisualStyleBackColor = True
        '
        'cb58
        '
        Me.cb58.AutoSize = True
        Me.cb58.Location = New System.Drawing.Point(375, 0)
        Me.cb58.Margin = New System.Windows.Forms.Padding(0)
        Me.cb58.Name = "cb58"
        Me.cb58.Size = New System.Drawing.Size(15, 14)
        Me.cb58.TabIndex = 275
        Me.cb58.UseVisualStyleBackColor = True
        '
        'cb48
        '
        Me.cb48.AutoSize = True
        Me.cb48.Location = New System.Drawing.Point(225, 0)
        Me.cb48.Margin = New System.Windows.Forms.Padding(0)
        Me.cb48.Name = "cb48"
        Me.cb48.Size = New System.Drawing.Size(15, 14)
        Me.cb48.TabIndex = 268
        Me.cb48.UseVisualStyleBackColor = True
        '
        'cb49
        '
        Me.cb49.AutoSize = True
        Me.cb49.Location = New System.Drawing.Point(240, 0)
        Me.cb49.Margin = New System.Windows.Forms.Padding(0)
        Me.cb49.Name = "cb49"
        Me.cb49.Size = New System.Drawing.Size(15, 14)
        Me.cb49.TabIndex = 270
        Me.cb49.UseVisualStyleBackColor = True
        '
        'cb57
        '
        Me.cb57.AutoSize = True
        Me.cb57.Location = New System.Drawing.Point(360, 0)
        Me.cb57.Margin = New System.Windows.Forms.Padding(0)
        Me.cb57.Name = "cb57"
        Me.cb57.Size = New System.Drawing.Size(15, 14)
        Me.cb57.TabIndex = 274
        Me.cb57.UseVisualStyleBackColor = True
        '
        'cb50
        '
        Me.cb50.AutoSize = True
        Me.cb50.Location = New System.Drawing.Point(255, 0)
        Me.cb50.Margin = New System.Windows.Forms.Padding(0)
        Me.cb50.Name = "cb50"
        Me.cb50.Size = New System.Drawing.Size(15, 14)
        Me.cb50.TabIndex = 267
        Me.cb50.UseVisualStyleBackColor = True
        '
        'cb56
        '
        Me.cb56.AutoSize = True
        Me.cb56.Location = New System.Drawing.Point(345, 0)
        Me.cb56.Margin = New System.Windows.Forms.Padding(0)
        Me.cb56.Name = "cb56"
        Me.cb56.Size = New System.Drawing.Size(15, 14)
        Me.cb56.TabIndex = 264
        Me.cb56.UseVisualStyleBackColor = True
        '
        'cb51
        '
        Me.cb51.AutoSize = True
        Me.cb51.Location = New System.Drawing.Point(270, 0)
        Me.cb51.Margin = New System.Windows.Forms.Padding(0)
        Me.cb51.Name = "cb51"
        Me.cb51.Size = New System.Drawing.Size(15, 14)
        Me.cb51.TabIndex = 271
        Me.cb51.UseVisualStyleBackColor = True
        '
        'cb55
        '
        Me.cb55.AutoSize = True
        Me.cb55.Location = New System.Drawing.Point(330, 0)
        Me.cb55.Margin = New System.Windows.Forms.Padding(0)
        Me.cb55.Name = "cb55"
        Me.cb55.Size = New System.Drawing.Size(15, 14)
        Me.cb55.TabIndex = 273
        Me.cb55.UseVisualStyleBackColor = True
        '
        'cb52
        '
        Me.cb52.AutoSize = True
        Me.cb52.Location = New System.Drawing.Point(285, 0)
        Me.cb52.Margin = New System.Windows.Forms.Padding(0)
        Me.cb52.Name = "cb52"
        Me.cb52.Size = New System.Drawing.Size(15, 14)
        Me.cb52.TabIndex = 266
        Me.cb52.UseVisualStyleBackColor = True
        '
        'cb54
        '
        Me.cb54.AutoSize = True
        Me.cb54.Location = New System.Drawing.Point(315, 0)
        Me.cb54.Margin = New System.Windows.Forms.Padding(0)
        Me.cb54.Name = "cb54"
        Me.cb54.Size = New System.Drawing.Size(15, 14)
        Me.cb54.TabIndex = 265
        Me.cb54.UseVisualStyleBackColor = True
        '
        'cb53
        '
        Me.cb53.AutoSize = True
        Me.cb53.Location = New System.Drawing.Point(300, 0)
        Me.cb53.Margin = New System.Windows.Forms.Padding(0)
        Me.cb53.Name = "cb53"
        Me.cb53.Size = New System.Drawing.Size(15, 14)
        Me.cb53.TabIndex = 272
        Me.cb53.UseVisualStyleBackColor = True
        '
        'fp_label_3
        '
        Me.fp_label_3.AutoSize = True
        Me.fp_label_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_3.Location = New System.Drawing.Point(473, 17)
        Me.fp_label_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_3.Name = "fp_label_3"
        Me.fp_label_3.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_3.TabIndex = 312
        Me.fp_label_3.Text = "10ms"
        Me.fp_label_3.Visible = False
        '
        'fp_label_1
        '
        Me.fp_label_1.AutoSize = True
        Me.fp_label_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_1.Location = New System.Drawing.Point(7, 17)
        Me.fp_label_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_1.Name = "fp_label_1"
        Me.fp_label_1.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_1.TabIndex = 304
        Me.fp_label_1.Text = "10ms"
        Me.fp_label_1.Visible = False
        '
        'fp_label_10
        '
        Me.fp_label_10.AutoSize = True
        Me.fp_label_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_10.Location = New System.Drawing.Point(8, 137)
        Me.fp_label_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_10.Name = "fp_label_10"
        Me.fp_label_10.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_10.TabIndex = 311
        Me.fp_label_10.Text = "10ms"
        Me.fp_label_10.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 65
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.cb96, 45, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb95, 44, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb94, 43, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb93, 42, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb92, 41, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb91, 40, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb90, 39, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb89, 38, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb88, 37, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb87, 36, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb86, 35, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb85, 34, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb84, 33, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb83, 32, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb82, 31, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb81, 30, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb80, 29, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb79, 28, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb78, 27, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb77, 26, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb76, 25, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb75, 24, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb74, 23, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb73, 22, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb72, 21, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb71, 20, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb70, 19, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb69, 18, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb68, 17, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb67, 16, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb66, 15, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cb65, 14, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 115)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(495, 13)
        Me.TableLayoutPanel3.TabIndex = 307
        '
        'cb96
        '
        Me.cb96.AutoSize = True
        Me.cb96.Location = New System.Drawing.Point(465, 0)
        Me.cb96.Margin = New System.Windows.Forms.Padding(0)
        Me.cb96.Name = "cb96"
        Me.cb96.Size = New System.Drawing.Size(15, 13)
        Me.cb96.TabIndex = 276
        Me.cb96.UseVisualStyleBackColor = True
        '
        'cb95
        '
        Me.cb95.AutoSize = True
        Me.cb95.Location = New System.Drawing.Point(450, 0)
        Me.cb95.Margin = New System.Windows.Forms.Padding(0)
        Me.cb95.Name = "cb95"
        Me.cb95.Size = New System.Drawing.Size(15, 13)
        Me.cb95.TabIndex = 275
        Me.cb95.UseVisualStyleBackColor = True
        '
        'cb94
        '
        Me.cb94.AutoSize = True
        Me.cb94.Location = New System.Drawing.Point(435, 0)
        Me.cb94.Margin = New System.Windows.Forms.Padding(0)
        Me.cb94.Name = "cb94"
        Me.cb94.Size = New System.Drawing.Size(15, 13)
        Me.cb94.TabIndex = 274
        Me.cb94.UseVisualStyleBackColor = True
        '
        'cb93
        '
        Me.cb93.AutoSize = True
        Me.cb93.Location = New System.Drawing.Point(420, 0)
        Me.cb93.Margin = New System.Windows.Forms.Padding(0)
        Me.cb93.Name = "cb93"
        Me.cb93.Size = New System.Drawing.Size(15, 13)
        Me.cb93.TabIndex = 273
        Me.cb93.UseVisualStyleBackColor = True
        '
        'cb92
        '
        Me.cb92.AutoSize = True
        Me.cb92.Location = New System.Drawing.Point(405, 0)
        Me.cb92.Margin = New System.Windows.Forms.Padding(0)
        Me.cb92.Name = "cb92"
        Me.cb92.Size = New System.Drawing.Size(15, 13)
        Me.cb92.TabIndex = 272
        Me.cb92.UseVisualStyleBackColor = True
        '
        'cb91
        '
        Me.cb91.AutoSize = True
        Me.cb91.Location = New System.Drawing.Point(390, 0)
        Me.cb91.Margin = New System.Windows.Forms.Padding(0)
        Me.cb91.Name = "cb91"
        Me.cb91.Size = New System.Drawing.Size(15, 13)
        Me.cb91.TabIndex = 271
        Me.cb91.UseVisualStyleBackColor = True
        '
        'cb90
        '
        Me.cb90.AutoSize = True
        Me.cb90.Location = New System.Drawing.Point(375, 0)
        Me.cb90.Margin = New System.Windows.Forms.Padding(0)
        Me.cb90.Name = "cb90"
        Me.cb90.Size = New System.Drawing.Size(15, 13)
        Me.cb90.TabIndex = 270
        Me.cb90.UseVisualStyleBackColor = True
        '
        'cb89
        '
        Me.cb89.AutoSize = True
        Me.cb89.Location = New System.Drawing.Point(360, 0)
        Me.cb89.Margin = New System.Windows.Forms.Padding(0)
        Me.cb89.Name = "cb89"
        Me.cb89.Size = New System.Drawing.Size(15, 13)
        Me.cb89.TabIndex = 269
        Me.cb89.UseVisualStyleBackColor = True
        '
        'cb88
        '
        Me.cb88.AutoSize = True
        Me.cb88.Location = New System.Drawing.Point(345, 0)
        Me.cb88.Margin = New System.Windows.Forms.Padding(0)
        Me.cb88.Name = "cb88"
        Me.cb88.Size = New System.Drawing.Size(15, 13)
        Me.cb88.TabIndex = 268
        Me.cb88.UseVisualStyleBackColor = True
        '
        'cb87
        '
        Me.cb87.AutoSize = True
        Me.cb87.Location = New System.Drawing.Point(330, 0)
        Me.cb87.Margin = New System.Windows.Forms.Padding(0)
        Me.cb87.Name = "cb87"
        Me.cb87.Size = New System.Drawing.Size(15, 13)
        Me.cb87.TabIndex = 267
        Me.cb87.UseVisualStyleBackColor = True
        '
        'cb86
        '
        Me.cb86.AutoSize = True
        Me.cb86.Location = New System.Drawing.Point(315, 0)
        Me.cb86.Margin = New System.Windows.Forms.Padding(0)
        Me.cb86.Name = "cb86"
        Me.cb86.Size = New System.Drawing.Size(15, 13)
        Me.cb86.TabIndex = 266
        Me.cb86.UseVisualStyleBackColor = True
        '
        'cb85
        '
        Me.cb85.AutoSize = True
        Me.cb85.Location = New System.Drawing.Point(300, 0)
        Me.cb85.Margin = New System.Windows.Forms.Padding(0)
        Me.cb85.Name = "cb85"
        Me.cb85.Size = New System.Drawing.Size(15, 13)
        Me.cb85.TabIndex = 265
        Me.cb85.UseVisualStyleBackColor = True
        '
        'cb84
        '
        Me.cb84.AutoSize = True
        Me.cb84.Location = New System.Drawing.Point(285, 0)
        Me.cb84.Margin = New System.Windows.Forms.Padding(0)
        Me.cb84.Name = "cb84"
        Me.cb84.Size = New System.Drawing.Size(15, 13)
        Me.cb84.TabIndex = 264
        Me.cb84.UseVisualStyleBackColor = True
        '
        'cb83
        '
        Me.cb83.AutoSize = True
        Me.cb83.Location = New System.Drawing.Point(270, 0)
        Me.cb83.Margin = New System.Windows.Forms.Padding(0)
        Me.cb83.Name = "cb83"
        Me.cb83.Size = New System.Drawing.Size(15, 13)
        Me.cb83.TabIndex = 263
        Me.cb83.UseVisualStyleBackColor = True
        '
        'cb82
        '
        Me.cb82.AutoSize = True
        Me.cb82.Location = New System.Drawing.Point(255, 0)
        Me.cb82.Margin = New System.Windows.Forms.Padding(0)
        Me.cb82.Name = "cb82"
        Me.cb82.Size = New System.Drawing.Size(15, 13)
        Me.cb82.TabIndex = 262
        Me.cb82.UseVisualStyleBackColor = True
        '
        'cb81
        '
        Me.cb81.AutoSize = True
        Me.cb81.Location = New System.Drawing.Point(240, 0)
        Me.cb81.Margin = New System.Windows.Forms.Padding(0)
        Me.cb81.Name = "cb81"
        Me.cb81.Size = New System.Drawing.Size(15, 13)
        Me.cb81.TabIndex = 261
        Me.cb81.UseVisualStyleBackColor = True
        '
        'cb80
        '
        Me.cb80.AutoSize = True
        Me.cb80.Location = New System.Drawing.Point(225, 0)
        Me.cb80.Margin = New System.Windows.Forms.Padding(0)
        Me.cb80.Name = "cb80"
        Me.cb80.Size = New System.Drawing.Size(15, 13)
        Me.cb80.TabIndex = 260
        Me.cb80.UseVisualStyleBackColor = True
        '
        'cb79
        '
        Me.cb79.AutoSize = True
        Me.cb79.Location = New System.Drawing.Point(210, 0)
        Me.cb79.Margin = New System.Windows.Forms.Padding(0)
        Me.cb79.Name = "cb79"
        Me.cb79.Size = New System.Drawing.Size(15, 13)
        Me.cb79.TabIndex = 259
        Me.cb79.UseVisualStyleBackColor = True
        '
        'cb78
        '
        Me.cb78.AutoSize = True
        Me.cb78.Location = New System.Drawing.Point(195, 0)
        Me.cb78.Margin = New System.Windows.Forms.Padding(0)
        Me.cb78.Name = "cb78"
        Me.cb78.Size = New System.Drawing.Size(15, 13)
        Me.cb78.TabIndex = 258
        Me.cb78.UseVisualStyleBackColor = True
        '
        'cb77
        '
        Me.cb77.AutoSize = True
        Me.cb77.Location = New System.Drawing.Point(180, 0)
        Me.cb77.Margin = New System.Windows.Forms.Padding(0)
        Me.cb77.Name = "cb77"
        Me.cb77.Size = New System.Drawing.Size(15, 13)
        Me.cb77.TabIndex = 257
        Me.cb77.UseVisualStyleBackColor = True
        '
        'cb76
        '
        Me.cb76.AutoSize = True
        Me.cb76.Location = New System.Drawing.Point(165, 0)
        Me.cb76.Margin = New System.Windows.Forms.Padding(0)
        Me.cb76.Name = "cb76"
        Me.cb76.Size = New System.Drawing.Size(15, 13)
        Me.cb76.TabIndex = 256
        Me.cb76.UseVisualStyleBackColor = True
        '
        'cb75
        '
        Me.cb75.AutoSize = True
        Me.cb75.Location = New System.Drawing.Point(150, 0)
        Me.cb75.Margin = New System.Windows.Forms.Padding(0)
        Me.cb75.Name = "cb75"
        Me.cb75.Size = New System.Drawing.Size(15, 13)
        Me.cb75.TabIndex = 255
        Me.cb75.UseVisualStyleBackColor = True
        '
        'cb74
        '
        Me.cb74.AutoSize = True
        Me.cb74.Location = New System.Drawing.Point(135, 0)
        Me.cb74.Margin = New System.Windows.Forms.Padding(0)
        Me.cb74.Name = "cb74"
        Me.cb74.Size = New System.Drawing.Size(15, 13)
        Me.cb74.TabIndex = 254
        Me.cb74.UseVisualStyleBackColor = True
        '
        'cb73
        '
        Me.cb73.AutoSize = True
        Me.cb73.Location = New System.Drawing.Point(120, 0)
        Me.cb73.Margin = New System.Windows.Forms.Padding(0)
        Me.cb73.Name = "cb73"
        Me.cb73.Size = New System.Drawing.Size(15, 13)
        Me.cb73.TabIndex = 253
        Me.cb73.UseVisualStyleBackColor = True
        '
        'cb72
        '
        Me.cb72.AutoSize = True
        Me.cb72.Location = New System.Drawing.Point(105, 0)
        Me.cb72.Margin = New System.Windows.Forms.Padding(0)
        Me.cb72.Name = "cb72"
        Me.cb72.Size = New System.Drawing.Size(15, 13)
        Me.cb72.TabIndex = 252
        Me.cb72.UseVisualStyleBackColor = True
        '
        'cb71
        '
        Me.cb71.AutoSize = True
        Me.cb71.Location = New System.Drawing.Point(90, 0)
        Me.cb71.Margin = New System.Windows.Forms.Padding(0)
        Me.cb71.Name = "cb71"
        Me.cb71.Size = New System.Drawing.Size(15, 13)
        Me.cb71.TabIndex = 251
        Me.cb71.UseVisualStyleBackColor = True
        '
        'cb70
        '
        Me.cb70.AutoSize = True
        Me.cb70.Location = New System.Drawing.Point(75, 0)
        Me.cb70.Margin = New System.Windows.Forms.Padding(0)
        Me.cb70.Name = "cb70"
        Me.cb70.Size = New System.Drawing.Size(15, 13)
        Me.cb70.TabIndex = 250
        Me.cb70.UseVisualStyleBackColor = True
        '
        'cb69
        '
        Me.cb69.AutoSize = True
        Me.cb69.Location = New System.Drawing.Point(60, 0)
        Me.cb69.Margin = New System.Windows.Forms.Padding(0)
        Me.cb69.Name = "cb69"
        Me.cb69.Size = New System.Drawing.Size(15, 13)
        Me.cb69.TabIndex = 249
        Me.cb69.UseVisualStyleBackColor = True
        '
        'cb68
        '
        Me.cb68.AutoSize = True
        Me.cb68.Location = New System.Drawing.Point(45, 0)
        Me.cb68.Margin = New System.Windows.Forms.Padding(0)
        Me.cb68.Name = "cb68"
        Me.cb68.Size = New System.Drawing.Size(15, 13)
        Me.cb68.TabIndex = 248
        Me.cb68.UseVisualStyleBackColor = True
        '
        'cb67
        '
        Me.cb67.AutoSize = True
        Me.cb67.Location = New System.Drawing.Point(30, 0)
        Me.cb67.Margin = New System.Windows.Forms.Padding(0)
        Me.cb67.Name = "cb67"
        Me.cb67.Size = New System.Drawing.Size(15, 13)
        Me.cb67.TabIndex = 247
        Me.cb67.UseVisualStyleBackColor = True
        '
        'cb66
        '
        Me.cb66.AutoSize = True
        Me.cb66.Location = New System.Drawing.Point(15, 0)
        Me.cb66.Margin = New System.Windows.Forms.Padding(0)
        Me.cb66.Name = "cb66"
        Me.cb66.Size = New System.Drawing.Size(15, 13)
        Me.cb66.TabIndex = 246
        Me.cb66.UseVisualStyleBackColor = True
        '
        'cb65
        '
        Me.cb65.AutoSize = True
        Me.cb65.Location = New System.Drawing.Point(0, 0)
        Me.cb65.Margin = New System.Windows.Forms.Padding(0)
        Me.cb65.Name = "cb65"
        Me.cb65.Size = New System.Drawing.Size(15, 13)
        Me.cb65.TabIndex = 245
        Me.cb65.UseVisualStyleBackColor = True
        '
        'fp_label_7
        '
        Me.fp_label_7.AutoSize = True
        Me.fp_label_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_7.Location = New System.Drawing.Point(6, 97)
        Me.fp_label_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_7.Name = "fp_label_7"
        Me.fp_label_7.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_7.TabIndex = 305
        Me.fp_label_7.Text = "10ms"
        Me.fp_label_7.Visible = False
        '
        'fp_label_4
        '
        Me.fp_label_4.AutoSize = True
        Me.fp_label_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fp_label_4.Location = New System.Drawing.Point(7, 57)
        Me.fp_label_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fp_label_4.Name = "fp_label_4"
        Me.fp_label_4.Size = New System.Drawing.Size(39, 15)
        Me.fp_label_4.TabIndex = 310
        Me.fp_label_4.Text = "10ms"
        Me.fp_label_4.Visible = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 65
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.cb128, 64, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb97, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb98, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb127, 30, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb99, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb100, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb101, 4, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb102, 5, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb126, 29, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb103, 6, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb104, 7, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb105, 8, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb125, 28, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb106, 9, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb107, 10, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb124, 27, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb108, 11, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb109, 12, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb123, 26, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb110, 13, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb111, 14, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb122, 25, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb112, 15, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb113, 16, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb121, 24, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb114, 17, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb120, 23, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb115, 18, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb119, 22, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb116, 19, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb118, 21, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cb117, 20, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(10, 155)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(494, 15)
        Me.TableLayoutPanel8.TabIndex = 309
        '
        'cb128
        '
        Me.cb128.AutoSize = True
        Me.cb128.Location = New System.Drawing.Point(465, 0)
        Me.cb128.Margin = New System.Windows.Forms.Padding(0)
        Me.cb128.Name = "cb128"
        Me.cb128.Size = New System.Drawing.Size(15, 14)
        Me.cb128.TabIndex = 263
        Me.cb128.UseVisualStyleBackColor = True
        '
        'cb97
        '
        Me.cb97.AutoSize = True
        Me.cb97.Location = New System.Drawing.Point(0, 0)
        Me.cb97.Margin = New System.Windows.Forms.Padding(0)
        Me.cb97.Name = "cb97"
        Me.cb97.Size = New System.Drawing.Size(15, 14)
        Me.cb97.TabIndex = 244
        Me.cb97.UseVisualStyleBackColor = True
        '
        'cb98
        '
        Me.cb98.AutoSize = True
        Me.cb98.Location = New System.Drawing.Point(15, 0)
        Me.cb98.Margin = New System.Windows.Forms.Padding(0)
        Me.cb98.Name = "cb98"
        Me.cb98.Size = New System.Drawing.Size(15, 14)
        Me.cb98.TabIndex = 243
        Me.cb98.UseVisualStyleBackColor = True
        '
        'cb127
        '
        Me.cb127.AutoSize = True
        Me.cb127.Location = New System.Drawing.Point(450, 0)
        Me.cb127.Margin = New System.Windows.Forms.Padding(0)
        Me.cb127.Name = "cb127"
        Me.cb127.Size = New System.Drawing.Size(15, 14)
        Me.cb127.TabIndex = 280
        Me.cb127.UseVisualStyleBackColor = True
        '
        'cb99
        '
        Me.cb99.AutoSize = True
        Me.cb99.Location = New System.Drawing.Point(30, 0)
        Me.cb99.Margin = New System.Windows.Forms.Padding(0)
        Me.cb99.Name = "cb99"
        Me.cb99.Size = New System.Drawing.Size(15, 14)
        Me.cb99.TabIndex = 242
        Me.cb99.UseVisualStyleBackColor = True
        '
        'cb100
        '
        Me.cb100.AutoSize = True
        Me.cb100.Location = New System.Drawing.Point(45, 0)
        Me.cb100.Margin = New System.Windows.Forms.Padding(0)
        Me.cb100.Name = "cb100"
        Me.cb100.Size = New System.Drawing.Size(15, 14)
        Me.cb100.TabIndex = 241
        Me.cb100.UseVisualStyleBackColor = True
        '
        'cb101
        '
        Me.cb101.AutoSize = True
        Me.cb101.Location = New System.Drawing.Point(60, 0)
        Me.cb101.Margin = New System.Windows.Forms.Padding(0)
        Me.cb101.Name = "cb101"
        Me.cb101.Size = New System.Drawing.Size(15, 14)
        Me.cb101.TabIndex = 240
        Me.cb101.UseVisualStyleBackColor = True
        '
        'cb102
        '
        Me.cb102.AutoSize = True
        Me.cb102.Location = New System.Drawing.Point(75, 0)
        Me.cb102.Margin = New System.Windows.Forms.Padding(0)
        Me.cb102.Name = "cb102"
        Me.cb102.Size = New System.Drawing.Size(15, 14)
        Me.cb102.TabIndex = 239
        Me.cb102.UseVisualStyleBackColor = True
        '
        'cb126
        '
        Me.cb126.AutoSize = True
        Me.cb126.Location = New System.Drawing.Point(435, 0)
        Me.cb126.Margin = New System.Windows.Forms.Padding(0)
        Me.cb126.Name = "cb126"
        Me.cb126.Size = New System.Drawing.Size(15, 14)
        Me.cb126.TabIndex = 279
        Me.cb126.UseVisualStyleBackColor = True
        '
        'cb103
        '
        Me.cb103.AutoSize = True
        Me.cb103.Location = New System.Drawing.Point(90, 0)
        Me.cb103.Margin = New System.Windows.Forms.Padding(0)
        Me.cb103.Name = "cb103"
        Me.cb103.Size = New System.Drawing.Size(15, 14)
        Me.cb103.TabIndex = 238
        Me.cb103.UseVisualStyleBackColor = True
        '
        'cb104
        '
        Me.cb104.AutoSize = True
        Me.cb104.Location = New System.Drawing.Point(105, 0)
        Me.cb104.Margin = New System.Windows.Forms.Padding(0)
        Me.cb104.Name = "cb104"
        Me.cb104.Size = New System.Drawing.Size(15, 14)
        Me.cb104.TabIndex = 237
        Me.cb104.UseVisualStyleBackColor = True
        '
        'cb105
        '
        Me.cb105.AutoSize = True
        Me.cb105.Location = New System.Drawing.Point(120, 0)
        Me.cb105.Margin = New System.Windows.Forms.Padding(0)
        Me.cb105.Name = "cb105"
        Me.cb105.Size = New System.Drawing.Size(15, 14)
        Me.cb105.TabIndex = 236
        Me.cb105.UseVisualStyleBackColor = True
        '
        'cb125
        '
        Me.cb125.AutoSize = True
        Me.cb125.Location = New System.Drawing.Point(420, 0)
        Me.cb125.Margin = New System.Windows.Forms.Padding(0)
        Me.cb125.Name = "cb125"
        Me.cb125.Size = New System.Drawing.Size(15, 14)
        Me.cb125.TabIndex = 278
        Me.cb125.UseVisualStyleBackColor = True
        '
        'cb106
        '
        Me.cb106.AutoSize = True
        Me.cb106.Location = New System.Drawing.Point(135, 0)
        Me.cb106.Margin = New System.Windows.Forms.Padding(0)
        Me.cb106.Name = "cb106"
        Me.cb106.Size = New System.Drawing.Size(15, 14)
        Me.cb106.TabIndex = 235
        Me.cb106.UseVisualStyleBackColor = True
        '
        'cb107
        '
        Me.cb107.AutoSize = True
        Me.cb107.Location = New System.Drawing.Point(150, 0)
        Me.cb107.Margin = New System.Windows.Forms.Padding(0)
        Me.cb107.Name = "cb107"
        Me.cb107.Size = New System.Drawing.Size(15, 14)
        Me.cb107.TabIndex = 234
        Me.cb107.UseVisualStyleBackColor = True
        '
        'cb124
        '
        Me.cb124.AutoSize = True
        Me.cb124.Location = New System.Drawing.Point(405, 0)
        Me.cb124.Margin = New System.Windows.Forms.Padding(0)
        Me.cb124.Name = "cb124"
        Me.cb124.Size = New System.Drawing.Size(15, 14)
        Me.cb124.TabIndex = 277
        Me.cb124.UseVisualStyleBackColor = True
        '
        'cb108
        '
        Me.cb108.AutoSize = True
        Me.cb108.Location = New System.Drawing.Point(165, 0)
        Me.cb108.Margin = New System.Windows.Forms.Padding(0)
        Me.cb108.Name = "cb108"
        Me.cb108.Size = New System.Drawing.Size(15, 14)
        Me.cb108.TabIndex = 233
        Me.cb108.UseVisualStyleBackColor = True
        '
        'cb109
        '
        Me.cb109.AutoSize = True
        Me.cb109.Location = New System.Drawing.Point(180, 0)
        Me.cb109.Margin = New System.Windows.Forms.Padding(0)
        Me.cb109.Name = "cb109"
        Me.cb109.Size = New System.Drawing.Size(15, 14)
        Me.cb109.TabIndex = 232
        Me.cb109.UseVisualStyleBackColor = True
        '
        'cb123
        '
        Me.cb123.AutoSize = True
        Me.cb123.Location = New System.Drawing.Point(390, 0)
        Me.cb123.Margin = New System.Windows.Forms.Padding(0)
        Me.cb123.Name = "cb123"
        Me.cb123.Size = New System.Drawing.Size(15, 14)
        Me.cb123.TabIndex = 276
        Me.cb123.UseVisualStyleBackColor = True
        '
        'cb110
        '
        Me.cb110.AutoSize = True
        Me.cb110.Location = New System.Drawing.Point(195, 0)
        Me.cb110.Margin = New System.Windows.Forms.Padding(0)
        Me.cb110.Name = "cb110"
        Me.cb110.Size = New System.Drawing.Size(15, 14)
        Me.cb110.TabIndex = 231
        Me.cb110.UseVisualStyleBackColor = True
        '
        'cb111
        '
        Me.cb111.AutoSize = True
        Me.cb111.Location = New System.Drawing.Point(210, 0)
        Me.cb111.Margin = New System.Windows.Forms.Padding(0)
        Me.cb111.Name = "cb111"
        Me.cb111.Size = New System.Drawing.Size(15, 14)
        Me.cb111.TabIndex = 269
        Me.cb111.UseVisualStyleBackColor = True
        '
        'cb122
        '
        Me.cb122.AutoSize = True
        Me.cb122.Location = New System.Drawing.Point(375, 0)
        Me.cb122.Margin = New System.Windows.Forms.Padding(0)
        Me.cb122.Name = "cb122"
        Me.cb122.Size = New System.Drawing.Size(15, 14)
        Me.cb122.TabIndex = 275
        Me.cb122.UseVisualStyleBackColor = True
        '
        'cb112
        '
        Me.cb112.AutoSize = True
        Me.cb112.Location = New System.Drawing.Point(225, 0)
        Me.cb112.Margin = New System.Windows.Forms.Padding(0)
        Me.cb112.Name = "cb112"
        Me.cb112.Size = New System.Drawing.Size(15, 14)
        Me.cb112.TabIndex = 268
        Me.cb112.UseVisualStyleBackColor = True
        '
        'cb113
        '
        Me.cb113.AutoSize = True
        Me.cb113.Location = New System.Drawing.Point(240, 0)
        Me.cb113.Margin = New System.Windows.Forms.Padding(0)
        Me.cb113.Name = "cb113"
        Me.cb113.Size = New System.Drawing.Size(15, 14)
        Me.cb113.TabIndex = 270
        Me.cb113.UseVisualStyleBackColor = True
        '
        'cb121
        '
        Me.cb121.AutoSize = True
        Me.cb121.Location = New System.Drawing.Point(360, 0)
        Me.cb121.Margin = New System.Windows.Forms.Padding(0)
        Me.cb121.Name = "cb121"
        Me.cb121.Size = New System.Drawing.Size(15, 14)
        Me.cb121.TabIndex = 274
        Me.cb121.UseVisualStyleBackColor = True
        '
        'cb114
        '
        Me.cb114.AutoSize = True
        Me.cb114.Location = New System.Drawing.Point(255, 0)
        Me.cb114.Margin = New System.Windows.Forms.Padding(0)
        Me.cb114.Name = "cb114"
        Me.cb114.Size = New System.Drawing.Size(15, 14)
        Me.cb114.TabIndex = 267
        Me.cb114.UseVisualStyleBackColor = True
        '
        'cb120
        '
        Me.cb120.AutoSize = True
        Me.cb120.Location = New System.Drawing.Point(345, 0)
        Me.cb120.Margin = New System.Windows.Forms.Padding(0)
        Me.cb120.Name = "cb120"
        Me.cb120.Size = New System.Drawing.Size(15, 14)
        Me.cb120.TabIndex = 264
        Me.cb120.UseVisualStyleBackColor = True
        '
        'cb115
        '
        Me.cb115.AutoSize = True
        Me.cb115.Location = New System.Drawing.Point(270, 0)
        Me.cb115.Margin = New System.Windows.Forms.Padding(0)
        Me.cb115.Name = "cb115"
        Me.cb115.Size = New System.Drawing.Size(15, 14)
        Me.cb115.TabIndex = 271
        Me.cb115.UseVisualStyleBackColor = True
        '
        'cb119
        '
        Me.cb119.AutoSize = True
        Me.cb119.Location = New System.Drawing.Point(330, 0)
        Me.cb119.Margin = New System.Windows.Forms.Padding(0)
        Me.cb119.Name = "cb119"
        Me.cb119.Size = New System.Drawing.Size(15, 14)
        Me.cb119.TabIndex = 273
        Me.cb119.UseVisualStyleBackColor = True
        '
        'cb116
        '
        Me.cb116.AutoSize = True
        Me.cb116.Location = New System.Drawing.Point(285, 0)
        Me.cb116.Margin = New System.Windows.Forms.Padding(0)
        Me.cb116.Name = "cb116"
        Me.cb116.Size = New System.Drawing.Size(15, 14)
        Me.cb116.TabIndex = 266
        Me.cb116.UseVisualStyleBackColor = True
        '
        'cb118
        '
        Me.cb118.AutoSize = True
        Me.cb118.Location = New System.Drawing.Point(315, 0)
        Me.cb118.Margin = New System.Windows.Forms.Padding(0)
        Me.cb118.Name = "cb118"
        Me.cb118.Size = New System.Drawing.Size(15, 14)
        Me.cb118.TabIndex = 265
        Me.cb118.UseVisualStyleBackColor = True
        '
        'cb117
        '
        Me.cb117.AutoSize = True
        Me.cb117.Location = New System.Drawing.Point(300, 0)
        Me.cb117.Margin = New System.Windows.Forms.Padding(0)
        Me.cb117.Name = "cb117"
        Me.cb117.Size = New System.Drawing.Size(15, 14)
        Me.cb117.TabIndex = 272
        Me.cb117.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 65
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.cb32, 31, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb31, 30, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb30, 29, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb29, 28, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb28, 27, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb27, 26, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb26, 25, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb25, 24, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb24, 23, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb23, 22, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb22, 21, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb21, 20, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb20, 19, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb19, 18, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb18, 17, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb17, 16, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb16, 15, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb15, 14, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb14, 13, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb13, 12, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb12, 11, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb11, 10, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb10, 9, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb9, 8, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb8, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb7, 6, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb6, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb5, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb4, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb3, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb2, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cb1, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(11, 35)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(494, 13)
        Me.TableLayoutPanel4.TabIndex = 306
        '
        'cb32
        '
        Me.cb32.AutoSize = True
        Me.cb32.Location = New System.Drawing.Point(465, 0)
        Me.cb32.Margin = New System.Windows.Forms.Padding(0)
        Me.cb32.Name = "cb32"
        Me.cb32.Size = New System.Drawing.Size(15, 13)
        Me.cb32.TabIndex = 262
        Me.cb32.UseVisualStyleBackColor = True
        '
        'cb31
        '
        Me.cb31.AutoSize = True
        Me.cb31.Location = New System.Drawing.Point(450, 0)
        Me.cb31.Margin = New System.Windows.Forms.Padding(0)
        Me.cb31.Name = "cb31"
        Me.cb31.Size = New System.Drawing.Size(15, 13)
        Me.cb31.TabIndex = 261
        Me.cb31.UseVisualStyleBackColor = True
        '
        'cb30
        '
        Me.cb30.AutoSize = True
        Me.cb30.Location = New System.Drawing.Point(435, 0)
        Me.cb30.Margin = New System.Windows.Forms.Padding(0)
        Me.cb30.Name = "cb30"
        Me.cb30.Size = New System.Drawing.Size(15, 13)
        Me.cb30.TabIndex = 260
        Me.cb30.UseVisualStyleBackColor = True
        '
        'cb29
        '
        Me.cb29.AutoSize = True
        Me.cb29.Location = New System.Drawing.Point(420, 0)
        Me.cb29.Margin = New System.Windows.Forms.Padding(0)
        Me.cb29.Name = "cb29"
        Me.cb29.Size = New System.Drawing.Size(15, 13)
        Me.cb29.TabIndex = 259
        Me.cb29.UseVisualStyleBackColor = True
        '
        'cb28
        '
        Me.cb28.AutoSize = True
        Me.cb28.Location = New System.Drawing.Point(405, 0)
        Me.cb28.Margin = New System.Windows.Forms.Padding(0)
        Me.cb28.Name = "cb28"
        Me.cb28.Size = New System.Drawing.Size(15, 13)
        Me.cb28.TabIndex = 258
        Me.cb28.UseVisualStyleBackColor = True
        '
        'cb27
        '
        Me.cb27.AutoSize = True
        Me.cb27.Location = New System.Drawing.Point(390, 0)
        Me.cb27.Margin = New System.Windows.Forms.Padding(0)
        Me.cb27.Name = "cb27"
        Me.cb27.Size = New System.Drawing.Size(15, 13)
        Me.cb27.TabIndex = 257
        Me.cb27.UseVisualStyleBackColor = True
        '
        'cb26
        '
        Me.cb26.AutoSize = True
        Me.cb26.Location = New System.Drawing.Point(375, 0)
        Me.cb26.Margin = New System.Windows.Forms.Padding(0)
        Me.cb26.Name = "cb26"
        Me.cb26.Size = New System.Drawing.Size(15, 13)
        Me.cb26.TabIndex = 256
        Me.cb26.UseVisualStyleBackColor = True
        '
        'cb25
        '
        Me.cb25.AutoSize = True
        Me.cb25.Location = New System.Drawing.Point(360, 0)
        Me.cb25.Margin = New System.Windows.Forms.Padding(0)
        Me.cb25.Name = "cb25"
        Me.cb25.Size = New System.Drawing.Size(15, 13)
        Me.cb25.TabIndex = 255
        Me.cb25.UseVisualStyleBackColor = True
        '
        'cb24
        '
        Me.cb24.AutoSize = True
        Me.cb24.Location = New System.Drawing.Point(345, 0)
        Me.cb24.Margin = New System.Windows.Forms.Padding(0)
        Me.cb24.Name = "cb24"
        Me.cb24.Size = New System.Drawing.Size(15, 13)
        Me.cb24.TabIndex = 254
        Me.cb24.UseVisualStyleBackColor = True
        '
        'cb23
        '
        Me.cb23.AutoSize = True
        Me.cb23.Location = New System.Drawing.Point(330, 0)
        Me.cb23.Margin = New System.Windows.Forms.Padding(0)
        Me.cb23.Name = "cb23"
        Me.cb23.Size = New System.Drawing.Size(15, 13)
        Me.cb23.TabIndex = 253
        Me.cb23.UseVisualStyleBackColor = True
        '
        'cb22
        '
        Me.cb22.AutoSize = True
        Me.cb22.Location = New System.Drawing.Point(315, 0)
        Me.cb22.Margin = New System.Windows.Forms.Padding(0)
        Me.cb22.Name = "cb22"
        Me.cb22.Size = New System.Drawing.Size(15, 13)
        Me.cb22.TabIndex = 252
        Me.cb22.UseVisualStyleBackColor = True
        '
        'cb21
        '
        Me.cb21.AutoSize = True
        Me.cb21.Location = New System.Drawing.Point(300, 0)
        Me.cb21.Margin = New System.Windows.Forms.Padding(0)
        Me.cb21.Name = "cb21"
        Me.cb21.Size = New System.Drawing.Size(15, 13)
        Me.cb21.TabIndex = 251
        Me.cb21.UseVisualStyleBackColor = True
        '
        'cb20
        '
        Me.cb20.AutoSize = True
        Me.cb20.Location = New System.Drawing.Point(285, 0)
        Me.cb20.Margin = New System.Windows.Forms.Padding(0)
        Me.cb20.Name = "cb20"
        Me.cb20.Size = New System.Drawing.Size(15, 13)
        Me.cb20.TabIndex = 250
        Me.cb20.UseVisualStyleBackColor = True
        '
        'cb19
        '
        Me.cb19.AutoSize = True
        Me.cb19.Location = New System.Drawing.Point(270, 0)
        Me.cb19.Margin = New System.Windows.Forms.Padding(0)
        Me.cb19.Name = "cb19"
        Me.cb19.Size = New System.Drawing.Size(15, 13)
        Me.cb19.TabIndex = 249
        Me.cb19.UseVisualStyleBackColor = True
        '
        'cb18
        '
        Me.cb18.AutoSize = True
        Me.cb18.Location = New System.Drawing.Point(255, 0)
        Me.cb18.Margin = New System.Windows.Forms.Padding(0)
        Me.cb18.Name = "cb18"
        Me.cb18.Size = New System.Drawing.Size(15, 13)
        Me.cb18.TabIndex = 248
        Me.cb18.UseVisualStyleBackColor = True
        '
        'cb17
        '
        Me.cb17.AutoSize = True
        Me.cb17.Location = New System.Drawing.Point(240, 0)
        Me.cb17.Margin = New System.Windows.Forms.Padding(0)
        Me.cb17.Name = "cb17"
        Me.cb17.Size = New System.Drawing.Size(15, 13)
        Me.cb17.TabIndex = 247
        Me.cb17.UseVisualStyleBackColor = True
        '
        'cb16
        '
        Me.cb16.AutoSize = True
        Me.cb16.Location = New System.Drawing.Point(225, 0)
        Me.cb16.Margin = New System.Windows.Forms.Padding(0)
        Me.cb16.Name = "cb16"
        Me.cb16.Size = New System.Drawing.Size(15, 13)
        Me.cb16.TabIndex = 246
        Me.cb16.UseVisualStyleBackColor = True
        '
        'cb15
        '
        Me.cb15.AutoSize = True
        Me.cb15.Location = New System.Drawing.Point(210, 0)
        Me.cb15.Margin = New System.Windows.Forms.Padding(0)
        Me.cb15.Name = "cb15"
        Me.cb15.Size = New System.Drawing.Size(15, 13)
        Me.cb15.TabIndex = 245
        Me.cb15.UseVisualStyleBackColor = True
        '
        'cb14
        '
        Me.cb14.AutoSize = True
        Me.cb14.Location = New System.Drawing.Point(195, 0)
        Me.cb14.Margin = New System.Windows.Forms.Padding(0)
        Me.cb14.Name = "cb14"
        Me.cb14.Size = New System.Drawing.Size(15, 13)
        Me.cb14.TabIndex = 244
        Me.cb14.UseVisualStyleBackColor = True
        '
        'cb13
        '
        Me.cb13.AutoSize = True
        Me.cb13.Location = New System.Drawing.Point(180, 0)
        Me.cb13.Margin = New System.Windows.Forms.Padding(0)
        Me.cb13.Name = "cb13"
        Me.cb13.Size = New System.Drawing.Size(15, 13)
        Me.cb13.TabIndex = 243
        Me.cb13.UseVisualStyleBackColor = True
        '
        'cb12
        '
        Me.cb12.AutoSize = True
        Me.cb12.Location = New System.Drawing.Point(165, 0)
        Me.cb12.Margin = New System.Windows.Forms.Padding(0)
        Me.cb12.Name = "cb12"
        Me.cb12.Size = New System.Drawing.Size(15, 13)
        Me.cb12.TabIndex = 242
        Me.cb12.UseVisualStyleBackColor = True
        '
        'cb11
        '
        Me.cb11.AutoSize = True
        Me.cb11.Location = New System.Drawing.Point(150, 0)
        Me.cb11.Margin = New System.Windows.Forms.Padding(0)
        Me.cb11.Name = "cb11"
        Me.cb11.Size = New System.Drawing.Size(15, 13)
        Me.cb11.TabIndex = 241
        Me.cb11.UseVisualStyleBackColor = True
        '
        'cb10
        '
        Me.cb10.AutoSize = True
        Me.cb10.Location = New System.Drawing.Point(135, 0)
        Me.cb10.Margin = New System.Windows.Forms.Padding(0)
        Me.cb10.Name = "cb10"
        Me.cb10.Size = New System.Drawing.Size(15, 13)
        Me.cb10.TabIndex = 240
        Me.cb10.UseVisualStyleBackColor = True
        '
        'cb9
        '
        Me.cb9.AutoSize = True
        Me.cb9.Location = New System.Drawing.Point(120, 0)
        Me.cb9.Margin = New System.Windows.Forms.Padding(0)
        Me.cb9.Name = "cb9"
        Me.cb9.Size = New System.Drawing.Size(15, 13)
        Me.cb9.TabIndex = 239
        Me.cb9.UseVisualStyleBackColor = True
        '
        'cb8
        '
        Me.cb8.AutoSize = True
        Me.cb8.Location = New System.Drawing.Point(105, 0)
        Me.cb8.Margin = New System.Windows.Forms.Padding(0)
        Me.cb8.Name = "cb8"
        Me.cb8.Size = New System.Drawing.Size(15, 13)
        Me.cb8.TabIndex = 238
        Me.cb8.UseVisualStyleBackColor = True
        '
        'cb7
        '
        Me.cb7.AutoSize = True
        Me.cb7.Location = New System.Drawing.Point(90, 0)
        Me.cb7.Margin = New System.Windows.Forms.Padding(0)
        Me.cb7.Name = "cb7"
        Me.cb7.Size = New System.Drawing.Size(15, 13)
        Me.cb7.TabIndex = 237
        Me.cb7.UseVisualStyleBackColor = True
        '
        'cb6
        '
        Me.cb6.AutoSize = True
        Me.cb6.Location = New System.Drawing.Point(75, 0)
        Me.cb6.Margin = New System.Windows.Forms.Padding(0)
        Me.cb6.Name = "cb6"
        Me.cb6.Size = New System.Drawing.Size(15, 13)
        Me.cb6.TabIndex = 236
        Me.cb6.UseVisualStyleBackColor = True
        '
        'cb5
        '
        Me.cb5.AutoSize = True
        Me.cb5.Location = New System.Drawing.Point(60, 0)
        Me.cb5.Margin = New System.Windows.Forms.Padding(0)
        Me.cb5.Name = "cb5"
        Me.cb5.Size = New System.Drawing.Size(15, 13)
        Me.cb5.TabIndex = 235
        Me.cb5.UseVisualStyleBackColor = True
        '
        'cb4
        '
        Me.cb4.AutoSize = True
        Me.cb4.Location = New System.Drawing.Point(45, 0)
        Me.cb4.Margin = New System.Windows.Forms.Padding(0)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(15, 13)
        Me.cb4.TabIndex = 234
        Me.cb4.UseVisualStyleBackColor = True
        '
        'cb3
        '
        Me.cb3.AutoSize = True
        Me.cb3.Location = New System.Drawing.Point(30, 0)
        Me.cb3.Margin = New System.Windows.Forms.Padding(0)
        Me.cb3.Name = "cb3"
        Me.cb3.Size = New System.Drawing.Size(15, 13)
        Me.cb3.TabIndex = 233
        Me.cb3.UseVisualStyleBackColor = True
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Location = New System.Drawing.Point(15, 0)
        Me.cb2.Margin = New System.Windows.Forms.Padding(0)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(15, 13)
        Me.cb2.TabIndex = 232
        Me.cb2.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(0, 0)
        Me.cb1.Margin = New System.Windows.Forms.Padding(0)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 13)
        Me.cb1.TabIndex = 231
        Me.cb1.UseVisualStyleBackColor = True
        '
        'flash_pattern_box
        '
        Me.flash_pattern_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_pattern_box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flash_pattern_box.FormattingEnabled = True
        Me.flash_pattern_box.Items.AddRange(New Object() {"1", "2"})
        Me.flash_pattern_box.Location = New System.Drawing.Point(36, 30)
        Me.flash_pattern_box.Margin = New System.Windows.Forms.Padding(4)
        Me.flash_pattern_box.Name = "flash_pattern_box"
        Me.flash_pattern_box.Size = New System.Drawing.Size(89, 24)
        Me.flash_pattern_box.TabIndex = 320
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.Color.Gainsboro
        Me.submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.Location = New System.Drawing.Point(721, 161)
        Me.submit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(63, 30)
        Me.submit.TabIndex = 19
        Me.submit.Text = "Send"
        Me.submit.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.IO_Name)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(790, 30)
        Me.Panel4.TabIndex = 168
        '
        'IO_Name
        '
        Me.IO_Name.AutoSize = True
        Me.IO_Name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IO_Name.Location = New System.Drawing.Point(40, 6)
        Me.IO_Name.Name = "IO_Name"
        Me.IO_Name.Size = New System.Drawing.Size(92, 16)
        Me.IO_Name.TabIndex = 10
        Me.IO_Name.Text = "Flash Pattern"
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
        'FlashPattern
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "FlashPattern"
        Me.Size = New System.Drawing.Size(790, 230)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.led_yellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.led_clear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fp_group_box.ResumeLayout(False)
        Me.fp_group_box.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
