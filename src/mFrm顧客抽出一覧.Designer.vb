Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    '項目定義マスタキー（抽出条件）
    Public mintMODE As Integer
    Public mlngKMF() As Long                 '項目定義マスタキー
    Public mintKMF_Max As Integer                         '項目定義マスタキーのMAX値
    Public mDBTable As DataTable

    '抽出条件保存用
    Public mudt抽出条件 As 抽出条件

    '一覧用項目定義用Xml
    Private mstr項目定義_File As String
    Private mstrXml項目定義_File As String
    Private Shift_JIS As System.Text.Encoding
    Public mXml項目定義 As XmlData
    Dim serializer As XmlSerializer

    Public mFkey() As Boolean
    Private blnShownFlag As Boolean

    Private _dtbTenpo As DataTable

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no component needing it. disposing is
        ' False when called from the finalizer, where other managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths so the base form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvBody = New System.Windows.Forms.DataGridView
        Me.lblTITLE = New System.Windows.Forms.Label
        Me.gbx出力順位 = New System.Windows.Forms.GroupBox
        Me.rbn顧客No順 = New System.Windows.Forms.RadioButton
        Me.rbnフリガナ順 = New System.Windows.Forms.RadioButton
        Me.rbn郵便番号順 = New System.Windows.Forms.RadioButton
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl抽出 = New System.Windows.Forms.Label
        Me.lbl対象 = New System.Windows.Forms.Label
        Me.lblVer = New System.Windows.Forms.Label
        Me.cboTenpo = New System.Windows.Forms.ComboBox
        Me.txtTenpo = New WelvolorTextBox.WelvolorTextBox
        Me.lblTenpoNM = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDM = New System.Windows.Forms.Label
        Me.lbl14 = New System.Windows.Forms.Label
        Me.gbxCSVType = New System.Windows.Forms.GroupBox
        Me.rbnCSV3 = New System.Windows.Forms.RadioButton
        Me.rbnCSV2 = New System.Windows.Forms.RadioButton
        Me.rbnCSV1 = New System.Windows.Forms.RadioButton
        Me.lblCSVType = New System.Windows.Forms.Label
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx出力順位.SuspendLayout()
        Me.gbxCSVType.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBody
        '
        Me.dgvBody.AllowUserToAddRows = False
        Me.dgvBody.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBody.ColumnHeadersHeight = 24
        Me.dgvBody.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvBody.Location = New System.Drawing.Point(3, 36)
        Me.dgvBody.Name = "dgvBody"
        Me.dgvBody.ReadOnly = True
        Me.dgvBody.RowHeadersVisible = False
        Me.dgvBody.RowTemplate.Height = 21
        Me.dgvBody.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBody.Size = New System.Drawing.Size(797, 528)
        Me.dgvBody.TabIndex = 7
        '
        'lblTITLE
        '
        Me.lblTITLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTITLE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTITLE.ForeColor = System.Drawing.Color.Yellow
        Me.lblTITLE.Location = New System.Drawing.Point(0, 0)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(500, 30)
        Me.lblTITLE.TabIndex = 251
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbx出力順位
        '
        Me.gbx出力順位.Controls.Add(Me.rbn顧客No順)
        Me.gbx出力順位.Controls.Add(Me.rbnフリガナ順)
        Me.gbx出力順位.Controls.Add(Me.rbn郵便番号順)
        Me.gbx出力順位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx出力順位.Location = New System.Drawing.Point(4, 569)
        Me.gbx出力順位.Name = "gbx出力順位"
        Me.gbx出力順位.Size = New System.Drawing.Size(449, 47)
        Me.gbx出力順位.TabIndex = 252
        Me.gbx出力順位.TabStop = False
        Me.gbx出力順位.Text = "出力順位"
        '
        'rbn顧客No順
        '
        Me.rbn顧客No順.Location = New System.Drawing.Point(310, 21)
        Me.rbn顧客No順.Name = "rbn顧客No順"
        Me.rbn顧客No順.Size = New System.Drawing.Size(115, 19)
        Me.rbn顧客No順.TabIndex = 2
        Me.rbn顧客No順.TabStop = True
        Me.rbn顧客No順.Text = "顧客番号.順"
        Me.rbn顧客No順.UseVisualStyleBackColor = True
        '
        'rbnフリガナ順
        '
        Me.rbnフリガナ順.Location = New System.Drawing.Point(167, 21)
        Me.rbnフリガナ順.Name = "rbnフリガナ順"
        Me.rbnフリガナ順.Size = New System.Drawing.Size(120, 19)
        Me.rbnフリガナ順.TabIndex = 1
        Me.rbnフリガナ順.TabStop = True
        Me.rbnフリガナ順.Text = "フリガナ順"
        Me.rbnフリガナ順.UseVisualStyleBackColor = True
        '
        'rbn郵便番号順
        '
        Me.rbn郵便番号順.Checked = True
        Me.rbn郵便番号順.Location = New System.Drawing.Point(28, 21)
        Me.rbn郵便番号順.Name = "rbn郵便番号順"
        Me.rbn郵便番号順.Size = New System.Drawing.Size(120, 19)
        Me.rbn郵便番号順.TabIndex = 0
        Me.rbn郵便番号順.TabStop = True
        Me.rbn郵便番号順.Text = "郵便番号順"
        Me.rbn郵便番号順.UseVisualStyleBackColor = True
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 622)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(803, 91)
        Me.CntFP.TabIndex = 253
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(367, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.TabIndex = 254
        Me.Label1.Text = "抽出件数:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(652, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 255
        Me.Label2.Text = "対象件数:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(500, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 30)
        Me.Label3.TabIndex = 256
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl抽出
        '
        Me.lbl抽出.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl抽出.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl抽出.ForeColor = System.Drawing.Color.White
        Me.lbl抽出.Location = New System.Drawing.Point(439, 8)
        Me.lbl抽出.Name = "lbl抽出"
        Me.lbl抽出.Size = New System.Drawing.Size(64, 20)
        Me.lbl抽出.TabIndex = 257
        Me.lbl抽出.Text = "0"
        Me.lbl抽出.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lbl対象
        '
        Me.lbl対象.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl対象.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl対象.ForeColor = System.Drawing.Color.White
        Me.lbl対象.Location = New System.Drawing.Point(724, 8)
        Me.lbl対象.Name = "lbl対象"
        Me.lbl対象.Size = New System.Drawing.Size(64, 20)
        Me.lbl対象.TabIndex = 258
        Me.lbl対象.Text = "0"
        Me.lbl対象.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblVer
        '
        Me.lblVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblVer.ForeColor = System.Drawing.Color.White
        Me.lblVer.Location = New System.Drawing.Point(2, 12)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(90, 18)
        Me.lblVer.TabIndex = 259
        Me.lblVer.Text = "(Ver 20.0.0.0)"
        Me.lblVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTenpo
        '
        Me.cboTenpo.AutoCompleteCustomSource.AddRange(New String() {"01(仕入)", "02(返品)", "03(値引)", "04(現金仕入)", "05(現金返品)"})
        Me.cboTenpo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTenpo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTenpo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTenpo.FormattingEnabled = True
        Me.cboTenpo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboTenpo.Items.AddRange(New Object() {" 01 仕入", " 02 返品", " 03 値引", " 04 現金仕入", " 05 現金返品"})
        Me.cboTenpo.Location = New System.Drawing.Point(597, 570)
        Me.cboTenpo.Margin = New System.Windows.Forms.Padding(0)
        Me.cboTenpo.MaxDropDownItems = 10
        Me.cboTenpo.Name = "cboTenpo"
        Me.cboTenpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTenpo.Size = New System.Drawing.Size(20, 21)
        Me.cboTenpo.TabIndex = 261
        Me.cboTenpo.TabStop = False
        Me.cboTenpo.Tag = "1"
        '
        'txtTenpo
        '
        Me.txtTenpo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTenpo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTenpo.Location = New System.Drawing.Point(542, 569)
        Me.txtTenpo.MaxLength = 5
        Me.txtTenpo.Name = "txtTenpo"
        Me.txtTenpo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL_OK
        Me.txtTenpo.NnsDecimal = 0
        Me.txtTenpo.NnsDefault = "0"
        Me.txtTenpo.NnsErrValue = False
        Me.txtTenpo.NnsExitCheck = True
        Me.txtTenpo.NnsFormat = ""
        Me.txtTenpo.NnsMaxByte = 32767
        Me.txtTenpo.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtTenpo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTenpo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.COMMON_MODE
        Me.txtTenpo.NnsMsg = "入力の値が正しくありません"
        Me.txtTenpo.NnsNextFocus = True
        Me.txtTenpo.NnsOnlyChar = ""
        Me.txtTenpo.NnsSelAll = True
        Me.txtTenpo.Nnsﾏｲﾅｽ = False
        Me.txtTenpo.Size = New System.Drawing.Size(55, 22)
        Me.txtTenpo.TabIndex = 260
        Me.txtTenpo.Tag = "1"
        Me.txtTenpo.Text = "12345"
        Me.txtTenpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTenpoNM
        '
        Me.lblTenpoNM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTenpoNM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTenpoNM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTenpoNM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTenpoNM.Location = New System.Drawing.Point(617, 570)
        Me.lblTenpoNM.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTenpoNM.Name = "lblTenpoNM"
        Me.lblTenpoNM.Size = New System.Drawing.Size(171, 21)
        Me.lblTenpoNM.TabIndex = 262
        Me.lblTenpoNM.Text = "12345678901234567890"
        Me.lblTenpoNM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Label4.Location = New System.Drawing.Point(471, 570)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 21)
        Me.Label4.TabIndex = 263
        Me.Label4.Text = "印刷店舗"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDM
        '
        Me.lblDM.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDM.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDM.ForeColor = System.Drawing.Color.White
        Me.lblDM.Location = New System.Drawing.Point(578, 8)
        Me.lblDM.Name = "lblDM"
        Me.lblDM.Size = New System.Drawing.Size(64, 20)
        Me.lblDM.TabIndex = 265
        Me.lblDM.Text = "0"
        Me.lblDM.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lbl14
        '
        Me.lbl14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl14.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14.ForeColor = System.Drawing.Color.White
        Me.lbl14.Location = New System.Drawing.Point(506, 8)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(76, 20)
        Me.lbl14.TabIndex = 264
        Me.lbl14.Text = "（DM対象:"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'gbxCSVType
        '
        Me.gbxCSVType.Controls.Add(Me.rbnCSV3)
        Me.gbxCSVType.Controls.Add(Me.rbnCSV2)
        Me.gbxCSVType.Controls.Add(Me.rbnCSV1)
        Me.gbxCSVType.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxCSVType.Location = New System.Drawing.Point(542, 591)
        Me.gbxCSVType.Name = "gbxCSVType"
        Me.gbxCSVType.Size = New System.Drawing.Size(231, 25)
        Me.gbxCSVType.TabIndex = 253
        Me.gbxCSVType.TabStop = False
        Me.gbxCSVType.Text = " "
        '
        'rbnCSV3
        '
        Me.rbnCSV3.Location = New System.Drawing.Point(137, 6)
        Me.rbnCSV3.Name = "rbnCSV3"
        Me.rbnCSV3.Size = New System.Drawing.Size(90, 19)
        Me.rbnCSV3.TabIndex = 2
        Me.rbnCSV3.TabStop = True
        Me.rbnCSV3.Text = "メール２"
        Me.rbnCSV3.UseVisualStyleBackColor = True
        '
        'rbnCSV2
        '
        Me.rbnCSV2.Location = New System.Drawing.Point(61, 6)
        Me.rbnCSV2.Name = "rbnCSV2"
        Me.rbnCSV2.Size = New System.Drawing.Size(81, 19)
        Me.rbnCSV2.TabIndex = 1
        Me.rbnCSV2.TabStop = True
        Me.rbnCSV2.Text = "メール"
        Me.rbnCSV2.UseVisualStyleBackColor = True
        '
        'rbnCSV1
        '
        Me.rbnCSV1.Checked = True
        Me.rbnCSV1.Location = New System.Drawing.Point(6, 6)
        Me.rbnCSV1.Name = "rbnCSV1"
        Me.rbnCSV1.Size = New System.Drawing.Size(57, 19)
        Me.rbnCSV1.TabIndex = 0
        Me.rbnCSV1.TabStop = True
        Me.rbnCSV1.Text = "通常"
        Me.rbnCSV1.UseVisualStyleBackColor = True
        '
        'lblCSVType
        '
        Me.lblCSVType.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lblCSVType.Location = New System.Drawing.Point(459, 595)
        Me.lblCSVType.Name = "lblCSVType"
        Me.lblCSVType.Size = New System.Drawing.Size(83, 21)
        Me.lblCSVType.TabIndex = 266
        Me.lblCSVType.Text = "CSVタイプ"
        Me.lblCSVType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mFrm顧客抽出一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCSVType)
        Me.Controls.Add(Me.gbxCSVType)
        Me.Controls.Add(Me.lblDM)
        Me.Controls.Add(Me.lbl14)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboTenpo)
        Me.Controls.Add(Me.txtTenpo)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.lbl対象)
        Me.Controls.Add(Me.lbl抽出)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.gbx出力順位)
        Me.Controls.Add(Me.lblTITLE)
        Me.Controls.Add(Me.dgvBody)
        Me.Controls.Add(Me.lblTenpoNM)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mFrm顧客抽出一覧"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  "
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx出力順位.ResumeLayout(False)
        Me.gbxCSVType.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' These WithEvents fields are set in InitializeComponent, so Handles clauses in this class
    ''' only take effect after it has run. Reassigning a field moves its handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents dgvBody As System.Windows.Forms.DataGridView
    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents gbx出力順位 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnフリガナ順 As System.Windows.Forms.RadioButton

End Class
