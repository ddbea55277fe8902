<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mFrm範囲指定
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTITLE = New System.Windows.Forms.Label
        Me.pnlFoot = New System.Windows.Forms.Panel
        Me.cmdクリア = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmd選択 = New System.Windows.Forms.Button
        Me.lblSelect = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lbl01 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTo = New NnsTextBox.NnsTextBox
        Me.txtFrom = New NnsTextBox.NnsTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlFoot.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTITLE
        '
        Me.lblTITLE.BackColor = System.Drawing.Color.Blue
        Me.lblTITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTITLE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTITLE.ForeColor = System.Drawing.Color.Yellow
        Me.lblTITLE.Location = New System.Drawing.Point(0, 0)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(402, 32)
        Me.lblTITLE.TabIndex = 78
        Me.lblTITLE.Text = "範囲指定"
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlFoot
        '
        Me.pnlFoot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlFoot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlFoot.CausesValidation = False
        Me.pnlFoot.Controls.Add(Me.cmdクリア)
        Me.pnlFoot.Controls.Add(Me.Label1)
        Me.pnlFoot.Controls.Add(Me.cmd選択)
        Me.pnlFoot.Controls.Add(Me.lblSelect)
        Me.pnlFoot.Controls.Add(Me.cmdExit)
        Me.pnlFoot.Controls.Add(Me.lbl01)
        Me.pnlFoot.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFoot.Location = New System.Drawing.Point(0, 148)
        Me.pnlFoot.Name = "pnlFoot"
        Me.pnlFoot.Size = New System.Drawing.Size(402, 60)
        Me.pnlFoot.TabIndex = 82
        '
        'cmdクリア
        '
        Me.cmdクリア.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdクリア.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.cmdクリア.CausesValidation = False
        Me.cmdクリア.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdクリア.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdクリア.Location = New System.Drawing.Point(172, 21)
        Me.cmdクリア.Name = "cmdクリア"
        Me.cmdクリア.Size = New System.Drawing.Size(68, 30)
        Me.cmdクリア.TabIndex = 3
        Me.cmdクリア.TabStop = False
        Me.cmdクリア.Tag = "1"
        Me.cmdクリア.Text = "クリア"
        Me.cmdクリア.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(172, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "F10"
        '
        'cmd選択
        '
        Me.cmd選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd選択.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd選択.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd選択.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmd選択.Location = New System.Drawing.Point(320, 21)
        Me.cmd選択.Name = "cmd選択"
        Me.cmd選択.Size = New System.Drawing.Size(68, 30)
        Me.cmd選択.TabIndex = 2
        Me.cmd選択.Tag = "1"
        Me.cmd選択.Text = "決定"
        Me.cmd選択.UseVisualStyleBackColor = False
        '
        'lblSelect
        '
        Me.lblSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lblSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSelect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelect.Location = New System.Drawing.Point(320, 5)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(68, 16)
        Me.lblSelect.TabIndex = 10
        Me.lblSelect.Text = "F12"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.LightCoral
        Me.cmdExit.CausesValidation = False
        Me.cmdExit.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.Black
        Me.cmdExit.Location = New System.Drawing.Point(10, 21)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(68, 30)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.TabStop = False
        Me.cmdExit.Tag = "1"
        Me.cmdExit.Text = "戻る"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lbl01
        '
        Me.lbl01.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl01.Location = New System.Drawing.Point(10, 5)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(68, 16)
        Me.lbl01.TabIndex = 6
        Me.lbl01.Text = "F1"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(189, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 22)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "～"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTo
        '
        Me.txtTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTo.Location = New System.Drawing.Point(213, 33)
        Me.txtTo.MaxLength = 5
        Me.txtTo.Name = "txtTo"
        Me.txtTo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.GeneralChar
        Me.txtTo.NnsDecimal = CType(0, Short)
        Me.txtTo.NnsDefault = ""
        Me.txtTo.NnsErrValue = False
        Me.txtTo.NnsExitCheck = False
        Me.txtTo.NnsFormat = "0"
        Me.txtTo.NnsMaxByte = CType(32767, Short)
        Me.txtTo.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtTo.NnsMinValue = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.txtTo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.PC_ONLY
        Me.txtTo.NnsMsg = "入力が正しくありません"
        Me.txtTo.NnsNextFocus = False
        Me.txtTo.NnsOnlyChar = ""
        Me.txtTo.NnsSelAll = True
        Me.txtTo.Nnsﾏｲﾅｽ = False
        Me.txtTo.Size = New System.Drawing.Size(100, 22)
        Me.txtTo.TabIndex = 1
        Me.txtTo.Tag = "9"
        Me.txtTo.Text = "9999"
        Me.txtTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFrom
        '
        Me.txtFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFrom.Location = New System.Drawing.Point(89, 33)
        Me.txtFrom.MaxLength = 5
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.GeneralChar
        Me.txtFrom.NnsDecimal = CType(0, Short)
        Me.txtFrom.NnsDefault = ""
        Me.txtFrom.NnsErrValue = False
        Me.txtFrom.NnsExitCheck = False
        Me.txtFrom.NnsFormat = "0"
        Me.txtFrom.NnsMaxByte = CType(32767, Short)
        Me.txtFrom.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtFrom.NnsMinValue = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.txtFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.PC_ONLY
        Me.txtFrom.NnsMsg = "入力が正しくありません"
        Me.txtFrom.NnsNextFocus = False
        Me.txtFrom.NnsOnlyChar = ""
        Me.txtFrom.NnsSelAll = True
        Me.txtFrom.Nnsﾏｲﾅｽ = True
        Me.txtFrom.Size = New System.Drawing.Size(100, 22)
        Me.txtFrom.TabIndex = 0
        Me.txtFrom.Tag = "9"
        Me.txtFrom.Text = "-9999"
        Me.txtFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtFrom)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtTo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(402, 116)
        Me.Panel1.TabIndex = 0
        '
        'mFrm範囲指定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlFoot)
        Me.Controls.Add(Me.lblTITLE)
        Me.Name = "mFrm範囲指定"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "範囲指定"
        Me.pnlFoot.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents pnlFoot As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents cmd選択 As System.Windows.Forms.Button
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents cmdクリア As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTo As NnsTextBox.NnsTextBox
    Friend WithEvents txtFrom As NnsTextBox.NnsTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
