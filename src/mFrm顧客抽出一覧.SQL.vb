' Builds Oracle SELECT text for a customer extraction list and runs such text into DataTables.
' FncMakeSQL_MODE_0 turns the range conditions in mudt抽出条件 into a WHERE fragment. That fragment is
' used twice: inside a subquery that picks the highest CCD per company and customer code, and on
' the outer join back to KMF. FncMakeSQL_MODE_1 instead limits the result to the customer codes
' held in mlngKMF. Both build the select list from the flagged entries of mudt項目情報 and sort by its
' second entry when that entry is flagged. The two executors share gcmdMate on gcnnMate, and each
' returns False after logging on any failure.
Option Strict Off
Option Explicit On

Imports Oracle.DataAccess.Client ' DLL Oracle.DataAccess をインポート出来ない場合（VSがOracle.DataAccess を参照設定に登録してくれない場合）は、
'手動で[ファイル：C:\Oracle\odp.net\bin]をフォルダ：[フォルダ：プロジェクトフォルダ\]に置いてください。
Partial Public Class mFrm顧客抽出一覧
    Inherits Form

    '--------------------------------------------------------------------------------
    ' 機能      : 「顧客セレクト」用SQLの取得
    '
    ' 返り値    : SQL文
    '--------------------------------------------------------------------------------
    Public Function FncMakeSQL_MODE_0() As String
        ' Reads form state (mudt項目情報, mudt抽出条件, gintIni会社, gblnCsvType, gintUseNm2) and returns
        ' one SQL string without executing anything; the text can be passed to fncSQL_EXEC or
        ' FncSQL_EXEC_Datatable.
        Dim strSQL As String
        Dim strWhere As String
        Dim blnFirstCall As Boolean
        Dim blnNotIn As Boolean
        Dim ii As Integer

        ' blnFirstCall serves twice: here it suppresses the comma before the first selected
        ' column, and after being reset below it suppresses AND before the first active condition.
        blnFirstCall = True
        blnNotIn = False
        strSQL = "SELECT "
        ' SEL is a constant 1 on every row, and CD and DMFLG_A are selected whatever the item
        ' flags say; NVL turns a NULL code or flag into 0.
        strSQL = strSQL & "1 AS SEL," & vbCrLf
        strSQL = strSQL & "NVL(K.CD , 0 ) AS CD ," & vbCrLf
        strSQL = strSQL & "NVL(K.DMFLG , 0 ) AS DMFLG_A ," & vbCrLf
        ' CSVドキュメントタイプが指定されている場合、以下を追加出力する
        If gblnCsvType = True Then
            ' MAIL and MAIL1 come back as CSV2 and CSV3 with a single space instead of NULL. These
            ' lines and those above end with a comma, so at least one entry of mudt項目情報 must be
            ' flagged for the list to close properly before FROM.
            strSQL = strSQL & "NVL(K.MAIL , ' ' ) AS CSV2 ," & vbCrLf
            strSQL = strSQL & "NVL(K.MAIL1 , ' ' ) AS CSV3 ," & vbCrLf
        End If
        ' Each flagged entry adds NVL(K.<strData>, default) AS <strData>, and blnNum picks 0 or '
        ' ' as the default so the column stays numeric or text. For example, strData ZIPCD with
        ' blnNum False gives NVL(K.ZIPCD,' ') AS ZIPCD.
        For ii = 0 To UBound(mudt項目情報)
            If mudt項目情報(ii).blnFlag = True Then
                If blnFirstCall = True Then
                    blnFirstCall = False
                Else
                    strSQL = strSQL & "," & vbCrLf
                End If
                ' The entry named 誕生月 reads characters 5-6 of TYMD instead of its own column,
                ' while the alias is still strData. A NULL TYMD becomes 0 first, SUBSTR of '0' at
                ' position 5 is NULL, and the outer NVL then supplies the default.
                If mudt項目情報(ii).strName = "誕生月" Then
                    strSQL = strSQL & "NVL(SUBSTR(NVL(K.TYMD, 0), 5, 2),"
                Else
                    strSQL = strSQL & "NVL(K." & mudt項目情報(ii).strData & ","
                End If
                If mudt項目情報(ii).blnNum = True Then
                    strSQL = strSQL & "0"
                Else
                    strSQL = strSQL & "' '"
                End If
                strSQL = strSQL & ") AS " & mudt項目情報(ii).strData

                ' With gintUseNm2 = 1, NM2 is inserted right after the third entry (index 2), but
                ' only when that entry itself is flagged, because this test sits inside the
                ' blnFlag check.
                If gintUseNm2 = 1 AndAlso ii = 2 Then
                    strSQL = strSQL & ", NVL(K.NM2 , ' ' ) AS NM2" & vbCrLf
                End If
            End If
        Next
        strSQL = strSQL & vbCrLf
        ' Subquery K1 keeps one row per KAISYA and CD carrying the largest CCD, and the join at
        ' the end matches K on all three columns. So each customer code returns only its
        ' highest-CCD row: a code with CCD 1 and 3 yields just the CCD 3 row.
        strSQL = strSQL & "FROM KMF K," & vbCrLf
        strSQL = strSQL & "  (SELECT NVL(KAISYA,0) AS KAISYA," & vbCrLf
        strSQL = strSQL & "          NVL(CD,    0) AS CD,    " & vbCrLf
        strSQL = strSQL & "          MAX(NVL(CCD,0)) AS CCD  " & vbCrLf
        strSQL = strSQL & "   FROM KMF" & vbCrLf
        ' The company number is concatenated as a literal, so the inner query is limited to one
        ' company before any extra condition is added.
        strSQL = strSQL & "   WHERE KAISYA=" & gintIni会社 & vbCrLf

        blnFirstCall = True

        ' Every condition block below follows this shape. VB's And binds tighter than Or, so the
        ' test reads From <> 0 Or (To <> 0 And To < limit). Example: From 0, To 9999999 adds no
        ' postal filter, while From 0, To 5000000 gives BETWEEN '000-0000' AND '500-0000'.
        If mudt抽出条件.郵便番号.FromData <> 0 Or mudt抽出条件.郵便番号.ToData <> 0 And mudt抽出条件.郵便番号.ToData < 9999999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            ' Equal From and To produce an equality test; otherwise BETWEEN is used, which
            ' includes both ends. The "000-0000" format pads to seven digits and inserts the
            ' hyphen, so 1234567 becomes '123-4567' and is compared as text with ZIPCD.
            If mudt抽出条件.郵便番号.FromData = mudt抽出条件.郵便番号.ToData Then
                strWhere = strWhere & " ZIPCD = '" & Format(mudt抽出条件.郵便番号.FromData, "000-0000") & "'"
            Else
                strWhere = strWhere & " ZIPCD BETWEEN '" & Format(mudt抽出条件.郵便番号.FromData, "000-0000") & "' AND '" & Format(mudt抽出条件.郵便番号.ToData, "000-0000") & "'"
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' Numeric codes such as TENPO are concatenated unquoted; with Option Strict Off the number
        ' is turned into text implicitly. From 3, To 7 gives TENPO BETWEEN 3 AND 7.
        If mudt抽出条件.加入店舗.FromData <> 0 Or mudt抽出条件.加入店舗.ToData <> 0 And mudt抽出条件.加入店舗.ToData < 99999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.加入店舗.FromData = mudt抽出条件.加入店舗.ToData Then
                strWhere = strWhere & " TENPO = " & mudt抽出条件.加入店舗.FromData
            Else
                strWhere = strWhere & " TENPO BETWEEN " & mudt抽出条件.加入店舗.FromData & " AND " & mudt抽出条件.加入店舗.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.担当者.FromData <> 0 Or mudt抽出条件.担当者.ToData <> 0 And mudt抽出条件.担当者.ToData < 99999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.担当者.FromData = mudt抽出条件.担当者.ToData Then
                strWhere = strWhere & " TANTO = " & mudt抽出条件.担当者.FromData
            Else
                strWhere = strWhere & " TANTO BETWEEN " & mudt抽出条件.担当者.FromData & " AND " & mudt抽出条件.担当者.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.地区.FromData <> 0 Or mudt抽出条件.地区.ToData <> 0 And mudt抽出条件.地区.ToData < 99999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.地区.FromData = mudt抽出条件.地区.ToData Then
                strWhere = strWhere & " CHIKU = " & mudt抽出条件.地区.FromData
            Else
                strWhere = strWhere & " CHIKU BETWEEN " & mudt抽出条件.地区.FromData & " AND " & mudt抽出条件.地区.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' The limit here is 99, so with From 0 a To of 99 or more leaves the rank filter out.
        If mudt抽出条件.ランク.FromData <> 0 Or mudt抽出条件.ランク.ToData <> 0 And mudt抽出条件.ランク.ToData < 99 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.ランク.FromData = mudt抽出条件.ランク.ToData Then
                strWhere = strWhere & " RANK = " & mudt抽出条件.ランク.FromData
            Else
                strWhere = strWhere & " RANK BETWEEN " & mudt抽出条件.ランク.FromData & " AND " & mudt抽出条件.ランク.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.商圏.FromData <> 0 Or mudt抽出条件.商圏.ToData <> 0 And mudt抽出条件.商圏.ToData < 99 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.商圏.FromData = mudt抽出条件.商圏.ToData Then
                strWhere = strWhere & " ????? = " & mudt抽出条件.商圏.FromData
            Else
                strWhere = strWhere & " ????? BETWEEN " & mudt抽出条件.商圏.FromData & " AND " & mudt抽出条件.商圏.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.抽出リスト.FromData <> 0 Or mudt抽出条件.抽出リスト.ToData <> 0 And mudt抽出条件.抽出リスト.ToData < 99 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.抽出リスト.FromData = mudt抽出条件.抽出リスト.ToData Then
                strWhere = strWhere & " ????? = " & mudt抽出条件.抽出リスト.FromData
            Else
                strWhere = strWhere & " ????? BETWEEN " & mudt抽出条件.抽出リスト.FromData & " AND " & mudt抽出条件.抽出リスト.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' Compares characters 5-6 of TYMD with plain numbers, relying on Oracle to convert text
        ' such as '03' to 3; From 3, To 5 gives SUBSTR(TYMD,5,2) BETWEEN 3 AND 5. With From 0,
        ' only a To from 1 to 11 enables it.
        If mudt抽出条件.誕生月.FromData <> 0 Or mudt抽出条件.誕生月.ToData <> 0 And mudt抽出条件.誕生月.ToData < 12 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.誕生月.FromData = mudt抽出条件.誕生月.ToData Then
                strWhere = strWhere & " SUBSTR(TYMD,5,2) = " & mudt抽出条件.誕生月.FromData
            Else
                strWhere = strWhere & " SUBSTR(TYMD,5,2) BETWEEN " & mudt抽出条件.誕生月.FromData & " AND " & mudt抽出条件.誕生月.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' For SEX, and MARR below, the limit is 2, so with From 0 only a To of 1 (or a negative
        ' To) adds the filter, giving SEX BETWEEN 0 AND 1.
        If mudt抽出条件.性別.FromData <> 0 Or mudt抽出条件.性別.ToData <> 0 And mudt抽出条件.性別.ToData < 2 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.性別.FromData = mudt抽出条件.性別.ToData Then
                strWhere = strWhere & " SEX = " & mudt抽出条件.性別.FromData
            Else
                strWhere = strWhere & " SEX BETWEEN " & mudt抽出条件.性別.FromData & " AND " & mudt抽出条件.性別.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.結婚.FromData <> 0 Or mudt抽出条件.結婚.ToData <> 0 And mudt抽出条件.結婚.ToData < 2 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.結婚.FromData = mudt抽出条件.結婚.ToData Then
                strWhere = strWhere & " MARR = " & mudt抽出条件.結婚.FromData
            Else
                strWhere = strWhere & " MARR BETWEEN " & mudt抽出条件.結婚.FromData & " AND " & mudt抽出条件.結婚.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.職業.FromData <> 0 Or mudt抽出条件.職業.ToData <> 0 And mudt抽出条件.職業.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.職業.FromData = mudt抽出条件.職業.ToData Then
                strWhere = strWhere & " SYKGYO = " & mudt抽出条件.職業.FromData
            Else
                strWhere = strWhere & " SYKGYO BETWEEN " & mudt抽出条件.職業.FromData & " AND " & mudt抽出条件.職業.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' The limit is 1, so with From 0 any To of 1 or more leaves DMFLG unfiltered; only a
        ' nonzero From or a negative To adds the test.
        If mudt抽出条件.DM発行.FromData <> 0 Or mudt抽出条件.DM発行.ToData <> 0 And mudt抽出条件.DM発行.ToData < 1 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.DM発行.FromData = mudt抽出条件.DM発行.ToData Then
                strWhere = strWhere & " DMFLG = " & mudt抽出条件.DM発行.FromData
            Else
                strWhere = strWhere & " DMFLG BETWEEN " & mudt抽出条件.DM発行.FromData & " AND " & mudt抽出条件.DM発行.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' Date-like columns such as NYUKAI and UDATE are compared as plain numbers, with an
        ' eight-digit limit of 99999999.
        If mudt抽出条件.入会日付.FromData <> 0 Or mudt抽出条件.入会日付.ToData <> 0 And mudt抽出条件.入会日付.ToData < 99999999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.入会日付.FromData = mudt抽出条件.入会日付.ToData Then
                strWhere = strWhere & " NYUKAI = " & mudt抽出条件.入会日付.FromData
            Else
                strWhere = strWhere & " NYUKAI BETWEEN " & mudt抽出条件.入会日付.FromData & " AND " & mudt抽出条件.入会日付.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.集計期間.FromData <> 0 Or mudt抽出条件.集計期間.ToData <> 0 And mudt抽出条件.集計期間.ToData < 99999999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.集計期間.FromData = mudt抽出条件.集計期間.ToData Then
                strWhere = strWhere & " ?????? = " & mudt抽出条件.集計期間.FromData
            Else
                strWhere = strWhere & " ?????? BETWEEN " & mudt抽出条件.集計期間.FromData & " AND " & mudt抽出条件.集計期間.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.最終来店日.FromData <> 0 Or mudt抽出条件.最終来店日.ToData <> 0 And mudt抽出条件.最終来店日.ToData < 99999999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.最終来店日.FromData = mudt抽出条件.最終来店日.ToData Then
                strWhere = strWhere & " UDATE = " & mudt抽出条件.最終来店日.FromData
            Else
                strWhere = strWhere & " UDATE BETWEEN " & mudt抽出条件.最終来店日.FromData & " AND " & mudt抽出条件.最終来店日.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.期間買上額.FromData <> 0 Or mudt抽出条件.期間買上額.ToData <> 0 And mudt抽出条件.期間買上額.ToData < 9999999999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.期間買上額.FromData = mudt抽出条件.期間買上額.ToData Then
                strWhere = strWhere & " ?????? = " & mudt抽出条件.期間買上額.FromData
            Else
                strWhere = strWhere & " ?????? BETWEEN " & mudt抽出条件.期間買上額.FromData & " AND " & mudt抽出条件.期間買上額.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' SKUBN1 through SKUBN6 share the 9999 limit and the same shape; each active one adds an
        ' AND-joined test.
        If mudt抽出条件.自由区分1.FromData <> 0 Or mudt抽出条件.自由区分1.ToData <> 0 And mudt抽出条件.自由区分1.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.自由区分1.FromData = mudt抽出条件.自由区分1.ToData Then
                strWhere = strWhere & " SKUBN1 = " & mudt抽出条件.自由区分1.FromData
            Else
                strWhere = strWhere & " SKUBN1 BETWEEN " & mudt抽出条件.自由区分1.FromData & " AND " & mudt抽出条件.自由区分1.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.自由区分2.FromData <> 0 Or mudt抽出条件.自由区分2.ToData <> 0 And mudt抽出条件.自由区分2.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.自由区分2.FromData = mudt抽出条件.自由区分2.ToData Then
                strWhere = strWhere & " SKUBN2 = " & mudt抽出条件.自由区分2.FromData
            Else
                strWhere = strWhere & " SKUBN2 BETWEEN " & mudt抽出条件.自由区分2.FromData & " AND " & mudt抽出条件.自由区分2.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.自由区分3.FromData <> 0 Or mudt抽出条件.自由区分3.ToData <> 0 And mudt抽出条件.自由区分3.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If
            If mudt抽出条件.自由区分3.FromData = mudt抽出条件.自由区分3.ToData Then
                strWhere = strWhere & " SKUBN3 = " & mudt抽出条件.自由区分3.FromData
            Else
                strWhere = strWhere & " SKUBN3 BETWEEN " & mudt抽出条件.自由区分3.FromData & " AND " & mudt抽出条件.自由区分3.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.自由区分4.FromData <> 0 Or mudt抽出条件.自由区分4.ToData <> 0 And mudt抽出条件.自由区分4.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If

            If mudt抽出条件.自由区分4.FromData = mudt抽出条件.自由区分4.ToData Then
                strWhere = strWhere & " SKUBN4 = " & mudt抽出条件.自由区分4.FromData
            Else
                strWhere = strWhere & " SKUBN4 BETWEEN " & mudt抽出条件.自由区分4.FromData & " AND " & mudt抽出条件.自由区分4.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.自由区分5.FromData <> 0 Or mudt抽出条件.自由区分5.ToData <> 0 And mudt抽出条件.自由区分5.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If
            If mudt抽出条件.自由区分5.FromData = mudt抽出条件.自由区分5.ToData Then
                strWhere = strWhere & " SKUBN5 = " & mudt抽出条件.自由区分5.FromData
            Else
                strWhere = strWhere & " SKUBN5 BETWEEN " & mudt抽出条件.自由区分5.FromData & " AND " & mudt抽出条件.自由区分5.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        If mudt抽出条件.自由区分6.FromData <> 0 Or mudt抽出条件.自由区分6.ToData <> 0 And mudt抽出条件.自由区分6.ToData < 9999 Then
            If blnFirstCall = True Then
                blnFirstCall = False
            Else
                strWhere = strWhere & "AND "
            End If
            If mudt抽出条件.自由区分6.FromData = mudt抽出条件.自由区分6.ToData Then
                strWhere = strWhere & " SKUBN6 = " & mudt抽出条件.自由区分6.FromData
            Else
                strWhere = strWhere & " SKUBN6 BETWEEN " & mudt抽出条件.自由区分6.FromData & " AND " & mudt抽出条件.自由区分6.ToData
            End If
            strWhere = strWhere & vbCrLf
        End If

        ' strWhere stays Nothing when no block ran, and VB compares Nothing as equal to an empty
        ' string, so this is False and nothing is appended. Otherwise it is joined with AND
        ' because the inner WHERE already holds the KAISYA test.
        If strWhere <> Nothing Then
            strSQL = strSQL & "   AND " & strWhere
        End If

        strSQL = strSQL & "   GROUP BY KAISYA, CD" & vbCrLf
        strSQL = strSQL & "  ) K1" & vbCrLf
        ' The same fragment filters the outer query as well. Its column names are unqualified, and
        ' K1 exposes only KAISYA, CD and CCD, so they resolve to K and test the chosen highest-CCD
        ' row itself. Each fragment ends in vbCrLf, so the following AND starts a new line.
        If strWhere <> Nothing Then
            strSQL = strSQL & "WHERE " & strWhere & "  AND "
        Else
            strSQL = strSQL & "WHERE "
        End If
        strSQL = strSQL & "K.KAISYA=K1.KAISYA" & vbCrLf
        strSQL = strSQL & "  AND K.CD=K1.CD" & vbCrLf
        strSQL = strSQL & "  AND K.CCD=K1.CCD" & vbCrLf
        ' Only K rows with DELDATE = 0 are returned; the trailing space lets ORDER BY follow on
        ' the same line.
        strSQL = strSQL & "  AND DELDATE = 0 "

        ' Sorting uses the column of the second entry (index 1) only when it is flagged; otherwise
        ' no ORDER BY is added.
        If mudt項目情報(1).blnFlag Then
            strSQL = strSQL & "ORDER BY " & mudt項目情報(1).strData
        End If

        Return strSQL
    End Function

    '--------------------------------------------------------------------------------
    ' 機能      : 「顧客プラスセレクト」用SQL文の取得
    '
    ' 返り値    : SQL文
    '--------------------------------------------------------------------------------
    Public Function FncMakeSQL_MODE_1() As String
        ' Selects the same columns as FncMakeSQL_MODE_0, but limits the inner query to the
        ' customer codes in mlngKMF(0) through mlngKMF(mintKMF_Max) instead of the range
        ' conditions.
        Dim strSQL As String
        Dim strSQL2 As String
        Dim strWhere As String
        Dim blnFirstCall As Boolean
        Dim blnFirstCallCD As Boolean
        Dim ii As Integer
        Dim lngCD As Long

        strSQL = ""     '
        strSQL2 = ""     '

        blnFirstCall = True
        blnFirstCallCD = True
        strWhere = ""   '

        blnFirstCallCD = True
        ' Zero codes are skipped and the rest are joined with OR; mlngKMF holding 15, 0, 27 gives
        ' " Y.CD = 15 OR Y.CD = 27 ". Format with "0" writes the whole number without separators.
        For ii = 0 To mintKMF_Max
            lngCD = mlngKMF(ii)
            If lngCD <> 0 Then
                If blnFirstCallCD = True Then
                    strWhere = " Y.CD = " & Format(mlngKMF(ii), "0") & " "
                    blnFirstCallCD = False
                Else
                    strWhere = strWhere & "OR Y.CD = " & Format(mlngKMF(ii), "0") & " "
                End If
            End If
        Next

        strSQL = "SELECT "
        strSQL = strSQL & "1 AS SEL," & vbCrLf
        strSQL = strSQL & "NVL(K.CD , 0 ) AS CD ," & vbCrLf
        strSQL = strSQL & "NVL(K.DMFLG , 0 ) AS DMFLG_A ," & vbCrLf
        ' CSVドキュメントタイプが指定されている場合、以下を追加出力する
        If gblnCsvType = True Then
            strSQL = strSQL & "NVL(K.MAIL , ' ' ) AS CSV2 ," & vbCrLf
            strSQL = strSQL & "NVL(K.MAIL1 , ' ' ) AS CSV3 ," & vbCrLf
        End If
        For ii = 0 To UBound(mudt項目情報)
            If mudt項目情報(ii).blnFlag = True Then
                If blnFirstCall = True Then
                    blnFirstCall = False
                Else
                    strSQL = strSQL & "," & vbCrLf
                End If
                If mudt項目情報(ii).strName = "誕生月" Then
                    strSQL = strSQL & "NVL(SUBSTR(NVL(K.TYMD, 0), 5, 2),"
                Else
                    strSQL = strSQL & "NVL(K." & mudt項目情報(ii).strData & ","
                End If

                If mudt項目情報(ii).blnNum = True Then
                    strSQL = strSQL & "0"
                Else
                    strSQL = strSQL & "' '"
                End If
                strSQL = strSQL & ") AS " & mudt項目情報(ii).strData

                If gintUseNm2 = 1 AndAlso ii = 2 Then
                    strSQL = strSQL & ", NVL(K.NM2 , ' ' ) AS NM2" & vbCrLf
                End If
            End If
        Next
        strSQL = strSQL & vbCrLf
        strSQL = strSQL & "FROM KMF K," & vbCrLf
        ' The inner query uses alias Y so the OR list, which names Y.CD, binds to it. As in mode
        ' 0, it keeps the largest CCD per company and code.
        strSQL = strSQL & "  (SELECT NVL(Y.KAISYA,0) AS KAISYA," & vbCrLf
        strSQL = strSQL & "          NVL(Y.CD,    0) AS CD,    " & vbCrLf
        strSQL = strSQL & "          MAX(NVL(Y.CCD,0)) AS CCD  " & vbCrLf
        strSQL = strSQL & "   FROM KMF Y" & vbCrLf
        strSQL = strSQL & "   WHERE Y.KAISYA=" & gintIni会社 & vbCrLf
        '** チェック項目として受け取ったCDでの条件指定 **'
        strSQL = strSQL & "  AND ( " & strWhere & " ) "
        blnFirstCall = True
        strSQL = strSQL & "   GROUP BY Y.KAISYA, Y.CD" & vbCrLf
        strSQL = strSQL & "  ) K1" & vbCrLf
        ' Only the three join columns are tested in the outer query here; no DELDATE condition is
        ' added in this mode.
        strSQL = strSQL & "WHERE "
        strSQL = strSQL & "K.KAISYA=K1.KAISYA" & vbCrLf
        strSQL = strSQL & "  AND K.CD=K1.CD" & vbCrLf
        strSQL = strSQL & "  AND K.CCD=K1.CCD" & vbCrLf

        If mudt項目情報(1).blnFlag Then
            strSQL = strSQL & "ORDER BY " & mudt項目情報(1).strData
        End If
        ' The result is returned by assigning to the function name, which has the same effect as
        ' Return.
        strSQL2 = strSQL
        FncMakeSQL_MODE_1 = strSQL2
    End Function

    ''' <summary>
    ''' Runs strSQL on the shared gcmdMate over gcnnMate and loads the rows into the shared
    ''' gDBTable, returning True on success. Because the command object is shared, each call
    ''' replaces its CommandText and connection.
    ''' </summary>
    Public Function fncSQL_EXEC(ByVal strPROGID As String, ByVal strSQL As String) As Boolean
        Dim rsTmp As OracleDataReader
        Dim ex As Exception
        fncSQL_EXEC = False

        Try
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With
            rsTmp = gcmdMate.ExecuteReader()
            ' With LoadOption.OverwriteChanges, incoming rows whose primary key matches an
            ' existing row replace both its current and original values. Other rows are appended,
            ' so earlier contents of gDBTable remain unless the caller clears them.
            gDBTable.Load(rsTmp, LoadOption.OverwriteChanges)
            fncSQL_EXEC = True
        Catch ex
            If rsTmp IsNot Nothing Then rsTmp.Close()
            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Does the same as fncSQL_EXEC but fills the DataTable the caller passes, so separate result
    ''' sets can be kept apart. dtbTable must already be an instance; otherwise Load throws and the
    ''' call returns False after logging.
    ''' </summary>
    Public Function FncSQL_EXEC_Datatable(ByVal strPROGID As String, ByVal strSQL As String, ByRef dtbTable As DataTable) As Boolean
        Dim rsTmp As OracleDataReader
        Dim ex As Exception
        FncSQL_EXEC_Datatable = False

        Try
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With
            rsTmp = gcmdMate.ExecuteReader()
            dtbTable.Load(rsTmp, LoadOption.OverwriteChanges)
            FncSQL_EXEC_Datatable = True
        Catch ex
            If rsTmp IsNot Nothing Then rsTmp.Close()
            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)
        End Try
    End Function
End Class
