Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'cPanel6
        '
        Me.cPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel6.Name = "cPanel6"
        Me.cPanel6.NextPanel = Me.cPanel7
        Me.cPanel6.PanelTitle = "Input"
        Me.cPanel6.Size = New System.Drawing.Size(790, 35)
        Me.cPanel6.TabIndex = 178
        '
        'cInnerPanel6
        '
        Me.cInnerPanel6.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel6.Name = "cInnerPanel6"
        Me.cInnerPanel6.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel6.TabIndex = 206
        '
        'cPanel7
        '
        Me.cPanel7.Controls.Add(Me.cInnerPanel7)
        Me.cPanel7.ExpandedHeight = 10
        Me.cPanel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel7.Location = New System.Drawing.Point(888, 574)
        Me.cPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel7.Name = "cPanel7"
        Me.cPanel7.NextPanel = Me.cPanel8
        Me.cPanel7.PanelTitle = "Input"
        Me.cPanel7.Size = New System.Drawing.Size(790, 35)
        Me.cPanel7.TabIndex = 179
        '
        'cInnerPanel7
        '
        Me.cInnerPanel7.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel7.Name = "cInnerPanel7"
        Me.cInnerPanel7.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel7.TabIndex = 206
        '
        'cPanel8
        '
        Me.cPanel8.Controls.Add(Me.cInnerPanel8)
        Me.cPanel8.ExpandedHeight = 10
        Me.cPanel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel8.Location = New System.Drawing.Point(888, 609)
        Me.cPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel8.Name = "cPanel8"
        Me.cPanel8.NextPanel = Me.cpanel9
        Me.cPanel8.PanelTitle = "Input"
        Me.cPanel8.Size = New System.Drawing.Size(790, 35)
        Me.cPanel8.TabIndex = 180
        '
        'cInnerPanel8
        '
        Me.cInnerPanel8.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel8.Name = "cInnerPanel8"
        Me.cInnerPanel8.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel8.TabIndex = 206
        '
        'cpanel9
        '
        Me.cpanel9.Controls.Add(Me.cInnerPanel9)
        Me.cpanel9.ExpandedHeight = 10
        Me.cpanel9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpanel9.Location = New System.Drawing.Point(888, 644)
        Me.cpanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.cpanel9.Name = "cpanel9"
        Me.cpanel9.NextPanel = Me.cPanel10
        Me.cpanel9.PanelTitle = "Input"
        Me.cpanel9.Size = New System.Drawing.Size(790, 35)
        Me.cpanel9.TabIndex = 181
        '
        'cInnerPanel9
        '
        Me.cInnerPanel9.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel9.Name = "cInnerPanel9"
        Me.cInnerPanel9.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel9.TabIndex = 206
        '
        'cPanel10
        '
        Me.cPanel10.Controls.Add(Me.cInnerPanel10)
        Me.cPanel10.ExpandedHeight = 10
        Me.cPanel10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel10.Location = New System.Drawing.Point(888, 679)
        Me.cPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel10.Name = "cPanel10"
        Me.cPanel10.NextPanel = Me.cPanel11
        Me.cPanel10.PanelTitle = "Input"
        Me.cPanel10.Size = New System.Drawing.Size(790, 35)
        Me.cPanel10.TabIndex = 182
        '
        'cInnerPanel10
        '
        Me.cInnerPanel10.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel10.Name = "cInnerPanel10"
        Me.cInnerPanel10.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel10.TabIndex = 206
        '
        'cPanel11
        '
        Me.cPanel11.BackColor = System.Drawing.Color.White
        Me.cPanel11.Controls.Add(Me.cInnerPanel11)
        Me.cPanel11.ExpandedHeight = 10
        Me.cPanel11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel11.Location = New System.Drawing.Point(888, 714)
        Me.cPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel11.Name = "cPanel11"
        Me.cPanel11.NextPanel = Me.cPanel12
        Me.cPanel11.PanelTitle = "Input"
        Me.cPanel11.Size = New System.Drawing.Size(790, 35)
        Me.cPanel11.TabIndex = 183
        '
        'cInnerPanel11
        '
        Me.cInnerPanel11.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel11.Name = "cInnerPanel11"
        Me.cInnerPanel11.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel11.TabIndex = 206
        '
        'cPanel12
        '
        Me.cPanel12.Controls.Add(Me.cInnerPanel12)
        Me.cPanel12.ExpandedHeight = 10
        Me.cPanel12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel12.Location = New System.Drawing.Point(888, 749)
        Me.cPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel12.Name = "cPanel12"
        Me.cPanel12.NextPanel = Me.cPanel13
        Me.cPanel12.PanelTitle = "Input"
        Me.cPanel12.Size = New System.Drawing.Size(790, 35)
        Me.cPanel12.TabIndex = 185
        '
        'cInnerPanel12
        '
        Me.cInnerPanel12.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel12.Name = "cInnerPanel12"
        Me.cInnerPanel12.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel12.TabIndex = 206
        '
        'cPanel13
        '
        Me.cPanel13.Controls.Add(Me.cInnerPanel13)
        Me.cPanel13.ExpandedHeight = 10
        Me.cPanel13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel13.Location = New System.Drawing.Point(888, 784)
        Me.cPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel13.Name = "cPanel13"
        Me.cPanel13.NextPanel = Me.cPanel14
        Me.cPanel13.PanelTitle = "Input"
        Me.cPanel13.Size = New System.Drawing.Size(790, 35)
        Me.cPanel13.TabIndex = 186
        '
        'cInnerPanel13
        '
        Me.cInnerPanel13.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel13.Name = "cInnerPanel13"
        Me.cInnerPanel13.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel13.TabIndex = 207
        '
        'cPanel14
        '
        Me.cPanel14.Controls.Add(Me.cInnerPanel14)
        Me.cPanel14.ExpandedHeight = 10
        Me.cPanel14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel14.Location = New System.Drawing.Point(888, 819)
        Me.cPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel14.Name = "cPanel14"
        Me.cPanel14.NextPanel = Me.cPanel15
        Me.cPanel14.PanelTitle = "Input"
        Me.cPanel14.Size = New System.Drawing.Size(790, 35)
        Me.cPanel14.TabIndex = 184
        '
        'cInnerPanel14
        '
        Me.cInnerPanel14.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel14.Name = "cInnerPanel14"
        Me.cInnerPanel14.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel14.TabIndex = 207
        '
        'cPanel15
        '
        Me.cPanel15.Controls.Add(Me.cInnerPanel15)
        Me.cPanel15.ExpandedHeight = 10
        Me.cPanel15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel15.Location = New System.Drawing.Point(888, 854)
        Me.cPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel15.Name = "cPanel15"
        Me.cPanel15.NextPanel = Me.cPanel16
        Me.cPanel15.PanelTitle = "Input"
        Me.cPanel15.Size = New System.Drawing.Size(790, 35)
        Me.cPanel15.TabIndex = 187
        '
        'cInnerPanel15
        '
        Me.cInnerPanel15.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel15.Name = "cInnerPanel15"
        Me.cInnerPanel15.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel15.TabIndex = 207
        '
        'cPanel16
        '
        Me.cPanel16.Controls.Add(Me.cInnerPanel16)
        Me.cPanel16.ExpandedHeight = 10
        Me.cPanel16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel16.Location = New System.Drawing.Point(888, 889)
        Me.cPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel16.Name = "cPanel16"
        Me.cPanel16.NextPanel = Me.cPanel17
        Me.cPanel16.PanelTitle = "Input"
        Me.cPanel16.Size = New System.Drawing.Size(790, 35)
        Me.cPanel16.TabIndex = 188
        '
        'cInnerPanel16
        '
        Me.cInnerPanel16.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel16.Name = "cInnerPanel16"
        Me.cInnerPanel16.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel16.TabIndex = 207
        '
        'cPanel17
        '
        Me.cPanel17.Controls.Add(Me.cInnerPanel17)
        Me.cPanel17.ExpandedHeight = 10
        Me.cPanel17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel17.Location = New System.Drawing.Point(888, 924)
        Me.cPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel17.Name = "cPanel17"
        Me.cPanel17.NextPanel = Me.cPanel18
        Me.cPanel17.PanelTitle = "Output"
        Me.cPanel17.Size = New System.Drawing.Size(790, 35)
        Me.cPanel17.TabIndex = 204
        Me.cPanel17.Visible = False
        '
        'cInnerPanel17
        '
        Me.cInnerPanel17.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel17.Name = "cInnerPanel17"
        Me.cInnerPanel17.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel17.TabIndex = 207
        '
        'cPanel18
        '
        Me.cPanel18.Controls.Add(Me.cInnerPanel18)
        Me.cPanel18.ExpandedHeight = 10
        Me.cPanel18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel18.Location = New System.Drawing.Point(888, 959)
        Me.cPanel18.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel18.Name = "cPanel18"
        Me.cPanel18.NextPanel = Me.cPanel19
        Me.cPanel18.PanelTitle = "Output"
        Me.cPanel18.Size = New System.Drawing.Size(790, 35)
        Me.cPanel18.TabIndex = 203
        Me.cPanel18.Visible = False
        '
        'cInnerPanel18
        '
        Me.cInnerPanel18.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel18.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel18.Name = "cInnerPanel18"
        Me.cInnerPanel18.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel18.TabIndex = 207
        '
        'cPanel19
        '
        Me.cPanel19.Controls.Add(Me.cInnerPanel19)
        Me.cPanel19.ExpandedHeight = 10
        Me.cPanel19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel19.Location = New System.Drawing.Point(888, 994)
        Me.cPanel19.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel19.Name = "cPanel19"
        Me.cPanel19.NextPanel = Me.cPanel20
        Me.cPanel19.PanelTitle = "Output"
        Me.cPanel19.Size = New System.Drawing.Size(790, 35)
        Me.cPanel19.TabIndex = 202
        Me.cPanel19.Visible = False
        '
        'cInnerPanel19
        '
        Me.cInnerPanel19.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel19.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel19.Name = "cInnerPanel19"
        Me.cInnerPanel19.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel19.TabIndex = 207
        '
        'cPanel20
        '
        Me.cPanel20.Controls.Add(Me.cInnerPanel20)
        Me.cPanel20.ExpandedHeight = 10
        Me.cPanel20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel20.Location = New System.Drawing.Point(888, 1029)
        Me.cPanel20.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel20.Name = "cPanel20"
        Me.cPanel20.NextPanel = Me.cPanel21
        Me.cPanel20.PanelTitle = "Output"
        Me.cPanel20.Size = New System.Drawing.Size(790, 35)
        Me.cPanel20.TabIndex = 196
        Me.cPanel20.Visible = False
        '
        'cInnerPanel20
        '
        Me.cInnerPanel20.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel20.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel20.Name = "cInnerPanel20"
        Me.cInnerPanel20.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel20.TabIndex = 207
        '
        'cPanel21
        '
        Me.cPanel21.Controls.Add(Me.cInnerPanel21)
        Me.cPanel21.ExpandedHeight = 10
        Me.cPanel21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel21.Location = New System.Drawing.Point(888, 1064)
        Me.cPanel21.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel21.Name = "cPanel21"
        Me.cPanel21.NextPanel = Me.cPanel22
        Me.cPanel21.PanelTitle = "Output"
        Me.cPanel21.Size = New System.Drawing.Size(790, 35)
        Me.cPanel21.TabIndex = 197
        Me.cPanel21.Visible = False
        '
        'cInnerPanel21
        '
        Me.cInnerPanel21.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel21.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel21.Name = "cInnerPanel21"
        Me.cInnerPanel21.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel21.TabIndex = 207
        '
        'cPanel22
        '
        Me.cPanel22.Controls.Add(Me.cInnerPanel22)
        Me.cPanel22.ExpandedHeight = 10
        Me.cPanel22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel22.Location = New System.Drawing.Point(888, 1099)
        Me.cPanel22.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel22.Name = "cPanel22"
        Me.cPanel22.NextPanel = Me.cPanel23
        Me.cPanel22.PanelTitle = "Output"
        Me.cPanel22.Size = New System.Drawing.Size(790, 35)
        Me.cPanel22.TabIndex = 198
        Me.cPanel22.Visible = False
        '
        'cInnerPanel22
        '
        Me.cInnerPanel22.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel22.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel22.Name = "cInnerPanel22"
        Me.cInnerPanel22.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel22.TabIndex = 207
        '
        'cPanel23
        '
        Me.cPanel23.Controls.Add(Me.cInnerPanel23)
        Me.cPanel23.ExpandedHeight = 10
        Me.cPanel23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel23.Location = New System.Drawing.Point(888, 1134)
        Me.cPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel23.Name = "cPanel23"
        Me.cPanel23.NextPanel = Me.cPanel24
        Me.cPanel23.PanelTitle = "Output"
        Me.cPanel23.Size = New System.Drawing.Size(790, 35)
        Me.cPanel23.TabIndex = 199
        Me.cPanel23.Visible = False
        '
        'cInnerPanel23
        '
        Me.cInnerPanel23.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel23.Name = "cInnerPanel23"
        Me.cInnerPanel23.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel23.TabIndex = 207
        '
        'cPanel24
        '
        Me.cPanel24.Controls.Add(Me.cInnerPanel24)
        Me.cPanel24.ExpandedHeight = 10
        Me.cPanel24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel24.Location = New System.Drawing.Point(888, 1169)
        Me.cPanel24.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel24.Name = "cPanel24"
        Me.cPanel24.NextPanel = Me.cPanel25
        Me.cPanel24.PanelTitle = "Output"
        Me.cPanel24.Size = New System.Drawing.Size(790, 35)
        Me.cPanel24.TabIndex = 200
        Me.cPanel24.Visible = False
        '
        'cInnerPanel24
        '
        Me.cInnerPanel24.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel24.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel24.Name = "cInnerPanel24"
        Me.cInnerPanel24.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel24.TabIndex = 207
        '
        'cPanel25
        '
        Me.cPanel25.Controls.Add(Me.cInnerPanel25)
        Me.cPanel25.ExpandedHeight = 10
        Me.cPanel25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel25.Location = New System.Drawing.Point(888, 1204)
        Me.cPanel25.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel25.Name = "cPanel25"
        Me.cPanel25.NextPanel = Me.cPanel26
        Me.cPanel25.PanelTitle = "Output"
        Me.cPanel25.Size = New System.Drawing.Size(790, 35)
        Me.cPanel25.TabIndex = 192
        Me.cPanel25.Visible = False
        '
        'cInnerPanel25
        '
        Me.cInnerPanel25.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel25.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel25.Name = "cInnerPanel25"
        Me.cInnerPanel25.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel25.TabIndex = 207
        '
        'cPanel26
        '
        Me.cPanel26.Controls.Add(Me.cInnerPanel26)
        Me.cPanel26.ExpandedHeight = 10
        Me.cPanel26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel26.Location = New System.Drawing.Point(888, 1239)
        Me.cPanel26.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel26.Name = "cPanel26"
        Me.cPanel26.NextPanel = Me.cPanel27
        Me.cPanel26.PanelTitle = "Output"
        Me.cPanel26.Size = New System.Drawing.Size(790, 35)
        Me.cPanel26.TabIndex = 195
        Me.cPanel26.Visible = False
        '
        'cInnerPanel26
        '
        Me.cInnerPanel26.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel26.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel26.Name = "cInnerPanel26"
        Me.cInnerPanel26.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel26.TabIndex = 207
        '
        'cPanel27
        '
        Me.cPanel27.Controls.Add(Me.cInnerPanel27)
        Me.cPanel27.ExpandedHeight = 10
        Me.cPanel27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel27.Location = New System.Drawing.Point(888, 1274)
        Me.cPanel27.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel27.Name = "cPanel27"
        Me.cPanel27.NextPanel = Me.cPanel28
        Me.cPanel27.PanelTitle = "Output"
        Me.cPanel27.Size = New System.Drawing.Size(790, 35)
        Me.cPanel27.TabIndex = 191
        Me.cPanel27.Visible = False
        '
        'cInnerPanel27
        '
        Me.cInnerPanel27.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel27.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel27.Name = "cInnerPanel27"
        Me.cInnerPanel27.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel27.TabIndex = 207
        '
        'cPanel28
        '
        Me.cPanel28.Controls.Add(Me.cInnerPanel28)
        Me.cPanel28.ExpandedHeight = 10
        Me.cPanel28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel28.Location = New System.Drawing.Point(888, 1309)
        Me.cPanel28.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel28.Name = "cPanel28"
        Me.cPanel28.NextPanel = Me.cPanel29
        Me.cPanel28.PanelTitle = "Output"
        Me.cPanel28.Size = New System.Drawing.Size(790, 35)
        Me.cPanel28.TabIndex = 194
        Me.cPanel28.Visible = False
        '
        'cInnerPanel28
        '
        Me.cInnerPanel28.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel28.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel28.Name = "cInnerPanel28"
        Me.cInnerPanel28.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel28.TabIndex = 207
        '
        'cPanel29
        '
        Me.cPanel29.Controls.Add(Me.cInnerPanel29)
        Me.cPanel29.ExpandedHeight = 10
        Me.cPanel29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel29.Location = New System.Drawing.Point(888, 1344)
        Me.cPanel29.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel29.Name = "cPanel29"
        Me.cPanel29.NextPanel = Me.cPanel30
        Me.cPanel29.PanelTitle = "Output"
        Me.cPanel29.Size = New System.Drawing.Size(790, 35)
        Me.cPanel29.TabIndex = 201
        Me.cPanel29.Visible = False
        '
        'cInnerPanel29
        '
        Me.cInnerPanel29.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel29.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel29.Name = "cInnerPanel29"
        Me.cInnerPanel29.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel29.TabIndex = 207
        '
        'cPanel30
        '
        Me.cPanel30.Controls.Add(Me.cInnerPanel30)
        Me.cPanel30.ExpandedHeight = 10
        Me.cPanel30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel30.Location = New System.Drawing.Point(888, 1379)
        Me.cPanel30.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel30.Name = "cPanel30"
        Me.cPanel30.NextPanel = Me.cPanel31
        Me.cPanel30.PanelTitle = "Output"
        Me.cPanel30.Size = New System.Drawing.Size(790, 35)
        Me.cPanel30.TabIndex = 193
        Me.cPanel30.Visible = False
        '
        'cInnerPanel30
        '
        Me.cInnerPanel30.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel30.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel30.Name = "cInnerPanel30"
        Me.cInnerPanel30.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel30.TabIndex = 207
        '
        'cPanel31
        '
        Me.cPanel31.Controls.Add(Me.cInnerPanel31)
        Me.cPanel31.ExpandedHeight = 10
        Me.cPanel31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel31.Location = New System.Drawing.Point(888, 1414)
        Me.cPanel31.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel31.Name = "cPanel31"
        Me.cPanel31.NextPanel = Me.cPanel32
        Me.cPanel31.PanelTitle = "Output"
        Me.cPanel31.Size = New System.Drawing.Size(790, 35)
        Me.cPanel31.TabIndex = 190
        Me.cPanel31.Visible = False
        '
        'cInnerPanel31
        '
        Me.cInnerPanel31.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel31.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel31.Name = "cInnerPanel31"
        Me.cInnerPanel31.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel31.TabIndex = 207
        '
        'cPanel32
        '
        Me.cPanel32.Controls.Add(Me.cInnerPanel32)
        Me.cPanel32.ExpandedHeight = 10
        Me.cPanel32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cPanel32.Location = New System.Drawing.Point(888, 1449)
        Me.cPanel32.Margin = New System.Windows.Forms.Padding(0)
        Me.cPanel32.Name = "cPanel32"
        Me.cPanel32.NextPanel = Nothing
        Me.cPanel32.PanelTitle = "Output"
        Me.cPanel32.Size = New System.Drawing.Size(790, 35)
        Me.cPanel32.TabIndex = 189
        Me.cPanel32.Visible = False
        '
        'cInnerPanel32
        '
        Me.cInnerPanel32.Location = New System.Drawing.Point(0, 0)
        Me.cInnerPanel32.Margin = New System.Windows.Forms.Padding(0)
        Me.cInnerPanel32.Name = "cInnerPanel32"
        Me.cInnerPanel32.Size = New System.Drawing.Size(0, 0)
        Me.cInnerPanel32.TabIndex = 207
        '
        'dp_cPanel_2
        '
        Me.dp_cPanel_2.BackColor = System.Drawing.Color.Ivory
        Me.dp_cPanel_2.Controls.Add(Me.dpInnerPanel2)
        Me.dp_cPanel_2.ExpandedHeight = 10
        Me.dp_cPanel_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dp_cPanel_2.Location = New System.Drawing.Point(888, 268)
        Me.dp_cPanel_2.Margin = New System.Windows.Forms.Padding(0)
        Me.dp_cPanel_2.Name = "dp_cPanel_2"
        Me.dp_cPanel_2.NextPanel = Me.dp_cPanel_3
        Me.dp_cPanel_2.PanelTitle = "Flash Pattern"
        Me.dp_cPanel_2.Size = New System.Drawing.Size(790, 35)
        Me.dp_cPanel_2.TabIndex = 193
        '
        'dpInnerPanel2
        '
        Me.dpInnerPanel2.Location = New System.Drawing.Point(0, 0)
        Me.dpInnerPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.dpInnerPanel2.Name = "dpInnerPanel2"
        Me.dpInnerPanel2.Size = New System.Drawing.Size(0, 0)
        Me.dpInnerPanel2.TabIndex = 2
        '
        'DeviceName
        '
        Me.DeviceName.AutoSize = True
        Me.DeviceName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceName.Location = New System.Drawing.Point(167, 55)
        Me.DeviceName.Margin = New System.Windows.Forms.Padding(0)
        Me.DeviceName.Name = "DeviceName"
        Me.DeviceName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeviceName.Size = New System.Drawing.Size(23, 18)
        Me.DeviceName.TabIndex = 181
        Me.DeviceName.Text = "---"
        Me.DeviceName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeviceName.Visible = False
        '
        'dp_cPanel_1
        '
        Me.dp_cPanel_1.BackColor = System.Drawing.Color.Ivory
        Me.dp_cPanel_1.Controls.Add(Me.dpInnerPanel1)
        Me.dp_cPanel_1.ExpandedHeight = 10
        Me.dp_cPanel_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dp_cPanel_1.Location = New System.Drawing.Point(888, 233)
        Me.dp_cPanel_1.Margin = New System.Windows.Forms.Padding(0)
        Me.dp_cPanel_1.Name = "dp_cPanel_1"
        Me.dp_cPanel_1.NextPanel = Me.dp_cPanel_2
        Me.dp_cPanel_1.PanelTitle = "Default Conditions"
        Me.dp_cPanel_1.Size = New System.Drawing.Size(790, 35)
        Me.dp_cPanel_1.TabIndex = 190
        '
        'dpInnerPanel1
        '
        Me.dpInnerPanel1.Location = New System.Drawing.Point(0, 0)
        Me.dpInnerPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.dpInnerPanel1.Name = "dpInnerPanel1"
        Me.dpInnerPanel1.Size = New System.Drawing.Size(0, 0)
        Me.dpInnerPanel1.TabIndex = 1
        '
        'lblDeviceName
        '
        Me.lblDeviceName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceName.Location = New System.Drawing.Point(52, 55)
        Me.lblDeviceName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDeviceName.Name = "lblDeviceName"
        Me.lblDeviceName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeviceName.Size = New System.Drawing.Size(115, 19)
        Me.lblDeviceName.TabIndex = 180
        Me.lblDeviceName.Text = "Device Name:"
        Me.lblDeviceName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDeviceName.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.io_group_box, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.restore_dev_group_box, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.sys_param_group_box, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(55, 101)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(802, 268)
        Me.TableLayoutPanel1.TabIndex = 175
        '
        'io_group_box
        '
        Me.io_group_box.AutoSize = True
        Me.io_group_box.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.io_group_box.BackColor = System.Drawing.Color.White
        Me.io_group_box.Controls.Add(Me.ioTbl)
        Me.io_group_box.Controls.Add(Me.LinkLabel4)
        Me.io_group_box.Controls.Add(Me.LinkLabel2)
        Me.io_group_box.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.io_group_box.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.io_group_box.ForeColor = System.Drawing.Color.Black
        Me.io_group_box.Location = New System.Drawing.Point(3, 3)
        Me.io_group_box.Name = "io_group_box"
        Me.io_group_box.Size = New System.Drawing.Size(795, 74)
        Me.io_group_box.TabIndex = 175
        Me.io_group_box.TabStop = False
        Me.io_group_box.Text = "I/O Parameters"
        '
        'ioTbl
        '
        Me.ioTbl.AutoSize = True
        Me.ioTbl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ioTbl.ColumnCount = 1
        Me.ioTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ioTbl.Location = New System.Drawing.Point(6, 49)
        Me.ioTbl.Name = "ioTbl"
        Me.ioTbl.RowCount = 1
        Me.ioTbl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.ioTbl.Size = New System.Drawing.Size(0, 0)
        Me.ioTbl.TabIndex = 180
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.LinkLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel4.Location = New System.Drawing.Point(622, 25)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(84, 16)
        Me.LinkLabel4.TabIndex = 179
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Collapse All"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.SteelBlue
        Me.LinkLabel2.Location = New System.Drawing.Point(711, 25)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(77, 16)
        Me.LinkLabel2.TabIndex = 5
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Expand All"
        '
        'restore_dev_group_box
        '
        Me.restore_dev_group_box.Controls.Add(Me.restore_from_sn)
        Me.restore_dev_group_box.Controls.Add(Me.restore_default_system_configuration)
        Me.restore_dev_group_box.Controls.Add(Me.restore_default_io_configuration)
        Me.restore_dev_group_box.Controls.Add(Me.restore_dev)
        Me.restore_dev_group_box.Controls.Add(Me.restore_defaults_button)
        Me.restore_dev_group_box.Location = New System.Drawing.Point(3, 163)
        Me.restore_dev_group_box.Name = "restore_dev_group_box"
        Me.restore_dev_group_box.Size = New System.Drawing.Size(795, 102)
        Me.restore_dev_group_box.TabIndex = 180
        Me.restore_dev_group_box.TabStop = False
        Me.restore_dev_group_box.Text = "Restore Device"
        '
        'restore_from_sn
        '
        Me.restore_from_sn.AutoSize = True
        Me.restore_from_sn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restore_from_sn.Location = New System.Drawing.Point(494, 31)
        Me.restore_from_sn.Name = "restore_from_sn"
        Me.restore_from_sn.Size = New System.Drawing.Size(272, 20)
        Me.restore_from_sn.TabIndex = 153
        Me.restore_from_sn.Text = "Re-Initialize Variables From Serial Number"
        Me.restore_from_sn.UseVisualStyleBackColor = True
        '
        'restore_default_system_configuration
        '
        Me.restore_default_system_configuration.AutoSize = True
        Me.restore_default_system_configuration.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restore_default_system_configuration.Location = New System.Drawing.Point(252, 31)
        Me.restore_default_system_configuration.Name = "restore_default_system_configuration"
        Me.restore_default_system_configuration.Size = New System.Drawing.Size(236, 20)
        Me.restore_default_system_configuration.TabIndex = 152
        Me.restore_default_system_configuration.Text = "Restore Default System Parameters"
        Me.restore_default_system_configuration.UseVisualStyleBackColor = True
        '
        'restore_default_io_configuration
        '
        Me.restore_default_io_configuration.AutoSize = True
        Me.restore_default_io_configuration.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restore_default_io_configuration.Location = New System.Drawing.Point(30, 31)
        Me.restore_default_io_configuration.Name = "restore_default_io_configuration"
        Me.restore_default_io_configuration.Size = New System.Drawing.Size(216, 20)
        Me.restore_default_io_configuration.TabIndex = 151
        Me.restore_default_io_configuration.Text = "Restore Default I/O Configuration"
        Me.restore_default_io_configuration.UseVisualStyleBackColor = True
        '
        'restore_dev
        '
        Me.restore_dev.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.restore_dev.BackColor = System.Drawing.SystemColors.ControlLight
        Me.restore_dev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.restore_dev.Location = New System.Drawing.Point(666, 69)
        Me.restore_dev.Name = "restore_dev"
        Me.restore_dev.Size = New System.Drawing.Size(118, 24)
        Me.restore_dev.TabIndex = 150
        Me.restore_dev.Text = "Restore Device"
        Me.restore_dev.UseVisualStyleBackColor = False
        '
        'restore_defaults_button
        '
        Me.restore_defaults_button.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.restore_defaults_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.restore_defaults_button.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.restore_defaults_button.Location = New System.Drawing.Point(15, 57)
        Me.restore_defaults_button.Name = "restore_defaults_button"
        Me.restore_defaults_button.Size = New System.Drawing.Size(216, 24)
        Me.restore_defaults_button.TabIndex = 149
        Me.restore_defaults_button.Text = "Restore Factory Defaults"
        Me.restore_defaults_button.UseVisualStyleBackColor = False
        Me.restore_defaults_button.Visible = False
        '
        'sys_param_group_box
        '
        Me.sys_param_group_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sys_param_group_box.AutoSize = True
        Me.sys_param_group_box.Controls.Add(Me.devTbl)
        Me.sys_param_group_box.Controls.Add(Me.LinkLabel3)
        Me.sys_param_group_box.Controls.Add(Me.LinkLabel5)
        Me.sys_param_group_box.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.sys_param_group_box.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sys_param_group_box.ForeColor = System.Drawing.Color.Black
        Me.sys_param_group_box.Location = New System.Drawing.Point(3, 83)
        Me.sys_param_group_box.Name = "sys_param_group_box"
        Me.sys_param_group_box.Size = New System.Drawing.Size(796, 74)
        Me.sys_param_group_box.TabIndex = 176
        Me.sys_param_group_box.TabStop = False
        Me.sys_param_group_box.Text = "Device Parameters"
        '
        'devTbl
        '
        Me.devTbl.AutoSize = True
        Me.devTbl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.devTbl.ColumnCount = 1
        Me.devTbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.devTbl.Location = New System.Drawing.Point(6, 49)
        Me.devTbl.Name = "devTbl"
        Me.devTbl.RowCount = 1
        Me.devTbl.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.devTbl.Size = New System.Drawing.Size(0, 0)
        Me.devTbl.TabIndex = 193
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.LinkLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkColor = System.Drawing.Color.SteelBlue
    End Sub
End Class
