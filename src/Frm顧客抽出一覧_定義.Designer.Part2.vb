Partial Public Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
        '
        'lblM79
        '
        Me.lblM79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM79.Location = New System.Drawing.Point(457, 492)
        Me.lblM79.Name = "lblM79"
        Me.lblM79.Size = New System.Drawing.Size(96, 15)
        Me.lblM79.TabIndex = 119
        Me.lblM79.Tag = "0"
        Me.lblM79.Text = "名称 :"
        Me.lblM79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM78
        '
        Me.lblM78.AutoEllipsis = True
        Me.lblM78.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM78.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM78.Location = New System.Drawing.Point(457, 472)
        Me.lblM78.Name = "lblM78"
        Me.lblM78.Size = New System.Drawing.Size(96, 15)
        Me.lblM78.TabIndex = 118
        Me.lblM78.Tag = "0"
        Me.lblM78.Text = "名称 :"
        Me.lblM78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM77
        '
        Me.lblM77.AutoEllipsis = True
        Me.lblM77.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM77.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM77.Location = New System.Drawing.Point(457, 452)
        Me.lblM77.Name = "lblM77"
        Me.lblM77.Size = New System.Drawing.Size(96, 15)
        Me.lblM77.TabIndex = 117
        Me.lblM77.Tag = "0"
        Me.lblM77.Text = "名称 :"
        Me.lblM77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM76
        '
        Me.lblM76.AutoEllipsis = True
        Me.lblM76.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM76.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM76.Location = New System.Drawing.Point(457, 432)
        Me.lblM76.Name = "lblM76"
        Me.lblM76.Size = New System.Drawing.Size(96, 15)
        Me.lblM76.TabIndex = 116
        Me.lblM76.Tag = "0"
        Me.lblM76.Text = "名称 :"
        Me.lblM76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM75
        '
        Me.lblM75.AutoEllipsis = True
        Me.lblM75.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM75.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM75.Location = New System.Drawing.Point(457, 412)
        Me.lblM75.Name = "lblM75"
        Me.lblM75.Size = New System.Drawing.Size(96, 15)
        Me.lblM75.TabIndex = 115
        Me.lblM75.Tag = "0"
        Me.lblM75.Text = "名称 :"
        Me.lblM75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM74
        '
        Me.lblM74.AutoEllipsis = True
        Me.lblM74.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM74.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM74.Location = New System.Drawing.Point(457, 392)
        Me.lblM74.Name = "lblM74"
        Me.lblM74.Size = New System.Drawing.Size(96, 15)
        Me.lblM74.TabIndex = 114
        Me.lblM74.Tag = "0"
        Me.lblM74.Text = "名称 :"
        Me.lblM74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM73
        '
        Me.lblM73.AutoEllipsis = True
        Me.lblM73.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM73.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM73.Location = New System.Drawing.Point(457, 372)
        Me.lblM73.Name = "lblM73"
        Me.lblM73.Size = New System.Drawing.Size(96, 15)
        Me.lblM73.TabIndex = 113
        Me.lblM73.Tag = "0"
        Me.lblM73.Text = "名称 :"
        Me.lblM73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM72
        '
        Me.lblM72.AutoEllipsis = True
        Me.lblM72.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM72.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM72.Location = New System.Drawing.Point(457, 352)
        Me.lblM72.Name = "lblM72"
        Me.lblM72.Size = New System.Drawing.Size(96, 15)
        Me.lblM72.TabIndex = 112
        Me.lblM72.Tag = "0"
        Me.lblM72.Text = "名称 :"
        Me.lblM72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM71
        '
        Me.lblM71.AutoEllipsis = True
        Me.lblM71.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM71.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM71.Location = New System.Drawing.Point(457, 332)
        Me.lblM71.Name = "lblM71"
        Me.lblM71.Size = New System.Drawing.Size(96, 15)
        Me.lblM71.TabIndex = 111
        Me.lblM71.Tag = "0"
        Me.lblM71.Text = "名称 :"
        Me.lblM71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM70
        '
        Me.lblM70.AutoEllipsis = True
        Me.lblM70.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM70.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM70.Location = New System.Drawing.Point(457, 304)
        Me.lblM70.Name = "lblM70"
        Me.lblM70.Size = New System.Drawing.Size(96, 15)
        Me.lblM70.TabIndex = 110
        Me.lblM70.Tag = "0"
        Me.lblM70.Text = "名称 :"
        Me.lblM70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM70.UseWaitCursor = True
        '
        'lblM69
        '
        Me.lblM69.AutoEllipsis = True
        Me.lblM69.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM69.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM69.Location = New System.Drawing.Point(457, 284)
        Me.lblM69.Name = "lblM69"
        Me.lblM69.Size = New System.Drawing.Size(96, 15)
        Me.lblM69.TabIndex = 109
        Me.lblM69.Tag = "0"
        Me.lblM69.Text = "名称 :"
        Me.lblM69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM69.UseWaitCursor = True
        '
        'lblM68
        '
        Me.lblM68.AutoEllipsis = True
        Me.lblM68.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM68.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM68.Location = New System.Drawing.Point(457, 264)
        Me.lblM68.Name = "lblM68"
        Me.lblM68.Size = New System.Drawing.Size(96, 15)
        Me.lblM68.TabIndex = 108
        Me.lblM68.Tag = "0"
        Me.lblM68.Text = "名称 :"
        Me.lblM68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM68.UseWaitCursor = True
        '
        'lblM67
        '
        Me.lblM67.AutoEllipsis = True
        Me.lblM67.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM67.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM67.Location = New System.Drawing.Point(457, 244)
        Me.lblM67.Name = "lblM67"
        Me.lblM67.Size = New System.Drawing.Size(96, 15)
        Me.lblM67.TabIndex = 107
        Me.lblM67.Tag = "0"
        Me.lblM67.Text = "名称 :"
        Me.lblM67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM67.UseWaitCursor = True
        '
        'lblM66
        '
        Me.lblM66.AutoEllipsis = True
        Me.lblM66.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM66.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM66.Location = New System.Drawing.Point(457, 224)
        Me.lblM66.Name = "lblM66"
        Me.lblM66.Size = New System.Drawing.Size(96, 15)
        Me.lblM66.TabIndex = 106
        Me.lblM66.Tag = "0"
        Me.lblM66.Text = "名称 :"
        Me.lblM66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM66.UseWaitCursor = True
        '
        'lblM65
        '
        Me.lblM65.AutoEllipsis = True
        Me.lblM65.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM65.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM65.Location = New System.Drawing.Point(457, 204)
        Me.lblM65.Name = "lblM65"
        Me.lblM65.Size = New System.Drawing.Size(96, 15)
        Me.lblM65.TabIndex = 105
        Me.lblM65.Tag = "0"
        Me.lblM65.Text = "名称 :"
        Me.lblM65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM65.UseWaitCursor = True
        '
        'lblM64
        '
        Me.lblM64.AutoEllipsis = True
        Me.lblM64.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM64.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM64.Location = New System.Drawing.Point(457, 184)
        Me.lblM64.Name = "lblM64"
        Me.lblM64.Size = New System.Drawing.Size(96, 15)
        Me.lblM64.TabIndex = 104
        Me.lblM64.Tag = "0"
        Me.lblM64.Text = "名称 :"
        Me.lblM64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM63
        '
        Me.lblM63.AutoEllipsis = True
        Me.lblM63.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM63.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM63.Location = New System.Drawing.Point(457, 164)
        Me.lblM63.Name = "lblM63"
        Me.lblM63.Size = New System.Drawing.Size(96, 15)
        Me.lblM63.TabIndex = 103
        Me.lblM63.Tag = "0"
        Me.lblM63.Text = "名称 :"
        Me.lblM63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM62
        '
        Me.lblM62.AutoEllipsis = True
        Me.lblM62.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM62.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM62.Location = New System.Drawing.Point(457, 144)
        Me.lblM62.Name = "lblM62"
        Me.lblM62.Size = New System.Drawing.Size(96, 15)
        Me.lblM62.TabIndex = 102
        Me.lblM62.Tag = "0"
        Me.lblM62.Text = "名称 :"
        Me.lblM62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtC21
        '
        Me.TxtC21.BackColor = System.Drawing.Color.White
        Me.TxtC21.Location = New System.Drawing.Point(271, 120)
        Me.TxtC21.Name = "TxtC21"
        Me.TxtC21.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC21.NnsDecimal = 0
        Me.TxtC21.NnsDefault = ""
        Me.TxtC21.NnsErrValue = False
        Me.TxtC21.NnsExitCheck = True
        Me.TxtC21.NnsFormat = ""
        Me.TxtC21.NnsMaxByte = 3
        Me.TxtC21.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC21.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC21.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC21.NnsMsg = ""
        Me.TxtC21.NnsNextFocus = True
        Me.TxtC21.NnsOnlyChar = ""
        Me.TxtC21.NnsSelAll = True
        Me.TxtC21.Nnsﾏｲﾅｽ = False
        Me.TxtC21.Size = New System.Drawing.Size(36, 19)
        Me.TxtC21.TabIndex = 20
        Me.TxtC21.Tag = "0"
        Me.TxtC21.Text = "123"
        Me.TxtC21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC22
        '
        Me.TxtC22.BackColor = System.Drawing.Color.White
        Me.TxtC22.Location = New System.Drawing.Point(271, 140)
        Me.TxtC22.Name = "TxtC22"
        Me.TxtC22.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC22.NnsDecimal = 0
        Me.TxtC22.NnsDefault = ""
        Me.TxtC22.NnsErrValue = False
        Me.TxtC22.NnsExitCheck = True
        Me.TxtC22.NnsFormat = ""
        Me.TxtC22.NnsMaxByte = 3
        Me.TxtC22.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC22.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC22.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC22.NnsMsg = ""
        Me.TxtC22.NnsNextFocus = True
        Me.TxtC22.NnsOnlyChar = ""
        Me.TxtC22.NnsSelAll = True
        Me.TxtC22.Nnsﾏｲﾅｽ = False
        Me.TxtC22.Size = New System.Drawing.Size(36, 19)
        Me.TxtC22.TabIndex = 21
        Me.TxtC22.Tag = "0"
        Me.TxtC22.Text = "123"
        Me.TxtC22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC24
        '
        Me.TxtC24.BackColor = System.Drawing.Color.White
        Me.TxtC24.Location = New System.Drawing.Point(271, 180)
        Me.TxtC24.Name = "TxtC24"
        Me.TxtC24.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC24.NnsDecimal = 0
        Me.TxtC24.NnsDefault = ""
        Me.TxtC24.NnsErrValue = False
        Me.TxtC24.NnsExitCheck = True
        Me.TxtC24.NnsFormat = ""
        Me.TxtC24.NnsMaxByte = 3
        Me.TxtC24.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC24.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC24.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC24.NnsMsg = ""
        Me.TxtC24.NnsNextFocus = True
        Me.TxtC24.NnsOnlyChar = ""
        Me.TxtC24.NnsSelAll = True
        Me.TxtC24.Nnsﾏｲﾅｽ = False
        Me.TxtC24.Size = New System.Drawing.Size(36, 19)
        Me.TxtC24.TabIndex = 23
        Me.TxtC24.Tag = "0"
        Me.TxtC24.Text = "123"
        Me.TxtC24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC23
        '
        Me.TxtC23.BackColor = System.Drawing.Color.White
        Me.TxtC23.Location = New System.Drawing.Point(271, 160)
        Me.TxtC23.Name = "TxtC23"
        Me.TxtC23.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC23.NnsDecimal = 0
        Me.TxtC23.NnsDefault = ""
        Me.TxtC23.NnsErrValue = False
        Me.TxtC23.NnsExitCheck = True
        Me.TxtC23.NnsFormat = ""
        Me.TxtC23.NnsMaxByte = 3
        Me.TxtC23.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC23.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC23.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC23.NnsMsg = ""
        Me.TxtC23.NnsNextFocus = True
        Me.TxtC23.NnsOnlyChar = ""
        Me.TxtC23.NnsSelAll = True
        Me.TxtC23.Nnsﾏｲﾅｽ = False
        Me.TxtC23.Size = New System.Drawing.Size(36, 19)
        Me.TxtC23.TabIndex = 22
        Me.TxtC23.Tag = "0"
        Me.TxtC23.Text = "123"
        Me.TxtC23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC28
        '
        Me.TxtC28.BackColor = System.Drawing.Color.White
        Me.TxtC28.Location = New System.Drawing.Point(271, 260)
        Me.TxtC28.Name = "TxtC28"
        Me.TxtC28.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC28.NnsDecimal = 0
        Me.TxtC28.NnsDefault = ""
        Me.TxtC28.NnsErrValue = False
        Me.TxtC28.NnsExitCheck = True
        Me.TxtC28.NnsFormat = ""
        Me.TxtC28.NnsMaxByte = 3
        Me.TxtC28.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC28.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC28.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC28.NnsMsg = ""
        Me.TxtC28.NnsNextFocus = True
        Me.TxtC28.NnsOnlyChar = ""
        Me.TxtC28.NnsSelAll = True
        Me.TxtC28.Nnsﾏｲﾅｽ = False
        Me.TxtC28.Size = New System.Drawing.Size(36, 19)
        Me.TxtC28.TabIndex = 27
        Me.TxtC28.Tag = "0"
        Me.TxtC28.Text = "123"
        Me.TxtC28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC27
        '
        Me.TxtC27.BackColor = System.Drawing.Color.White
        Me.TxtC27.Location = New System.Drawing.Point(271, 240)
        Me.TxtC27.Name = "TxtC27"
        Me.TxtC27.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC27.NnsDecimal = 0
        Me.TxtC27.NnsDefault = ""
        Me.TxtC27.NnsErrValue = False
        Me.TxtC27.NnsExitCheck = True
        Me.TxtC27.NnsFormat = ""
        Me.TxtC27.NnsMaxByte = 3
        Me.TxtC27.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC27.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC27.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC27.NnsMsg = ""
        Me.TxtC27.NnsNextFocus = True
        Me.TxtC27.NnsOnlyChar = ""
        Me.TxtC27.NnsSelAll = True
        Me.TxtC27.Nnsﾏｲﾅｽ = False
        Me.TxtC27.Size = New System.Drawing.Size(36, 19)
        Me.TxtC27.TabIndex = 26
        Me.TxtC27.Tag = "0"
        Me.TxtC27.Text = "123"
        Me.TxtC27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC26
        '
        Me.TxtC26.BackColor = System.Drawing.Color.White
        Me.TxtC26.Location = New System.Drawing.Point(271, 220)
        Me.TxtC26.Name = "TxtC26"
        Me.TxtC26.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC26.NnsDecimal = 0
        Me.TxtC26.NnsDefault = ""
        Me.TxtC26.NnsErrValue = False
        Me.TxtC26.NnsExitCheck = True
        Me.TxtC26.NnsFormat = ""
        Me.TxtC26.NnsMaxByte = 3
        Me.TxtC26.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC26.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC26.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC26.NnsMsg = ""
        Me.TxtC26.NnsNextFocus = True
        Me.TxtC26.NnsOnlyChar = ""
        Me.TxtC26.NnsSelAll = True
        Me.TxtC26.Nnsﾏｲﾅｽ = False
        Me.TxtC26.Size = New System.Drawing.Size(36, 19)
        Me.TxtC26.TabIndex = 25
        Me.TxtC26.Tag = "0"
        Me.TxtC26.Text = "123"
        Me.TxtC26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC25
        '
        Me.TxtC25.BackColor = System.Drawing.Color.White
        Me.TxtC25.Location = New System.Drawing.Point(271, 200)
        Me.TxtC25.Name = "TxtC25"
        Me.TxtC25.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC25.NnsDecimal = 0
        Me.TxtC25.NnsDefault = ""
        Me.TxtC25.NnsErrValue = False
        Me.TxtC25.NnsExitCheck = True
        Me.TxtC25.NnsFormat = ""
        Me.TxtC25.NnsMaxByte = 3
        Me.TxtC25.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC25.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC25.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC25.NnsMsg = ""
        Me.TxtC25.NnsNextFocus = True
        Me.TxtC25.NnsOnlyChar = ""
        Me.TxtC25.NnsSelAll = True
        Me.TxtC25.Nnsﾏｲﾅｽ = False
        Me.TxtC25.Size = New System.Drawing.Size(36, 19)
        Me.TxtC25.TabIndex = 24
        Me.TxtC25.Tag = "0"
        Me.TxtC25.Text = "123"
        Me.TxtC25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC30
        '
        Me.TxtC30.BackColor = System.Drawing.Color.White
        Me.TxtC30.Location = New System.Drawing.Point(271, 300)
        Me.TxtC30.Name = "TxtC30"
        Me.TxtC30.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC30.NnsDecimal = 0
        Me.TxtC30.NnsDefault = ""
        Me.TxtC30.NnsErrValue = False
        Me.TxtC30.NnsExitCheck = True
        Me.TxtC30.NnsFormat = ""
        Me.TxtC30.NnsMaxByte = 3
        Me.TxtC30.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC30.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC30.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC30.NnsMsg = ""
        Me.TxtC30.NnsNextFocus = True
        Me.TxtC30.NnsOnlyChar = ""
        Me.TxtC30.NnsSelAll = True
        Me.TxtC30.Nnsﾏｲﾅｽ = False
        Me.TxtC30.Size = New System.Drawing.Size(36, 19)
        Me.TxtC30.TabIndex = 29
        Me.TxtC30.Tag = "0"
        Me.TxtC30.Text = "123"
        Me.TxtC30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC29
        '
        Me.TxtC29.BackColor = System.Drawing.Color.White
        Me.TxtC29.Location = New System.Drawing.Point(271, 280)
        Me.TxtC29.Name = "TxtC29"
        Me.TxtC29.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC29.NnsDecimal = 0
        Me.TxtC29.NnsDefault = ""
        Me.TxtC29.NnsErrValue = False
        Me.TxtC29.NnsExitCheck = True
        Me.TxtC29.NnsFormat = ""
        Me.TxtC29.NnsMaxByte = 3
        Me.TxtC29.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC29.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC29.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC29.NnsMsg = ""
        Me.TxtC29.NnsNextFocus = True
        Me.TxtC29.NnsOnlyChar = ""
        Me.TxtC29.NnsSelAll = True
        Me.TxtC29.Nnsﾏｲﾅｽ = False
        Me.TxtC29.Size = New System.Drawing.Size(36, 19)
        Me.TxtC29.TabIndex = 28
        Me.TxtC29.Tag = "0"
        Me.TxtC29.Text = "123"
        Me.TxtC29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC40
        '
        Me.TxtC40.BackColor = System.Drawing.Color.White
        Me.TxtC40.Location = New System.Drawing.Point(271, 508)
        Me.TxtC40.Name = "TxtC40"
        Me.TxtC40.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC40.NnsDecimal = 0
        Me.TxtC40.NnsDefault = ""
        Me.TxtC40.NnsErrValue = False
        Me.TxtC40.NnsExitCheck = True
        Me.TxtC40.NnsFormat = ""
        Me.TxtC40.NnsMaxByte = 3
        Me.TxtC40.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC40.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC40.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC40.NnsMsg = ""
        Me.TxtC40.NnsNextFocus = True
        Me.TxtC40.NnsOnlyChar = ""
        Me.TxtC40.NnsSelAll = True
        Me.TxtC40.Nnsﾏｲﾅｽ = False
        Me.TxtC40.Size = New System.Drawing.Size(36, 19)
        Me.TxtC40.TabIndex = 39
        Me.TxtC40.Tag = "0"
        Me.TxtC40.Text = "123"
        Me.TxtC40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC39
        '
        Me.TxtC39.BackColor = System.Drawing.Color.White
        Me.TxtC39.Location = New System.Drawing.Point(271, 488)
        Me.TxtC39.Name = "TxtC39"
        Me.TxtC39.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC39.NnsDecimal = 0
        Me.TxtC39.NnsDefault = ""
        Me.TxtC39.NnsErrValue = False
        Me.TxtC39.NnsExitCheck = True
        Me.TxtC39.NnsFormat = ""
        Me.TxtC39.NnsMaxByte = 3
        Me.TxtC39.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC39.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC39.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC39.NnsMsg = ""
        Me.TxtC39.NnsNextFocus = True
        Me.TxtC39.NnsOnlyChar = ""
        Me.TxtC39.NnsSelAll = True
        Me.TxtC39.Nnsﾏｲﾅｽ = False
        Me.TxtC39.Size = New System.Drawing.Size(36, 19)
        Me.TxtC39.TabIndex = 38
        Me.TxtC39.Tag = "0"
        Me.TxtC39.Text = "123"
        Me.TxtC39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC38
        '
        Me.TxtC38.BackColor = System.Drawing.Color.White
        Me.TxtC38.Location = New System.Drawing.Point(271, 468)
        Me.TxtC38.Name = "TxtC38"
        Me.TxtC38.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC38.NnsDecimal = 0
        Me.TxtC38.NnsDefault = ""
        Me.TxtC38.NnsErrValue = False
        Me.TxtC38.NnsExitCheck = True
        Me.TxtC38.NnsFormat = ""
        Me.TxtC38.NnsMaxByte = 3
        Me.TxtC38.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC38.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC38.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC38.NnsMsg = ""
        Me.TxtC38.NnsNextFocus = True
        Me.TxtC38.NnsOnlyChar = ""
        Me.TxtC38.NnsSelAll = True
        Me.TxtC38.Nnsﾏｲﾅｽ = False
        Me.TxtC38.Size = New System.Drawing.Size(36, 19)
        Me.TxtC38.TabIndex = 37
        Me.TxtC38.Tag = "0"
        Me.TxtC38.Text = "123"
        Me.TxtC38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC37
        '
        Me.TxtC37.BackColor = System.Drawing.Color.White
        Me.TxtC37.Location = New System.Drawing.Point(271, 448)
        Me.TxtC37.Name = "TxtC37"
        Me.TxtC37.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC37.NnsDecimal = 0
        Me.TxtC37.NnsDefault = ""
        Me.TxtC37.NnsErrValue = False
        Me.TxtC37.NnsExitCheck = True
        Me.TxtC37.NnsFormat = ""
        Me.TxtC37.NnsMaxByte = 3
        Me.TxtC37.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC37.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC37.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC37.NnsMsg = ""
        Me.TxtC37.NnsNextFocus = True
        Me.TxtC37.NnsOnlyChar = ""
        Me.TxtC37.NnsSelAll = True
        Me.TxtC37.Nnsﾏｲﾅｽ = False
        Me.TxtC37.Size = New System.Drawing.Size(36, 19)
        Me.TxtC37.TabIndex = 36
        Me.TxtC37.Tag = "0"
        Me.TxtC37.Text = "123"
        Me.TxtC37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC36
        '
        Me.TxtC36.BackColor = System.Drawing.Color.White
        Me.TxtC36.Location = New System.Drawing.Point(271, 428)
        Me.TxtC36.Name = "TxtC36"
        Me.TxtC36.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC36.NnsDecimal = 0
        Me.TxtC36.NnsDefault = ""
        Me.TxtC36.NnsErrValue = False
        Me.TxtC36.NnsExitCheck = True
        Me.TxtC36.NnsFormat = ""
        Me.TxtC36.NnsMaxByte = 3
        Me.TxtC36.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC36.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC36.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC36.NnsMsg = ""
        Me.TxtC36.NnsNextFocus = True
        Me.TxtC36.NnsOnlyChar = ""
        Me.TxtC36.NnsSelAll = True
        Me.TxtC36.Nnsﾏｲﾅｽ = False
        Me.TxtC36.Size = New System.Drawing.Size(36, 19)
        Me.TxtC36.TabIndex = 35
        Me.TxtC36.Tag = "0"
        Me.TxtC36.Text = "123"
        Me.TxtC36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC35
        '
        Me.TxtC35.BackColor = System.Drawing.Color.White
        Me.TxtC35.Location = New System.Drawing.Point(271, 408)
        Me.TxtC35.Name = "TxtC35"
        Me.TxtC35.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC35.NnsDecimal = 0
        Me.TxtC35.NnsDefault = ""
        Me.TxtC35.NnsErrValue = False
        Me.TxtC35.NnsExitCheck = True
        Me.TxtC35.NnsFormat = ""
        Me.TxtC35.NnsMaxByte = 3
        Me.TxtC35.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC35.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC35.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC35.NnsMsg = ""
        Me.TxtC35.NnsNextFocus = True
        Me.TxtC35.NnsOnlyChar = ""
        Me.TxtC35.NnsSelAll = True
        Me.TxtC35.Nnsﾏｲﾅｽ = False
        Me.TxtC35.Size = New System.Drawing.Size(36, 19)
        Me.TxtC35.TabIndex = 34
        Me.TxtC35.Tag = "0"
        Me.TxtC35.Text = "123"
        Me.TxtC35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC34
        '
        Me.TxtC34.BackColor = System.Drawing.Color.White
        Me.TxtC34.Location = New System.Drawing.Point(271, 388)
        Me.TxtC34.Name = "TxtC34"
        Me.TxtC34.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC34.NnsDecimal = 0
        Me.TxtC34.NnsDefault = ""
        Me.TxtC34.NnsErrValue = False
        Me.TxtC34.NnsExitCheck = True
        Me.TxtC34.NnsFormat = ""
        Me.TxtC34.NnsMaxByte = 3
        Me.TxtC34.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC34.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC34.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC34.NnsMsg = ""
        Me.TxtC34.NnsNextFocus = True
        Me.TxtC34.NnsOnlyChar = ""
        Me.TxtC34.NnsSelAll = True
        Me.TxtC34.Nnsﾏｲﾅｽ = False
        Me.TxtC34.Size = New System.Drawing.Size(36, 19)
        Me.TxtC34.TabIndex = 33
        Me.TxtC34.Tag = "0"
        Me.TxtC34.Text = "123"
        Me.TxtC34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC33
        '
        Me.TxtC33.BackColor = System.Drawing.Color.White
        Me.TxtC33.Location = New System.Drawing.Point(271, 368)
        Me.TxtC33.Name = "TxtC33"
        Me.TxtC33.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC33.NnsDecimal = 0
        Me.TxtC33.NnsDefault = ""
        Me.TxtC33.NnsErrValue = False
        Me.TxtC33.NnsExitCheck = True
        Me.TxtC33.NnsFormat = ""
        Me.TxtC33.NnsMaxByte = 3
        Me.TxtC33.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC33.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC33.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC33.NnsMsg = ""
        Me.TxtC33.NnsNextFocus = True
        Me.TxtC33.NnsOnlyChar = ""
        Me.TxtC33.NnsSelAll = True
        Me.TxtC33.Nnsﾏｲﾅｽ = False
        Me.TxtC33.Size = New System.Drawing.Size(36, 19)
        Me.TxtC33.TabIndex = 32
        Me.TxtC33.Tag = "0"
        Me.TxtC33.Text = "123"
        Me.TxtC33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC32
        '
        Me.TxtC32.BackColor = System.Drawing.Color.White
        Me.TxtC32.Location = New System.Drawing.Point(271, 348)
        Me.TxtC32.Name = "TxtC32"
        Me.TxtC32.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC32.NnsDecimal = 0
        Me.TxtC32.NnsDefault = ""
        Me.TxtC32.NnsErrValue = False
        Me.TxtC32.NnsExitCheck = True
        Me.TxtC32.NnsFormat = ""
        Me.TxtC32.NnsMaxByte = 3
        Me.TxtC32.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC32.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC32.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC32.NnsMsg = ""
        Me.TxtC32.NnsNextFocus = True
        Me.TxtC32.NnsOnlyChar = ""
        Me.TxtC32.NnsSelAll = True
        Me.TxtC32.Nnsﾏｲﾅｽ = False
        Me.TxtC32.Size = New System.Drawing.Size(36, 19)
        Me.TxtC32.TabIndex = 31
        Me.TxtC32.Tag = "0"
        Me.TxtC32.Text = "123"
        Me.TxtC32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC31
        '
        Me.TxtC31.BackColor = System.Drawing.Color.White
        Me.TxtC31.Location = New System.Drawing.Point(271, 328)
        Me.TxtC31.Name = "TxtC31"
        Me.TxtC31.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC31.NnsDecimal = 0
        Me.TxtC31.NnsDefault = ""
        Me.TxtC31.NnsErrValue = False
        Me.TxtC31.NnsExitCheck = True
        Me.TxtC31.NnsFormat = ""
        Me.TxtC31.NnsMaxByte = 3
        Me.TxtC31.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC31.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC31.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC31.NnsMsg = ""
        Me.TxtC31.NnsNextFocus = True
        Me.TxtC31.NnsOnlyChar = ""
        Me.TxtC31.NnsSelAll = True
        Me.TxtC31.Nnsﾏｲﾅｽ = False
        Me.TxtC31.Size = New System.Drawing.Size(36, 19)
        Me.TxtC31.TabIndex = 30
        Me.TxtC31.Tag = "0"
        Me.TxtC31.Text = "123"
        Me.TxtC31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC60
        '
        Me.TxtC60.BackColor = System.Drawing.Color.White
        Me.TxtC60.Location = New System.Drawing.Point(415, 508)
        Me.TxtC60.Name = "TxtC60"
        Me.TxtC60.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC60.NnsDecimal = 0
        Me.TxtC60.NnsDefault = ""
        Me.TxtC60.NnsErrValue = False
        Me.TxtC60.NnsExitCheck = True
        Me.TxtC60.NnsFormat = ""
        Me.TxtC60.NnsMaxByte = 3
        Me.TxtC60.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC60.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC60.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC60.NnsMsg = ""
        Me.TxtC60.NnsNextFocus = True
        Me.TxtC60.NnsOnlyChar = ""
        Me.TxtC60.NnsSelAll = True
        Me.TxtC60.Nnsﾏｲﾅｽ = False
        Me.TxtC60.Size = New System.Drawing.Size(36, 19)
        Me.TxtC60.TabIndex = 59
        Me.TxtC60.Tag = "0"
        Me.TxtC60.Text = "123"
        Me.TxtC60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC59
        '
        Me.TxtC59.BackColor = System.Drawing.Color.White
        Me.TxtC59.Location = New System.Drawing.Point(415, 488)
        Me.TxtC59.Name = "TxtC59"
        Me.TxtC59.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC59.NnsDecimal = 0
        Me.TxtC59.NnsDefault = ""
        Me.TxtC59.NnsErrValue = False
        Me.TxtC59.NnsExitCheck = True
        Me.TxtC59.NnsFormat = ""
        Me.TxtC59.NnsMaxByte = 3
        Me.TxtC59.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC59.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC59.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC59.NnsMsg = ""
        Me.TxtC59.NnsNextFocus = True
        Me.TxtC59.NnsOnlyChar = ""
        Me.TxtC59.NnsSelAll = True
        Me.TxtC59.Nnsﾏｲﾅｽ = False
        Me.TxtC59.Size = New System.Drawing.Size(36, 19)
        Me.TxtC59.TabIndex = 58
        Me.TxtC59.Tag = "0"
        Me.TxtC59.Text = "123"
        Me.TxtC59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC58
        '
        Me.TxtC58.BackColor = System.Drawing.Color.White
        Me.TxtC58.Location = New System.Drawing.Point(415, 468)
        Me.TxtC58.Name = "TxtC58"
        Me.TxtC58.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC58.NnsDecimal = 0
        Me.TxtC58.NnsDefault = ""
        Me.TxtC58.NnsErrValue = False
        Me.TxtC58.NnsExitCheck = True
        Me.TxtC58.NnsFormat = ""
        Me.TxtC58.NnsMaxByte = 3
        Me.TxtC58.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC58.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC58.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC58.NnsMsg = ""
        Me.TxtC58.NnsNextFocus = True
        Me.TxtC58.NnsOnlyChar = ""
        Me.TxtC58.NnsSelAll = True
        Me.TxtC58.Nnsﾏｲﾅｽ = False
        Me.TxtC58.Size = New System.Drawing.Size(36, 19)
        Me.TxtC58.TabIndex = 57
        Me.TxtC58.Tag = "0"
        Me.TxtC58.Text = "123"
        Me.TxtC58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC57
        '
        Me.TxtC57.BackColor = System.Drawing.Color.White
        Me.TxtC57.Location = New System.Drawing.Point(415, 448)
        Me.TxtC57.Name = "TxtC57"
        Me.TxtC57.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC57.NnsDecimal = 0
        Me.TxtC57.NnsDefault = ""
        Me.TxtC57.NnsErrValue = False
        Me.TxtC57.NnsExitCheck = True
        Me.TxtC57.NnsFormat = ""
        Me.TxtC57.NnsMaxByte = 3
        Me.TxtC57.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC57.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC57.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC57.NnsMsg = ""
        Me.TxtC57.NnsNextFocus = True
        Me.TxtC57.NnsOnlyChar = ""
        Me.TxtC57.NnsSelAll = True
        Me.TxtC57.Nnsﾏｲﾅｽ = False
        Me.TxtC57.Size = New System.Drawing.Size(36, 19)
        Me.TxtC57.TabIndex = 56
        Me.TxtC57.Tag = "0"
        Me.TxtC57.Text = "123"
        Me.TxtC57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC56
        '
        Me.TxtC56.BackColor = System.Drawing.Color.White
        Me.TxtC56.Location = New System.Drawing.Point(415, 428)
        Me.TxtC56.Name = "TxtC56"
        Me.TxtC56.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC56.NnsDecimal = 0
        Me.TxtC56.NnsDefault = ""
        Me.TxtC56.NnsErrValue = False
        Me.TxtC56.NnsExitCheck = True
        Me.TxtC56.NnsFormat = ""
        Me.TxtC56.NnsMaxByte = 3
        Me.TxtC56.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC56.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC56.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC56.NnsMsg = ""
        Me.TxtC56.NnsNextFocus = True
        Me.TxtC56.NnsOnlyChar = ""
        Me.TxtC56.NnsSelAll = True
        Me.TxtC56.Nnsﾏｲﾅｽ = False
        Me.TxtC56.Size = New System.Drawing.Size(36, 19)
        Me.TxtC56.TabIndex = 55
        Me.TxtC56.Tag = "0"
        Me.TxtC56.Text = "123"
        Me.TxtC56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC55
        '
        Me.TxtC55.BackColor = System.Drawing.Color.White
        Me.TxtC55.Location = New System.Drawing.Point(415, 408)
        Me.TxtC55.Name = "TxtC55"
        Me.TxtC55.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ﾊﾝｶｸ
        Me.TxtC55.NnsDecimal = 0
        Me.TxtC55.NnsDefault = ""
        Me.TxtC55.NnsErrValue = False
        Me.TxtC55.NnsExitCheck = True
        Me.TxtC55.NnsFormat = ""
        Me.TxtC55.NnsMaxByte = 3
        Me.TxtC55.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC55.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC55.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.TxtC55.NnsMsg = ""
        Me.TxtC55.NnsNextFocus = True
        Me.TxtC55.NnsOnlyChar = ""
        Me.TxtC55.NnsSelAll = True
        Me.TxtC55.Nnsﾏｲﾅｽ = False
    End Sub
#End Region
End Class
