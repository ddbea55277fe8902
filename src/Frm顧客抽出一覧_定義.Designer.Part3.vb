Partial Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TxtC55
        '
        Me.TxtC55.Size = New System.Drawing.Size(36, 19)
        Me.TxtC55.TabIndex = 54
        Me.TxtC55.Tag = "0"
        Me.TxtC55.Text = "123"
        Me.TxtC55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC54
        '
        Me.TxtC54.BackColor = System.Drawing.Color.White
        Me.TxtC54.Location = New System.Drawing.Point(415, 388)
        Me.TxtC54.Name = "TxtC54"
        Me.TxtC54.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC54.NnsDecimal = 0
        Me.TxtC54.NnsDefault = ""
        Me.TxtC54.NnsErrValue = False
        Me.TxtC54.NnsExitCheck = True
        Me.TxtC54.NnsFormat = ""
        Me.TxtC54.NnsMaxByte = 3
        Me.TxtC54.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC54.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC54.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC54.NnsMsg = ""
        Me.TxtC54.NnsNextFocus = True
        Me.TxtC54.NnsOnlyChar = ""
        Me.TxtC54.NnsSelAll = True
        Me.TxtC54.Nnsﾏｲﾅｽ = False
        Me.TxtC54.Size = New System.Drawing.Size(36, 19)
        Me.TxtC54.TabIndex = 53
        Me.TxtC54.Tag = "0"
        Me.TxtC54.Text = "123"
        Me.TxtC54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC53
        '
        Me.TxtC53.BackColor = System.Drawing.Color.White
        Me.TxtC53.Location = New System.Drawing.Point(415, 368)
        Me.TxtC53.Name = "TxtC53"
        Me.TxtC53.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC53.NnsDecimal = 0
        Me.TxtC53.NnsDefault = ""
        Me.TxtC53.NnsErrValue = False
        Me.TxtC53.NnsExitCheck = True
        Me.TxtC53.NnsFormat = ""
        Me.TxtC53.NnsMaxByte = 3
        Me.TxtC53.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC53.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC53.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC53.NnsMsg = ""
        Me.TxtC53.NnsNextFocus = True
        Me.TxtC53.NnsOnlyChar = ""
        Me.TxtC53.NnsSelAll = True
        Me.TxtC53.Nnsﾏｲﾅｽ = False
        Me.TxtC53.Size = New System.Drawing.Size(36, 19)
        Me.TxtC53.TabIndex = 52
        Me.TxtC53.Tag = "0"
        Me.TxtC53.Text = "123"
        Me.TxtC53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC52
        '
        Me.TxtC52.BackColor = System.Drawing.Color.White
        Me.TxtC52.Location = New System.Drawing.Point(415, 348)
        Me.TxtC52.Name = "TxtC52"
        Me.TxtC52.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC52.NnsDecimal = 0
        Me.TxtC52.NnsDefault = ""
        Me.TxtC52.NnsErrValue = False
        Me.TxtC52.NnsExitCheck = True
        Me.TxtC52.NnsFormat = ""
        Me.TxtC52.NnsMaxByte = 3
        Me.TxtC52.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC52.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC52.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC52.NnsMsg = ""
        Me.TxtC52.NnsNextFocus = True
        Me.TxtC52.NnsOnlyChar = ""
        Me.TxtC52.NnsSelAll = True
        Me.TxtC52.Nnsﾏｲﾅｽ = False
        Me.TxtC52.Size = New System.Drawing.Size(36, 19)
        Me.TxtC52.TabIndex = 51
        Me.TxtC52.Tag = "0"
        Me.TxtC52.Text = "123"
        Me.TxtC52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC51
        '
        Me.TxtC51.BackColor = System.Drawing.Color.White
        Me.TxtC51.Location = New System.Drawing.Point(415, 328)
        Me.TxtC51.Name = "TxtC51"
        Me.TxtC51.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC51.NnsDecimal = 0
        Me.TxtC51.NnsDefault = ""
        Me.TxtC51.NnsErrValue = False
        Me.TxtC51.NnsExitCheck = True
        Me.TxtC51.NnsFormat = ""
        Me.TxtC51.NnsMaxByte = 3
        Me.TxtC51.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC51.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC51.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC51.NnsMsg = ""
        Me.TxtC51.NnsNextFocus = True
        Me.TxtC51.NnsOnlyChar = ""
        Me.TxtC51.NnsSelAll = True
        Me.TxtC51.Nnsﾏｲﾅｽ = False
        Me.TxtC51.Size = New System.Drawing.Size(36, 19)
        Me.TxtC51.TabIndex = 50
        Me.TxtC51.Tag = "0"
        Me.TxtC51.Text = "123"
        Me.TxtC51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC50
        '
        Me.TxtC50.BackColor = System.Drawing.Color.White
        Me.TxtC50.Location = New System.Drawing.Point(415, 300)
        Me.TxtC50.Name = "TxtC50"
        Me.TxtC50.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC50.NnsDecimal = 0
        Me.TxtC50.NnsDefault = ""
        Me.TxtC50.NnsErrValue = False
        Me.TxtC50.NnsExitCheck = True
        Me.TxtC50.NnsFormat = ""
        Me.TxtC50.NnsMaxByte = 3
        Me.TxtC50.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC50.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC50.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC50.NnsMsg = ""
        Me.TxtC50.NnsNextFocus = True
        Me.TxtC50.NnsOnlyChar = ""
        Me.TxtC50.NnsSelAll = True
        Me.TxtC50.Nnsﾏｲﾅｽ = False
        Me.TxtC50.Size = New System.Drawing.Size(36, 19)
        Me.TxtC50.TabIndex = 49
        Me.TxtC50.Tag = "0"
        Me.TxtC50.Text = "123"
        Me.TxtC50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC49
        '
        Me.TxtC49.BackColor = System.Drawing.Color.White
        Me.TxtC49.Location = New System.Drawing.Point(415, 280)
        Me.TxtC49.Name = "TxtC49"
        Me.TxtC49.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC49.NnsDecimal = 0
        Me.TxtC49.NnsDefault = ""
        Me.TxtC49.NnsErrValue = False
        Me.TxtC49.NnsExitCheck = True
        Me.TxtC49.NnsFormat = ""
        Me.TxtC49.NnsMaxByte = 3
        Me.TxtC49.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC49.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC49.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC49.NnsMsg = ""
        Me.TxtC49.NnsNextFocus = True
        Me.TxtC49.NnsOnlyChar = ""
        Me.TxtC49.NnsSelAll = True
        Me.TxtC49.Nnsﾏｲﾅｽ = False
        Me.TxtC49.Size = New System.Drawing.Size(36, 19)
        Me.TxtC49.TabIndex = 48
        Me.TxtC49.Tag = "0"
        Me.TxtC49.Text = "123"
        Me.TxtC49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC48
        '
        Me.TxtC48.BackColor = System.Drawing.Color.White
        Me.TxtC48.Location = New System.Drawing.Point(415, 260)
        Me.TxtC48.Name = "TxtC48"
        Me.TxtC48.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC48.NnsDecimal = 0
        Me.TxtC48.NnsDefault = ""
        Me.TxtC48.NnsErrValue = False
        Me.TxtC48.NnsExitCheck = True
        Me.TxtC48.NnsFormat = ""
        Me.TxtC48.NnsMaxByte = 3
        Me.TxtC48.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC48.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC48.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC48.NnsMsg = ""
        Me.TxtC48.NnsNextFocus = True
        Me.TxtC48.NnsOnlyChar = ""
        Me.TxtC48.NnsSelAll = True
        Me.TxtC48.Nnsﾏｲﾅｽ = False
        Me.TxtC48.Size = New System.Drawing.Size(36, 19)
        Me.TxtC48.TabIndex = 47
        Me.TxtC48.Tag = "0"
        Me.TxtC48.Text = "123"
        Me.TxtC48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC47
        '
        Me.TxtC47.BackColor = System.Drawing.Color.White
        Me.TxtC47.Location = New System.Drawing.Point(415, 240)
        Me.TxtC47.Name = "TxtC47"
        Me.TxtC47.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC47.NnsDecimal = 0
        Me.TxtC47.NnsDefault = ""
        Me.TxtC47.NnsErrValue = False
        Me.TxtC47.NnsExitCheck = True
        Me.TxtC47.NnsFormat = ""
        Me.TxtC47.NnsMaxByte = 3
        Me.TxtC47.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC47.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC47.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC47.NnsMsg = ""
        Me.TxtC47.NnsNextFocus = True
        Me.TxtC47.NnsOnlyChar = ""
        Me.TxtC47.NnsSelAll = True
        Me.TxtC47.Nnsﾏｲﾅｽ = False
        Me.TxtC47.Size = New System.Drawing.Size(36, 19)
        Me.TxtC47.TabIndex = 46
        Me.TxtC47.Tag = "0"
        Me.TxtC47.Text = "123"
        Me.TxtC47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC46
        '
        Me.TxtC46.BackColor = System.Drawing.Color.White
        Me.TxtC46.Location = New System.Drawing.Point(415, 220)
        Me.TxtC46.Name = "TxtC46"
        Me.TxtC46.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC46.NnsDecimal = 0
        Me.TxtC46.NnsDefault = ""
        Me.TxtC46.NnsErrValue = False
        Me.TxtC46.NnsExitCheck = True
        Me.TxtC46.NnsFormat = ""
        Me.TxtC46.NnsMaxByte = 3
        Me.TxtC46.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC46.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC46.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC46.NnsMsg = ""
        Me.TxtC46.NnsNextFocus = True
        Me.TxtC46.NnsOnlyChar = ""
        Me.TxtC46.NnsSelAll = True
        Me.TxtC46.Nnsﾏｲﾅｽ = False
        Me.TxtC46.Size = New System.Drawing.Size(36, 19)
        Me.TxtC46.TabIndex = 45
        Me.TxtC46.Tag = "0"
        Me.TxtC46.Text = "123"
        Me.TxtC46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC45
        '
        Me.TxtC45.BackColor = System.Drawing.Color.White
        Me.TxtC45.Location = New System.Drawing.Point(415, 200)
        Me.TxtC45.Name = "TxtC45"
        Me.TxtC45.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC45.NnsDecimal = 0
        Me.TxtC45.NnsDefault = ""
        Me.TxtC45.NnsErrValue = False
        Me.TxtC45.NnsExitCheck = True
        Me.TxtC45.NnsFormat = ""
        Me.TxtC45.NnsMaxByte = 3
        Me.TxtC45.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC45.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC45.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC45.NnsMsg = ""
        Me.TxtC45.NnsNextFocus = True
        Me.TxtC45.NnsOnlyChar = ""
        Me.TxtC45.NnsSelAll = True
        Me.TxtC45.Nnsﾏｲﾅｽ = False
        Me.TxtC45.Size = New System.Drawing.Size(36, 19)
        Me.TxtC45.TabIndex = 44
        Me.TxtC45.Tag = "0"
        Me.TxtC45.Text = "123"
        Me.TxtC45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC44
        '
        Me.TxtC44.BackColor = System.Drawing.Color.White
        Me.TxtC44.Location = New System.Drawing.Point(415, 180)
        Me.TxtC44.Name = "TxtC44"
        Me.TxtC44.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC44.NnsDecimal = 0
        Me.TxtC44.NnsDefault = ""
        Me.TxtC44.NnsErrValue = False
        Me.TxtC44.NnsExitCheck = True
        Me.TxtC44.NnsFormat = ""
        Me.TxtC44.NnsMaxByte = 3
        Me.TxtC44.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC44.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC44.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC44.NnsMsg = ""
        Me.TxtC44.NnsNextFocus = True
        Me.TxtC44.NnsOnlyChar = ""
        Me.TxtC44.NnsSelAll = True
        Me.TxtC44.Nnsﾏｲﾅｽ = False
        Me.TxtC44.Size = New System.Drawing.Size(36, 19)
        Me.TxtC44.TabIndex = 43
        Me.TxtC44.Tag = "0"
        Me.TxtC44.Text = "123"
        Me.TxtC44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC43
        '
        Me.TxtC43.BackColor = System.Drawing.Color.White
        Me.TxtC43.Location = New System.Drawing.Point(415, 160)
        Me.TxtC43.Name = "TxtC43"
        Me.TxtC43.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC43.NnsDecimal = 0
        Me.TxtC43.NnsDefault = ""
        Me.TxtC43.NnsErrValue = False
        Me.TxtC43.NnsExitCheck = True
        Me.TxtC43.NnsFormat = ""
        Me.TxtC43.NnsMaxByte = 3
        Me.TxtC43.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC43.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC43.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC43.NnsMsg = ""
        Me.TxtC43.NnsNextFocus = True
        Me.TxtC43.NnsOnlyChar = ""
        Me.TxtC43.NnsSelAll = True
        Me.TxtC43.Nnsﾏｲﾅｽ = False
        Me.TxtC43.Size = New System.Drawing.Size(36, 19)
        Me.TxtC43.TabIndex = 42
        Me.TxtC43.Tag = "0"
        Me.TxtC43.Text = "123"
        Me.TxtC43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC42
        '
        Me.TxtC42.BackColor = System.Drawing.Color.White
        Me.TxtC42.Location = New System.Drawing.Point(415, 140)
        Me.TxtC42.Name = "TxtC42"
        Me.TxtC42.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC42.NnsDecimal = 0
        Me.TxtC42.NnsDefault = ""
        Me.TxtC42.NnsErrValue = False
        Me.TxtC42.NnsExitCheck = True
        Me.TxtC42.NnsFormat = ""
        Me.TxtC42.NnsMaxByte = 3
        Me.TxtC42.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC42.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC42.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC42.NnsMsg = ""
        Me.TxtC42.NnsNextFocus = True
        Me.TxtC42.NnsOnlyChar = ""
        Me.TxtC42.NnsSelAll = True
        Me.TxtC42.Nnsﾏｲﾅｽ = False
        Me.TxtC42.Size = New System.Drawing.Size(36, 19)
        Me.TxtC42.TabIndex = 41
        Me.TxtC42.Tag = "0"
        Me.TxtC42.Text = "123"
        Me.TxtC42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC41
        '
        Me.TxtC41.BackColor = System.Drawing.Color.White
        Me.TxtC41.Location = New System.Drawing.Point(415, 120)
        Me.TxtC41.Name = "TxtC41"
        Me.TxtC41.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC41.NnsDecimal = 0
        Me.TxtC41.NnsDefault = ""
        Me.TxtC41.NnsErrValue = False
        Me.TxtC41.NnsExitCheck = True
        Me.TxtC41.NnsFormat = ""
        Me.TxtC41.NnsMaxByte = 3
        Me.TxtC41.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC41.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC41.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC41.NnsMsg = ""
        Me.TxtC41.NnsNextFocus = True
        Me.TxtC41.NnsOnlyChar = ""
        Me.TxtC41.NnsSelAll = True
        Me.TxtC41.Nnsﾏｲﾅｽ = False
        Me.TxtC41.Size = New System.Drawing.Size(36, 19)
        Me.TxtC41.TabIndex = 40
        Me.TxtC41.Tag = "0"
        Me.TxtC41.Text = "123"
        Me.TxtC41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC20
        '
        Me.TxtC20.BackColor = System.Drawing.Color.White
        Me.TxtC20.Location = New System.Drawing.Point(127, 508)
        Me.TxtC20.Name = "TxtC20"
        Me.TxtC20.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC20.NnsDecimal = 0
        Me.TxtC20.NnsDefault = ""
        Me.TxtC20.NnsErrValue = False
        Me.TxtC20.NnsExitCheck = True
        Me.TxtC20.NnsFormat = ""
        Me.TxtC20.NnsMaxByte = 3
        Me.TxtC20.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC20.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC20.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC20.NnsMsg = ""
        Me.TxtC20.NnsNextFocus = True
        Me.TxtC20.NnsOnlyChar = ""
        Me.TxtC20.NnsSelAll = True
        Me.TxtC20.Nnsﾏｲﾅｽ = False
        Me.TxtC20.Size = New System.Drawing.Size(36, 19)
        Me.TxtC20.TabIndex = 19
        Me.TxtC20.Tag = "0"
        Me.TxtC20.Text = "123"
        Me.TxtC20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC19
        '
        Me.TxtC19.BackColor = System.Drawing.Color.White
        Me.TxtC19.Location = New System.Drawing.Point(127, 488)
        Me.TxtC19.Name = "TxtC19"
        Me.TxtC19.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC19.NnsDecimal = 0
        Me.TxtC19.NnsDefault = ""
        Me.TxtC19.NnsErrValue = False
        Me.TxtC19.NnsExitCheck = True
        Me.TxtC19.NnsFormat = ""
        Me.TxtC19.NnsMaxByte = 3
        Me.TxtC19.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC19.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC19.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC19.NnsMsg = ""
        Me.TxtC19.NnsNextFocus = True
        Me.TxtC19.NnsOnlyChar = ""
        Me.TxtC19.NnsSelAll = True
        Me.TxtC19.Nnsﾏｲﾅｽ = False
        Me.TxtC19.Size = New System.Drawing.Size(36, 19)
        Me.TxtC19.TabIndex = 18
        Me.TxtC19.Tag = "0"
        Me.TxtC19.Text = "123"
        Me.TxtC19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC18
        '
        Me.TxtC18.BackColor = System.Drawing.Color.White
        Me.TxtC18.Location = New System.Drawing.Point(127, 468)
        Me.TxtC18.Name = "TxtC18"
        Me.TxtC18.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC18.NnsDecimal = 0
        Me.TxtC18.NnsDefault = ""
        Me.TxtC18.NnsErrValue = False
        Me.TxtC18.NnsExitCheck = True
        Me.TxtC18.NnsFormat = ""
        Me.TxtC18.NnsMaxByte = 3
        Me.TxtC18.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC18.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC18.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC18.NnsMsg = ""
        Me.TxtC18.NnsNextFocus = True
        Me.TxtC18.NnsOnlyChar = ""
        Me.TxtC18.NnsSelAll = True
        Me.TxtC18.Nnsﾏｲﾅｽ = False
        Me.TxtC18.Size = New System.Drawing.Size(36, 19)
        Me.TxtC18.TabIndex = 17
        Me.TxtC18.Tag = "0"
        Me.TxtC18.Text = "123"
        Me.TxtC18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC17
        '
        Me.TxtC17.BackColor = System.Drawing.Color.White
        Me.TxtC17.Location = New System.Drawing.Point(127, 448)
        Me.TxtC17.Name = "TxtC17"
        Me.TxtC17.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC17.NnsDecimal = 0
        Me.TxtC17.NnsDefault = ""
        Me.TxtC17.NnsErrValue = False
        Me.TxtC17.NnsExitCheck = True
        Me.TxtC17.NnsFormat = ""
        Me.TxtC17.NnsMaxByte = 3
        Me.TxtC17.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC17.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC17.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC17.NnsMsg = ""
        Me.TxtC17.NnsNextFocus = True
        Me.TxtC17.NnsOnlyChar = ""
        Me.TxtC17.NnsSelAll = True
        Me.TxtC17.Nnsﾏｲﾅｽ = False
        Me.TxtC17.Size = New System.Drawing.Size(36, 19)
        Me.TxtC17.TabIndex = 16
        Me.TxtC17.Tag = "0"
        Me.TxtC17.Text = "123"
        Me.TxtC17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC16
        '
        Me.TxtC16.BackColor = System.Drawing.Color.White
        Me.TxtC16.Location = New System.Drawing.Point(127, 428)
        Me.TxtC16.Name = "TxtC16"
        Me.TxtC16.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC16.NnsDecimal = 0
        Me.TxtC16.NnsDefault = ""
        Me.TxtC16.NnsErrValue = False
        Me.TxtC16.NnsExitCheck = True
        Me.TxtC16.NnsFormat = ""
        Me.TxtC16.NnsMaxByte = 3
        Me.TxtC16.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC16.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC16.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC16.NnsMsg = ""
        Me.TxtC16.NnsNextFocus = True
        Me.TxtC16.NnsOnlyChar = ""
        Me.TxtC16.NnsSelAll = True
        Me.TxtC16.Nnsﾏｲﾅｽ = False
        Me.TxtC16.Size = New System.Drawing.Size(36, 19)
        Me.TxtC16.TabIndex = 15
        Me.TxtC16.Tag = "0"
        Me.TxtC16.Text = "123"
        Me.TxtC16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC15
        '
        Me.TxtC15.BackColor = System.Drawing.Color.White
        Me.TxtC15.Location = New System.Drawing.Point(127, 408)
        Me.TxtC15.Name = "TxtC15"
        Me.TxtC15.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC15.NnsDecimal = 0
        Me.TxtC15.NnsDefault = ""
        Me.TxtC15.NnsErrValue = False
        Me.TxtC15.NnsExitCheck = True
        Me.TxtC15.NnsFormat = ""
        Me.TxtC15.NnsMaxByte = 3
        Me.TxtC15.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC15.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC15.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC15.NnsMsg = ""
        Me.TxtC15.NnsNextFocus = True
        Me.TxtC15.NnsOnlyChar = ""
        Me.TxtC15.NnsSelAll = True
        Me.TxtC15.Nnsﾏｲﾅｽ = False
        Me.TxtC15.Size = New System.Drawing.Size(36, 19)
        Me.TxtC15.TabIndex = 14
        Me.TxtC15.Tag = "0"
        Me.TxtC15.Text = "123"
        Me.TxtC15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC14
        '
        Me.TxtC14.BackColor = System.Drawing.Color.White
        Me.TxtC14.Location = New System.Drawing.Point(127, 388)
        Me.TxtC14.Name = "TxtC14"
        Me.TxtC14.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC14.NnsDecimal = 0
        Me.TxtC14.NnsDefault = ""
        Me.TxtC14.NnsErrValue = False
        Me.TxtC14.NnsExitCheck = True
        Me.TxtC14.NnsFormat = ""
        Me.TxtC14.NnsMaxByte = 3
        Me.TxtC14.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC14.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC14.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC14.NnsMsg = ""
        Me.TxtC14.NnsNextFocus = True
        Me.TxtC14.NnsOnlyChar = ""
        Me.TxtC14.NnsSelAll = True
        Me.TxtC14.Nnsﾏｲﾅｽ = False
        Me.TxtC14.Size = New System.Drawing.Size(36, 19)
        Me.TxtC14.TabIndex = 13
        Me.TxtC14.Tag = "0"
        Me.TxtC14.Text = "123"
        Me.TxtC14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC13
        '
        Me.TxtC13.BackColor = System.Drawing.Color.White
        Me.TxtC13.Location = New System.Drawing.Point(127, 368)
        Me.TxtC13.Name = "TxtC13"
        Me.TxtC13.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC13.NnsDecimal = 0
        Me.TxtC13.NnsDefault = ""
        Me.TxtC13.NnsErrValue = False
        Me.TxtC13.NnsExitCheck = True
        Me.TxtC13.NnsFormat = ""
        Me.TxtC13.NnsMaxByte = 3
        Me.TxtC13.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC13.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC13.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC13.NnsMsg = ""
        Me.TxtC13.NnsNextFocus = True
        Me.TxtC13.NnsOnlyChar = ""
        Me.TxtC13.NnsSelAll = True
        Me.TxtC13.Nnsﾏｲﾅｽ = False
        Me.TxtC13.Size = New System.Drawing.Size(36, 19)
        Me.TxtC13.TabIndex = 12
        Me.TxtC13.Tag = "0"
        Me.TxtC13.Text = "123"
        Me.TxtC13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC12
        '
        Me.TxtC12.BackColor = System.Drawing.Color.White
        Me.TxtC12.Location = New System.Drawing.Point(127, 348)
        Me.TxtC12.Name = "TxtC12"
        Me.TxtC12.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC12.NnsDecimal = 0
        Me.TxtC12.NnsDefault = ""
        Me.TxtC12.NnsErrValue = False
        Me.TxtC12.NnsExitCheck = True
        Me.TxtC12.NnsFormat = ""
        Me.TxtC12.NnsMaxByte = 3
        Me.TxtC12.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC12.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC12.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC12.NnsMsg = ""
        Me.TxtC12.NnsNextFocus = True
        Me.TxtC12.NnsOnlyChar = ""
        Me.TxtC12.NnsSelAll = True
        Me.TxtC12.Nnsﾏｲﾅｽ = False
        Me.TxtC12.Size = New System.Drawing.Size(36, 19)
        Me.TxtC12.TabIndex = 11
        Me.TxtC12.Tag = "0"
        Me.TxtC12.Text = "123"
        Me.TxtC12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC11
        '
        Me.TxtC11.BackColor = System.Drawing.Color.White
        Me.TxtC11.Location = New System.Drawing.Point(127, 328)
        Me.TxtC11.Name = "TxtC11"
        Me.TxtC11.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC11.NnsDecimal = 0
        Me.TxtC11.NnsDefault = ""
        Me.TxtC11.NnsErrValue = False
        Me.TxtC11.NnsExitCheck = True
        Me.TxtC11.NnsFormat = ""
        Me.TxtC11.NnsMaxByte = 3
        Me.TxtC11.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC11.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC11.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC11.NnsMsg = ""
        Me.TxtC11.NnsNextFocus = True
        Me.TxtC11.NnsOnlyChar = ""
        Me.TxtC11.NnsSelAll = True
        Me.TxtC11.Nnsﾏｲﾅｽ = False
        Me.TxtC11.Size = New System.Drawing.Size(36, 19)
        Me.TxtC11.TabIndex = 10
        Me.TxtC11.Tag = "0"
        Me.TxtC11.Text = "123"
        Me.TxtC11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC10
        '
        Me.TxtC10.BackColor = System.Drawing.Color.White
        Me.TxtC10.Location = New System.Drawing.Point(127, 300)
        Me.TxtC10.Name = "TxtC10"
        Me.TxtC10.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC10.NnsDecimal = 0
        Me.TxtC10.NnsDefault = ""
        Me.TxtC10.NnsErrValue = False
        Me.TxtC10.NnsExitCheck = True
        Me.TxtC10.NnsFormat = ""
        Me.TxtC10.NnsMaxByte = 3
        Me.TxtC10.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC10.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC10.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC10.NnsMsg = ""
        Me.TxtC10.NnsNextFocus = True
        Me.TxtC10.NnsOnlyChar = ""
        Me.TxtC10.NnsSelAll = True
        Me.TxtC10.Nnsﾏｲﾅｽ = False
        Me.TxtC10.Size = New System.Drawing.Size(36, 19)
        Me.TxtC10.TabIndex = 9
        Me.TxtC10.Tag = "0"
        Me.TxtC10.Text = "123"
        Me.TxtC10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC09
        '
        Me.TxtC09.BackColor = System.Drawing.Color.White
        Me.TxtC09.Location = New System.Drawing.Point(127, 280)
        Me.TxtC09.Name = "TxtC09"
        Me.TxtC09.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC09.NnsDecimal = 0
        Me.TxtC09.NnsDefault = ""
        Me.TxtC09.NnsErrValue = False
        Me.TxtC09.NnsExitCheck = True
        Me.TxtC09.NnsFormat = ""
        Me.TxtC09.NnsMaxByte = 3
        Me.TxtC09.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC09.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC09.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC09.NnsMsg = ""
        Me.TxtC09.NnsNextFocus = True
        Me.TxtC09.NnsOnlyChar = ""
        Me.TxtC09.NnsSelAll = True
        Me.TxtC09.Nnsﾏｲﾅｽ = False
        Me.TxtC09.Size = New System.Drawing.Size(36, 19)
        Me.TxtC09.TabIndex = 8
        Me.TxtC09.Tag = "0"
        Me.TxtC09.Text = "123"
        Me.TxtC09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC08
        '
        Me.TxtC08.BackColor = System.Drawing.Color.White
        Me.TxtC08.Location = New System.Drawing.Point(127, 260)
        Me.TxtC08.Name = "TxtC08"
        Me.TxtC08.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC08.NnsDecimal = 0
        Me.TxtC08.NnsDefault = ""
        Me.TxtC08.NnsErrValue = False
        Me.TxtC08.NnsExitCheck = True
        Me.TxtC08.NnsFormat = ""
        Me.TxtC08.NnsMaxByte = 3
        Me.TxtC08.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC08.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC08.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC08.NnsMsg = ""
        Me.TxtC08.NnsNextFocus = True
        Me.TxtC08.NnsOnlyChar = ""
        Me.TxtC08.NnsSelAll = True
        Me.TxtC08.Nnsﾏｲﾅｽ = False
        Me.TxtC08.Size = New System.Drawing.Size(36, 19)
        Me.TxtC08.TabIndex = 7
        Me.TxtC08.Tag = "0"
        Me.TxtC08.Text = "123"
        Me.TxtC08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC07
        '
        Me.TxtC07.BackColor = System.Drawing.Color.White
        Me.TxtC07.Location = New System.Drawing.Point(127, 240)
        Me.TxtC07.Name = "TxtC07"
        Me.TxtC07.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC07.NnsDecimal = 0
        Me.TxtC07.NnsDefault = ""
        Me.TxtC07.NnsErrValue = False
        Me.TxtC07.NnsExitCheck = True
        Me.TxtC07.NnsFormat = ""
        Me.TxtC07.NnsMaxByte = 3
        Me.TxtC07.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC07.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC07.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC07.NnsMsg = ""
        Me.TxtC07.NnsNextFocus = True
        Me.TxtC07.NnsOnlyChar = ""
        Me.TxtC07.NnsSelAll = True
        Me.TxtC07.Nnsﾏｲﾅｽ = False
        Me.TxtC07.Size = New System.Drawing.Size(36, 19)
        Me.TxtC07.TabIndex = 6
        Me.TxtC07.Tag = "0"
        Me.TxtC07.Text = "123"
        Me.TxtC07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC06
        '
        Me.TxtC06.BackColor = System.Drawing.Color.White
        Me.TxtC06.Location = New System.Drawing.Point(127, 220)
        Me.TxtC06.Name = "TxtC06"
        Me.TxtC06.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC06.NnsDecimal = 0
        Me.TxtC06.NnsDefault = ""
        Me.TxtC06.NnsErrValue = False
        Me.TxtC06.NnsExitCheck = True
        Me.TxtC06.NnsFormat = ""
        Me.TxtC06.NnsMaxByte = 3
        Me.TxtC06.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC06.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC06.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC06.NnsMsg = ""
        Me.TxtC06.NnsNextFocus = True
        Me.TxtC06.NnsOnlyChar = ""
        Me.TxtC06.NnsSelAll = True
        Me.TxtC06.Nnsﾏｲﾅｽ = False
        Me.TxtC06.Size = New System.Drawing.Size(36, 19)
        Me.TxtC06.TabIndex = 5
        Me.TxtC06.Tag = "0"
        Me.TxtC06.Text = "123"
        Me.TxtC06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC05
        '
        Me.TxtC05.BackColor = System.Drawing.Color.White
        Me.TxtC05.Location = New System.Drawing.Point(127, 200)
        Me.TxtC05.Name = "TxtC05"
        Me.TxtC05.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC05.NnsDecimal = 0
        Me.TxtC05.NnsDefault = ""
        Me.TxtC05.NnsErrValue = False
        Me.TxtC05.NnsExitCheck = True
        Me.TxtC05.NnsFormat = ""
        Me.TxtC05.NnsMaxByte = 3
        Me.TxtC05.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC05.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC05.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC05.NnsMsg = ""
        Me.TxtC05.NnsNextFocus = True
        Me.TxtC05.NnsOnlyChar = ""
        Me.TxtC05.NnsSelAll = True
        Me.TxtC05.Nnsﾏｲﾅｽ = False
        Me.TxtC05.Size = New System.Drawing.Size(36, 19)
        Me.TxtC05.TabIndex = 4
        Me.TxtC05.Tag = "0"
        Me.TxtC05.Text = "123"
        Me.TxtC05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC04
        '
        Me.TxtC04.BackColor = System.Drawing.Color.White
        Me.TxtC04.Location = New System.Drawing.Point(127, 180)
        Me.TxtC04.Name = "TxtC04"
        Me.TxtC04.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC04.NnsDecimal = 0
        Me.TxtC04.NnsDefault = ""
        Me.TxtC04.NnsErrValue = False
        Me.TxtC04.NnsExitCheck = True
        Me.TxtC04.NnsFormat = ""
        Me.TxtC04.NnsMaxByte = 3
        Me.TxtC04.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC04.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC04.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC04.NnsMsg = ""
        Me.TxtC04.NnsNextFocus = True
        Me.TxtC04.NnsOnlyChar = ""
        Me.TxtC04.NnsSelAll = True
        Me.TxtC04.Nnsﾏｲﾅｽ = False
        Me.TxtC04.Size = New System.Drawing.Size(36, 19)
        Me.TxtC04.TabIndex = 3
        Me.TxtC04.Tag = "0"
        Me.TxtC04.Text = "123"
        Me.TxtC04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC03
        '
        Me.TxtC03.BackColor = System.Drawing.Color.White
        Me.TxtC03.Location = New System.Drawing.Point(127, 160)
        Me.TxtC03.Name = "TxtC03"
        Me.TxtC03.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC03.NnsDecimal = 0
        Me.TxtC03.NnsDefault = ""
        Me.TxtC03.NnsErrValue = False
        Me.TxtC03.NnsExitCheck = True
        Me.TxtC03.NnsFormat = ""
        Me.TxtC03.NnsMaxByte = 3
        Me.TxtC03.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC03.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC03.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC03.NnsMsg = ""
        Me.TxtC03.NnsNextFocus = True
        Me.TxtC03.NnsOnlyChar = ""
        Me.TxtC03.NnsSelAll = True
        Me.TxtC03.Nnsﾏｲﾅｽ = False
        Me.TxtC03.Size = New System.Drawing.Size(36, 19)
        Me.TxtC03.TabIndex = 2
        Me.TxtC03.Tag = "0"
        Me.TxtC03.Text = "123"
        Me.TxtC03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC02
        '
        Me.TxtC02.BackColor = System.Drawing.Color.White
        Me.TxtC02.CausesValidation = False
        Me.TxtC02.Location = New System.Drawing.Point(127, 140)
        Me.TxtC02.Name = "TxtC02"
        Me.TxtC02.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUMBER_CHAR
        Me.TxtC02.NnsDecimal = 0
        Me.TxtC02.NnsDefault = ""
        Me.TxtC02.NnsErrValue = False
        Me.TxtC02.NnsExitCheck = True
        Me.TxtC02.NnsFormat = ""
        Me.TxtC02.NnsMaxByte = 3
        Me.TxtC02.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC02.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC02.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_MODE
        Me.TxtC02.NnsMsg = ""
        Me.TxtC02.NnsNextFocus = True
        Me.TxtC02.NnsOnlyChar = ""
        Me.TxtC02.NnsSelAll = True
        Me.TxtC02.Nnsﾏｲﾅｽ = False
        Me.TxtC02.Size = New System.Drawing.Size(36, 19)
        Me.TxtC02.TabIndex = 1
        Me.TxtC02.Tag = "0"
        Me.TxtC02.Text = "123"
        Me.TxtC02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

End Class
