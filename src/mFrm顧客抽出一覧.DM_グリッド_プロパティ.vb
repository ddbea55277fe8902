' Builds the customer extraction list grid and hands the checked customers to the DM print object.
' subDM出力処理 copies the shared settings (DB object, header title, staff, DM type, company, store
' from txtTenpo) into gobjDM_print. It then gathers the CCD value of each row whose 対象 box is
' checked and starts printing in the barcode mode given by gintJPOSTBarCode. subSetDataGrid
' rebuilds dgvBody's columns, including the 対象 and CCD columns that the print routine reads by
' name, so the grid has to be set up before printing. The properties store caller settings in
' shared g-fields, and subMakeSQL chooses an SQL builder by mintMODE.
Imports Oracle.DataAccess.Client

Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

#Region " メンバー変数 "
#End Region

#Region "DMプリント"

    Public Sub subDM出力処理()

        Dim i As Integer
        Dim intSLCT As Integer
        Dim intMAX As Integer

        ' The loop below indexes dgvBody rows with this bound, so the grid is expected to hold one
        ' row per gDBTable row. With an empty table intMAX is -1, the ReDim gives a zero-length
        ' array and the loop does not run, so the "nothing to print" message is shown.
        intMAX = gDBTable.Rows.Count - 1


        ' The DB object is handed over first so the print object has its connection before
        ' printing starts.
        gobjDM_print.mobjcommdb = gobjCommDB

        With gobjDM_print
            .mHeaderTitle = gHeaderTitle
            .mlng担当者 = glng担当者
            .mintDMType = gintIniDMType            '***200117　by 26間隔表示対応（チェック追加）DMタイプ  セットする
            .mintKaisya = gintIni会社              '***200117　by 26間隔表示対応（チェック追加）会社 セットする
            .mblnJPOSTBAR_OFF = gblnJPOSTBAR_OFF   '***180309  by JPOSTBARCODEの印刷ON/OFFのオプション
            '店舗抽出追加
            Dim lngTenpo As Integer
            ' TryParse leaves lngTenpo at 0 when the box is blank or not a whole number, so in
            ' those cases store 0 is passed on rather than an error being raised.
            Integer.TryParse(txtTenpo.Text, lngTenpo)
            .mintType6_Tenpo = lngTenpo

            ' The array is sized for every row, but checked customers are packed from index 0, so
            ' only the first intSLCT slots are meaningful. For example, with 10 rows and rows 2, 5
            ' and 9 checked, slots 0 to 2 hold their CCD values, slots 3 to 9 stay 0, and
            ' mintKyaku_Max becomes 3.
            ReDim .mlngKyaku(intMAX)
            intSLCT = 0
            For i = 0 To intMAX
                'チェックされているDM対象を抽出
                If dgvBody.Rows(i).Cells("対象").Value Then
                    ' The 対象 cell holds 1 or 0 (the TrueValue/FalseValue set in subSetDataGrid),
                    ' and the If above treats a nonzero value as checked. Only checked rows
                    ' advance intSLCT.
                    .mlngKyaku(intSLCT) = dgvBody.Rows(i).Cells("CCD").Value
                    intSLCT = intSLCT + 1
                End If
            Next

            ' The print object must take its customer count from this value, because the array is
            ' longer than the number of filled slots.
            .mintKyaku_Max = intSLCT

            ' When nothing is checked only a message is shown, and SubDM_print_GO is not called.
            If intSLCT = 0 Then
                MsgBox("ＤＭプリント対象は、ありませんでした。")
            Else
                ' In mode 0 the barcode is on and at most 2500 customers are allowed. Mode 1
                ' prints with the barcode off, and mode 2 prints with it on and no limit. Any
                ' other value prints nothing. Each printing case overwrites the mblnJPOSTBAR_OFF
                ' value copied from gblnJPOSTBAR_OFF above.
                Select Case gintJPOSTBarCode
                    Case 0
                        ' For example, 2600 checked customers in mode 0 give the message and leave
                        ' without printing, while the same 2600 in mode 2 all go to the printer.
                        If .mintKyaku_Max > 2500 Then
                            MsgBox("一度に印刷のＤＭ顧客は、２５００顧客以内でお願いします。")
                            Exit Sub
                        Else
                            .mblnJPOSTBAR_OFF = False   'on
                            .SubDM_print_GO()

                        End If
                    Case 1
                        .mblnJPOSTBAR_OFF = True   'off
                        .SubDM_print_GO()
                    Case 2
                        .mblnJPOSTBAR_OFF = False   'on
                        .SubDM_print_GO()
                End Select

            End If

        End With

    End Sub

#End Region

