' Reads customer rows in batches, resets customer points and exports the chosen customers to a CSV
' whose columns follow a user-defined order. Customer codes are collected into arrays, split into
' blocks of at most 1000, turned into OR-joined WHERE clauses and loaded into shared DataTables:
' gDBTable feeds the grid and gdtbTeigiCSV feeds the CSV. The CSV path must run Sub定義内容_Get before
' extraction, because its select list gstrSQLItem定義 and title line gstrCSVTitle定義 are spliced into
' the queries and the file. The point update writes every KMFP row through gobjKMF配列 inside one
' transaction.
Imports Oracle.DataAccess.Client

Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True unless the array update fails, in which case the transaction is rolled back.
    ''' For example, a ticked customer with POINT 120 ends with ZENPOINT 120 and POINT 0, while an
    ''' unticked row keeps its POINT and gets ZENPOINT 0.
    ''' </summary>
    Private Function FncKMFPc_Update_main() As Boolean

        Dim I As Integer
        Dim J As Integer
        Dim lngCCD As Long
        Dim drKMFP As DataRow
        Dim KeyValues(0) As Object

        FncKMFPc_Update_main = True

        ' J comes from gDBTable but indexes dgvBody rows below, so grid rows and gDBTable rows
        ' must correspond one to one.
        J = gDBTable.Rows.Count - 1
        'ＤＴＢの件数分ループ
        For I = gdtbKMFP.Rows.Count - 1 To 0 Step -1
            drKMFP = gdtbKMFP.Rows(I) 'DatRowにテーブルの項目をセット
            ' Every row's ZENPOINT is cleared first, so after the second pass only ticked
            ' customers carry a previous point.
            drKMFP("ZENPOINT") = 0
        Next

        For I = 0 To J
            If dgvBody.Rows(I).Cells("対象").Value Then
                lngCCD = dgvBody.Rows(I).Cells("CCD").Value
                KeyValues(0) = lngCCD
                ' Find needs a primary key on gdtbKMFP matching the grid's CCD, and a ticked code
                ' with no KMFP row is skipped.
                drKMFP = gdtbKMFP.Rows.Find(KeyValues)
                If drKMFP Is Nothing Then Continue For

                drKMFP("ZENPOINT") = CInt(drKMFP("POINT"))
                drKMFP("POINT") = 0
            End If
        Next
        ' J now covers the whole of gdtbKMFP, so every row is written back, not just the ticked
        ' ones.
        J = gdtbKMFP.Rows.Count - 1

        With gobjKMF配列
            .SubKMF配列_Clear_顧客前POINT()

            'KMF更新用配列
            .SubKMF配列_ReDim_顧客前POINT(J)

            ' ReDim with J gives J+1 slots, one per KMFP row, matching gintMax set to J+1 below.
            For I = 0 To J
                drKMFP = gdtbKMFP.Rows(I)
                .mintKAISYA(I) = gintIni会社 '会社コード
                .mlngCCD(I) = drKMFP("CCD")
                .mintPOINT(I) = drKMFP("POINT") '抽出したPOINT
                .mintZENPOINT(I) = drKMFP("ZENPOINT") '前POINT
                .mintHENDATE(I) = Format(Now, "yyyyMMdd") '変更日付
                .mintKOSDATE(I) = Format(Now, "yyyyMMdd") '更新日付
                .mintKOSTIME(I) = Format(Now, "HHmmss") '更新時間
                .mintTNMTNO(I) = gintIni端末 '更新端末コード
                .mstrPGMID(I) = "H1003MT" 'プログラムID
            Next I
            'トランザクション
            gtrnOracle = gcnnMate.BeginTransaction()
            ' The transaction object is handed to gobjKMF配列 so that its update runs inside it, and
            ' commit or rollback depends only on the Boolean it returns.
            gobjKMF配列.mtrnOracle = gtrnOracle
            .gintMax = J + 1

            If .FncKMF_UpDate配列_顧客前POINT() = True Then
                gtrnOracle.Commit()
            Else
                gtrnOracle.Rollback()
                FncKMFPc_Update_main = False
            End If
        End With

    End Function

    ''' <summary>
    ''' The common routine shows the save dialog first, and only on status 0 is the column
    ''' definition built, the data extracted and the title, header and data lines written. The
    ''' dialog starts in the last-used folder when gintIniCSV_WRITE_Last is 1.
    ''' </summary>
    Private Sub sub定義ＣＳＶ書出処理()

        Dim intResult As Integer
        Dim strFileName As String
        Dim blnCSV As Boolean = True

        gobjCommDB.mstrCSV_Write_Title = "顧客抽出リストＣＳＶ書出し"
        '初期表示のパス保持
        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        gobjCommDB.mstrCSV_Write_Name = "顧客抽出リスト.csv"    'ファイル名
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"    'ファイルタイプ
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"    'チェックコード
        ' The outcome comes back through mintCSV_Write_Status and mstrCSV_Write_File_Name rather
        ' than a return value.
        gobjCommDB.pfcCSV_Write_Main()    '共通関数

        '処理結果、ファイル名
        strFileName = gobjCommDB.mstrCSV_Write_File_Name
        intResult = gobjCommDB.mintCSV_Write_Status

        If intResult = 0 Then   '0:正常終了

            gobjCommDB.FncGET_MSG(26, 0)   'メッセージ表示26
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            CntFP.cntsubFP_Disp(5) 'メッセージ表示を変更する

            '単価情報取得
            Sub定義内容_Get()
            '抽出データを抽出
            blnCSV = Fnc顧客抽出_Teigi_Main() AndAlso fncCSV_Write_Head定義()

            'ＣＳＶ書き込み
            If blnCSV Then
                ' Because of AndAlso, a failed extraction skips the header, and a failed header
                ' skips the data rows.
                blnCSV = fncCSV_Write_Item定義()
            End If

            ' The log line, the completion message and remembering the chosen folder happen only
            ' when every step succeeded.
            If blnCSV Then
                gobjCommDB.psbログ出力("H1003MT,顧客抽出リストcsv出力 ,担当者 : " & Format(glngIni担当者, "000000000000"))
                gobjCommDB.FncGET_MSG(27, 0)
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                CntFP.cntsubFP_Disp(5) 'メッセージ表示を変更する
                '初期表示のパス置換え
                gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path
            End If

        ElseIf intResult = 1 Then   '1:キャンセル
            Call gobjCommDB.FncGET_MSG(21, 0)
            MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "キャンセル")
        ElseIf intResult = 2 Then   '2:異常終了 (エラーメッセージは、共通関数にて処理)
            gobjCommDB.FncGET_MSG(23, 0)        'ファイルのフルパスが長すぎます。
            MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
        Else
            gobjCommDB.FncGET_MSG(20, 0)        'ＣＳＶファイル書込み時にエラーが発生しました。
            MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
        End If

        ' Reset drops both rows and columns, whatever the outcome, so the next export infers its
        ' schema afresh from its own select list.
        gdtbTeigiCSV.Reset()

    End Sub

    ''' <summary>
    ''' Writes the fixed title line and then the column titles. When the first write fails, no
    ''' message is shown here and the default False is returned.
    ''' </summary>
    Private Function fncCSV_Write_Head定義() As Boolean

        Dim strHead As String
        Dim bln As Boolean
        Dim blnTitle As Boolean

        'タイトル行の出力
        strHead = "顧客抽出リスト" & vbCrLf '改行
        bln = gobjCommDB.pfcCSV_Write_Item("H1003MT", False, strHead)
        If bln Then
            blnTitle = fncCSV_Write_Title定義()
            If blnTitle Then
                fncCSV_Write_Head定義 = True
            Else
                gobjCommDB.FncGET_MSG(20, 0)
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                fncCSV_Write_Head定義 = False
            End If
        End If

    End Function

    Private Function fncCSV_Write_Title定義() As Boolean

        Dim bln As Boolean
        Dim strData As String

        fncCSV_Write_Title定義 = True

        ' The title text is built by Sub定義内容_Get, which has to run before this.
        strData = gstrCSVTitle定義
        '全てのタイトル書き込み
        bln = gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strData)
        If bln Then
            fncCSV_Write_Title定義 = True
        Else
            gobjCommDB.FncGET_MSG(20, 0)        'ＣＳＶファイル書込み時にエラーが発生しました。
            MsgBox("ＣＳＶ書込み" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
            fncCSV_Write_Title定義 = False
        End If

    End Function

    ''' <summary>
    ''' Writes one line per row of gdtbTeigiCSV, reading columns DATA01 to DATAnn by name, with nn
    ''' being gintMax_colam. It stops at the first failed write and leaves the lines already written
    ''' in place.
    ''' </summary>
    Private Function fncCSV_Write_Item定義() As Boolean

        Dim bln As Boolean
        Dim drTeigi As DataRow
        Dim intItem As Integer
        Dim intLoop As Integer
        Dim strItem定義 As String = ""
        Dim strHeaderName As String
        Dim strValue As String

        fncCSV_Write_Item定義 = True

        'プログレスバー設定
        CntFP.mcntFPintPbar(0) = gdtbTeigiCSV.Rows.Count '抽出件数
        CntFP.mcntFPintPbar(1) = intLoop '現在の人数
        For intLoop = 0 To gdtbTeigiCSV.Rows.Count - 1
            '現在の人数
            CntFP.mcntFPintPbar(1) = intLoop + 1
            CntFP.cntsubFP_Disp(6) 'メッセージ表示を変更する
            CntFP.Refresh()
            drTeigi = gdtbTeigiCSV.Rows(intLoop)

            strItem定義 = ""

            For intItem = 1 To gintMax_colam
                ' These names must match the aliases made in Sub定義内容_Get: 9 gives DATA09 and 10
                ' gives DATA10.
                strHeaderName = "DATA" & Format(intItem, "00")
                ' Line breaks (CRLF or a lone LF) are removed so one customer stays on one line, and a
                ' value holding a comma or a double quote is quoted. Every line ends with a comma,
                ' including the last column.
                strValue = Replace(Replace(drTeigi.Item(strHeaderName), vbCrLf, ""), vbLf, "").ToString
                ' Example: with DATA01 = 123 and DATA02 = a"b, the line becomes 123,"a""b",
                ' because the quote is doubled and the value is wrapped.
                If strValue.Contains(",") OrElse strValue.Contains("""") Then strValue = """" & Replace(strValue, """", """""") & """"
                strItem定義 = strItem定義 & strValue & ","
            Next

            bln = gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strItem定義)
            If Not bln Then
                gobjCommDB.FncGET_MSG(20, 0)        'ＣＳＶファイル書込み時にエラーが発生しました。
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                fncCSV_Write_Item定義 = False
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' For each output position from 1 to gintMax_colam, finds the item at index 2 to gintMAXCol
    ''' whose text box holds that position number. It appends the item's name to the title line and
    ''' its column, wrapped in Coalesce, to the select list as DATAnn. Example: if gtxtC(5).Text is
    ''' "1", position 1 adds the trimmed name plus a comma and ",Coalesce(column,' ' ) AS DATA01".
    ''' </summary>
    Private Sub Sub定義内容_Get()

        Dim intItem As Integer
        Dim intData As Integer
        Dim strDATA As String

        Dim bolFlag As Boolean

        '定義したタイトルを出力順に保持機能
        gstrCSVTitle定義 = ""
        gstrSQLItem定義 = ""

        For intItem = 1 To gintMax_colam

            strDATA = "DATA" & Format(intItem, "00")

            bolFlag = False

            For intData = 2 To gintMAXCol

                ' CInt requires every box from 2 to gintMAXCol that is reached to hold a number,
                ' and blank or non-numeric text raises a conversion error.
                If CInt(gtxtC(intData).Text) = intItem Then

                    gstrCSVTitle定義 = gstrCSVTitle定義 & Trim(gudt項目Data(intData).strName) & ","

                    Select Case intData
                        ' The listed item indexes default to a single space when null, and all
                        ' other items default to 0.
                        Case 4 To 14, 51, 56, 57, 60, 70 To 71, 76 To 80
                            gstrSQLItem定義 = gstrSQLItem定義 & ",Coalesce(" & Trim(gudt項目Data(intData).strColamNM) & ",' ' ) AS " & strDATA
                        Case Else
                            gstrSQLItem定義 = gstrSQLItem定義 & ",Coalesce(" & Trim(gudt項目Data(intData).strColamNM) & ",0 ) AS " & strDATA
                    End Select

                    bolFlag = True
                    ' When two boxes hold the same position, only the lowest index is used and the
                    ' other item is left out.
                    Exit For

                End If

            Next

            ' An unclaimed position still gets an empty title cell and a blank DATAnn column, so
            ' the data lines keep every position.
            If Not bolFlag Then
                gstrCSVTitle定義 = gstrCSVTitle定義 & ","
                gstrSQLItem定義 = gstrSQLItem定義 & ",' ' AS " & strDATA
            End If

        Next

    End Sub

    ''' <summary>
    ''' Copies the ticked customer codes from the grid, in grid order, into glngKMF_Teigi. More than
    ''' 1000 codes are read in batches and up to 1000 in one query, and on success gdtbTeigiCSV is
    ''' rebuilt sorted by CD.
    ''' </summary>
    Private Function Fnc顧客抽出_Teigi_Main() As Boolean
        Dim blnFlag As Boolean
        Dim KMFROW As Integer
        Dim newtable As DataTable
        Dim datatableView As DataView
        Dim datatableViewRow As DataRowView

        blnFlag = True

        ' The array is sized for all grid rows, but only the first gintKMF_Max_Teigi entries are
        ' filled.
        ReDim glngKMF_Teigi(gDBTable.Rows.Count - 1)
        gintKMF_Max_Teigi = 0

        For KMFROW = 0 To gDBTable.Rows.Count - 1
            If CBool(dgvBody.Rows(KMFROW).Cells("対象").Value) = True Then
                glngKMF_Teigi(gintKMF_Max_Teigi) = dgvBody.Rows(KMFROW).Cells("CCD").Value
                gintKMF_Max_Teigi = (gintKMF_Max_Teigi + 1)
            End If
        Next
        ' Cleared once here because each batch query appends to this table.
        gdtbTeigiCSV.Clear()

        If gintKMF_Max_Teigi > 1000 Then
            blnFlag = Fnc顧客複数抽出_Teigi()
        ElseIf gintKMF_Max_Teigi > 0 Then
            blnFlag = Fnc顧客抽出_Teigi(0, gintKMF_Max_Teigi - 1)
        Else
            ' With no ticked customer there is nothing to read; the CSV gets its title lines only.
            Fnc顧客抽出_Teigi_Main = True
            Exit Function
        End If

        Fnc顧客抽出_Teigi_Main = blnFlag
        If blnFlag = True Then
            '抽出した顧客をコードの順に並べ替える
            datatableView = gdtbTeigiCSV.DefaultView
            ' Clone copies only the schema; the rows are imported in view order, and the sorted
            ' table then replaces the shared reference used by the CSV writer.
            newtable = gdtbTeigiCSV.Clone()
            datatableView.Sort = "CD"
            For Each datatableViewRow In datatableView
                newtable.ImportRow(datatableViewRow.Row)
            Next

            gdtbTeigiCSV.Clear()
            gdtbTeigiCSV = newtable

            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Example: 2500 codes give intFor = Int(2499 / 1000) = 2, so the batches cover indexes 0-999,
    ''' 1000-1999 and 2000-2499.
    ''' </summary>
    Private Function Fnc顧客複数抽出_Teigi() As Boolean

        Dim KMFROW As Integer
        Dim intEnd As Integer
        Dim intStart As Integer
        Dim intFor As Integer
        Dim blnFlag As Boolean

        Fnc顧客複数抽出_Teigi = True
        intFor = Int((gintKMF_Max_Teigi - 1) / 1000)

        'プログレスバー設定
        CntFP.mcntFPintPbar(0) = intFor
        '現在のページ
        CntFP.mcntFPintPbar(1) = KMFROW
        CntFP.cntsubFP_Disp(6) 'メッセージ表示を変更する

        For KMFROW = 0 To intFor
            CntFP.mcntFPintPbar(1) = KMFROW
            CntFP.cntsubFP_Disp(6) 'メッセージ表示を変更する

            If KMFROW = intFor Then
                intStart = KMFROW * 1000
                ' The last batch ends at the last code instead of at a 1000 boundary.
                intEnd = gintKMF_Max_Teigi - 1
                blnFlag = Fnc顧客抽出_Teigi(intStart, intEnd)
            Else
                intStart = KMFROW * 1000
                intEnd = KMFROW * 1000 + 999
                blnFlag = Fnc顧客抽出_Teigi(intStart, intEnd)
            End If

            ' The first failing batch stops the loop, and rows from earlier batches stay in
            ' gdtbTeigiCSV unsorted.
            If blnFlag = False Then
                Fnc顧客複数抽出_Teigi = False
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' Builds and runs one query for the codes at intStart to intEnd, limited to the configured
    ''' company and rows with DELDATE 0. Example: codes 15 and 27 give " CD = 15 OR CD = 27 ".
    ''' </summary>
    Private Function Fnc顧客抽出_Teigi(ByVal intStart As Integer, ByVal intEnd As Integer) As Boolean

        Dim KMFROW As Integer
        Dim strSQL As String
        Dim strWHERE As String
        Dim blnFlag As Boolean
        Dim blnSQL As Boolean

        Fnc顧客抽出_Teigi = True

        strWHERE = ""
        blnFlag = True
        strWHERE = ""

        For KMFROW = intStart To intEnd
            If blnFlag = True Then
                strWHERE = " CD = " & Format(glngKMF_Teigi(KMFROW), "0") & " "
                blnFlag = False
            Else
                strWHERE = strWHERE & "OR CD = " & Format(glngKMF_Teigi(KMFROW), "0") & " "
            End If
        Next

        strSQL = ""
        strSQL = strSQL & " SELECT "
        strSQL = strSQL & "   COALESCE(CD      , 0   ) as CD "
        ' Each item in gstrSQLItem定義 begins with a comma, so the list follows the CD column
        ' directly.
        strSQL = strSQL & gstrSQLItem定義
        strSQL = strSQL & " FROM KMF "
        strSQL = strSQL & "  WHERE KAISYA  = " & gintIni会社
        strSQL = strSQL & "   AND  DELDATE = 0 "
        strSQL = strSQL & "   AND ( " & strWHERE & ")"

        blnSQL = FncSQL_EXEC_Teigi("H1003MT", strSQL)
        Fnc顧客抽出_Teigi = blnSQL

    End Function

    ''' <summary>
    ''' Runs the query on the shared gcmdMate and gcnnMate objects and appends the rows to
    ''' gdtbTeigiCSV. Any exception is logged together with the SQL text, and the function returns
    ''' False.
    ''' </summary>
    Public Function FncSQL_EXEC_Teigi(ByVal strPROGID As String, ByVal strSQL As String) As Boolean

        Dim drTeigi As OracleDataReader

        FncSQL_EXEC_Teigi = False

        Try
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With
            drTeigi = gcmdMate.ExecuteReader
            ' Each batch adds its rows to gdtbTeigiCSV. The table is cleared once, before the
            ' batches, in Fnc顧客抽出_Teigi_Main.
            gdtbTeigiCSV.Load(drTeigi, LoadOption.PreserveChanges)

            FncSQL_EXEC_Teigi = True

        Catch objException As Exception
            If drTeigi IsNot Nothing Then drTeigi.Close()
            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same batching as the CSV path, but over mlngKMF and mintKMF_Max, loading gDBTable
    ''' and then handing it to Fnc複数抽出_表示. The Boolean from the display step is not passed on.
    ''' </summary>
    Private Function Fnc顧客複数抽出_main() As Boolean
        Dim KMFROW As Integer
        Dim intEnd As Integer
        Dim intStart As Integer
        Dim intFor As Integer
        Dim strSQL As String

        Fnc顧客複数抽出_main = True
        ' Cleared once so that every batch appends its rows.
        gDBTable.Clear()
        intFor = Int((mintKMF_Max - 1) / 1000)

        'プログレスバー設定
        CntFP.mcntFPintPbar(0) = intFor
        '現在のページ
        CntFP.mcntFPintPbar(1) = KMFROW
        CntFP.cntsubFP_Disp(6) 'メッセージ表示を変更する

        For KMFROW = 0 To intFor

            CntFP.mcntFPintPbar(1) = KMFROW
            CntFP.cntsubFP_Disp(6) 'メッセージ表示を変更する

            If KMFROW = intFor Then
                intStart = KMFROW * 1000
                intEnd = mintKMF_Max - 1
                strSQL = FncMakeSQL_複数抽出(intStart, intEnd)
            Else
                intStart = KMFROW * 1000
                intEnd = KMFROW * 1000 + 999
                strSQL = FncMakeSQL_複数抽出(intStart, intEnd)
            End If

            If Not FncSQL_EXEC_複数抽出("H1003MT", strSQL) Then
                Fnc顧客複数抽出_main = False
                Exit Function
            End If
        Next

        'プログレスバー設定
        CntFP.mcntFPintPbar(0) = 0
        '現在のページ
        CntFP.mcntFPintPbar(1) = 0
        CntFP.cntsubFP_Disp(6) 'メッセージ表示を変更する

        Fnc複数抽出_表示()

    End Function

    ''' <summary>
    ''' The select list holds a constant SEL of 1, CD, DMFLG_A, the mail columns CSV2 and CSV3 when
    ''' gblnCsvType is set, and each flagged item wrapped in NVL with 0 or a blank. The inner query
    ''' K1 keeps the smallest CCD for each company and CD in the batch, so the join returns one KMF
    ''' row per code. For example, CD 50 with CCD 7 and 9 yields only the CCD 7 row.
    ''' </summary>
    Public Function FncMakeSQL_複数抽出(ByVal intStart As Integer, ByVal intEnd As Integer) As String

        Dim KMFROW As Integer
        Dim sWhere As String
        Dim sSQL As String
        Dim blnFlag As Boolean
        Dim blnFLAG1 As Boolean

        sSQL = ""
        sWhere = ""
        blnFlag = True
        blnFLAG1 = True

        sSQL = ""
        sWhere = ""

        For KMFROW = intStart To intEnd
            If blnFlag = True Then
                sWhere = " Y.CD = " & Format(mlngKMF(KMFROW), "0") & " "
                blnFlag = False
            Else
                sWhere = sWhere & "OR Y.CD = " & Format(mlngKMF(KMFROW), "0") & " "
            End If
        Next

        sSQL = "SELECT "
        sSQL = sSQL & "1 AS SEL," & vbCrLf

        sSQL = sSQL & "NVL(K.CD , 0 ) AS CD ," & vbCrLf
        sSQL = sSQL & "NVL(K.DMFLG , 0 ) AS DMFLG_A ," & vbCrLf
        If gblnCsvType = True Then
            sSQL = sSQL & "NVL(K.MAIL , ' ' ) AS CSV2 ," & vbCrLf
            sSQL = sSQL & "NVL(K.MAIL1 , ' ' ) AS CSV3 ," & vbCrLf
        End If

        For KMFROW = 0 To UBound(mudt項目情報)
            If mudt項目情報(KMFROW).blnFlag Then
                ' Commas go between items only; the lines before the first item already end with a
                ' comma.
                If blnFLAG1 Then
                    blnFLAG1 = False
                Else
                    sSQL = sSQL & "," & vbCrLf
                End If

                If mudt項目情報(KMFROW).strName = "誕生月" Then
                    ' Birth month takes characters 5 and 6 of TYMD, so 12345678 gives "56".
                    sSQL = sSQL & "NVL(SUBSTR(NVL(K.TYMD, 0), 5, 2),"
                Else
                    sSQL = sSQL & "NVL(K." & mudt項目情報(KMFROW).strData & ","
                End If

                If mudt項目情報(KMFROW).blnNum Then
                    sSQL = sSQL & "0"
                Else
                    sSQL = sSQL & "' '"
                End If
                sSQL = sSQL & ") AS " & mudt項目情報(KMFROW).strData
                ' NM2 is added right after item index 2, and only when that item is flagged.
                If gintUseNm2 = 1 Then
                    If KMFROW = 2 Then
                        sSQL = sSQL & ", NVL(K.NM2 , ' ' ) AS NM2" & vbCrLf
                    End If
                End If
            End If
        Next

        sSQL = sSQL & vbCrLf & "FROM KMF K," & vbCrLf & _
                "  (SELECT NVL(Y.KAISYA,0) AS KAISYA," & vbCrLf & _
                "          NVL(Y.CD,    0) AS CD,    " & vbCrLf & _
                "          MIN(NVL(Y.CCD,0)) AS CCD  " & vbCrLf & _
                "   FROM KMF Y" & vbCrLf & _
                "   WHERE Y.KAISYA=" & gintIni会社 & vbCrLf

        sSQL = sSQL & "  AND ( " & sWhere & " ) "
        blnFLAG1 = True
        sSQL = sSQL & "   GROUP BY Y.KAISYA, Y.CD" & vbCrLf & _
                "  ) K1" & vbCrLf
        sSQL = sSQL & "WHERE "
        sSQL = sSQL & "K.KAISYA=K1.KAISYA" & vbCrLf & _
                "  AND K.CD=K1.CD" & vbCrLf & _
                "  AND K.CCD=K1.CCD" & vbCrLf

        ' Orders each batch by item 1 when it is flagged; the display step re-sorts the whole
        ' table anyway.
        If mudt項目情報(1).blnFlag Then
            sSQL = sSQL & "ORDER BY " & mudt項目情報(1).strData
        End If

        FncMakeSQL_複数抽出 = sSQL

    End Function

    ''' <summary>
    ''' When no rows are found, the form shows a message, closes and returns False. Above 1000 rows
    ''' the user can decline, which closes the form. Otherwise rows are numbered in postcode and CCD
    ''' order, bound to the grid and counted.
    ''' </summary>
    Private Function Fnc複数抽出_表示() As Boolean

        Dim KMFROW As Integer
        Dim DMFLG As Integer
        Dim rwKMF As DataRow
        Dim bLastFlag As Boolean = False

        Dim strMSG As String
        Dim strSort As String

        Dim datatableView As DataView
        Dim newtable As DataTable
        Dim datatableViewRow As DataRowView

        Dim intNo As Integer

        datatableView = gDBTable.DefaultView

        Me.Refresh()

        dgvBody.Visible = False

        '件数が０の場合
        If gDBTable.Rows.Count = 0 Then
            gobjCommDB.FncGET_MSG(15, 0)
            MsgBox(gobjCommDB.mstrMsg_1)
            Me.Close()
            Return False
        End If

        '件数が１０００件を越えた場合
        If gDBTable.Rows.Count > 1000 Then
            gobjCommDB.FncGET_MSG(18, 45)
            strMSG = gobjCommDB.mstrMsg_1 & vbCrLf & gobjCommDB.mstrMsg_2 & Format(gDBTable.Rows.Count, "#0")
            gobjCommDB.FncGET_MSG(46, 47)
            strMSG = strMSG & gobjCommDB.mstrMsg_1 & vbCrLf & gobjCommDB.mstrMsg_2
            If MsgBox(strMSG, MsgBoxStyle.YesNo, "注意") = MsgBoxResult.No Then
                Me.Close()
                Exit Function
            End If
        End If

        '郵便番号・氏名順
        subSetDataGrid()

        ' DefaultValue 0 fills the new column on existing rows before they are numbered.
        gDBTable.Columns.Add("SeqNo", GetType(Int32)).DefaultValue = 0
        newtable = gDBTable.Clone
        strSort = "ZIPCD, CCD"
        datatableView.Sort = strSort
        intNo = 0
        For Each datatableViewRow In datatableView
            intNo = intNo + 1
            ' SeqNo is set on the source row before import, so the copy carries the number. For
            ' example, the first row in postcode order gets 1.
            datatableViewRow.Row.Item("SeqNo") = intNo
            newtable.ImportRow(datatableViewRow.Row)
        Next
        gDBTable = newtable

        ' SEL is made writable so its values can change after binding.
        gDBTable.Columns("SEL").ReadOnly = False

        dgvBody.DataSource = gDBTable
        dgvBody.Visible = True

        lbl抽出.Text = Format(dgvBody.RowCount, "#0")

        '出力対象数
        lbl対象.Text = lbl抽出.Text

        DMFLG = 0
        Dim j As Integer = 0
        For KMFROW = 0 To gDBTable.Rows.Count - 1
            rwKMF = gDBTable.Rows(KMFROW) 'DatRowにテーブルの項目をセット
            ' Rows whose DMFLG_A is 0 are the ones counted into the DM label.
            If CInt(rwKMF("DMFLG_A")) = 0 Then
                DMFLG = DMFLG + 1
            End If
        Next

        lblDM.Text = Format(DMFLG, "#,##0") & " )"

        gint出力順位 = 0
        rbn郵便番号順.Checked = True
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5) 'メッセージ表示を変更する

        Return True

    End Function

    ''' <summary>
    ''' Works like FncSQL_EXEC_Teigi but appends to gDBTable, and the batch loop depends on that
    ''' append.
    ''' </summary>
    Public Function FncSQL_EXEC_複数抽出(ByVal strPROGID As String, ByVal strSQL As String) As Boolean

        Dim drTeigi As OracleDataReader

        FncSQL_EXEC_複数抽出 = False

        Try
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With
            drTeigi = gcmdMate.ExecuteReader
            gDBTable.Load(drTeigi, LoadOption.PreserveChanges)

            FncSQL_EXEC_複数抽出 = True

        Catch objException As Exception
            If drTeigi IsNot Nothing Then drTeigi.Close()
            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)
        End Try

    End Function

End Class
