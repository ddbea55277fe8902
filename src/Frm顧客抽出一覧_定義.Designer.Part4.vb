Partial Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'TxtC01
        '
        Me.TxtC01.BackColor = System.Drawing.Color.White
        Me.TxtC01.CausesValidation = False
        Me.TxtC01.Location = New System.Drawing.Point(127, 120)
        Me.TxtC01.Name = "TxtC01"
        Me.TxtC01.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC01.NnsDecimal = 0
        Me.TxtC01.NnsDefault = ""
        Me.TxtC01.NnsErrValue = False
        Me.TxtC01.NnsExitCheck = True
        Me.TxtC01.NnsFormat = ""
        Me.TxtC01.NnsMaxByte = 3
        Me.TxtC01.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC01.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC01.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC01.NnsMsg = ""
        Me.TxtC01.NnsNextFocus = True
        Me.TxtC01.NnsOnlyChar = ""
        Me.TxtC01.NnsSelAll = True
        Me.TxtC01.Nnsﾏｲﾅｽ = False
        Me.TxtC01.Size = New System.Drawing.Size(36, 19)
        Me.TxtC01.TabIndex = 0
        Me.TxtC01.Tag = "0"
        Me.TxtC01.Text = "123"
        Me.TxtC01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC01.Visible = False
        '
        'TxtC80
        '
        Me.TxtC80.BackColor = System.Drawing.Color.White
        Me.TxtC80.Location = New System.Drawing.Point(559, 508)
        Me.TxtC80.Name = "TxtC80"
        Me.TxtC80.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC80.NnsDecimal = 0
        Me.TxtC80.NnsDefault = ""
        Me.TxtC80.NnsErrValue = False
        Me.TxtC80.NnsExitCheck = True
        Me.TxtC80.NnsFormat = ""
        Me.TxtC80.NnsMaxByte = 3
        Me.TxtC80.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC80.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC80.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC80.NnsMsg = ""
        Me.TxtC80.NnsNextFocus = True
        Me.TxtC80.NnsOnlyChar = ""
        Me.TxtC80.NnsSelAll = True
        Me.TxtC80.Nnsﾏｲﾅｽ = False
        Me.TxtC80.Size = New System.Drawing.Size(36, 19)
        Me.TxtC80.TabIndex = 79
        Me.TxtC80.Tag = "0"
        Me.TxtC80.Text = "123"
        Me.TxtC80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC79
        '
        Me.TxtC79.BackColor = System.Drawing.Color.White
        Me.TxtC79.Location = New System.Drawing.Point(559, 488)
        Me.TxtC79.Name = "TxtC79"
        Me.TxtC79.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC79.NnsDecimal = 0
        Me.TxtC79.NnsDefault = ""
        Me.TxtC79.NnsErrValue = False
        Me.TxtC79.NnsExitCheck = True
        Me.TxtC79.NnsFormat = ""
        Me.TxtC79.NnsMaxByte = 3
        Me.TxtC79.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC79.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC79.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC79.NnsMsg = ""
        Me.TxtC79.NnsNextFocus = True
        Me.TxtC79.NnsOnlyChar = ""
        Me.TxtC79.NnsSelAll = True
        Me.TxtC79.Nnsﾏｲﾅｽ = False
        Me.TxtC79.Size = New System.Drawing.Size(36, 19)
        Me.TxtC79.TabIndex = 78
        Me.TxtC79.Tag = "0"
        Me.TxtC79.Text = "123"
        Me.TxtC79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC78
        '
        Me.TxtC78.BackColor = System.Drawing.Color.White
        Me.TxtC78.Location = New System.Drawing.Point(559, 468)
        Me.TxtC78.Name = "TxtC78"
        Me.TxtC78.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC78.NnsDecimal = 0
        Me.TxtC78.NnsDefault = ""
        Me.TxtC78.NnsErrValue = False
        Me.TxtC78.NnsExitCheck = True
        Me.TxtC78.NnsFormat = ""
        Me.TxtC78.NnsMaxByte = 3
        Me.TxtC78.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC78.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC78.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC78.NnsMsg = ""
        Me.TxtC78.NnsNextFocus = True
        Me.TxtC78.NnsOnlyChar = ""
        Me.TxtC78.NnsSelAll = True
        Me.TxtC78.Nnsﾏｲﾅｽ = False
        Me.TxtC78.Size = New System.Drawing.Size(36, 19)
        Me.TxtC78.TabIndex = 77
        Me.TxtC78.Tag = "0"
        Me.TxtC78.Text = "123"
        Me.TxtC78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC77
        '
        Me.TxtC77.BackColor = System.Drawing.Color.White
        Me.TxtC77.Location = New System.Drawing.Point(559, 448)
        Me.TxtC77.Name = "TxtC77"
        Me.TxtC77.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC77.NnsDecimal = 0
        Me.TxtC77.NnsDefault = ""
        Me.TxtC77.NnsErrValue = False
        Me.TxtC77.NnsExitCheck = True
        Me.TxtC77.NnsFormat = ""
        Me.TxtC77.NnsMaxByte = 3
        Me.TxtC77.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC77.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC77.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC77.NnsMsg = ""
        Me.TxtC77.NnsNextFocus = True
        Me.TxtC77.NnsOnlyChar = ""
        Me.TxtC77.NnsSelAll = True
        Me.TxtC77.Nnsﾏｲﾅｽ = False
        Me.TxtC77.Size = New System.Drawing.Size(36, 19)
        Me.TxtC77.TabIndex = 76
        Me.TxtC77.Tag = "0"
        Me.TxtC77.Text = "123"
        Me.TxtC77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC76
        '
        Me.TxtC76.BackColor = System.Drawing.Color.White
        Me.TxtC76.Location = New System.Drawing.Point(559, 428)
        Me.TxtC76.Name = "TxtC76"
        Me.TxtC76.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC76.NnsDecimal = 0
        Me.TxtC76.NnsDefault = ""
        Me.TxtC76.NnsErrValue = False
        Me.TxtC76.NnsExitCheck = True
        Me.TxtC76.NnsFormat = ""
        Me.TxtC76.NnsMaxByte = 3
        Me.TxtC76.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC76.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC76.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC76.NnsMsg = ""
        Me.TxtC76.NnsNextFocus = True
        Me.TxtC76.NnsOnlyChar = ""
        Me.TxtC76.NnsSelAll = True
        Me.TxtC76.Nnsﾏｲﾅｽ = False
        Me.TxtC76.Size = New System.Drawing.Size(36, 19)
        Me.TxtC76.TabIndex = 75
        Me.TxtC76.Tag = "0"
        Me.TxtC76.Text = "123"
        Me.TxtC76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC75
        '
        Me.TxtC75.BackColor = System.Drawing.Color.White
        Me.TxtC75.Location = New System.Drawing.Point(559, 408)
        Me.TxtC75.Name = "TxtC75"
        Me.TxtC75.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC75.NnsDecimal = 0
        Me.TxtC75.NnsDefault = ""
        Me.TxtC75.NnsErrValue = False
        Me.TxtC75.NnsExitCheck = True
        Me.TxtC75.NnsFormat = ""
        Me.TxtC75.NnsMaxByte = 3
        Me.TxtC75.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC75.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC75.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC75.NnsMsg = ""
        Me.TxtC75.NnsNextFocus = True
        Me.TxtC75.NnsOnlyChar = ""
        Me.TxtC75.NnsSelAll = True
        Me.TxtC75.Nnsﾏｲﾅｽ = False
        Me.TxtC75.Size = New System.Drawing.Size(36, 19)
        Me.TxtC75.TabIndex = 74
        Me.TxtC75.Tag = "0"
        Me.TxtC75.Text = "123"
        Me.TxtC75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC74
        '
        Me.TxtC74.BackColor = System.Drawing.Color.White
        Me.TxtC74.Location = New System.Drawing.Point(559, 388)
        Me.TxtC74.Name = "TxtC74"
        Me.TxtC74.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC74.NnsDecimal = 0
        Me.TxtC74.NnsDefault = ""
        Me.TxtC74.NnsErrValue = False
        Me.TxtC74.NnsExitCheck = True
        Me.TxtC74.NnsFormat = ""
        Me.TxtC74.NnsMaxByte = 3
        Me.TxtC74.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC74.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC74.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC74.NnsMsg = ""
        Me.TxtC74.NnsNextFocus = True
        Me.TxtC74.NnsOnlyChar = ""
        Me.TxtC74.NnsSelAll = True
        Me.TxtC74.Nnsﾏｲﾅｽ = False
        Me.TxtC74.Size = New System.Drawing.Size(36, 19)
        Me.TxtC74.TabIndex = 73
        Me.TxtC74.Tag = "0"
        Me.TxtC74.Text = "123"
        Me.TxtC74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC73
        '
        Me.TxtC73.BackColor = System.Drawing.Color.White
        Me.TxtC73.Location = New System.Drawing.Point(559, 368)
        Me.TxtC73.Name = "TxtC73"
        Me.TxtC73.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC73.NnsDecimal = 0
        Me.TxtC73.NnsDefault = ""
        Me.TxtC73.NnsErrValue = False
        Me.TxtC73.NnsExitCheck = True
        Me.TxtC73.NnsFormat = ""
        Me.TxtC73.NnsMaxByte = 3
        Me.TxtC73.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC73.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC73.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC73.NnsMsg = ""
        Me.TxtC73.NnsNextFocus = True
        Me.TxtC73.NnsOnlyChar = ""
        Me.TxtC73.NnsSelAll = True
        Me.TxtC73.Nnsﾏｲﾅｽ = False
        Me.TxtC73.Size = New System.Drawing.Size(36, 19)
        Me.TxtC73.TabIndex = 72
        Me.TxtC73.Tag = "0"
        Me.TxtC73.Text = "123"
        Me.TxtC73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC72
        '
        Me.TxtC72.BackColor = System.Drawing.Color.White
        Me.TxtC72.Location = New System.Drawing.Point(559, 348)
        Me.TxtC72.Name = "TxtC72"
        Me.TxtC72.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC72.NnsDecimal = 0
        Me.TxtC72.NnsDefault = ""
        Me.TxtC72.NnsErrValue = False
        Me.TxtC72.NnsExitCheck = True
        Me.TxtC72.NnsFormat = ""
        Me.TxtC72.NnsMaxByte = 3
        Me.TxtC72.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC72.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC72.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC72.NnsMsg = ""
        Me.TxtC72.NnsNextFocus = True
        Me.TxtC72.NnsOnlyChar = ""
        Me.TxtC72.NnsSelAll = True
        Me.TxtC72.Nnsﾏｲﾅｽ = False
        Me.TxtC72.Size = New System.Drawing.Size(36, 19)
        Me.TxtC72.TabIndex = 71
        Me.TxtC72.Tag = "0"
        Me.TxtC72.Text = "123"
        Me.TxtC72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC71
        '
        Me.TxtC71.BackColor = System.Drawing.Color.White
        Me.TxtC71.Location = New System.Drawing.Point(559, 328)
        Me.TxtC71.Name = "TxtC71"
        Me.TxtC71.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC71.NnsDecimal = 0
        Me.TxtC71.NnsDefault = ""
        Me.TxtC71.NnsErrValue = False
        Me.TxtC71.NnsExitCheck = True
        Me.TxtC71.NnsFormat = ""
        Me.TxtC71.NnsMaxByte = 3
        Me.TxtC71.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC71.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC71.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC71.NnsMsg = ""
        Me.TxtC71.NnsNextFocus = True
        Me.TxtC71.NnsOnlyChar = ""
        Me.TxtC71.NnsSelAll = True
        Me.TxtC71.Nnsﾏｲﾅｽ = False
        Me.TxtC71.Size = New System.Drawing.Size(36, 19)
        Me.TxtC71.TabIndex = 70
        Me.TxtC71.Tag = "0"
        Me.TxtC71.Text = "123"
        Me.TxtC71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC70
        '
        Me.TxtC70.BackColor = System.Drawing.Color.White
        Me.TxtC70.Location = New System.Drawing.Point(559, 300)
        Me.TxtC70.Name = "TxtC70"
        Me.TxtC70.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC70.NnsDecimal = 0
        Me.TxtC70.NnsDefault = ""
        Me.TxtC70.NnsErrValue = False
        Me.TxtC70.NnsExitCheck = True
        Me.TxtC70.NnsFormat = ""
        Me.TxtC70.NnsMaxByte = 3
        Me.TxtC70.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC70.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC70.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC70.NnsMsg = ""
        Me.TxtC70.NnsNextFocus = True
        Me.TxtC70.NnsOnlyChar = ""
        Me.TxtC70.NnsSelAll = True
        Me.TxtC70.Nnsﾏｲﾅｽ = False
        Me.TxtC70.Size = New System.Drawing.Size(36, 19)
        Me.TxtC70.TabIndex = 69
        Me.TxtC70.Tag = "0"
        Me.TxtC70.Text = "123"
        Me.TxtC70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC70.UseWaitCursor = True
        '
        'TxtC69
        '
        Me.TxtC69.BackColor = System.Drawing.Color.White
        Me.TxtC69.Location = New System.Drawing.Point(559, 280)
        Me.TxtC69.Name = "TxtC69"
        Me.TxtC69.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC69.NnsDecimal = 0
        Me.TxtC69.NnsDefault = ""
        Me.TxtC69.NnsErrValue = False
        Me.TxtC69.NnsExitCheck = True
        Me.TxtC69.NnsFormat = ""
        Me.TxtC69.NnsMaxByte = 3
        Me.TxtC69.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC69.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC69.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC69.NnsMsg = ""
        Me.TxtC69.NnsNextFocus = True
        Me.TxtC69.NnsOnlyChar = ""
        Me.TxtC69.NnsSelAll = True
        Me.TxtC69.Nnsﾏｲﾅｽ = False
        Me.TxtC69.Size = New System.Drawing.Size(36, 19)
        Me.TxtC69.TabIndex = 68
        Me.TxtC69.Tag = "0"
        Me.TxtC69.Text = "123"
        Me.TxtC69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC69.UseWaitCursor = True
        '
        'TxtC68
        '
        Me.TxtC68.BackColor = System.Drawing.Color.White
        Me.TxtC68.Location = New System.Drawing.Point(559, 260)
        Me.TxtC68.Name = "TxtC68"
        Me.TxtC68.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC68.NnsDecimal = 0
        Me.TxtC68.NnsDefault = ""
        Me.TxtC68.NnsErrValue = False
        Me.TxtC68.NnsExitCheck = True
        Me.TxtC68.NnsFormat = ""
        Me.TxtC68.NnsMaxByte = 3
        Me.TxtC68.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC68.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC68.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC68.NnsMsg = ""
        Me.TxtC68.NnsNextFocus = True
        Me.TxtC68.NnsOnlyChar = ""
        Me.TxtC68.NnsSelAll = True
        Me.TxtC68.Nnsﾏｲﾅｽ = False
        Me.TxtC68.Size = New System.Drawing.Size(36, 19)
        Me.TxtC68.TabIndex = 67
        Me.TxtC68.Tag = "0"
        Me.TxtC68.Text = "123"
        Me.TxtC68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC68.UseWaitCursor = True
        '
        'TxtC67
        '
        Me.TxtC67.BackColor = System.Drawing.Color.White
        Me.TxtC67.Location = New System.Drawing.Point(559, 240)
        Me.TxtC67.Name = "TxtC67"
        Me.TxtC67.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC67.NnsDecimal = 0
        Me.TxtC67.NnsDefault = ""
        Me.TxtC67.NnsErrValue = False
        Me.TxtC67.NnsExitCheck = True
        Me.TxtC67.NnsFormat = ""
        Me.TxtC67.NnsMaxByte = 3
        Me.TxtC67.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC67.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC67.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC67.NnsMsg = ""
        Me.TxtC67.NnsNextFocus = True
        Me.TxtC67.NnsOnlyChar = ""
        Me.TxtC67.NnsSelAll = True
        Me.TxtC67.Nnsﾏｲﾅｽ = False
        Me.TxtC67.Size = New System.Drawing.Size(36, 19)
        Me.TxtC67.TabIndex = 66
        Me.TxtC67.Tag = "0"
        Me.TxtC67.Text = "123"
        Me.TxtC67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC67.UseWaitCursor = True
        '
        'TxtC66
        '
        Me.TxtC66.BackColor = System.Drawing.Color.White
        Me.TxtC66.Location = New System.Drawing.Point(559, 220)
        Me.TxtC66.Name = "TxtC66"
        Me.TxtC66.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC66.NnsDecimal = 0
        Me.TxtC66.NnsDefault = ""
        Me.TxtC66.NnsErrValue = False
        Me.TxtC66.NnsExitCheck = True
        Me.TxtC66.NnsFormat = ""
        Me.TxtC66.NnsMaxByte = 3
        Me.TxtC66.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC66.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC66.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC66.NnsMsg = ""
        Me.TxtC66.NnsNextFocus = True
        Me.TxtC66.NnsOnlyChar = ""
        Me.TxtC66.NnsSelAll = True
        Me.TxtC66.Nnsﾏｲﾅｽ = False
        Me.TxtC66.Size = New System.Drawing.Size(36, 19)
        Me.TxtC66.TabIndex = 65
        Me.TxtC66.Tag = "0"
        Me.TxtC66.Text = "123"
        Me.TxtC66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC66.UseWaitCursor = True
        '
        'TxtC65
        '
        Me.TxtC65.BackColor = System.Drawing.Color.White
        Me.TxtC65.Location = New System.Drawing.Point(559, 200)
        Me.TxtC65.Name = "TxtC65"
        Me.TxtC65.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC65.NnsDecimal = 0
        Me.TxtC65.NnsDefault = ""
        Me.TxtC65.NnsErrValue = False
        Me.TxtC65.NnsExitCheck = True
        Me.TxtC65.NnsFormat = ""
        Me.TxtC65.NnsMaxByte = 3
        Me.TxtC65.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC65.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC65.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC65.NnsMsg = ""
        Me.TxtC65.NnsNextFocus = True
        Me.TxtC65.NnsOnlyChar = ""
        Me.TxtC65.NnsSelAll = True
        Me.TxtC65.Nnsﾏｲﾅｽ = False
        Me.TxtC65.Size = New System.Drawing.Size(36, 19)
        Me.TxtC65.TabIndex = 64
        Me.TxtC65.Tag = "0"
        Me.TxtC65.Text = "123"
        Me.TxtC65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC65.UseWaitCursor = True
        '
        'TxtC64
        '
        Me.TxtC64.BackColor = System.Drawing.Color.White
        Me.TxtC64.Location = New System.Drawing.Point(559, 180)
        Me.TxtC64.Name = "TxtC64"
        Me.TxtC64.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC64.NnsDecimal = 0
        Me.TxtC64.NnsDefault = ""
        Me.TxtC64.NnsErrValue = False
        Me.TxtC64.NnsExitCheck = True
        Me.TxtC64.NnsFormat = ""
        Me.TxtC64.NnsMaxByte = 3
        Me.TxtC64.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC64.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC64.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC64.NnsMsg = ""
        Me.TxtC64.NnsNextFocus = True
        Me.TxtC64.NnsOnlyChar = ""
        Me.TxtC64.NnsSelAll = True
        Me.TxtC64.Nnsﾏｲﾅｽ = False
        Me.TxtC64.Size = New System.Drawing.Size(36, 19)
        Me.TxtC64.TabIndex = 63
        Me.TxtC64.Tag = "0"
        Me.TxtC64.Text = "123"
        Me.TxtC64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC63
        '
        Me.TxtC63.BackColor = System.Drawing.Color.White
        Me.TxtC63.Location = New System.Drawing.Point(559, 160)
        Me.TxtC63.Name = "TxtC63"
        Me.TxtC63.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC63.NnsDecimal = 0
        Me.TxtC63.NnsDefault = ""
        Me.TxtC63.NnsErrValue = False
        Me.TxtC63.NnsExitCheck = True
        Me.TxtC63.NnsFormat = ""
        Me.TxtC63.NnsMaxByte = 3
        Me.TxtC63.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC63.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC63.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC63.NnsMsg = ""
        Me.TxtC63.NnsNextFocus = True
        Me.TxtC63.NnsOnlyChar = ""
        Me.TxtC63.NnsSelAll = True
        Me.TxtC63.Nnsﾏｲﾅｽ = False
        Me.TxtC63.Size = New System.Drawing.Size(36, 19)
        Me.TxtC63.TabIndex = 62
        Me.TxtC63.Tag = "0"
        Me.TxtC63.Text = "123"
        Me.TxtC63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC62
        '
        Me.TxtC62.BackColor = System.Drawing.Color.White
        Me.TxtC62.Location = New System.Drawing.Point(559, 140)
        Me.TxtC62.Name = "TxtC62"
        Me.TxtC62.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC62.NnsDecimal = 0
        Me.TxtC62.NnsDefault = ""
        Me.TxtC62.NnsErrValue = False
        Me.TxtC62.NnsExitCheck = True
        Me.TxtC62.NnsFormat = ""
        Me.TxtC62.NnsMaxByte = 3
        Me.TxtC62.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC62.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC62.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC62.NnsMsg = ""
        Me.TxtC62.NnsNextFocus = True
        Me.TxtC62.NnsOnlyChar = ""
        Me.TxtC62.NnsSelAll = True
        Me.TxtC62.Nnsﾏｲﾅｽ = False
        Me.TxtC62.Size = New System.Drawing.Size(36, 19)
        Me.TxtC62.TabIndex = 61
        Me.TxtC62.Tag = "0"
        Me.TxtC62.Text = "123"
        Me.TxtC62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC61
        '
        Me.TxtC61.BackColor = System.Drawing.Color.White
        Me.TxtC61.Location = New System.Drawing.Point(559, 120)
        Me.TxtC61.Name = "TxtC61"
        Me.TxtC61.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC61.NnsDecimal = 0
        Me.TxtC61.NnsDefault = ""
        Me.TxtC61.NnsErrValue = False
        Me.TxtC61.NnsExitCheck = True
        Me.TxtC61.NnsFormat = ""
        Me.TxtC61.NnsMaxByte = 3
        Me.TxtC61.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC61.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC61.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC61.NnsMsg = ""
        Me.TxtC61.NnsNextFocus = True
        Me.TxtC61.NnsOnlyChar = ""
        Me.TxtC61.NnsSelAll = True
        Me.TxtC61.Nnsﾏｲﾅｽ = False
        Me.TxtC61.Size = New System.Drawing.Size(36, 19)
        Me.TxtC61.TabIndex = 60
        Me.TxtC61.Tag = "0"
        Me.TxtC61.Text = "123"
        Me.TxtC61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(-2, 562)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(803, 91)
        Me.CntFP.TabIndex = 355
        Me.CntFP.TabStop = False
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(-2, -2)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(800, 80)
        Me.CntHP.TabIndex = 356
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(557, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 20)
        Me.Label1.TabIndex = 357
        Me.Label1.Tag = "0"
        Me.Label1.Text = "　Col"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(705, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 20)
        Me.Label2.TabIndex = 398
        Me.Label2.Tag = "0"
        Me.Label2.Text = "　Col"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtC100
        '
        Me.TxtC100.BackColor = System.Drawing.Color.White
        Me.TxtC100.Location = New System.Drawing.Point(707, 508)
        Me.TxtC100.Name = "TxtC100"
        Me.TxtC100.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC100.NnsDecimal = 0
        Me.TxtC100.NnsDefault = ""
        Me.TxtC100.NnsErrValue = False
        Me.TxtC100.NnsExitCheck = True
        Me.TxtC100.NnsFormat = ""
        Me.TxtC100.NnsMaxByte = 3
        Me.TxtC100.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC100.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC100.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC100.NnsMsg = ""
        Me.TxtC100.NnsNextFocus = True
        Me.TxtC100.NnsOnlyChar = ""
        Me.TxtC100.NnsSelAll = True
        Me.TxtC100.Nnsﾏｲﾅｽ = False
        Me.TxtC100.Size = New System.Drawing.Size(36, 19)
        Me.TxtC100.TabIndex = 99
        Me.TxtC100.Tag = "0"
        Me.TxtC100.Text = "123"
        Me.TxtC100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC100.Visible = False
        '
        'TxtC99
        '
        Me.TxtC99.BackColor = System.Drawing.Color.White
        Me.TxtC99.Location = New System.Drawing.Point(707, 488)
        Me.TxtC99.Name = "TxtC99"
        Me.TxtC99.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC99.NnsDecimal = 0
        Me.TxtC99.NnsDefault = ""
        Me.TxtC99.NnsErrValue = False
        Me.TxtC99.NnsExitCheck = True
        Me.TxtC99.NnsFormat = ""
        Me.TxtC99.NnsMaxByte = 3
        Me.TxtC99.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC99.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC99.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC99.NnsMsg = ""
        Me.TxtC99.NnsNextFocus = True
        Me.TxtC99.NnsOnlyChar = ""
        Me.TxtC99.NnsSelAll = True
        Me.TxtC99.Nnsﾏｲﾅｽ = False
        Me.TxtC99.Size = New System.Drawing.Size(36, 19)
        Me.TxtC99.TabIndex = 98
        Me.TxtC99.Tag = "0"
        Me.TxtC99.Text = "123"
        Me.TxtC99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC99.Visible = False
        '
        'TxtC98
        '
        Me.TxtC98.BackColor = System.Drawing.Color.White
        Me.TxtC98.Location = New System.Drawing.Point(707, 468)
        Me.TxtC98.Name = "TxtC98"
        Me.TxtC98.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC98.NnsDecimal = 0
        Me.TxtC98.NnsDefault = ""
        Me.TxtC98.NnsErrValue = False
        Me.TxtC98.NnsExitCheck = True
        Me.TxtC98.NnsFormat = ""
        Me.TxtC98.NnsMaxByte = 3
        Me.TxtC98.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC98.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC98.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC98.NnsMsg = ""
        Me.TxtC98.NnsNextFocus = True
        Me.TxtC98.NnsOnlyChar = ""
        Me.TxtC98.NnsSelAll = True
        Me.TxtC98.Nnsﾏｲﾅｽ = False
        Me.TxtC98.Size = New System.Drawing.Size(36, 19)
        Me.TxtC98.TabIndex = 97
        Me.TxtC98.Tag = "0"
        Me.TxtC98.Text = "123"
        Me.TxtC98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC98.Visible = False
        '
        'TxtC97
        '
        Me.TxtC97.BackColor = System.Drawing.Color.White
        Me.TxtC97.Location = New System.Drawing.Point(707, 448)
        Me.TxtC97.Name = "TxtC97"
        Me.TxtC97.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC97.NnsDecimal = 0
        Me.TxtC97.NnsDefault = ""
        Me.TxtC97.NnsErrValue = False
        Me.TxtC97.NnsExitCheck = True
        Me.TxtC97.NnsFormat = ""
        Me.TxtC97.NnsMaxByte = 3
        Me.TxtC97.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC97.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC97.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC97.NnsMsg = ""
        Me.TxtC97.NnsNextFocus = True
        Me.TxtC97.NnsOnlyChar = ""
        Me.TxtC97.NnsSelAll = True
        Me.TxtC97.Nnsﾏｲﾅｽ = False
        Me.TxtC97.Size = New System.Drawing.Size(36, 19)
        Me.TxtC97.TabIndex = 96
        Me.TxtC97.Tag = "0"
        Me.TxtC97.Text = "123"
        Me.TxtC97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC97.Visible = False
        '
        'TxtC96
        '
        Me.TxtC96.BackColor = System.Drawing.Color.White
        Me.TxtC96.Location = New System.Drawing.Point(707, 428)
        Me.TxtC96.Name = "TxtC96"
        Me.TxtC96.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC96.NnsDecimal = 0
        Me.TxtC96.NnsDefault = ""
        Me.TxtC96.NnsErrValue = False
        Me.TxtC96.NnsExitCheck = True
        Me.TxtC96.NnsFormat = ""
        Me.TxtC96.NnsMaxByte = 3
        Me.TxtC96.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC96.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC96.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC96.NnsMsg = ""
        Me.TxtC96.NnsNextFocus = True
        Me.TxtC96.NnsOnlyChar = ""
        Me.TxtC96.NnsSelAll = True
        Me.TxtC96.Nnsﾏｲﾅｽ = False
        Me.TxtC96.Size = New System.Drawing.Size(36, 19)
        Me.TxtC96.TabIndex = 95
        Me.TxtC96.Tag = "0"
        Me.TxtC96.Text = "123"
        Me.TxtC96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC96.Visible = False
        '
        'TxtC95
        '
        Me.TxtC95.BackColor = System.Drawing.Color.White
        Me.TxtC95.Location = New System.Drawing.Point(707, 408)
        Me.TxtC95.Name = "TxtC95"
        Me.TxtC95.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC95.NnsDecimal = 0
        Me.TxtC95.NnsDefault = ""
        Me.TxtC95.NnsErrValue = False
        Me.TxtC95.NnsExitCheck = True
        Me.TxtC95.NnsFormat = ""
        Me.TxtC95.NnsMaxByte = 3
        Me.TxtC95.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC95.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC95.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC95.NnsMsg = ""
        Me.TxtC95.NnsNextFocus = True
        Me.TxtC95.NnsOnlyChar = ""
        Me.TxtC95.NnsSelAll = True
        Me.TxtC95.Nnsﾏｲﾅｽ = False
        Me.TxtC95.Size = New System.Drawing.Size(36, 19)
        Me.TxtC95.TabIndex = 94
        Me.TxtC95.Tag = "0"
        Me.TxtC95.Text = "123"
        Me.TxtC95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC95.Visible = False
        '
        'TxtC94
        '
        Me.TxtC94.BackColor = System.Drawing.Color.White
        Me.TxtC94.Location = New System.Drawing.Point(707, 388)
        Me.TxtC94.Name = "TxtC94"
        Me.TxtC94.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC94.NnsDecimal = 0
        Me.TxtC94.NnsDefault = ""
        Me.TxtC94.NnsErrValue = False
        Me.TxtC94.NnsExitCheck = True
        Me.TxtC94.NnsFormat = ""
        Me.TxtC94.NnsMaxByte = 3
        Me.TxtC94.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC94.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC94.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC94.NnsMsg = ""
        Me.TxtC94.NnsNextFocus = True
        Me.TxtC94.NnsOnlyChar = ""
        Me.TxtC94.NnsSelAll = True
        Me.TxtC94.Nnsﾏｲﾅｽ = False
        Me.TxtC94.Size = New System.Drawing.Size(36, 19)
        Me.TxtC94.TabIndex = 93
        Me.TxtC94.Tag = "0"
        Me.TxtC94.Text = "123"
        Me.TxtC94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC94.Visible = False
        '
        'TxtC93
        '
        Me.TxtC93.BackColor = System.Drawing.Color.White
        Me.TxtC93.Location = New System.Drawing.Point(707, 368)
        Me.TxtC93.Name = "TxtC93"
        Me.TxtC93.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC93.NnsDecimal = 0
        Me.TxtC93.NnsDefault = ""
        Me.TxtC93.NnsErrValue = False
        Me.TxtC93.NnsExitCheck = True
        Me.TxtC93.NnsFormat = ""
        Me.TxtC93.NnsMaxByte = 3
        Me.TxtC93.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC93.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC93.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC93.NnsMsg = ""
        Me.TxtC93.NnsNextFocus = True
        Me.TxtC93.NnsOnlyChar = ""
        Me.TxtC93.NnsSelAll = True
        Me.TxtC93.Nnsﾏｲﾅｽ = False
        Me.TxtC93.Size = New System.Drawing.Size(36, 19)
        Me.TxtC93.TabIndex = 92
        Me.TxtC93.Tag = "0"
        Me.TxtC93.Text = "123"
        Me.TxtC93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC93.Visible = False
        '
        'TxtC92
        '
        Me.TxtC92.BackColor = System.Drawing.Color.White
        Me.TxtC92.Location = New System.Drawing.Point(707, 348)
        Me.TxtC92.Name = "TxtC92"
        Me.TxtC92.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC92.NnsDecimal = 0
        Me.TxtC92.NnsDefault = ""
        Me.TxtC92.NnsErrValue = False
        Me.TxtC92.NnsExitCheck = True
        Me.TxtC92.NnsFormat = ""
        Me.TxtC92.NnsMaxByte = 3
        Me.TxtC92.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC92.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC92.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC92.NnsMsg = ""
        Me.TxtC92.NnsNextFocus = True
        Me.TxtC92.NnsOnlyChar = ""
        Me.TxtC92.NnsSelAll = True
        Me.TxtC92.Nnsﾏｲﾅｽ = False
        Me.TxtC92.Size = New System.Drawing.Size(36, 19)
        Me.TxtC92.TabIndex = 91
        Me.TxtC92.Tag = "0"
        Me.TxtC92.Text = "123"
        Me.TxtC92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC92.Visible = False
        '
        'TxtC91
        '
        Me.TxtC91.BackColor = System.Drawing.Color.White
        Me.TxtC91.Location = New System.Drawing.Point(707, 328)
        Me.TxtC91.Name = "TxtC91"
        Me.TxtC91.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
        Me.TxtC91.NnsDecimal = 0
        Me.TxtC91.NnsDefault = ""
        Me.TxtC91.NnsErrValue = False
        Me.TxtC91.NnsExitCheck = True
        Me.TxtC91.NnsFormat = ""
        Me.TxtC91.NnsMaxByte = 3
        Me.TxtC91.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC91.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC91.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER_ALOW
        Me.TxtC91.NnsMsg = ""
        Me.TxtC91.NnsNextFocus = True
        Me.TxtC91.NnsOnlyChar = ""
        Me.TxtC91.NnsSelAll = True
        Me.TxtC91.Nnsﾏｲﾅｽ = False
        Me.TxtC91.Size = New System.Drawing.Size(36, 19)
        Me.TxtC91.TabIndex = 90
        Me.TxtC91.Tag = "0"
        Me.TxtC91.Text = "123"
        Me.TxtC91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC91.Visible = False
        '
        'TxtC90
        '
        Me.TxtC90.BackColor = System.Drawing.Color.White
        Me.TxtC90.Location = New System.Drawing.Point(707, 300)
        Me.TxtC90.Name = "TxtC90"
        Me.TxtC90.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Byte
    End Sub
End Class
