' Exports the customer extraction list to CSV. subＣＳＶ書出処理 is the entry point. It picks the CSV
' layout from the radio buttons and sets the title, path, name and filter on gobjCommDB. It then
' lets pfcCSV_Write_Main choose the file, and on success sends the header and data lines through
' pfcCSV_Write_Item("H1003MT", ...). Which writer runs depends on the shared state gintListType
' and gintCsvType. The writers read gDBTable, gdtbDS_Table and the mudt項目情報 column settings. The
' two table-set methods define the schemas of gdtbDS_Table and gdtbYS_Table, and gFncバイトカット trims
' text to a Shift_JIS byte length.
Imports System.Text

Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the rows of gdtbDS_Table and defines its columns only when the table has none yet, so
    ''' repeat calls keep the schema and just empty it. Numeric columns default to 0 and strings to
    ''' "", so a row added without some values still formats in fncCSV_Write_Item_DS.
    ''' </summary>
    Private Sub SubgdtbDS_Table_Set()

        ' DataTable.PrimaryKey takes an array of columns; this one-element array makes CD alone
        ' the key.
        Dim colPRIMARYKEY(0) As DataColumn
        ' Clear removes rows but not columns, which is why the Columns.Count test below skips
        ' redefinition on later calls.
        gdtbDS_Table.Clear()

        If gdtbDS_Table.Columns.Count = 0 Then

            '会員番号
            colPRIMARYKEY(0) = gdtbDS_Table.Columns.Add("CD", GetType(Long))
            gdtbDS_Table.Columns("CD").DefaultValue = 0

            ' With CD as primary key, adding a second row with an existing CD value raises a
            ' ConstraintException instead of creating a duplicate.
            gdtbDS_Table.PrimaryKey = colPRIMARYKEY

            '担当者コード
            gdtbDS_Table.Columns.Add("TANTO", GetType(Integer))
            gdtbDS_Table.Columns("TANTO").DefaultValue = 0

            '氏名
            gdtbDS_Table.Columns.Add("NM", GetType(String))
            gdtbDS_Table.Columns("NM").DefaultValue = ""

            '誕生日
            gdtbDS_Table.Columns.Add("TYMD", GetType(Integer))
            gdtbDS_Table.Columns("TYMD").DefaultValue = 0

            '電話
            gdtbDS_Table.Columns.Add("TEL", GetType(String))
            gdtbDS_Table.Columns("TEL").DefaultValue = ""
            ' TEL_REN (and KEI_REN below) steer the phone output in fncCSV_Write_Item_DS: 1 prints
            ' nothing, 9 adds a ▲ mark before the number, any other value prints the number with
            ' an empty mark field.
            gdtbDS_Table.Columns.Add("TEL_REN", GetType(Integer))
            gdtbDS_Table.Columns("TEL_REN").DefaultValue = 0

            '携帯
            gdtbDS_Table.Columns.Add("KEITAI", GetType(String))
            gdtbDS_Table.Columns("KEITAI").DefaultValue = ""
            gdtbDS_Table.Columns.Add("KEI_REN", GetType(Integer))
            gdtbDS_Table.Columns("KEI_REN").DefaultValue = 0

            '保持ポイント
            gdtbDS_Table.Columns.Add("POINT", GetType(Integer))
            gdtbDS_Table.Columns("POINT").DefaultValue = 0

            '最終来店美
            gdtbDS_Table.Columns.Add("UDATE", GetType(Integer))
            gdtbDS_Table.Columns("UDATE").DefaultValue = 0

            '来店回数
            gdtbDS_Table.Columns.Add("RAITEN", GetType(Integer))
            gdtbDS_Table.Columns("RAITEN").DefaultValue = 0

            '買上金額
            gdtbDS_Table.Columns.Add("URKEI", GetType(Integer))
            gdtbDS_Table.Columns("URKEI").DefaultValue = 0

            '郵便番号
            gdtbDS_Table.Columns.Add("ZIPCD", GetType(String))
            gdtbDS_Table.Columns("ZIPCD").DefaultValue = ""

            '住所１
            gdtbDS_Table.Columns.Add("ADDR1", GetType(String))
            gdtbDS_Table.Columns("ADDR1").DefaultValue = ""

            '住所２
            gdtbDS_Table.Columns.Add("ADDR2", GetType(String))
            gdtbDS_Table.Columns("ADDR2").DefaultValue = ""

            '住所３
            gdtbDS_Table.Columns.Add("ADDR3", GetType(String))
            gdtbDS_Table.Columns("ADDR3").DefaultValue = ""

            'かな　2020/12/12
            gdtbDS_Table.Columns.Add("KANA", GetType(String))
            gdtbDS_Table.Columns("KANA").DefaultValue = ""

            'dmフグラ
            gdtbDS_Table.Columns.Add("DMFLG", GetType(Integer))
            gdtbDS_Table.Columns("DMFLG").DefaultValue = 0

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as SubgdtbDS_Table_Set for gdtbYS_Table: rows are cleared on every call, and
    ''' the schema is created only once, keyed on CD. Each Columns.Add result gets its DefaultValue
    ''' in the same statement. The held points column is named RPOINT here, not POINT.
    ''' </summary>
    Private Sub SubgdtbYS_Table_Set()    ' ADD 2014/04/14

        gdtbYS_Table.Clear()
        Dim colPRIMARYKEY(0) As DataColumn

        If gdtbYS_Table.Columns.Count = 0 Then

            '会員番号
            colPRIMARYKEY(0) = gdtbYS_Table.Columns.Add("CD", GetType(Long))
            gdtbYS_Table.Columns("CD").DefaultValue = 0
            ' CD is the only key column, so a duplicate member number cannot be added twice to
            ' this table.
            gdtbYS_Table.PrimaryKey = colPRIMARYKEY

            '氏名
            gdtbYS_Table.Columns.Add("NM", GetType(String)).DefaultValue = ""

            '住所１
            gdtbYS_Table.Columns.Add("ADDR1", GetType(String)).DefaultValue = ""

            '住所２
            gdtbYS_Table.Columns.Add("ADDR2", GetType(String)).DefaultValue = ""

            '地区ｺｰﾄﾞ
            gdtbYS_Table.Columns.Add("CHIKU", GetType(Integer)).DefaultValue = 0

            '最終来店美
            gdtbYS_Table.Columns.Add("UDATE", GetType(Integer)).DefaultValue = 0

            '買上金額
            gdtbYS_Table.Columns.Add("URKEI", GetType(Integer)).DefaultValue = 0

            '電話
            gdtbYS_Table.Columns.Add("TEL", GetType(String)).DefaultValue = ""

            '郵便番号
            gdtbYS_Table.Columns.Add("ZIPCD", GetType(String)).DefaultValue = ""

            '保持ポイント
            gdtbYS_Table.Columns.Add("RPOINT", GetType(Integer)).DefaultValue = 0    ' ADD 2014/04/14

        End If

    End Sub

    ''' <summary>
    ''' Each of the three handlers paints its button red while checked and black otherwise.
    ''' CheckedChanged fires for both the newly checked button and the one losing the check, so the
    ''' previous choice turns black again.
    ''' </summary>
    Private Sub rbnCSV1_CheckedChanged(sender As Object, e As EventArgs) Handles rbnCSV1.CheckedChanged
        If rbnCSV1.Checked = True Then
            rbnCSV1.ForeColor = Color.Red
        Else
            rbnCSV1.ForeColor = Color.Black
        End If

    End Sub
    Private Sub rbnCSV2_CheckedChanged(sender As Object, e As EventArgs) Handles rbnCSV2.CheckedChanged
        If rbnCSV2.Checked = True Then
            rbnCSV2.ForeColor = Color.Red
        Else
            rbnCSV2.ForeColor = Color.Black
        End If

    End Sub

    Private Sub rbnCSV3_CheckedChanged(sender As Object, e As EventArgs) Handles rbnCSV3.CheckedChanged
        If rbnCSV3.Checked = True Then
            rbnCSV3.ForeColor = Color.Red
        Else
            rbnCSV3.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Cuts strDATA to at most intBYTE bytes as counted in Shift_JIS, where full-width characters
    ''' take two bytes. For example, "ABあい" is 6 bytes, so with intBYTE = 5 only the first 5 bytes
    ''' are decoded back to text.
    ''' </summary>
    Function gFncバイトカット(ByVal strDATA As String, ByVal intBYTE As Integer) As String

        Dim intLENGTH As Integer
        Dim strRtn As String
        ' The 301-byte buffer is replaced by the array GetBytes returns, so its size does not
        ' limit the input length.
        Dim byt(300) As Byte
        Dim Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        gFncバイトカット = ""

        strRtn = ""

        ' In VB, comparing a String to Nothing with = is true for both Nothing and "", so both
        ' return "".
        If strDATA = Nothing Then
            Exit Function
        End If

        intLENGTH = Shift_JIS.GetByteCount(strDATA)  '文字数算出
        ' Input that already fits is returned unchanged without re-encoding.
        If intLENGTH <= intBYTE Then
            gFncバイトカット = strDATA
            Exit Function
        End If

        '指定バイト数に切出し
        byt = Shift_JIS.GetBytes(strDATA)
        ' Decodes only the first intBYTE bytes; intBYTE is below the array length here because the
        ' longer case was handled above.
        strRtn = Shift_JIS.GetString(byt, 0, intBYTE)

        '最終バイトが半角中点だった場合
        If strRtn.EndsWith("・") = True Then
            strRtn = Shift_JIS.GetString(byt, 0, intBYTE - 1)
        End If

        gFncバイトカット = strRtn   ' ADD 2014/07/03

    End Function


    ' ADD START 2014/03/05

    Private Sub subＣＳＶ書出処理()

        'ADD START 2016/12/20  本部システムのみ、CSV書込み先パスの書込み権限をチェックするための処理追加
        Dim blnTS_Flg As Boolean
        ' Runs one full CSV export. It sets the layout, then the dialog settings, then lets the
        ' headquarters user confirm. It then calls pfcCSV_Write_Main and, on status 0, writes the
        ' header and rows. gobjCommDB.gint社内TS is set to 2 only for this run and restored at the
        ' end.
        Dim intRtn As Integer
        Dim strMsg As String

        '初期化
        Dim blnRtn As Boolean = True
        ' blnTS_Flg records that this call changed gint社内TS, so the closing reset only undoes a
        ' change this call made.
        blnTS_Flg = False
        '
        'ADD START 2019/06/28 CSVにヘッダ情報
        If gintListType = 0 Then
            ' Only list type 0 with gblnCsvType set takes the layout from the radio buttons:
            ' rbnCSV1 gives 0, rbnCSV2 gives 12, rbnCSV3 gives 13. Otherwise, or with none
            ' checked, gintCsvType keeps its earlier value.
            If gblnCsvType = True Then
                If rbnCSV1.Checked = True Then
                    gintCsvType = 0
                End If
                If rbnCSV2.Checked = True Then
                    gintCsvType = 12
                End If
                If rbnCSV3.Checked = True Then
                    gintCsvType = 13
                End If
            End If
        End If
        'ADD END   2019/06/28


        gobjCommDB.mstrCSV_Write_Title = "顧客抽出リストＣＳＶ書出し"
        ' With gintIniCSV_WRITE_Last = 1 the dialog starts in the last used folder, which is
        ' stored after each successful write below.
        If gintIniCSV_WRITE_Last = 1 Then    ' 都度変更
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else                                 ' 初期値
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        ' Default file name and filter passed to pfcCSV_Write_Main; mstrCSV_Write_Filter_Chk is
        ' the extension to check against.
        gobjCommDB.mstrCSV_Write_Name = "顧客抽出リスト.csv"    ' ADD 2014/08/03
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"

        With gobjCommDB
            ' VB's And evaluates both sides. The branch runs for system type 1 while gint社内TS is
            ' still 0. On Yes the output goes to MATE_DATA under mstrSYSTEM_DIR and is copied
            ' afterwards by FncRdp_File_Copy. On No the cancel message is shown and the method
            ' exits before any dialog, with nothing to restore.
            If .gintSYS_TYPE = 1 And .gint社内TS = 0 Then   '本部ＣＳＶの場合
                ' The confirmation shows the configured path with the "\\tsclient\" prefix
                ' removed.
                strMsg = "ファイルを " + Replace(gstrIniCSV_WRITE_PATH, "\\tsclient\", "") + " に書き出します。" + vbCrLf + vbCrLf
                intRtn = MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo)
                If intRtn = DialogResult.Yes Then
                    '初期処理実行します。
                    .gint社内TS = 2     ' 内部処理用
                    blnTS_Flg = True

                    'ADD START 2019/08/01
                    '店システム用変更
                    .mstrCSV_Write_Path = .mstrSYSTEM_DIR + "\MATE_DATA"
                    'ADD END   2019/08/01

                Else
                    ' The cancel text is copied into the display only when FncGET_MSG returns
                    ' True; cntsubFP_Disp(5) is called either way.
                    If .FncGET_MSG(21, 21) Then     'キャンセル
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)

                    Exit Sub
                End If

            End If


        End With
        '
        'CSVファイルの取り込み処理
        gobjCommDB.pfcCSV_Write_Main()

        Dim strCsvFileName As String = ""
        strCsvFileName = gobjCommDB.mstrCSV_Write_File_Name    'ADD 2014/10/15

        Dim intRtn2 As Integer = 0
        ' The status is copied right after pfcCSV_Write_Main because later FncGET_MSG and write
        ' calls go through the same object. 0 means written, 1 cancelled, 2 error, anything else
        ' other error.
        intRtn2 = gobjCommDB.mintCSV_Write_Status              '戻り値の退避　'ADD 2015/03/04

        If intRtn2 = 0 Then        ' 正常終了

            'Start Add 2014/06/30----------------------------------------------------
            gobjCommDB.FncGET_MSG(26, 0)    '「取込み中」メッセージ
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            CntFP.cntsubFP_Disp(5)
            'End Add 2014/06/30------------------------------------------------------

            '
            'CSVファイルに書き出すデータの編集
            If gintListType = 2 Then
                'CSVファイルに書き出すデータの編集
                blnRtn = FncCSV_Write_Item_YS()
            Else
                'CSVファイルにタイトルを書き込み
                If fncCSV_Write_Head() = True Then
                    ' List type 1 writes the DS layout. Other types use gintCsvType: 12 and 13
                    ' write the CSV2 and CSV3 columns, and any other value writes the item layout
                    ' chosen through mudt項目情報.
                    Select Case gintListType
                        Case 1
                            blnRtn = fncCSV_Write_Item_DS()
                        Case Else
                            Select Case gintCsvType
                                Case 12
                                    blnRtn = fncCSV_Write_CSV2()
                                Case 13
                                    blnRtn = fncCSV_Write_CSV3()
                                Case Else
                                    blnRtn = fncCSV_Write_Item()
                            End Select

                    End Select
                End If
            End If
            '
            If blnRtn = True Then
                ' The copy to the real destination happens only when this run took the confirmed
                ' headquarters path.
                If blnTS_Flg Then
                    'CSVファイルを書込み先パスにコピーする
                    FncRdp_File_Copy()
                End If
                'ADD START 2017/08/02 ログ出力
                gobjCommDB.psbログ出力("H1003MT,顧客抽出リストcsv出力 ,担当者 : " & Format(glngIni担当者, "000000000000"))
                'ADD END   2017/08/02 ログ出力
                gobjCommDB.FncGET_MSG(27, 0)    'ＣＳＶ書込み完了メッセージ
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                CntFP.cntsubFP_Disp(5)
                ' Storing the path used lets the next export start there when
                ' gintIniCSV_WRITE_Last is 1.
                gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path

            End If

        ElseIf intRtn2 = 1 Then        ' キャンセル

            gobjCommDB.FncGET_MSG(21, 0)    'キャンセル
            ' Status 1: the user cancelled the file dialog, so nothing was written.
            MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "キャンセル")

        ElseIf intRtn2 = 2 Then        ' エラー

            gobjCommDB.FncGET_MSG(23, 0)    'その他のエラー
            ' Status 2 and the fallback below show the same error title with different message
            ' numbers.
            MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")

        Else                           ' その他

            gobjCommDB.FncGET_MSG(20, 0)    'その他のエラー
            MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")

        End If
        '
        'ADD START 2017/01/05 内部処理用の変数は元に戻す
        With gobjCommDB
            ' This runs after every status branch, so gint社内TS is back to 0 whether the write
            ' succeeded, was cancelled or failed.
            If blnTS_Flg Then
                .gint社内TS = 0
            End If
        End With
        blnTS_Flg = False
        'ADD END   2017/01/05


    End Sub

    '************************************************
    '*  処理名  :  fncCSV_Write_Head
    '*  引数    :  ヘッダー情報書込み処理
    '*  作  成  : 2019/06/28
    '************************************************
    Private Function fncCSV_Write_Head() As Boolean

        ' Layouts 12 and 13 get no header at all. For other layouts a "顧客抽出リスト" title line is
        ' written first, passing False as the second argument, unlike every later write here. Then
        ' the column names are written by fncCSV_Write_Title_DS for list type 1 or
        ' fncCSV_Write_Title otherwise. The result is False if either write fails.
        Dim sCSV As String

        If gintCsvType = 12 Or gintCsvType = 13 Then
            Return True
        Else

            '---------------------------------------------------------------------------
            sCSV = ""
            sCSV = sCSV + "顧客抽出リスト" & vbCrLf
            'Start Add 2014/06/11------------------------------------------------
            If gobjCommDB.pfcCSV_Write_Item("H1003MT", False, sCSV) = True Then    'ADD 2014/04/14
                ' The header chosen here must match the row writer picked in subＣＳＶ書出処理 for the
                ' same gintListType, or column names and values will not line up.
                Select Case gintListType
                    Case 1
                        If fncCSV_Write_Title_DS() = True Then    'dmシート出力を再現メソッド戻り値はタイトル Add 2014/06/11
                            fncCSV_Write_Head = True
                        Else
                            fncCSV_Write_Head = False
                        End If
                    Case Else
                        If fncCSV_Write_Title() = True Then       '再現メソッド戻り値はタイトル Add 2014/06/11
                            fncCSV_Write_Head = True
                        Else
                            fncCSV_Write_Head = False
                        End If
                End Select
            Else
                gobjCommDB.FncGET_MSG(20, 0)    'その他のエラー
                MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
                fncCSV_Write_Head = False
            End If

        End If

    End Function


    '************************************************
    '*  処理名  :  CSVファイル書き込み処理()
    '*  引数    :  CSVファイルを作成する
    '*  作  成  : 2014/04/14
    '************************************************
    Private Function fncCSV_Write_Title() As Boolean

        ' Builds the header for fncCSV_Write_Item. It starts with 履歴番号 for the CD value, then adds
        ' the names of the flagged mudt項目情報 entries in array order. blnONOFF skips the comma
        ' before the first name, since 履歴番号 already ends with one.
        Dim blnONOFF As Boolean
        Dim intCol As Integer
        Dim strDATA As String


        blnONOFF = True


        ' VB concatenation treats Nothing as "", so starting from Nothing gives the same text as
        ' "".
        strDATA = Nothing
        strDATA = strDATA + "履歴番号,"   ' ADD 2014/04/28

        ' When gintUseNm2 = 1 and entry 2 is flagged, an extra name follows it: trimmed, "*"
        ' removed, "２" added, then "*" re-added if the original had one, so "氏名*" yields "氏名２*".
        ' This matches the NM2 value written after entry 2 in each row.
        For intCol = 0 To UBound(mudt項目情報) Step 1

            If mudt項目情報(intCol).blnFlag = True Then

                If blnONOFF = True Then
                    blnONOFF = False
                Else
                    strDATA = strDATA + ","
                End If
                strDATA = strDATA + mudt項目情報(intCol).strName
                'Add Start 2018/08/01
                If gintUseNm2 = 1 Then
                    If intCol = 2 Then
                        strDATA = strDATA + "," + mudt項目情報(intCol).strName.Trim.Replace("*", String.Empty) + "２" + If(mudt項目情報(intCol).strName.IndexOf("*") < 0, String.Empty, "*")
                    End If
                End If
                'Add End 2018/08/01
            End If

        Next intCol

        ' The whole header goes out as one line; a failure shows the error and returns False.
        If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strDATA) = True Then    'ADD 2014/04/14
            fncCSV_Write_Title = True
        Else
            gobjCommDB.FncGET_MSG(20, 0)    'その他のエラー
            MsgBox("ＣＳＶ書込み" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
            fncCSV_Write_Title = False
        End If

    End Function
    Private Function fncCSV_Write_Title_DS() As Boolean

        Dim blnONOFF As Boolean
        Dim strDATA As String


        blnONOFF = True


        ' Seventeen fixed names, each followed by a comma, in the same order as the seventeen
        ' fields fncCSV_Write_Item_DS writes per row; 持店数 heads the POINT value.
        strDATA = ""
        strDATA = strDATA + "担当者,"
        strDATA = strDATA + "会員番号,"
        strDATA = strDATA + "お得意様名,"
        strDATA = strDATA + "誕生日,"
        strDATA = strDATA + "年齢,"
        strDATA = strDATA + "連絡／電話番号,"
        strDATA = strDATA + "電話番号,"
        strDATA = strDATA + "連絡／携帯番号,"
        strDATA = strDATA + "携帯番号,"
        strDATA = strDATA + "持店数,"    'チェックマーク削除 2015/02/13
        strDATA = strDATA + "最終来店美,"
        strDATA = strDATA + "来店数,"
        strDATA = strDATA + "買上金額,"
        strDATA = strDATA + "DM発行,"
        strDATA = strDATA + "郵便番号,"
        strDATA = strDATA + "住所１,"   '2015/02/26 追加
        strDATA = strDATA + "住所,"

        If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strDATA) = True Then
            fncCSV_Write_Title_DS = True
        Else
            gobjCommDB.FncGET_MSG(20, 0)    'その他のエラー
            MsgBox("ＣＳＶ書込み" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
            fncCSV_Write_Title_DS = False
        End If

    End Function

    ' ADD START 2014/03/09

    '************************************************
    '*  処理名  :  fncCSV_Write_Item
    '*  引数    :  CSV書込み処理
    '************************************************
    Private Function fncCSV_Write_Item() As Boolean

        ' Writes every gDBTable row with SEL = 1. Each line is CD, then the flagged mudt項目情報
        ' columns looked up by their trimmed strData name, plus NM2 after entry 2 when gintUseNm2
        ' = 1. Every field ends with a comma. All lines are collected in one StringBuilder and
        ' sent with a single pfcCSV_Write_Item call.
        Dim intCol As Integer
        Dim intColCnt As Integer = gDBTable.Columns.Count '列数
        Dim OneRow As DataRow
        Dim stb As New StringBuilder
        Dim strDATA As String
        Dim curLINE_CNT As Integer = 0
        ' Slot 0 holds the total and slot 1 the current position for the progress display. The
        ' count includes unselected rows, so the bar reaches the total even when few rows are
        ' exported.
        CntFP.mcntFPintPbar(0) = gDBTable.Rows.Count ' 件数セット
        CntFP.mcntFPintPbar(1) = curLINE_CNT  ' 件数セット

        fncCSV_Write_Item = True

        For Each OneRow In gDBTable.Rows

            curLINE_CNT += 1

            CntFP.mcntFPintPbar(1) = curLINE_CNT    ' 件数セット
            CntFP.cntsubFP_Disp(6)
            ' Starting from Nothing works because VB concatenation treats Nothing as "".
            strDATA = Nothing

            '選択非選択判断
            If CInt(OneRow("SEL")) = 1 Then

                '会員番号
                strDATA = strDATA + OneRow("CD").ToString + ","

                For intCol = 0 To UBound(mudt項目情報) Step 1

                    If mudt項目情報(intCol).blnFlag = True Then

                        'Add Start 2018/08/01
                        strDATA = strDATA + OneRow(Trim(mudt項目情報(intCol).strData)).ToString + ","
                        If gintUseNm2 = 1 Then
                            If intCol = 2 Then
                                strDATA = strDATA + OneRow("NM2").ToString + ","
                            End If
                        End If
                        'Add End 2018/08/01

                    End If

                Next intCol

                stb.Append(strDATA)

                ' The test compares against the position among all rows, not selected ones. The
                ' table's last row gets no line break, but if that row is unselected the output
                ' keeps the break after the previous selected line.
                If curLINE_CNT <> gDBTable.Rows.Count Then
                    stb.Append(vbCrLf)
                End If

            End If

        Next

        ' With no selected rows an empty string is still written, and the result stays True.
        If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, stb.ToString) = True Then
        Else
            gobjCommDB.FncGET_MSG(20, 0)
            MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
            fncCSV_Write_Item = False
        End If

    End Function

    '************************************************
    '*  処理名  :  fncCSV_Write_Item_DS
    '*  引数    :  CSV書込み処理
    '************************************************
    Private Function fncCSV_Write_Item_DS() As Boolean

        ' Writes every row of gdtbDS_Table with no selection filter, one pfcCSV_Write_Item call
        ' per row, in the field order of fncCSV_Write_Title_DS. Numbers use Format "0", so no
        ' group separators appear. Text fields are trimmed, and ADDR2 and ADDR3 are joined into
        ' one field.
        Dim intRow As Integer
        Dim OneRow As DataRow

        Dim strDATA As String

        fncCSV_Write_Item_DS = True

        strDATA = ""

        For intRow = 0 To gdtbDS_Table.Rows.Count - 1 Step 1

            OneRow = gdtbDS_Table.Rows(intRow)

            ' The first fields are TANTO, CD and NM. The birthday prints only as month/day, taken
            ' from TYMD by integer division and Mod 100.
            strDATA = ""
            '担当者
            strDATA = strDATA + Format(CType(OneRow("TANTO"), Integer), "0") + ","
            '会員番号
            strDATA = strDATA + Format(CType(OneRow("CD"), Long), "0") + ","
            '顧客名
            strDATA = strDATA + Trim(CType(OneRow("NM"), String)) + ","
            '誕生日
            strDATA = strDATA + Format(Int(CType(OneRow("TYMD"), Integer) / 100) Mod 100, "0") + "/" + Format(CType(OneRow("TYMD"), Integer) Mod 100, "0") + ","

            '年齢
            '2019/12/18 start --------------------------------------------------
            If CType(OneRow("TYMD"), Integer) < 19000000 Then
                ' A TYMD under 19000000, including the default 0, leaves the age field empty.
                strDATA = strDATA + ","
            Else
                ' gobj日付管理 returns mint年齢年 after Fnc日付範囲取得 is given TYMD as start and today's
                ' yyyyMMdd as end.
                With gobj日付管理
                    .mintStartDate = CType(OneRow("TYMD"), Integer)
                    .mintEndDate = Format(Now, "yyyyMMdd")
                    .Fnc日付範囲取得()
                    strDATA = strDATA + Format(.mint年齢年, "0") + ","
                End With
            End If
            '2019/12/18 end ----------------------------------------------------

            '連絡電話
            Select Case CType(OneRow("TEL_REN"), Integer)

                ' Code 1 writes two empty fields, so the column count stays the same as for the
                ' other codes.
                Case 1
                    '印字しない
                    strDATA = strDATA + ","
                    strDATA = strDATA + ","

                ' Code 9 marks the number with ▲ in the field before it.
                Case 9
                    strDATA = strDATA + "▲,"
                    strDATA = strDATA + Trim(CType(OneRow("TEL"), String)) + ","

                Case Else
                    strDATA = strDATA + ","
                    strDATA = strDATA + Trim(CType(OneRow("TEL"), String)) + ","

            End Select

            ' The mobile number follows the same three cases as the phone above, driven by
            ' KEI_REN.
            Select Case CType(OneRow("KEI_REN"), Integer)
                Case 1
                    '印字しない
                    strDATA = strDATA + ","
                    strDATA = strDATA + ","

                Case 9
                    strDATA = strDATA + "▲,"
                    strDATA = strDATA + Trim(CType(OneRow("KEITAI"), String)) + ","

                Case Else
                    strDATA = strDATA + ","
                    strDATA = strDATA + Trim(CType(OneRow("KEITAI"), String)) + ","

            End Select

            '累計ポイント数 '保持ポイント
            strDATA = strDATA + Format(CType(OneRow("POINT"), Integer), "0") + ","

            '最終来店日
            strDATA = strDATA + Format(CType(OneRow("UDATE"), Integer), "0000/00/00") + ","

            '来店数
            strDATA = strDATA + Format(CType(OneRow("RAITEN"), Integer), "0") + ","


            '買上金額
            strDATA = strDATA + Format(CType(OneRow("URKEI"), Integer), "0") + ","


            ' 1 gives X, 2 gives ▲ and any other value an empty field.
            Select Case CType(OneRow("DMFLG"), Integer)
                Case 1      'DM削除
                    strDATA = strDATA + "X,"                'X
                Case 2      'DM停止
                    strDATA = strDATA + "▲,"                '▲
                Case Else
                    strDATA = strDATA + ","
            End Select


            '郵便番号ADD <50>
            strDATA = strDATA + Trim(CType(OneRow("ZIPCD"), String)) + ","

            '顧客住所１
            strDATA = strDATA + Trim(CType(OneRow("ADDR1"), String)) + ","


            '郵便番号・住所
            strDATA = strDATA + Trim(CType(OneRow("ADDR2"), String)) + Trim(CType(OneRow("ADDR3"), String)) + ","

            ' A failed row shows the error, returns False and stops the loop. Rows already sent
            ' stay in the output.
            If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strDATA) = True Then
            Else
                gobjCommDB.FncGET_MSG(20, 0)    'その他のエラー
                MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
                fncCSV_Write_Item_DS = False
                Exit For
            End If

        Next intRow

    End Function
    '--------------------------------------------------
    '任意ヘッダ
    '2014/06/20
    '--------------------------------------------------
    Private Function fncCSV_Write_CSV2() As Boolean

        ' For each row with SEL = 1 and a non-blank CSV2 value, writes one line with no trailing
        ' comma. gintCsvOutType 0 gives CSV2 only, 1 gives CSV2,NM and 2 gives CSV2,NM,CD. No
        ' header precedes these lines, because fncCSV_Write_Head returns True at once for layout
        ' 12.
        Dim OneRow As DataRow
        Dim strDATA As String
        Dim lngCurLine As Integer

        fncCSV_Write_CSV2 = True
        lngCurLine = 0
        CntFP.mcntFPintPbar(0) = gDBTable.Rows.Count ' 件数セット
        CntFP.mcntFPintPbar(1) = lngCurLine          ' 件数セット

        For Each OneRow In gDBTable.Rows

            lngCurLine = lngCurLine + 1
            CntFP.mcntFPintPbar(1) = lngCurLine    ' 件数セット
            CntFP.cntsubFP_Disp(6)

            strDATA = Nothing

            If CInt(OneRow("SEL")) = 1 Then
                ' Rows with a blank CSV2 are skipped but were already counted in the progress bar.
                If Trim(CStr(OneRow("CSV2"))) = "" Then Continue For '項目無し

                Select Case gintCsvOutType
                    Case 0  'ヘッダのみ
                        strDATA = strDATA + OneRow("CSV2").ToString
                    Case 1  'ヘッダとお得意先名
                        strDATA = strDATA + OneRow("CSV2").ToString + ","
                        strDATA = strDATA + OneRow("NM").ToString
                    Case 2  'ヘッダとお得意先名と会員№
                        strDATA = strDATA + OneRow("CSV2").ToString + ","
                        strDATA = strDATA + OneRow("NM").ToString + ","
                        strDATA = strDATA + OneRow("CD").ToString
                End Select

                ' The first failed write ends the loop and makes the function return False.
                If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strDATA) = False Then
                    gobjCommDB.FncGET_MSG(20, 0)
                    MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
                    fncCSV_Write_CSV2 = False
                    Exit For
                End If
            End If
        Next
    End Function
    ''' <summary>
    ''' Same as fncCSV_Write_CSV2 but reads the CSV3 column, for layout 13; output shapes by
    ''' gintCsvOutType and the skipping of blank values are identical.
    ''' </summary>
    Private Function fncCSV_Write_CSV3() As Boolean

        Dim OneRow As DataRow
        Dim strDATA As String
        Dim lngCurLine As Integer

        fncCSV_Write_CSV3 = True
        lngCurLine = 0
        CntFP.mcntFPintPbar(0) = gDBTable.Rows.Count ' 件数セット
        CntFP.mcntFPintPbar(1) = lngCurLine          ' 件数セット

        For Each OneRow In gDBTable.Rows

            lngCurLine = lngCurLine + 1
            CntFP.mcntFPintPbar(1) = lngCurLine    ' 件数セット
            CntFP.cntsubFP_Disp(6)

            strDATA = Nothing

            If CInt(OneRow("SEL")) = 1 Then
                If Trim(CStr(OneRow("CSV3"))) = "" Then Continue For '項目無し

                Select Case gintCsvOutType
                    Case 0  'ヘッダのみ
                        strDATA = strDATA + OneRow("CSV3").ToString
                    Case 1  'ヘッダとお得意先名
                        strDATA = strDATA + OneRow("CSV3").ToString + ","
                        strDATA = strDATA + OneRow("NM").ToString
                    Case 2  'ヘッダとお得意先名と会員№
                        strDATA = strDATA + OneRow("CSV3").ToString + ","
                        strDATA = strDATA + OneRow("NM").ToString + ","
                        strDATA = strDATA + OneRow("CD").ToString
                End Select

                If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strDATA) = False Then
                    gobjCommDB.FncGET_MSG(20, 0)
                    MsgBox("ＣＳＶ書込み　" + gobjCommDB.mstrMsg_1, vbOKOnly, "エラー")
                    fncCSV_Write_CSV3 = False
                    Exit For
                End If
            End If
        Next
    End Function
End Class
