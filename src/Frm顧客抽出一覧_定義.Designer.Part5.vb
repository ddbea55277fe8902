Partial Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'TxtC90
        '
        Me.TxtC90.NnsDecimal = 0
        Me.TxtC90.NnsDefault = ""
        Me.TxtC90.NnsErrValue = False
        Me.TxtC90.NnsExitCheck = True
        Me.TxtC90.NnsFormat = ""
        Me.TxtC90.NnsMaxByte = 3
        Me.TxtC90.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC90.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC90.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC90.NnsMsg = ""
        Me.TxtC90.NnsNextFocus = True
        Me.TxtC90.NnsOnlyChar = ""
        Me.TxtC90.NnsSelAll = True
        Me.TxtC90.Nnsﾏｲﾅｽ = False
        Me.TxtC90.Size = New System.Drawing.Size(36, 19)
        Me.TxtC90.TabIndex = 89
        Me.TxtC90.Tag = "0"
        Me.TxtC90.Text = "123"
        Me.TxtC90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC90.UseWaitCursor = True
        Me.TxtC90.Visible = False
        '
        'TxtC89
        '
        Me.TxtC89.BackColor = System.Drawing.Color.White
        Me.TxtC89.Location = New System.Drawing.Point(707, 280)
        Me.TxtC89.Name = "TxtC89"
        Me.TxtC89.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC89.NnsDecimal = 0
        Me.TxtC89.NnsDefault = ""
        Me.TxtC89.NnsErrValue = False
        Me.TxtC89.NnsExitCheck = True
        Me.TxtC89.NnsFormat = ""
        Me.TxtC89.NnsMaxByte = 3
        Me.TxtC89.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC89.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC89.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC89.NnsMsg = ""
        Me.TxtC89.NnsNextFocus = True
        Me.TxtC89.NnsOnlyChar = ""
        Me.TxtC89.NnsSelAll = True
        Me.TxtC89.Nnsﾏｲﾅｽ = False
        Me.TxtC89.Size = New System.Drawing.Size(36, 19)
        Me.TxtC89.TabIndex = 88
        Me.TxtC89.Tag = "0"
        Me.TxtC89.Text = "123"
        Me.TxtC89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC89.UseWaitCursor = True
        Me.TxtC89.Visible = False
        '
        'TxtC88
        '
        Me.TxtC88.BackColor = System.Drawing.Color.White
        Me.TxtC88.Location = New System.Drawing.Point(707, 260)
        Me.TxtC88.Name = "TxtC88"
        Me.TxtC88.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC88.NnsDecimal = 0
        Me.TxtC88.NnsDefault = ""
        Me.TxtC88.NnsErrValue = False
        Me.TxtC88.NnsExitCheck = True
        Me.TxtC88.NnsFormat = ""
        Me.TxtC88.NnsMaxByte = 3
        Me.TxtC88.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC88.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC88.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC88.NnsMsg = ""
        Me.TxtC88.NnsNextFocus = True
        Me.TxtC88.NnsOnlyChar = ""
        Me.TxtC88.NnsSelAll = True
        Me.TxtC88.Nnsﾏｲﾅｽ = False
        Me.TxtC88.Size = New System.Drawing.Size(36, 19)
        Me.TxtC88.TabIndex = 87
        Me.TxtC88.Tag = "0"
        Me.TxtC88.Text = "123"
        Me.TxtC88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC88.UseWaitCursor = True
        Me.TxtC88.Visible = False
        '
        'TxtC87
        '
        Me.TxtC87.BackColor = System.Drawing.Color.White
        Me.TxtC87.Location = New System.Drawing.Point(707, 240)
        Me.TxtC87.Name = "TxtC87"
        Me.TxtC87.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC87.NnsDecimal = 0
        Me.TxtC87.NnsDefault = ""
        Me.TxtC87.NnsErrValue = False
        Me.TxtC87.NnsExitCheck = True
        Me.TxtC87.NnsFormat = ""
        Me.TxtC87.NnsMaxByte = 3
        Me.TxtC87.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC87.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC87.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC87.NnsMsg = ""
        Me.TxtC87.NnsNextFocus = True
        Me.TxtC87.NnsOnlyChar = ""
        Me.TxtC87.NnsSelAll = True
        Me.TxtC87.Nnsﾏｲﾅｽ = False
        Me.TxtC87.Size = New System.Drawing.Size(36, 19)
        Me.TxtC87.TabIndex = 86
        Me.TxtC87.Tag = "0"
        Me.TxtC87.Text = "123"
        Me.TxtC87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC87.UseWaitCursor = True
        Me.TxtC87.Visible = False
        '
        'TxtC86
        '
        Me.TxtC86.BackColor = System.Drawing.Color.White
        Me.TxtC86.Location = New System.Drawing.Point(707, 220)
        Me.TxtC86.Name = "TxtC86"
        Me.TxtC86.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC86.NnsDecimal = 0
        Me.TxtC86.NnsDefault = ""
        Me.TxtC86.NnsErrValue = False
        Me.TxtC86.NnsExitCheck = True
        Me.TxtC86.NnsFormat = ""
        Me.TxtC86.NnsMaxByte = 3
        Me.TxtC86.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC86.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC86.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC86.NnsMsg = ""
        Me.TxtC86.NnsNextFocus = True
        Me.TxtC86.NnsOnlyChar = ""
        Me.TxtC86.NnsSelAll = True
        Me.TxtC86.Nnsﾏｲﾅｽ = False
        Me.TxtC86.Size = New System.Drawing.Size(36, 19)
        Me.TxtC86.TabIndex = 85
        Me.TxtC86.Tag = "0"
        Me.TxtC86.Text = "123"
        Me.TxtC86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC86.UseWaitCursor = True
        Me.TxtC86.Visible = False
        '
        'TxtC85
        '
        Me.TxtC85.BackColor = System.Drawing.Color.White
        Me.TxtC85.Location = New System.Drawing.Point(707, 200)
        Me.TxtC85.Name = "TxtC85"
        Me.TxtC85.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC85.NnsDecimal = 0
        Me.TxtC85.NnsDefault = ""
        Me.TxtC85.NnsErrValue = False
        Me.TxtC85.NnsExitCheck = True
        Me.TxtC85.NnsFormat = ""
        Me.TxtC85.NnsMaxByte = 3
        Me.TxtC85.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC85.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC85.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC85.NnsMsg = ""
        Me.TxtC85.NnsNextFocus = True
        Me.TxtC85.NnsOnlyChar = ""
        Me.TxtC85.NnsSelAll = True
        Me.TxtC85.Nnsﾏｲﾅｽ = False
        Me.TxtC85.Size = New System.Drawing.Size(36, 19)
        Me.TxtC85.TabIndex = 84
        Me.TxtC85.Tag = "0"
        Me.TxtC85.Text = "123"
        Me.TxtC85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC85.UseWaitCursor = True
        Me.TxtC85.Visible = False
        '
        'TxtC84
        '
        Me.TxtC84.BackColor = System.Drawing.Color.White
        Me.TxtC84.Location = New System.Drawing.Point(707, 180)
        Me.TxtC84.Name = "TxtC84"
        Me.TxtC84.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC84.NnsDecimal = 0
        Me.TxtC84.NnsDefault = ""
        Me.TxtC84.NnsErrValue = False
        Me.TxtC84.NnsExitCheck = True
        Me.TxtC84.NnsFormat = ""
        Me.TxtC84.NnsMaxByte = 3
        Me.TxtC84.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC84.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC84.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC84.NnsMsg = ""
        Me.TxtC84.NnsNextFocus = True
        Me.TxtC84.NnsOnlyChar = ""
        Me.TxtC84.NnsSelAll = True
        Me.TxtC84.Nnsﾏｲﾅｽ = False
        Me.TxtC84.Size = New System.Drawing.Size(36, 19)
        Me.TxtC84.TabIndex = 83
        Me.TxtC84.Tag = "0"
        Me.TxtC84.Text = "123"
        Me.TxtC84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC84.Visible = False
        '
        'TxtC83
        '
        Me.TxtC83.BackColor = System.Drawing.Color.White
        Me.TxtC83.Location = New System.Drawing.Point(707, 160)
        Me.TxtC83.Name = "TxtC83"
        Me.TxtC83.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC83.NnsDecimal = 0
        Me.TxtC83.NnsDefault = ""
        Me.TxtC83.NnsErrValue = False
        Me.TxtC83.NnsExitCheck = True
        Me.TxtC83.NnsFormat = ""
        Me.TxtC83.NnsMaxByte = 3
        Me.TxtC83.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC83.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC83.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC83.NnsMsg = ""
        Me.TxtC83.NnsNextFocus = True
        Me.TxtC83.NnsOnlyChar = ""
        Me.TxtC83.NnsSelAll = True
        Me.TxtC83.Nnsﾏｲﾅｽ = False
        Me.TxtC83.Size = New System.Drawing.Size(36, 19)
        Me.TxtC83.TabIndex = 82
        Me.TxtC83.Tag = "0"
        Me.TxtC83.Text = "123"
        Me.TxtC83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtC83.Visible = False
        '
        'TxtC82
        '
        Me.TxtC82.BackColor = System.Drawing.Color.White
        Me.TxtC82.Location = New System.Drawing.Point(707, 140)
        Me.TxtC82.Name = "TxtC82"
        Me.TxtC82.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC82.NnsDecimal = 0
        Me.TxtC82.NnsDefault = ""
        Me.TxtC82.NnsErrValue = False
        Me.TxtC82.NnsExitCheck = True
        Me.TxtC82.NnsFormat = ""
        Me.TxtC82.NnsMaxByte = 3
        Me.TxtC82.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC82.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC82.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC82.NnsMsg = ""
        Me.TxtC82.NnsNextFocus = True
        Me.TxtC82.NnsOnlyChar = ""
        Me.TxtC82.NnsSelAll = True
        Me.TxtC82.Nnsﾏｲﾅｽ = False
        Me.TxtC82.Size = New System.Drawing.Size(36, 19)
        Me.TxtC82.TabIndex = 81
        Me.TxtC82.Tag = "0"
        Me.TxtC82.Text = "123"
        Me.TxtC82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC81
        '
        Me.TxtC81.BackColor = System.Drawing.Color.White
        Me.TxtC81.Location = New System.Drawing.Point(707, 120)
        Me.TxtC81.Name = "TxtC81"
        Me.TxtC81.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NUM
        Me.TxtC81.NnsDecimal = 0
        Me.TxtC81.NnsDefault = ""
        Me.TxtC81.NnsErrValue = False
        Me.TxtC81.NnsExitCheck = True
        Me.TxtC81.NnsFormat = ""
        Me.TxtC81.NnsMaxByte = 3
        Me.TxtC81.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtC81.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtC81.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DISP_NUMBER_SINGLE
        Me.TxtC81.NnsMsg = ""
        Me.TxtC81.NnsNextFocus = True
        Me.TxtC81.NnsOnlyChar = ""
        Me.TxtC81.NnsSelAll = True
        Me.TxtC81.Nnsﾏｲﾅｽ = False
        Me.TxtC81.Size = New System.Drawing.Size(36, 19)
        Me.TxtC81.TabIndex = 80
        Me.TxtC81.Tag = "0"
        Me.TxtC81.Text = "123"
        Me.TxtC81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblM100
        '
        Me.lblM100.AutoEllipsis = True
        Me.lblM100.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM100.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM100.Location = New System.Drawing.Point(605, 512)
        Me.lblM100.Name = "lblM100"
        Me.lblM100.Size = New System.Drawing.Size(96, 15)
        Me.lblM100.TabIndex = 377
        Me.lblM100.Tag = "0"
        Me.lblM100.Text = "名称 :"
        Me.lblM100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM100.Visible = False
        '
        'lblM99
        '
        Me.lblM99.AutoEllipsis = True
        Me.lblM99.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM99.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM99.Location = New System.Drawing.Point(605, 492)
        Me.lblM99.Name = "lblM99"
        Me.lblM99.Size = New System.Drawing.Size(96, 15)
        Me.lblM99.TabIndex = 376
        Me.lblM99.Tag = "0"
        Me.lblM99.Text = "名称 :"
        Me.lblM99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM99.Visible = False
        '
        'lblM98
        '
        Me.lblM98.AutoEllipsis = True
        Me.lblM98.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM98.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM98.Location = New System.Drawing.Point(605, 472)
        Me.lblM98.Name = "lblM98"
        Me.lblM98.Size = New System.Drawing.Size(96, 15)
        Me.lblM98.TabIndex = 375
        Me.lblM98.Tag = "0"
        Me.lblM98.Text = "名称 :"
        Me.lblM98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM98.Visible = False
        '
        'lblM97
        '
        Me.lblM97.AutoEllipsis = True
        Me.lblM97.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM97.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM97.Location = New System.Drawing.Point(605, 452)
        Me.lblM97.Name = "lblM97"
        Me.lblM97.Size = New System.Drawing.Size(96, 15)
        Me.lblM97.TabIndex = 374
        Me.lblM97.Tag = "0"
        Me.lblM97.Text = "名称 :"
        Me.lblM97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM97.Visible = False
        '
        'lblM96
        '
        Me.lblM96.AutoEllipsis = True
        Me.lblM96.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM96.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM96.Location = New System.Drawing.Point(605, 432)
        Me.lblM96.Name = "lblM96"
        Me.lblM96.Size = New System.Drawing.Size(96, 15)
        Me.lblM96.TabIndex = 373
        Me.lblM96.Tag = "0"
        Me.lblM96.Text = "名称 :"
        Me.lblM96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM96.Visible = False
        '
        'lblM95
        '
        Me.lblM95.AutoEllipsis = True
        Me.lblM95.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM95.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM95.Location = New System.Drawing.Point(605, 412)
        Me.lblM95.Name = "lblM95"
        Me.lblM95.Size = New System.Drawing.Size(96, 15)
        Me.lblM95.TabIndex = 372
        Me.lblM95.Tag = "0"
        Me.lblM95.Text = "名称 :"
        Me.lblM95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM95.Visible = False
        '
        'lblM94
        '
        Me.lblM94.AutoEllipsis = True
        Me.lblM94.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM94.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM94.Location = New System.Drawing.Point(605, 392)
        Me.lblM94.Name = "lblM94"
        Me.lblM94.Size = New System.Drawing.Size(96, 15)
        Me.lblM94.TabIndex = 371
        Me.lblM94.Tag = "0"
        Me.lblM94.Text = "名称 :"
        Me.lblM94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM94.Visible = False
        '
        'lblM93
        '
        Me.lblM93.AutoEllipsis = True
        Me.lblM93.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM93.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM93.Location = New System.Drawing.Point(605, 372)
        Me.lblM93.Name = "lblM93"
        Me.lblM93.Size = New System.Drawing.Size(96, 15)
        Me.lblM93.TabIndex = 370
        Me.lblM93.Tag = "0"
        Me.lblM93.Text = "名称 :"
        Me.lblM93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM93.Visible = False
        '
        'lblM92
        '
        Me.lblM92.AutoEllipsis = True
        Me.lblM92.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM92.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM92.Location = New System.Drawing.Point(605, 352)
        Me.lblM92.Name = "lblM92"
        Me.lblM92.Size = New System.Drawing.Size(96, 15)
        Me.lblM92.TabIndex = 369
        Me.lblM92.Tag = "0"
        Me.lblM92.Text = "名称 :"
        Me.lblM92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM92.Visible = False
        '
        'lblM91
        '
        Me.lblM91.AutoEllipsis = True
        Me.lblM91.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM91.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM91.Location = New System.Drawing.Point(605, 332)
        Me.lblM91.Name = "lblM91"
        Me.lblM91.Size = New System.Drawing.Size(96, 15)
        Me.lblM91.TabIndex = 368
        Me.lblM91.Tag = "0"
        Me.lblM91.Text = "名称 :"
        Me.lblM91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM91.Visible = False
        '
        'lblM90
        '
        Me.lblM90.AutoEllipsis = True
        Me.lblM90.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM90.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM90.Location = New System.Drawing.Point(605, 304)
        Me.lblM90.Name = "lblM90"
        Me.lblM90.Size = New System.Drawing.Size(96, 15)
        Me.lblM90.TabIndex = 367
        Me.lblM90.Tag = "0"
        Me.lblM90.Text = "名称 :"
        Me.lblM90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM90.UseWaitCursor = True
        Me.lblM90.Visible = False
        '
        'lblM89
        '
        Me.lblM89.AutoEllipsis = True
        Me.lblM89.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM89.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM89.Location = New System.Drawing.Point(605, 284)
        Me.lblM89.Name = "lblM89"
        Me.lblM89.Size = New System.Drawing.Size(96, 15)
        Me.lblM89.TabIndex = 366
        Me.lblM89.Tag = "0"
        Me.lblM89.Text = "名称 :"
        Me.lblM89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM89.UseWaitCursor = True
        Me.lblM89.Visible = False
        '
        'lblM88
        '
        Me.lblM88.AutoEllipsis = True
        Me.lblM88.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM88.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM88.Location = New System.Drawing.Point(605, 264)
        Me.lblM88.Name = "lblM88"
        Me.lblM88.Size = New System.Drawing.Size(96, 15)
        Me.lblM88.TabIndex = 365
        Me.lblM88.Tag = "0"
        Me.lblM88.Text = "名称 :"
        Me.lblM88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM88.UseWaitCursor = True
        Me.lblM88.Visible = False
        '
        'lblM87
        '
        Me.lblM87.AutoEllipsis = True
        Me.lblM87.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM87.Location = New System.Drawing.Point(605, 244)
        Me.lblM87.Name = "lblM87"
        Me.lblM87.Size = New System.Drawing.Size(96, 15)
        Me.lblM87.TabIndex = 364
        Me.lblM87.Tag = "0"
        Me.lblM87.Text = "名称 :"
        Me.lblM87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM87.UseWaitCursor = True
        Me.lblM87.Visible = False
        '
        'lblM86
        '
        Me.lblM86.AutoEllipsis = True
        Me.lblM86.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM86.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM86.Location = New System.Drawing.Point(605, 224)
        Me.lblM86.Name = "lblM86"
        Me.lblM86.Size = New System.Drawing.Size(96, 15)
        Me.lblM86.TabIndex = 363
        Me.lblM86.Tag = "0"
        Me.lblM86.Text = "名称 :"
        Me.lblM86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM86.UseWaitCursor = True
        Me.lblM86.Visible = False
        '
        'lblM85
        '
        Me.lblM85.AutoEllipsis = True
        Me.lblM85.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM85.Location = New System.Drawing.Point(605, 204)
        Me.lblM85.Name = "lblM85"
        Me.lblM85.Size = New System.Drawing.Size(96, 15)
        Me.lblM85.TabIndex = 362
        Me.lblM85.Tag = "0"
        Me.lblM85.Text = "名称 :"
        Me.lblM85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM85.UseWaitCursor = True
        Me.lblM85.Visible = False
        '
        'lblM84
        '
        Me.lblM84.AutoEllipsis = True
        Me.lblM84.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM84.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM84.Location = New System.Drawing.Point(605, 184)
        Me.lblM84.Name = "lblM84"
        Me.lblM84.Size = New System.Drawing.Size(96, 15)
        Me.lblM84.TabIndex = 361
        Me.lblM84.Tag = "0"
        Me.lblM84.Text = "名称 :"
        Me.lblM84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM84.Visible = False
        '
        'lblM83
        '
        Me.lblM83.AutoEllipsis = True
        Me.lblM83.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM83.Location = New System.Drawing.Point(605, 164)
        Me.lblM83.Name = "lblM83"
        Me.lblM83.Size = New System.Drawing.Size(96, 15)
        Me.lblM83.TabIndex = 360
        Me.lblM83.Tag = "0"
        Me.lblM83.Text = "名称 :"
        Me.lblM83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM83.Visible = False
        '
        'lblM82
        '
        Me.lblM82.AutoEllipsis = True
        Me.lblM82.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM82.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM82.Location = New System.Drawing.Point(605, 144)
        Me.lblM82.Name = "lblM82"
        Me.lblM82.Size = New System.Drawing.Size(96, 15)
        Me.lblM82.TabIndex = 359
        Me.lblM82.Tag = "0"
        Me.lblM82.Text = "名称 :"
        Me.lblM82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM81
        '
        Me.lblM81.AutoEllipsis = True
        Me.lblM81.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM81.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM81.Location = New System.Drawing.Point(605, 124)
        Me.lblM81.Name = "lblM81"
        Me.lblM81.Size = New System.Drawing.Size(96, 15)
        Me.lblM81.TabIndex = 358
        Me.lblM81.Tag = "0"
        Me.lblM81.Text = "名称 :"
        Me.lblM81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frm顧客抽出一覧_定義
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(797, 651)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtC100)
        Me.Controls.Add(Me.TxtC99)
        Me.Controls.Add(Me.TxtC98)
        Me.Controls.Add(Me.TxtC97)
        Me.Controls.Add(Me.TxtC96)
        Me.Controls.Add(Me.TxtC95)
        Me.Controls.Add(Me.TxtC94)
        Me.Controls.Add(Me.TxtC93)
        Me.Controls.Add(Me.TxtC92)
        Me.Controls.Add(Me.TxtC91)
        Me.Controls.Add(Me.TxtC90)
        Me.Controls.Add(Me.TxtC89)
        Me.Controls.Add(Me.TxtC88)
        Me.Controls.Add(Me.TxtC87)
        Me.Controls.Add(Me.TxtC86)
        Me.Controls.Add(Me.TxtC85)
        Me.Controls.Add(Me.TxtC84)
        Me.Controls.Add(Me.TxtC83)
        Me.Controls.Add(Me.TxtC82)
        Me.Controls.Add(Me.TxtC81)
        Me.Controls.Add(Me.lblM100)
        Me.Controls.Add(Me.lblM99)
        Me.Controls.Add(Me.lblM98)
        Me.Controls.Add(Me.lblM97)
        Me.Controls.Add(Me.lblM96)
        Me.Controls.Add(Me.lblM95)
        Me.Controls.Add(Me.lblM94)
        Me.Controls.Add(Me.lblM93)
        Me.Controls.Add(Me.lblM92)
        Me.Controls.Add(Me.lblM91)
        Me.Controls.Add(Me.lblM90)
        Me.Controls.Add(Me.lblM89)
        Me.Controls.Add(Me.lblM88)
        Me.Controls.Add(Me.lblM87)
        Me.Controls.Add(Me.lblM86)
        Me.Controls.Add(Me.lblM85)
        Me.Controls.Add(Me.lblM84)
        Me.Controls.Add(Me.lblM83)
        Me.Controls.Add(Me.lblM82)
        Me.Controls.Add(Me.lblM81)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.TxtC80)
        Me.Controls.Add(Me.TxtC79)
        Me.Controls.Add(Me.TxtC78)
        Me.Controls.Add(Me.TxtC77)
        Me.Controls.Add(Me.TxtC76)
        Me.Controls.Add(Me.TxtC75)
        Me.Controls.Add(Me.TxtC74)
        Me.Controls.Add(Me.TxtC73)
        Me.Controls.Add(Me.TxtC72)
        Me.Controls.Add(Me.TxtC71)
        Me.Controls.Add(Me.TxtC70)
        Me.Controls.Add(Me.TxtC69)
        Me.Controls.Add(Me.TxtC68)
        Me.Controls.Add(Me.TxtC67)
        Me.Controls.Add(Me.TxtC66)
        Me.Controls.Add(Me.TxtC65)
        Me.Controls.Add(Me.TxtC64)
        Me.Controls.Add(Me.TxtC63)
        Me.Controls.Add(Me.TxtC62)
        Me.Controls.Add(Me.TxtC61)
        Me.Controls.Add(Me.TxtC20)
        Me.Controls.Add(Me.TxtC19)
        Me.Controls.Add(Me.TxtC18)
        Me.Controls.Add(Me.TxtC17)
        Me.Controls.Add(Me.TxtC16)
        Me.Controls.Add(Me.TxtC15)
        Me.Controls.Add(Me.TxtC14)
        Me.Controls.Add(Me.TxtC13)
        Me.Controls.Add(Me.TxtC12)
        Me.Controls.Add(Me.TxtC11)
        Me.Controls.Add(Me.TxtC10)
        Me.Controls.Add(Me.TxtC09)
        Me.Controls.Add(Me.TxtC08)
        Me.Controls.Add(Me.TxtC07)
        Me.Controls.Add(Me.TxtC06)
        Me.Controls.Add(Me.TxtC05)
        Me.Controls.Add(Me.TxtC04)
        Me.Controls.Add(Me.TxtC03)
        Me.Controls.Add(Me.TxtC02)
        Me.Controls.Add(Me.TxtC01)
        Me.Controls.Add(Me.TxtC60)
        Me.Controls.Add(Me.TxtC59)
        Me.Controls.Add(Me.TxtC58)
        Me.Controls.Add(Me.TxtC57)
        Me.Controls.Add(Me.TxtC56)
        Me.Controls.Add(Me.TxtC55)
        Me.Controls.Add(Me.TxtC54)
        Me.Controls.Add(Me.TxtC53)
        Me.Controls.Add(Me.TxtC52)
        Me.Controls.Add(Me.TxtC51)
        Me.Controls.Add(Me.TxtC50)
        Me.Controls.Add(Me.TxtC49)
        Me.Controls.Add(Me.TxtC48)
        Me.Controls.Add(Me.TxtC47)
        Me.Controls.Add(Me.TxtC46)
        Me.Controls.Add(Me.TxtC45)
        Me.Controls.Add(Me.TxtC44)
        Me.Controls.Add(Me.TxtC43)
        Me.Controls.Add(Me.TxtC42)
        Me.Controls.Add(Me.TxtC41)
        Me.Controls.Add(Me.TxtC40)
        Me.Controls.Add(Me.TxtC39)
        Me.Controls.Add(Me.TxtC38)
        Me.Controls.Add(Me.TxtC37)
        Me.Controls.Add(Me.TxtC36)
        Me.Controls.Add(Me.TxtC35)
        Me.Controls.Add(Me.TxtC34)
        Me.Controls.Add(Me.TxtC33)
        Me.Controls.Add(Me.TxtC32)
        Me.Controls.Add(Me.TxtC31)
        Me.Controls.Add(Me.TxtC30)
        Me.Controls.Add(Me.TxtC29)
        Me.Controls.Add(Me.TxtC28)
        Me.Controls.Add(Me.TxtC27)
        Me.Controls.Add(Me.TxtC26)
        Me.Controls.Add(Me.TxtC25)
        Me.Controls.Add(Me.TxtC24)
        Me.Controls.Add(Me.TxtC23)
        Me.Controls.Add(Me.TxtC22)
        Me.Controls.Add(Me.TxtC21)
        Me.Controls.Add(Me.lblM80)
        Me.Controls.Add(Me.lblM79)
        Me.Controls.Add(Me.lblM78)
        Me.Controls.Add(Me.lblM77)
        Me.Controls.Add(Me.lblM76)
        Me.Controls.Add(Me.lblM75)
        Me.Controls.Add(Me.lblM74)
        Me.Controls.Add(Me.lblM73)
        Me.Controls.Add(Me.lblM72)
        Me.Controls.Add(Me.lblM71)
        Me.Controls.Add(Me.lblM70)
        Me.Controls.Add(Me.lblM69)
        Me.Controls.Add(Me.lblM68)
        Me.Controls.Add(Me.lblM67)
        Me.Controls.Add(Me.lblM66)
        Me.Controls.Add(Me.lblM65)
        Me.Controls.Add(Me.lblM64)
        Me.Controls.Add(Me.lblM63)
        Me.Controls.Add(Me.lblM62)
        Me.Controls.Add(Me.lblM60)
        Me.Controls.Add(Me.lblM59)
        Me.Controls.Add(Me.lblM58)
        Me.Controls.Add(Me.lblM57)
        Me.Controls.Add(Me.lblM56)
        Me.Controls.Add(Me.lblM55)
        Me.Controls.Add(Me.lblM54)
        Me.Controls.Add(Me.lblM53)
        Me.Controls.Add(Me.lblM52)
        Me.Controls.Add(Me.lblM51)
        Me.Controls.Add(Me.lblM50)
        Me.Controls.Add(Me.lblM49)
        Me.Controls.Add(Me.lblM48)
        Me.Controls.Add(Me.lblM47)
        Me.Controls.Add(Me.lblM46)
        Me.Controls.Add(Me.lblM45)
        Me.Controls.Add(Me.lblM44)
        Me.Controls.Add(Me.lblM43)
        Me.Controls.Add(Me.lblM42)
        Me.Controls.Add(Me.lblM40)
        Me.Controls.Add(Me.lblM39)
        Me.Controls.Add(Me.lblM38)
        Me.Controls.Add(Me.lblM37)
        Me.Controls.Add(Me.lblM36)
        Me.Controls.Add(Me.lblM35)
        Me.Controls.Add(Me.lblM34)
        Me.Controls.Add(Me.lblM33)
        Me.Controls.Add(Me.lblM32)
        Me.Controls.Add(Me.lblM31)
        Me.Controls.Add(Me.lblM30)
        Me.Controls.Add(Me.lblM29)
        Me.Controls.Add(Me.lblM28)
        Me.Controls.Add(Me.lblM27)
        Me.Controls.Add(Me.lblM26)
        Me.Controls.Add(Me.lblM25)
        Me.Controls.Add(Me.lblM24)
        Me.Controls.Add(Me.lblM23)
        Me.Controls.Add(Me.lblM22)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblM41)
        Me.Controls.Add(Me.lblM61)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lblM21)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblM20)
        Me.Controls.Add(Me.lblM19)
        Me.Controls.Add(Me.lblM18)
        Me.Controls.Add(Me.lblM17)
        Me.Controls.Add(Me.lblM16)
        Me.Controls.Add(Me.lblM15)
        Me.Controls.Add(Me.lblM14)
        Me.Controls.Add(Me.lblM13)
        Me.Controls.Add(Me.lblM12)
        Me.Controls.Add(Me.lblM11)
        Me.Controls.Add(Me.lblM10)
        Me.Controls.Add(Me.lblM09)
        Me.Controls.Add(Me.lblM08)
        Me.Controls.Add(Me.lblM07)
        Me.Controls.Add(Me.lblM06)
        Me.Controls.Add(Me.lblM05)
        Me.Controls.Add(Me.lblM04)
        Me.Controls.Add(Me.lblM03)
        Me.Controls.Add(Me.lblM02)
        Me.Controls.Add(Me.lblM01)
        Me.KeyPreview = True
        Me.Name = "Frm顧客抽出一覧_定義"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