#Region "Dataグリッド設定処理"


    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     非同期処理用のデータグリッドの設定処理を行います。</summary>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------------------
    Private Sub subSetDataGrid()

        ' The columns are cleared first so that calling this again rebuilds the grid instead of
        ' appending duplicate columns.
        dgvBody.Columns.Clear()

        dgvBody.Width = 797

        Dim wColRate As Double      '***161109印刷設定対応
        ' With 23 or more rows the configured widths are scaled down so the columns still fit
        ' beside the vertical scrollbar. Below that, widths are used as they are.
        If gDBTable.Rows.Count < 23 Then
            wColRate = 1
        Else
            wColRate = 0.977         'スクロールバーの幅を実測で確定       '***180428 微調整
        End If

        Dim intCnt As Integer
        '***内部管理用項目********************************************************************************************
        '行番号
        Dim C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        '項目見出し設定
        C.HeaderText = String.Empty         '***170118 該当列の概要がわからないので項目を外す                        ***170119 該当列の概要がわからないので項目を外す　再設定 ，列ヘッダータイトル非表示 
        '項目データ設定
        C.DataPropertyName = "SeqNo" 'Rowの列番号（＝行番号）を表示する（項目名には該当がないので）
        'フィールド設定
        C.Name = "SeqNo"              'インデックス
        'セル詳細設定
        C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight           '右寄せ
        ' AllCells sizes the row-number column to its widest value, so it grows as the row count
        ' gains digits.
        C.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells      'すべてのセルを参照するように設定
        C.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic           '自動ソート設定   '***171226　by表示部は文字列順に通常戻す時

        dgvBody.Columns.Add(C)                                                           'カラム追加

        '     チェックボックス
        Dim CB = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        '項目見出し設定
        CB.HeaderText = "対象"
        '項目データ設定
        CB.DataPropertyName = "SEL"
        'フィールド設定
        CB.Name = "対象"
        ' The bound SEL value 1 shows as checked and 0 as unchecked, and toggling a box writes 1
        ' or 0 back to the cell.
        CB.TrueValue = 1                                                             'DB上の値とチェックボックスのチェック状態を対応づける
        CB.FalseValue = 0

        'フォーム設定
        dgvBody.Columns.Add(CB)                                                          'カラム追加
        CB.Width = 40                                        '***160325幅
        CB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic

        CB = Nothing

        ''''****************************************************************************************************************************
        For intCnt = 1 To UBound(mudt項目情報)
            ' The loop starts at index 1, so element 0 of mudt項目情報 never becomes a column. Only
            ' entries with blnFlag set are added, in array order.
            If mudt項目情報(intCnt).blnFlag = True Then

                'フィールドの設定
                C = New System.Windows.Forms.DataGridViewTextBoxColumn()
                ' The column Name is the trimmed strName with every '*' removed, while the header
                ' text set below keeps the asterisk. For example, strName "住所*" gives Name "住所"
                ' and header "住所*", so code that looks a column up by name uses the bare form.
                C.Name = Replace(mudt項目情報(intCnt).strName, "*", "").Trim

                C.DataPropertyName = mudt項目情報(intCnt).strData.Trim

                C.Visible = mudt項目情報(intCnt).Visible

                If mudt項目情報(intCnt).Sort = True Then '***020106
                    C.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic                              '表示カラムを設定
                Else
                    C.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable                              '表示カラムを設定
                End If

                ' Width is an Integer, so the Double product is rounded on assignment. For
                ' example, Length 100 with rate 0.977 gives 97.7, which becomes 98.
                C.Width = mudt項目情報(intCnt).Length * wColRate '***160825 CDL移管　14.8 mod                          '列横幅を設定

                '位置設定
                Dim strAlign As String = mudt項目情報(intCnt).Alignment.Trim.ToUpper
                ' The comparison is trimmed and upper-cased, so "left" or " Right " also match.
                ' Any other text leaves the default alignment in place.
                If strAlign = "LEFT" Then

                    C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft                              '左寄せ　'MiddleLeft　　上下方向中央寄せを明示

                ElseIf strAlign = "RIGHT" Then

                    C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '右寄せ

                ElseIf strAlign = "CENTER" Then

                    C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '中央寄せ

                End If

                'フォーマット設定
                If mudt項目情報(intCnt).Format <> Nothing Then
                    ' A format is applied only when one is configured. Otherwise the cells show
                    ' the raw bound value.
                    C.DefaultCellStyle.Format = mudt項目情報(intCnt).Format.Trim                                        'フォーマット
                End If
                '*** 20140911 元帳により旧項目にアスタリスク付加表示対応 帳票個別対応による
                C.HeaderText = mudt項目情報(intCnt).strName.Trim   '***160825

                ' Columns are added in array order, so the visible order follows mudt項目情報.
                dgvBody.Columns.Add(C)                                                                              'カラム追加

                '*** 20090407  
                If gintUseNm2 = 1 AndAlso intCnt = 2 Then

                    ' When gintUseNm2 is 1, entry 2 gets a companion column bound to NM2, inserted
                    ' directly after it. This column copies the visibility, sort mode, width,
                    ' alignment and format of the column just added, and is left without a Name.
                    Dim CC = New System.Windows.Forms.DataGridViewTextBoxColumn()
                    CC.DataPropertyName = "NM2"
                    CC.Visible = C.Visible
                    CC.SortMode = C.SortMode
                    CC.Width = C.Width
                    CC.DefaultCellStyle.Alignment = C.DefaultCellStyle.Alignment
                    If mudt項目情報(intCnt).Format <> Nothing Then
                        CC.DefaultCellStyle.Format = C.DefaultCellStyle.Format
                    End If
                    ' The header is the bare name plus "２", with '*' appended when the first
                    ' column's header contains one. For example, header "氏名*" with Name "氏名" gives
                    ' "氏名２*".
                    CC.HeaderText = C.Name & "２" & If(C.HeaderText.IndexOf("*") < 0, String.Empty, "*") '***160823 元帳第二項目に帳票個別設定対応
                    dgvBody.Columns.Add(CC)

                End If
            End If
        Next
        '   'フィールドの設定
        '伝票コード　　隠し項目としない
        C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ' This column is bound to CD and shown with the fixed header 履歴ｺｰﾄﾞ, with a fixed width
        ' that cannot be resized.
        C.Name = "CD"
        C.DataPropertyName = "CD"
        C.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic               '自動ソート設定
        C.Width = 80                                                            '列横幅を設定
        C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight           '右寄せ
        C.HeaderText = "履歴ｺｰﾄﾞ"
        C.Resizable = DataGridViewTriState.[False]                                             '列サイズは実行時に変更できない
        '項目を追加する
        dgvBody.Columns.Add(C)                                                  'カラム追加
        C = Nothing

        'フィールドの設定
        '伝票コード　　隠し項目とする
        C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ' subDM出力処理 reads customer codes from this column by the name "CCD", so renaming it breaks
        ' DM printing.
        C.Name = "CCD"
        C.DataPropertyName = "CCD"
        C.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic               '自動ソート設定
        C.Width = 80                                                            '列横幅を設定
        C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight           '右寄せ
        C.HeaderText = "ｶｰﾄﾞｺｰﾄﾞ"
        C.Resizable = DataGridViewTriState.False                                            '列サイズは実行時に変更できない

        '   フォーム設定
        dgvBody.Columns.Add(C)                                                  'カラム追加

        C = Nothing
        'フィールドの設定
        'JPOSTDM対象　顧客のみ表示　'***180508　印刷フラグとJPOST印刷フラグは１つのフォームとする
        C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C.Name = "DMFLG_A"
        C.DataPropertyName = "DMFLG_A"
        C.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic               '自動ソート設定
        ' It is hidden and as narrow as a column can be, but it is still bound, so DMFLG_A values
        ' stay available in each row. Mono refuses a width under MinimumWidth, which .NET raises to it.
        C.Width = C.MinimumWidth                                             '列横幅を設定
        ' DMFLG_A stays bound but hidden, so its value is available in each row without being
        ' shown.
        C.Visible = False
        C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight           '右寄せ

        C.HeaderText = " "                                                                 '***180508　JPOST DM対象　ヘッダー設定変更
        C.Resizable = DataGridViewTriState.[False]                                             '列サイズは実行時に変更できない

        dgvBody.Columns.Add(C)                                                  'カラム追加
        C = Nothing


        ' The CSV2 and CSV3 columns exist only when gblnCsvType is set. Both are hidden but bound,
        ' so their values are available per row.
        If gblnCsvType = True Then

            '***170119
            'フィールドの設定
            'CSVを汎用項目に置き換える  ***180508 VERUP　印刷ボタンを外す，DM種別を会社コードに置き換える（常に）

            Dim CC = New System.Windows.Forms.DataGridViewTextBoxColumn()
            CC.Name = "CSV2"
            CC.DataPropertyName = "CSV2"
            CC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic               '自動ソート設定
            CC.Width = 100                                                          '列横幅を設定
            CC.Visible = False
            CC.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft           '左寄せ

            CC.HeaderText = "CSV2"
            CC.Resizable = DataGridViewTriState.False                                             '列サイズは実行時に変更できない

            dgvBody.Columns.Add(CC)                                                  'カラム追加


            CC = Nothing


            'CSVを汎用項目に置き換える  ***180508 VERUP　印刷ボタンを外す，DM種別を会社コードに置き換える（常に）
            CC = New System.Windows.Forms.DataGridViewTextBoxColumn()
            CC.Name = "CSV3"
            CC.DataPropertyName = "CSV3"
            CC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic               '自動ソート設定
            CC.Width = 100                                                          '列横幅を設定
            CC.Visible = False
            CC.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft           '左寄せ

            CC.HeaderText = "CSV3"
            CC.Resizable = DataGridViewTriState.[False]                                             '列サイズは実行時に変更できない

            dgvBody.Columns.Add(CC)                                                  'カラム追加


            CC = Nothing


        End If

    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Both the object and its mcnnMate connection are stored in shared fields. Passing Nothing
    ''' fails at the member access before anything is stored.
    ''' </summary>
    Public WriteOnly Property CommDB() As clsCommDB.mclsCommDB
        Set(value As clsCommDB.mclsCommDB)
            gcnnMate = value.mcnnMate
            gobjCommDB = value
        End Set
    End Property

    Public WriteOnly Property HeaderTitle() As String
        Set(value As String)
            gHeaderTitle = value
        End Set
    End Property

    Public WriteOnly Property lng担当者() As Long
        Set(value As Long)
            glng担当者 = value
        End Set
    End Property

    ''' <summary>
    ''' This index selects which gudt帳票ヘッダー項目Data slot HeaderFields writes into, so it must be set
    ''' before HeaderFields.
    ''' </summary>
    Public Property HeaderIndex() As Integer
        Get
            Return gheaderIndex
        End Get
        Set(value As Integer)
            gheaderIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Copies all thirty header names into the slot at gheaderIndex, so that index must lie within
    ''' the gudt帳票ヘッダー項目Data array. A second assignment to the same index replaces the earlier
    ''' names.
    ''' </summary>
    Public WriteOnly Property HeaderFields() As mFrm顧客抽出一覧.帳票ヘッダー項目
        Set(value As mFrm顧客抽出一覧.帳票ヘッダー項目)
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm1 = value.mstrHeaderNm1
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm2 = value.mstrHeaderNm2
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm3 = value.mstrHeaderNm3
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm4 = value.mstrHeaderNm4
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm5 = value.mstrHeaderNm5
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm6 = value.mstrHeaderNm6
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm7 = value.mstrHeaderNm7
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm8 = value.mstrHeaderNm8
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm9 = value.mstrHeaderNm9
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm10 = value.mstrHeaderNm10
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm11 = value.mstrHeaderNm11
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm12 = value.mstrHeaderNm12
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm13 = value.mstrHeaderNm13
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm14 = value.mstrHeaderNm14
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm15 = value.mstrHeaderNm15
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm16 = value.mstrHeaderNm16
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm17 = value.mstrHeaderNm17
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm18 = value.mstrHeaderNm18
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm19 = value.mstrHeaderNm19
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm20 = value.mstrHeaderNm20
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm21 = value.mstrHeaderNm21
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm22 = value.mstrHeaderNm22
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm23 = value.mstrHeaderNm23
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm24 = value.mstrHeaderNm24
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm25 = value.mstrHeaderNm25
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm26 = value.mstrHeaderNm26
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm27 = value.mstrHeaderNm27
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm28 = value.mstrHeaderNm28
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm29 = value.mstrHeaderNm29
            gudt帳票ヘッダー項目Data(gheaderIndex).mstrHeaderNm30 = value.mstrHeaderNm30
        End Set
    End Property

    ''' <summary>
    ''' The store range start is only stored here, and nothing in this file reads it.
    ''' </summary>
    Public WriteOnly Property Tenpo_S() As Integer
        Set(value As Integer)
            gintTenpo_S = value
        End Set
    End Property

    Public WriteOnly Property Tenpo_E() As Integer
        Set(value As Integer)
            gintTenpo_E = value
        End Set
    End Property

    ''' <summary>
    ''' The date range bounds are kept as plain integers, without any check that the start comes
    ''' before the end.
    ''' </summary>
    Public WriteOnly Property Date_S() As Integer
        Set(value As Integer)
            gintDate_S = value
        End Set
    End Property

    Public WriteOnly Property Date_E() As Integer
        Set(value As Integer)
            gintDate_E = value
        End Set
    End Property

    ''' <summary>
    ''' The list type is only stored, and nothing in this file reads it.
    ''' </summary>
    Public WriteOnly Property ListType() As Integer
        Set(value As Integer)
            gintListType = value
        End Set
    End Property

#End Region

#Region "SQL作成"

    ''' <summary>
    ''' Returns the SQL from the builder chosen by mintMODE. For any mode other than 0 or 1 it
    ''' returns the empty initial string.
    ''' </summary>
    Private Function subMakeSQL() As String
        Dim strSQL As String = ""

        Select Case mintMODE
            Case 0
                strSQL = FncMakeSQL_MODE_0()
            Case 1
                strSQL = FncMakeSQL_MODE_1()
        End Select

        Return strSQL
    End Function

#End Region

End Class
