Partial Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblM02 = New System.Windows.Forms.Label
        Me.lblM01 = New System.Windows.Forms.Label
        Me.lblM04 = New System.Windows.Forms.Label
        Me.lblM03 = New System.Windows.Forms.Label
        Me.lblM08 = New System.Windows.Forms.Label
        Me.lblM07 = New System.Windows.Forms.Label
        Me.lblM06 = New System.Windows.Forms.Label
        Me.lblM05 = New System.Windows.Forms.Label
        Me.lblM16 = New System.Windows.Forms.Label
        Me.lblM15 = New System.Windows.Forms.Label
        Me.lblM14 = New System.Windows.Forms.Label
        Me.lblM13 = New System.Windows.Forms.Label
        Me.lblM12 = New System.Windows.Forms.Label
        Me.lblM11 = New System.Windows.Forms.Label
        Me.lblM10 = New System.Windows.Forms.Label
        Me.lblM09 = New System.Windows.Forms.Label
        Me.lblM20 = New System.Windows.Forms.Label
        Me.lblM19 = New System.Windows.Forms.Label
        Me.lblM18 = New System.Windows.Forms.Label
        Me.lblM17 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblM21 = New System.Windows.Forms.Label
        Me.lblM61 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblM41 = New System.Windows.Forms.Label
        Me.lblM40 = New System.Windows.Forms.Label
        Me.lblM39 = New System.Windows.Forms.Label
        Me.lblM38 = New System.Windows.Forms.Label
        Me.lblM37 = New System.Windows.Forms.Label
        Me.lblM36 = New System.Windows.Forms.Label
        Me.lblM35 = New System.Windows.Forms.Label
        Me.lblM34 = New System.Windows.Forms.Label
        Me.lblM33 = New System.Windows.Forms.Label
        Me.lblM32 = New System.Windows.Forms.Label
        Me.lblM31 = New System.Windows.Forms.Label
        Me.lblM30 = New System.Windows.Forms.Label
        Me.lblM29 = New System.Windows.Forms.Label
        Me.lblM28 = New System.Windows.Forms.Label
        Me.lblM27 = New System.Windows.Forms.Label
        Me.lblM26 = New System.Windows.Forms.Label
        Me.lblM25 = New System.Windows.Forms.Label
        Me.lblM24 = New System.Windows.Forms.Label
        Me.lblM23 = New System.Windows.Forms.Label
        Me.lblM22 = New System.Windows.Forms.Label
        Me.lblM60 = New System.Windows.Forms.Label
        Me.lblM59 = New System.Windows.Forms.Label
        Me.lblM58 = New System.Windows.Forms.Label
        Me.lblM57 = New System.Windows.Forms.Label
        Me.lblM56 = New System.Windows.Forms.Label
        Me.lblM55 = New System.Windows.Forms.Label
        Me.lblM54 = New System.Windows.Forms.Label
        Me.lblM53 = New System.Windows.Forms.Label
        Me.lblM52 = New System.Windows.Forms.Label
        Me.lblM51 = New System.Windows.Forms.Label
        Me.lblM50 = New System.Windows.Forms.Label
        Me.lblM49 = New System.Windows.Forms.Label
        Me.lblM48 = New System.Windows.Forms.Label
        Me.lblM47 = New System.Windows.Forms.Label
        Me.lblM46 = New System.Windows.Forms.Label
        Me.lblM45 = New System.Windows.Forms.Label
        Me.lblM44 = New System.Windows.Forms.Label
        Me.lblM43 = New System.Windows.Forms.Label
        Me.lblM42 = New System.Windows.Forms.Label
        Me.lblM80 = New System.Windows.Forms.Label
        Me.lblM79 = New System.Windows.Forms.Label
        Me.lblM78 = New System.Windows.Forms.Label
        Me.lblM77 = New System.Windows.Forms.Label
        Me.lblM76 = New System.Windows.Forms.Label
        Me.lblM75 = New System.Windows.Forms.Label
        Me.lblM74 = New System.Windows.Forms.Label
        Me.lblM73 = New System.Windows.Forms.Label
        Me.lblM72 = New System.Windows.Forms.Label
        Me.lblM71 = New System.Windows.Forms.Label
        Me.lblM70 = New System.Windows.Forms.Label
        Me.lblM69 = New System.Windows.Forms.Label
        Me.lblM68 = New System.Windows.Forms.Label
        Me.lblM67 = New System.Windows.Forms.Label
        Me.lblM66 = New System.Windows.Forms.Label
        Me.lblM65 = New System.Windows.Forms.Label
        Me.lblM64 = New System.Windows.Forms.Label
        Me.lblM63 = New System.Windows.Forms.Label
        Me.lblM62 = New System.Windows.Forms.Label
        Me.TxtC21 = New NnsTextBox.NnsTextBox()
        Me.TxtC22 = New NnsTextBox.NnsTextBox()
        Me.TxtC24 = New NnsTextBox.NnsTextBox()
        Me.TxtC23 = New NnsTextBox.NnsTextBox()
        Me.TxtC28 = New NnsTextBox.NnsTextBox()
        Me.TxtC27 = New NnsTextBox.NnsTextBox()
        Me.TxtC26 = New NnsTextBox.NnsTextBox()
        Me.TxtC25 = New NnsTextBox.NnsTextBox()
        Me.TxtC30 = New NnsTextBox.NnsTextBox()
        Me.TxtC29 = New NnsTextBox.NnsTextBox()
        Me.TxtC40 = New NnsTextBox.NnsTextBox()
        Me.TxtC39 = New NnsTextBox.NnsTextBox()
        Me.TxtC38 = New NnsTextBox.NnsTextBox()
        Me.TxtC37 = New NnsTextBox.NnsTextBox()
        Me.TxtC36 = New NnsTextBox.NnsTextBox()
        Me.TxtC35 = New NnsTextBox.NnsTextBox()
        Me.TxtC34 = New NnsTextBox.NnsTextBox()
        Me.TxtC33 = New NnsTextBox.NnsTextBox()
        Me.TxtC32 = New NnsTextBox.NnsTextBox()
        Me.TxtC31 = New NnsTextBox.NnsTextBox()
        Me.TxtC60 = New NnsTextBox.NnsTextBox()
        Me.TxtC59 = New NnsTextBox.NnsTextBox()
        Me.TxtC58 = New NnsTextBox.NnsTextBox()
        Me.TxtC57 = New NnsTextBox.NnsTextBox()
        Me.TxtC56 = New NnsTextBox.NnsTextBox()
        Me.TxtC55 = New NnsTextBox.NnsTextBox()
        Me.TxtC54 = New NnsTextBox.NnsTextBox()
        Me.TxtC53 = New NnsTextBox.NnsTextBox()
        Me.TxtC52 = New NnsTextBox.NnsTextBox()
        Me.TxtC51 = New NnsTextBox.NnsTextBox()
        Me.TxtC50 = New NnsTextBox.NnsTextBox()
        Me.TxtC49 = New NnsTextBox.NnsTextBox()
        Me.TxtC48 = New NnsTextBox.NnsTextBox()
        Me.TxtC47 = New NnsTextBox.NnsTextBox()
        Me.TxtC46 = New NnsTextBox.NnsTextBox()
        Me.TxtC45 = New NnsTextBox.NnsTextBox()
        Me.TxtC44 = New NnsTextBox.NnsTextBox()
        Me.TxtC43 = New NnsTextBox.NnsTextBox()
        Me.TxtC42 = New NnsTextBox.NnsTextBox()
        Me.TxtC41 = New NnsTextBox.NnsTextBox()
        Me.TxtC20 = New NnsTextBox.NnsTextBox()
        Me.TxtC19 = New NnsTextBox.NnsTextBox()
        Me.TxtC18 = New NnsTextBox.NnsTextBox()
        Me.TxtC17 = New NnsTextBox.NnsTextBox()
        Me.TxtC16 = New NnsTextBox.NnsTextBox()
        Me.TxtC15 = New NnsTextBox.NnsTextBox()
        Me.TxtC14 = New NnsTextBox.NnsTextBox()
        Me.TxtC13 = New NnsTextBox.NnsTextBox()
        Me.TxtC12 = New NnsTextBox.NnsTextBox()
        Me.TxtC11 = New NnsTextBox.NnsTextBox()
        Me.TxtC10 = New NnsTextBox.NnsTextBox()
        Me.TxtC09 = New NnsTextBox.NnsTextBox()
        Me.TxtC08 = New NnsTextBox.NnsTextBox()
        Me.TxtC07 = New NnsTextBox.NnsTextBox()
        Me.TxtC06 = New NnsTextBox.NnsTextBox()
        Me.TxtC05 = New NnsTextBox.NnsTextBox()
        Me.TxtC04 = New NnsTextBox.NnsTextBox()
        Me.TxtC03 = New NnsTextBox.NnsTextBox()
        Me.TxtC02 = New NnsTextBox.NnsTextBox()
        Me.TxtC01 = New NnsTextBox.NnsTextBox()
        Me.TxtC80 = New NnsTextBox.NnsTextBox()
        Me.TxtC79 = New NnsTextBox.NnsTextBox()
        Me.TxtC78 = New NnsTextBox.NnsTextBox()
        Me.TxtC77 = New NnsTextBox.NnsTextBox()
        Me.TxtC76 = New NnsTextBox.NnsTextBox()
        Me.TxtC75 = New NnsTextBox.NnsTextBox()
        Me.TxtC74 = New NnsTextBox.NnsTextBox()
        Me.TxtC73 = New NnsTextBox.NnsTextBox()
        Me.TxtC72 = New NnsTextBox.NnsTextBox()
        Me.TxtC71 = New NnsTextBox.NnsTextBox()
        Me.TxtC70 = New NnsTextBox.NnsTextBox()
        Me.TxtC69 = New NnsTextBox.NnsTextBox()
        Me.TxtC68 = New NnsTextBox.NnsTextBox()
        Me.TxtC67 = New NnsTextBox.NnsTextBox()
        Me.TxtC66 = New NnsTextBox.NnsTextBox()
        Me.TxtC65 = New NnsTextBox.NnsTextBox()
        Me.TxtC64 = New NnsTextBox.NnsTextBox()
        Me.TxtC63 = New NnsTextBox.NnsTextBox()
        Me.TxtC62 = New NnsTextBox.NnsTextBox()
        Me.TxtC61 = New NnsTextBox.NnsTextBox()
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
        Me.CntHP = New cntHaedPanel86.cntHeadPanel86()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtC100 = New NnsTextBox.NnsTextBox()
        Me.TxtC99 = New NnsTextBox.NnsTextBox()
        Me.TxtC98 = New NnsTextBox.NnsTextBox()
        Me.TxtC97 = New NnsTextBox.NnsTextBox()
        Me.TxtC96 = New NnsTextBox.NnsTextBox()
        Me.TxtC95 = New NnsTextBox.NnsTextBox()
        Me.TxtC94 = New NnsTextBox.NnsTextBox()
        Me.TxtC93 = New NnsTextBox.NnsTextBox()
        Me.TxtC92 = New NnsTextBox.NnsTextBox()
        Me.TxtC91 = New NnsTextBox.NnsTextBox()
        Me.TxtC90 = New NnsTextBox.NnsTextBox()
        Me.TxtC89 = New NnsTextBox.NnsTextBox()
        Me.TxtC88 = New NnsTextBox.NnsTextBox()
        Me.TxtC87 = New NnsTextBox.NnsTextBox()
        Me.TxtC86 = New NnsTextBox.NnsTextBox()
        Me.TxtC85 = New NnsTextBox.NnsTextBox()
        Me.TxtC84 = New NnsTextBox.NnsTextBox()
        Me.TxtC83 = New NnsTextBox.NnsTextBox()
        Me.TxtC82 = New NnsTextBox.NnsTextBox()
        Me.TxtC81 = New NnsTextBox.NnsTextBox()
        Me.lblM100 = New System.Windows.Forms.Label()
        Me.lblM99 = New System.Windows.Forms.Label()
        Me.lblM98 = New System.Windows.Forms.Label()
        Me.lblM97 = New System.Windows.Forms.Label()
        Me.lblM96 = New System.Windows.Forms.Label()
        Me.lblM95 = New System.Windows.Forms.Label()
        Me.lblM94 = New System.Windows.Forms.Label()
        Me.lblM93 = New System.Windows.Forms.Label()
        Me.lblM92 = New System.Windows.Forms.Label()
        Me.lblM91 = New System.Windows.Forms.Label()
        Me.lblM90 = New System.Windows.Forms.Label()
        Me.lblM89 = New System.Windows.Forms.Label()
        Me.lblM88 = New System.Windows.Forms.Label()
        Me.lblM87 = New System.Windows.Forms.Label()
        Me.lblM86 = New System.Windows.Forms.Label()
        Me.lblM85 = New System.Windows.Forms.Label()
        Me.lblM84 = New System.Windows.Forms.Label()
        Me.lblM83 = New System.Windows.Forms.Label()
        Me.lblM82 = New System.Windows.Forms.Label()
        Me.lblM81 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblM02
        '
        Me.lblM02.AutoEllipsis = True
        Me.lblM02.CausesValidation = False
        Me.lblM02.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM02.Location = New System.Drawing.Point(25, 144)
        Me.lblM02.Name = "lblM02"
        Me.lblM02.Size = New System.Drawing.Size(96, 15)
        Me.lblM02.TabIndex = 6
        Me.lblM02.Tag = "0"
        Me.lblM02.Text = "名称 :"
        Me.lblM02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM01
        '
        Me.lblM01.AutoEllipsis = True
        Me.lblM01.CausesValidation = False
        Me.lblM01.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM01.Location = New System.Drawing.Point(25, 124)
        Me.lblM01.Name = "lblM01"
        Me.lblM01.Size = New System.Drawing.Size(96, 15)
        Me.lblM01.TabIndex = 5
        Me.lblM01.Tag = "0"
        Me.lblM01.Text = "口座名義人氏名"
        Me.lblM01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblM01.Visible = False
        '
        'lblM04
        '
        Me.lblM04.AutoEllipsis = True
        Me.lblM04.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM04.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM04.Location = New System.Drawing.Point(25, 184)
        Me.lblM04.Name = "lblM04"
        Me.lblM04.Size = New System.Drawing.Size(96, 15)
        Me.lblM04.TabIndex = 8
        Me.lblM04.Tag = "0"
        Me.lblM04.Text = "名称 :"
        Me.lblM04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM03
        '
        Me.lblM03.AutoEllipsis = True
        Me.lblM03.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM03.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM03.Location = New System.Drawing.Point(25, 164)
        Me.lblM03.Name = "lblM03"
        Me.lblM03.Size = New System.Drawing.Size(96, 15)
        Me.lblM03.TabIndex = 7
        Me.lblM03.Tag = "0"
        Me.lblM03.Text = "名称 :"
        Me.lblM03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM08
        '
        Me.lblM08.AutoEllipsis = True
        Me.lblM08.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM08.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM08.Location = New System.Drawing.Point(25, 264)
        Me.lblM08.Name = "lblM08"
        Me.lblM08.Size = New System.Drawing.Size(96, 15)
        Me.lblM08.TabIndex = 12
        Me.lblM08.Tag = "0"
        Me.lblM08.Text = "名称 :"
        Me.lblM08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM07
        '
        Me.lblM07.AutoEllipsis = True
        Me.lblM07.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM07.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM07.Location = New System.Drawing.Point(25, 244)
        Me.lblM07.Name = "lblM07"
        Me.lblM07.Size = New System.Drawing.Size(96, 15)
        Me.lblM07.TabIndex = 11
        Me.lblM07.Tag = "0"
        Me.lblM07.Text = "名称 :"
        Me.lblM07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM06
        '
        Me.lblM06.AutoEllipsis = True
        Me.lblM06.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM06.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM06.Location = New System.Drawing.Point(25, 224)
        Me.lblM06.Name = "lblM06"
        Me.lblM06.Size = New System.Drawing.Size(96, 15)
        Me.lblM06.TabIndex = 10
        Me.lblM06.Tag = "0"
        Me.lblM06.Text = "名称 :"
        Me.lblM06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM05
        '
        Me.lblM05.AutoEllipsis = True
        Me.lblM05.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM05.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM05.Location = New System.Drawing.Point(25, 204)
        Me.lblM05.Name = "lblM05"
        Me.lblM05.Size = New System.Drawing.Size(96, 15)
        Me.lblM05.TabIndex = 9
        Me.lblM05.Tag = "0"
        Me.lblM05.Text = "名称 :"
        Me.lblM05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM16
        '
        Me.lblM16.AutoEllipsis = True
        Me.lblM16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM16.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM16.Location = New System.Drawing.Point(21, 432)
        Me.lblM16.Name = "lblM16"
        Me.lblM16.Size = New System.Drawing.Size(100, 15)
        Me.lblM16.TabIndex = 20
        Me.lblM16.Tag = "0"
        Me.lblM16.Text = "名称 :"
        Me.lblM16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM15
        '
        Me.lblM15.AutoEllipsis = True
        Me.lblM15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM15.Location = New System.Drawing.Point(21, 412)
        Me.lblM15.Name = "lblM15"
        Me.lblM15.Size = New System.Drawing.Size(100, 15)
        Me.lblM15.TabIndex = 19
        Me.lblM15.Tag = "0"
        Me.lblM15.Text = "名称 :"
        Me.lblM15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM14
        '
        Me.lblM14.AutoEllipsis = True
        Me.lblM14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM14.Location = New System.Drawing.Point(21, 392)
        Me.lblM14.Name = "lblM14"
        Me.lblM14.Size = New System.Drawing.Size(100, 15)
        Me.lblM14.TabIndex = 18
        Me.lblM14.Tag = "0"
        Me.lblM14.Text = "名称 :"
        Me.lblM14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM13
        '
        Me.lblM13.AutoEllipsis = True
        Me.lblM13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM13.Location = New System.Drawing.Point(21, 372)
        Me.lblM13.Name = "lblM13"
        Me.lblM13.Size = New System.Drawing.Size(100, 15)
        Me.lblM13.TabIndex = 17
        Me.lblM13.Tag = "0"
        Me.lblM13.Text = "名称 :"
        Me.lblM13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM12
        '
        Me.lblM12.AutoEllipsis = True
        Me.lblM12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM12.Location = New System.Drawing.Point(21, 352)
        Me.lblM12.Name = "lblM12"
        Me.lblM12.Size = New System.Drawing.Size(100, 15)
        Me.lblM12.TabIndex = 16
        Me.lblM12.Tag = "0"
        Me.lblM12.Text = "名称 :"
        Me.lblM12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM11
        '
        Me.lblM11.AutoEllipsis = True
        Me.lblM11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM11.Location = New System.Drawing.Point(21, 332)
        Me.lblM11.Name = "lblM11"
        Me.lblM11.Size = New System.Drawing.Size(100, 15)
        Me.lblM11.TabIndex = 15
        Me.lblM11.Tag = "0"
        Me.lblM11.Text = "名称 :"
        Me.lblM11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM10
        '
        Me.lblM10.AutoEllipsis = True
        Me.lblM10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM10.Location = New System.Drawing.Point(25, 304)
        Me.lblM10.Name = "lblM10"
        Me.lblM10.Size = New System.Drawing.Size(96, 15)
        Me.lblM10.TabIndex = 14
        Me.lblM10.Tag = "0"
        Me.lblM10.Text = "名称 :"
        Me.lblM10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM09
        '
        Me.lblM09.AutoEllipsis = True
        Me.lblM09.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM09.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM09.Location = New System.Drawing.Point(25, 284)
        Me.lblM09.Name = "lblM09"
        Me.lblM09.Size = New System.Drawing.Size(96, 15)
        Me.lblM09.TabIndex = 13
        Me.lblM09.Tag = "0"
        Me.lblM09.Text = "名称 :"
        Me.lblM09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM20
        '
        Me.lblM20.AutoEllipsis = True
        Me.lblM20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM20.Location = New System.Drawing.Point(21, 512)
        Me.lblM20.Name = "lblM20"
        Me.lblM20.Size = New System.Drawing.Size(100, 15)
        Me.lblM20.TabIndex = 24
        Me.lblM20.Tag = "0"
        Me.lblM20.Text = "名称 :"
        Me.lblM20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM19
        '
        Me.lblM19.AutoEllipsis = True
        Me.lblM19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM19.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM19.Location = New System.Drawing.Point(21, 492)
        Me.lblM19.Name = "lblM19"
        Me.lblM19.Size = New System.Drawing.Size(100, 15)
        Me.lblM19.TabIndex = 23
        Me.lblM19.Tag = "0"
        Me.lblM19.Text = "名称 :"
        Me.lblM19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM18
        '
        Me.lblM18.AutoEllipsis = True
        Me.lblM18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM18.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM18.Location = New System.Drawing.Point(21, 472)
        Me.lblM18.Name = "lblM18"
        Me.lblM18.Size = New System.Drawing.Size(100, 15)
        Me.lblM18.TabIndex = 22
        Me.lblM18.Tag = "0"
        Me.lblM18.Text = "名称 :"
        Me.lblM18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM17
        '
        Me.lblM17.AutoEllipsis = True
        Me.lblM17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM17.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM17.Location = New System.Drawing.Point(21, 452)
        Me.lblM17.Name = "lblM17"
        Me.lblM17.Size = New System.Drawing.Size(100, 15)
        Me.lblM17.TabIndex = 21
        Me.lblM17.Tag = "0"
        Me.lblM17.Text = "名称 :"
        Me.lblM17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(125, 97)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 20)
        Me.Label23.TabIndex = 41
        Me.Label23.Tag = "0"
        Me.Label23.Text = "　Col"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(269, 97)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 20)
        Me.Label27.TabIndex = 48
        Me.Label27.Tag = "0"
        Me.Label27.Text = "　Col"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM21
        '
        Me.lblM21.AutoEllipsis = True
        Me.lblM21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM21.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM21.Location = New System.Drawing.Point(169, 124)
        Me.lblM21.Name = "lblM21"
        Me.lblM21.Size = New System.Drawing.Size(96, 15)
        Me.lblM21.TabIndex = 43
        Me.lblM21.Tag = "0"
        Me.lblM21.Text = "名称 :"
        Me.lblM21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM61
        '
        Me.lblM61.AutoEllipsis = True
        Me.lblM61.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM61.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM61.Location = New System.Drawing.Point(457, 124)
        Me.lblM61.Name = "lblM61"
        Me.lblM61.Size = New System.Drawing.Size(96, 15)
        Me.lblM61.TabIndex = 50
        Me.lblM61.Tag = "0"
        Me.lblM61.Text = "名称 :"
        Me.lblM61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(413, 97)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 20)
        Me.Label35.TabIndex = 62
        Me.Label35.Tag = "0"
        Me.Label35.Text = "　Col"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM41
        '
        Me.lblM41.AutoEllipsis = True
        Me.lblM41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM41.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM41.Location = New System.Drawing.Point(313, 124)
        Me.lblM41.Name = "lblM41"
        Me.lblM41.Size = New System.Drawing.Size(96, 15)
        Me.lblM41.TabIndex = 57
        Me.lblM41.Tag = "0"
        Me.lblM41.Text = "名称 :"
        Me.lblM41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM40
        '
        Me.lblM40.AutoEllipsis = True
        Me.lblM40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM40.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM40.Location = New System.Drawing.Point(169, 512)
        Me.lblM40.Name = "lblM40"
        Me.lblM40.Size = New System.Drawing.Size(96, 15)
        Me.lblM40.TabIndex = 82
        Me.lblM40.Tag = "0"
        Me.lblM40.Text = "名称 :"
        Me.lblM40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM39
        '
        Me.lblM39.AutoEllipsis = True
        Me.lblM39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM39.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM39.Location = New System.Drawing.Point(169, 492)
        Me.lblM39.Name = "lblM39"
        Me.lblM39.Size = New System.Drawing.Size(96, 15)
        Me.lblM39.TabIndex = 81
        Me.lblM39.Tag = "0"
        Me.lblM39.Text = "名称 :"
        Me.lblM39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM38
        '
        Me.lblM38.AutoEllipsis = True
        Me.lblM38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM38.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM38.Location = New System.Drawing.Point(169, 472)
        Me.lblM38.Name = "lblM38"
        Me.lblM38.Size = New System.Drawing.Size(96, 15)
        Me.lblM38.TabIndex = 80
        Me.lblM38.Tag = "0"
        Me.lblM38.Text = "名称 :"
        Me.lblM38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM37
        '
        Me.lblM37.AutoEllipsis = True
        Me.lblM37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM37.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM37.Location = New System.Drawing.Point(169, 452)
        Me.lblM37.Name = "lblM37"
        Me.lblM37.Size = New System.Drawing.Size(96, 15)
        Me.lblM37.TabIndex = 79
        Me.lblM37.Tag = "0"
        Me.lblM37.Text = "名称 :"
        Me.lblM37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM36
        '
        Me.lblM36.AutoEllipsis = True
        Me.lblM36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM36.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM36.Location = New System.Drawing.Point(169, 432)
        Me.lblM36.Name = "lblM36"
        Me.lblM36.Size = New System.Drawing.Size(96, 15)
        Me.lblM36.TabIndex = 78
        Me.lblM36.Tag = "0"
        Me.lblM36.Text = "名称 :"
        Me.lblM36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM35
        '
        Me.lblM35.AutoEllipsis = True
        Me.lblM35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM35.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM35.Location = New System.Drawing.Point(169, 412)
        Me.lblM35.Name = "lblM35"
        Me.lblM35.Size = New System.Drawing.Size(96, 15)
        Me.lblM35.TabIndex = 77
        Me.lblM35.Tag = "0"
        Me.lblM35.Text = "名称 :"
        Me.lblM35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM34
        '
        Me.lblM34.AutoEllipsis = True
        Me.lblM34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM34.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM34.Location = New System.Drawing.Point(169, 392)
        Me.lblM34.Name = "lblM34"
        Me.lblM34.Size = New System.Drawing.Size(96, 15)
        Me.lblM34.TabIndex = 76
        Me.lblM34.Tag = "0"
        Me.lblM34.Text = "名称 :"
        Me.lblM34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM33
        '
        Me.lblM33.AutoEllipsis = True
        Me.lblM33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM33.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM33.Location = New System.Drawing.Point(169, 372)
        Me.lblM33.Name = "lblM33"
        Me.lblM33.Size = New System.Drawing.Size(96, 15)
        Me.lblM33.TabIndex = 75
        Me.lblM33.Tag = "0"
        Me.lblM33.Text = "名称 :"
        Me.lblM33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM32
        '
        Me.lblM32.AutoEllipsis = True
        Me.lblM32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM32.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM32.Location = New System.Drawing.Point(169, 352)
        Me.lblM32.Name = "lblM32"
        Me.lblM32.Size = New System.Drawing.Size(96, 15)
        Me.lblM32.TabIndex = 74
        Me.lblM32.Tag = "0"
        Me.lblM32.Text = "名称 :"
        Me.lblM32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM31
        '
        Me.lblM31.AutoEllipsis = True
        Me.lblM31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM31.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM31.Location = New System.Drawing.Point(169, 332)
        Me.lblM31.Name = "lblM31"
        Me.lblM31.Size = New System.Drawing.Size(96, 15)
        Me.lblM31.TabIndex = 73
        Me.lblM31.Tag = "0"
        Me.lblM31.Text = "名称 :"
        Me.lblM31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM30
        '
        Me.lblM30.AutoEllipsis = True
        Me.lblM30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM30.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM30.Location = New System.Drawing.Point(169, 304)
        Me.lblM30.Name = "lblM30"
        Me.lblM30.Size = New System.Drawing.Size(96, 15)
        Me.lblM30.TabIndex = 72
        Me.lblM30.Tag = "0"
        Me.lblM30.Text = "名称 :"
        Me.lblM30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM29
        '
        Me.lblM29.AutoEllipsis = True
        Me.lblM29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM29.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM29.Location = New System.Drawing.Point(169, 284)
        Me.lblM29.Name = "lblM29"
        Me.lblM29.Size = New System.Drawing.Size(96, 15)
        Me.lblM29.TabIndex = 71
        Me.lblM29.Tag = "0"
        Me.lblM29.Text = "名称 :"
        Me.lblM29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM28
        '
        Me.lblM28.AutoEllipsis = True
        Me.lblM28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM28.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM28.Location = New System.Drawing.Point(169, 264)
        Me.lblM28.Name = "lblM28"
        Me.lblM28.Size = New System.Drawing.Size(96, 15)
        Me.lblM28.TabIndex = 70
        Me.lblM28.Tag = "0"
        Me.lblM28.Text = "名称 :"
        Me.lblM28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM27
        '
        Me.lblM27.AutoEllipsis = True
        Me.lblM27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM27.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM27.Location = New System.Drawing.Point(169, 244)
        Me.lblM27.Name = "lblM27"
        Me.lblM27.Size = New System.Drawing.Size(96, 15)
        Me.lblM27.TabIndex = 69
        Me.lblM27.Tag = "0"
        Me.lblM27.Text = "名称 :"
        Me.lblM27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM26
        '
        Me.lblM26.AutoEllipsis = True
        Me.lblM26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM26.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM26.Location = New System.Drawing.Point(169, 224)
        Me.lblM26.Name = "lblM26"
        Me.lblM26.Size = New System.Drawing.Size(96, 15)
        Me.lblM26.TabIndex = 68
        Me.lblM26.Tag = "0"
        Me.lblM26.Text = "名称 :"
        Me.lblM26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM25
        '
        Me.lblM25.AutoEllipsis = True
        Me.lblM25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM25.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM25.Location = New System.Drawing.Point(169, 204)
        Me.lblM25.Name = "lblM25"
        Me.lblM25.Size = New System.Drawing.Size(96, 15)
        Me.lblM25.TabIndex = 67
        Me.lblM25.Tag = "0"
        Me.lblM25.Text = "名称 :"
        Me.lblM25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM24
        '
        Me.lblM24.AutoEllipsis = True
        Me.lblM24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM24.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM24.Location = New System.Drawing.Point(169, 184)
        Me.lblM24.Name = "lblM24"
        Me.lblM24.Size = New System.Drawing.Size(96, 15)
        Me.lblM24.TabIndex = 66
        Me.lblM24.Tag = "0"
        Me.lblM24.Text = "名称 :"
        Me.lblM24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM23
        '
        Me.lblM23.AutoEllipsis = True
        Me.lblM23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM23.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM23.Location = New System.Drawing.Point(169, 164)
        Me.lblM23.Name = "lblM23"
        Me.lblM23.Size = New System.Drawing.Size(96, 15)
        Me.lblM23.TabIndex = 65
        Me.lblM23.Tag = "0"
        Me.lblM23.Text = "名称 :"
        Me.lblM23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM22
        '
        Me.lblM22.AutoEllipsis = True
        Me.lblM22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM22.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM22.Location = New System.Drawing.Point(169, 144)
        Me.lblM22.Name = "lblM22"
        Me.lblM22.Size = New System.Drawing.Size(96, 15)
        Me.lblM22.TabIndex = 64
        Me.lblM22.Tag = "0"
        Me.lblM22.Text = "名称 :"
        Me.lblM22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM60
        '
        Me.lblM60.AutoEllipsis = True
        Me.lblM60.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM60.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM60.Location = New System.Drawing.Point(313, 512)
        Me.lblM60.Name = "lblM60"
        Me.lblM60.Size = New System.Drawing.Size(96, 15)
        Me.lblM60.TabIndex = 101
        Me.lblM60.Tag = "0"
        Me.lblM60.Text = "名称 :"
        Me.lblM60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM59
        '
        Me.lblM59.AutoEllipsis = True
        Me.lblM59.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM59.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM59.Location = New System.Drawing.Point(313, 492)
        Me.lblM59.Name = "lblM59"
        Me.lblM59.Size = New System.Drawing.Size(96, 15)
        Me.lblM59.TabIndex = 100
        Me.lblM59.Tag = "0"
        Me.lblM59.Text = "名称 :"
        Me.lblM59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM58
        '
        Me.lblM58.AutoEllipsis = True
        Me.lblM58.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM58.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM58.Location = New System.Drawing.Point(313, 472)
        Me.lblM58.Name = "lblM58"
        Me.lblM58.Size = New System.Drawing.Size(96, 15)
        Me.lblM58.TabIndex = 99
        Me.lblM58.Tag = "0"
        Me.lblM58.Text = "名称 :"
        Me.lblM58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM57
        '
        Me.lblM57.AutoEllipsis = True
        Me.lblM57.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM57.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM57.Location = New System.Drawing.Point(313, 452)
        Me.lblM57.Name = "lblM57"
        Me.lblM57.Size = New System.Drawing.Size(96, 15)
        Me.lblM57.TabIndex = 98
        Me.lblM57.Tag = "0"
        Me.lblM57.Text = "名称 :"
        Me.lblM57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM56
        '
        Me.lblM56.AutoEllipsis = True
        Me.lblM56.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM56.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM56.Location = New System.Drawing.Point(313, 432)
        Me.lblM56.Name = "lblM56"
        Me.lblM56.Size = New System.Drawing.Size(96, 15)
        Me.lblM56.TabIndex = 97
        Me.lblM56.Tag = "0"
        Me.lblM56.Text = "名称 :"
        Me.lblM56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM55
        '
        Me.lblM55.AutoEllipsis = True
        Me.lblM55.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM55.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM55.Location = New System.Drawing.Point(313, 412)
        Me.lblM55.Name = "lblM55"
        Me.lblM55.Size = New System.Drawing.Size(96, 15)
        Me.lblM55.TabIndex = 96
        Me.lblM55.Tag = "0"
        Me.lblM55.Text = "名称 :"
        Me.lblM55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM54
        '
        Me.lblM54.AutoEllipsis = True
        Me.lblM54.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM54.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM54.Location = New System.Drawing.Point(313, 392)
        Me.lblM54.Name = "lblM54"
        Me.lblM54.Size = New System.Drawing.Size(96, 15)
        Me.lblM54.TabIndex = 95
        Me.lblM54.Tag = "0"
        Me.lblM54.Text = "名称 :"
        Me.lblM54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM53
        '
        Me.lblM53.AutoEllipsis = True
        Me.lblM53.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM53.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM53.Location = New System.Drawing.Point(313, 372)
        Me.lblM53.Name = "lblM53"
        Me.lblM53.Size = New System.Drawing.Size(96, 15)
        Me.lblM53.TabIndex = 94
        Me.lblM53.Tag = "0"
        Me.lblM53.Text = "名称 :"
        Me.lblM53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM52
        '
        Me.lblM52.AutoEllipsis = True
        Me.lblM52.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM52.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM52.Location = New System.Drawing.Point(313, 352)
        Me.lblM52.Name = "lblM52"
        Me.lblM52.Size = New System.Drawing.Size(96, 15)
        Me.lblM52.TabIndex = 93
        Me.lblM52.Tag = "0"
        Me.lblM52.Text = "名称 :"
        Me.lblM52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM51
        '
        Me.lblM51.AutoEllipsis = True
        Me.lblM51.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM51.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM51.Location = New System.Drawing.Point(313, 332)
        Me.lblM51.Name = "lblM51"
        Me.lblM51.Size = New System.Drawing.Size(96, 15)
        Me.lblM51.TabIndex = 92
        Me.lblM51.Tag = "0"
        Me.lblM51.Text = "名称 :"
        Me.lblM51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM50
        '
        Me.lblM50.AutoEllipsis = True
        Me.lblM50.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM50.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM50.Location = New System.Drawing.Point(313, 304)
        Me.lblM50.Name = "lblM50"
        Me.lblM50.Size = New System.Drawing.Size(96, 15)
        Me.lblM50.TabIndex = 91
        Me.lblM50.Tag = "0"
        Me.lblM50.Text = "名称 :"
        Me.lblM50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM49
        '
        Me.lblM49.AutoEllipsis = True
        Me.lblM49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM49.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM49.Location = New System.Drawing.Point(313, 284)
        Me.lblM49.Name = "lblM49"
        Me.lblM49.Size = New System.Drawing.Size(96, 15)
        Me.lblM49.TabIndex = 90
        Me.lblM49.Tag = "0"
        Me.lblM49.Text = "名称 :"
        Me.lblM49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM48
        '
        Me.lblM48.AutoEllipsis = True
        Me.lblM48.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM48.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM48.Location = New System.Drawing.Point(313, 264)
        Me.lblM48.Name = "lblM48"
        Me.lblM48.Size = New System.Drawing.Size(96, 15)
        Me.lblM48.TabIndex = 89
        Me.lblM48.Tag = "0"
        Me.lblM48.Text = "名称 :"
        Me.lblM48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM47
        '
        Me.lblM47.AutoEllipsis = True
        Me.lblM47.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM47.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM47.Location = New System.Drawing.Point(313, 244)
        Me.lblM47.Name = "lblM47"
        Me.lblM47.Size = New System.Drawing.Size(96, 15)
        Me.lblM47.TabIndex = 88
        Me.lblM47.Tag = "0"
        Me.lblM47.Text = "名称 :"
        Me.lblM47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM46
        '
        Me.lblM46.AutoEllipsis = True
        Me.lblM46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM46.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM46.Location = New System.Drawing.Point(313, 224)
        Me.lblM46.Name = "lblM46"
        Me.lblM46.Size = New System.Drawing.Size(96, 15)
        Me.lblM46.TabIndex = 87
        Me.lblM46.Tag = "0"
        Me.lblM46.Text = "名称 :"
        Me.lblM46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM45
        '
        Me.lblM45.AutoEllipsis = True
        Me.lblM45.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM45.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM45.Location = New System.Drawing.Point(313, 204)
        Me.lblM45.Name = "lblM45"
        Me.lblM45.Size = New System.Drawing.Size(96, 15)
        Me.lblM45.TabIndex = 86
        Me.lblM45.Tag = "0"
        Me.lblM45.Text = "名称 :"
        Me.lblM45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM44
        '
        Me.lblM44.AutoEllipsis = True
        Me.lblM44.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM44.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM44.Location = New System.Drawing.Point(313, 184)
        Me.lblM44.Name = "lblM44"
        Me.lblM44.Size = New System.Drawing.Size(96, 15)
        Me.lblM44.TabIndex = 85
        Me.lblM44.Tag = "0"
        Me.lblM44.Text = "名称 :"
        Me.lblM44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM43
        '
        Me.lblM43.AutoEllipsis = True
        Me.lblM43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM43.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM43.Location = New System.Drawing.Point(313, 164)
        Me.lblM43.Name = "lblM43"
        Me.lblM43.Size = New System.Drawing.Size(96, 15)
        Me.lblM43.TabIndex = 84
        Me.lblM43.Tag = "0"
        Me.lblM43.Text = "名称 :"
        Me.lblM43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM42
        '
        Me.lblM42.AutoEllipsis = True
        Me.lblM42.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM42.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM42.Location = New System.Drawing.Point(313, 144)
        Me.lblM42.Name = "lblM42"
        Me.lblM42.Size = New System.Drawing.Size(96, 15)
        Me.lblM42.TabIndex = 83
        Me.lblM42.Tag = "0"
        Me.lblM42.Text = "名称 :"
        Me.lblM42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM80
        '
        Me.lblM80.AutoEllipsis = True
        Me.lblM80.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblM80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM80.Location = New System.Drawing.Point(457, 512)
        Me.lblM80.Name = "lblM80"
        Me.lblM80.Size = New System.Drawing.Size(96, 15)
        Me.lblM80.TabIndex = 120
        Me.lblM80.Tag = "0"
        Me.lblM80.Text = "名称 :"
        Me.lblM80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblM79
        '
        Me.lblM79.AutoEllipsis = True
        Me.lblM79.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
