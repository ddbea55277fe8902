' Extracts customers of the configured company together with their summed sales, loads the form's
' item definitions from an XML file, and runs two point maintenance jobs on the KMF customer
' table. Extraction builds one SELECT per block of customer codes taken from glngKMF_Ys and adds
' the rows to gdtbYS_Table through FncSQL_EXEC_YS, which runs on the shared gcmdMate command and
' gcnnMate connection. The XML reader splits up to 44 comma-separated item strings and copies each
' into mudt項目情報 by slot number. The point restore and point clear jobs share gdtbKMFP: each asks
' for confirmation, clears the table, fills it, writes it to a timestamped CSV under
' gstrZenPointCSV and only then updates the database, stopping at the first step that fails.
Imports GrapeCity.ActiveReports
Imports Oracle.DataAccess.Client
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Controls
Imports GrapeCity.ActiveReports.Export.Pdf


Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------------
    '　機能：顧客抽出
    '　引数：
    '　戻値：
    '--------------------------------------------------------------------------------
    Private Function Fnc顧客抽出_YS(ByVal intStart As Integer, ByVal intEnd As Integer) As Boolean
        ' Returns the result of FncSQL_EXEC_YS, so True means the query ran and its rows were
        ' loaded into gdtbYS_Table, which is not cleared here; repeated calls over successive
        ' index ranges therefore gather their rows in the same table.
        Dim FncRtn As Boolean = True
        Dim i As Integer
        Dim strSQL As String
        Dim SQL_Where As String = ""

        Dim blnFirst As Boolean = True

        SQL_Where = ""

        ' Turns glngKMF_Ys(intStart..intEnd) into an OR chain of customer codes, both bounds
        ' included; for example, intStart = 3 and intEnd = 4 holding 101 and 205 give " A.CD = 101
        ' OR A.CD = 205 ".
        For i = intStart To intEnd

            ' Only the first code is written without a leading OR, so that the chain can sit
            ' directly inside the parentheses added to the WHERE clause below.
            If blnFirst Then
                SQL_Where = " A.CD = " & Format(glngKMF_Ys(i), "0") & " "

                blnFirst = False
            Else
                SQL_Where = SQL_Where & "OR A.CD = " & Format(glngKMF_Ys(i), "0") & " "
            End If

        Next

        strSQL = ""
        strSQL = strSQL & " SELECT "
        strSQL = strSQL & "   COALESCE(A.CD      , 0   ) as CD "
        strSQL = strSQL & "  ,COALESCE(A.NM      ,' '  ) as NM "
        strSQL = strSQL & "  ,COALESCE(A.ADDR1   ,' '  ) as ADDR1 "
        strSQL = strSQL & "  ,COALESCE(A.ADDR2   ,' '  ) as ADDR2 "
        strSQL = strSQL & "  ,COALESCE(A.CHIKU   , 0   ) as CHIKU "
        strSQL = strSQL & "  ,COALESCE(A.UDATE   , 0   ) as UDATE "
        strSQL = strSQL & "  ,COALESCE(A.TEL     ,' '  ) as TEL "
        strSQL = strSQL & "  ,COALESCE(A.ZIPCD   ,' '  ) as ZIPCD "
        ' RPOINT is always returned as 0 by this query.
        strSQL = strSQL & "  ,0 as RPOINT "
        strSQL = strSQL & "  ,COALESCE(B.URKEI   ,0    ) as URKEI "
        ' The LEFT JOIN keeps customers with no qualifying sales, and COALESCE then reports their
        ' URKEI as 0 rather than NULL.
        strSQL = strSQL & " FROM KMF A " & vbCrLf
        '売上実績金額
        strSQL = strSQL & " LEFT JOIN ( SELECT x.KYAKU as KYAKU , SUM(COALESCE(x.URKEI ,0)) as URKEI "
        strSQL = strSQL & "               FROM URTZM x WHERE x.KAISYA = " & gintIni会社 & ""
        strSQL = strSQL & "               AND x.S_DATE BETWEEN " & gintDate_S & " AND " & gintDate_E
        strSQL = strSQL & "                              AND x.DELDATE = 0 AND x.KUBN IN( 1,2 )"
        strSQL = strSQL & "               GROUP BY x.KYAKU ) B "
        strSQL = strSQL & "   ON ( A.CD = B.KYAKU ) " & vbCrLf

        ' Only customers of gintIni会社 with DELDATE = 0 whose code is in the OR chain are returned.
        strSQL = strSQL & "  WHERE A.KAISYA  = " & gintIni会社
        strSQL = strSQL & "   AND  A.DELDATE = 0 "
        strSQL = strSQL & "   AND ( " & SQL_Where & ")" & vbCrLf
        FncRtn = FncSQL_EXEC_YS("H1003MT", strSQL)

        Return FncRtn
    End Function
    '--------------------------------------------------------------------------------
    '　機能：SQLを実行して、実行結果をグローバルデータテーブルへ格納
    '　引数：PROGID = 引数 strPROGID SQL = 引数 strSQL
    '　戻値：
    '--------------------------------------------------------------------------------
    Public Function FncSQL_EXEC_YS(ByVal strPROGID As String, ByVal strSQL As String) As Boolean
        ' Starts as False and becomes True only after the reader's rows have been fully loaded, so
        ' any exception leaves the result False.
        Dim FncRtn As Boolean = False
        Dim OraDatReader As OracleDataReader

        Try

            ' Reuses the shared command object, replacing its SQL text and connection on every
            ' call.
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With

            OraDatReader = gcmdMate.ExecuteReader()

            ' DataTable.Load adds the rows to gdtbYS_Table; with PreserveChanges, a row whose
            ' primary key matches an existing row keeps its current values, and all other rows are
            ' added.
            gdtbYS_Table.Load(OraDatReader, LoadOption.PreserveChanges)

            FncRtn = True

        Catch objException As Exception
            If OraDatReader IsNot Nothing Then OraDatReader.Close()
            ' On failure the program id and the SQL text go to the error log, and False is
            ' returned to the caller.
            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)
        End Try

        Return FncRtn

    End Function

    Private Sub subXml_抽出項目定義_Read()
        Dim RD As System.IO.StreamReader

        With gobjCommDB
            ' When gintSYS_TYPE is 1, the definition file is looked for in mstrSYSTEM_DIR first
            ' and in gstrAPL_PATH if it is not found there; any other type reads it from
            ' gstrAPL_PATH only.
            If .gintSYS_TYPE = 1 Then
                'netならsystem_dirにファイルが無ければxml\にファイルが存在するとみなす
                mstrXml項目定義_File = .mstrSYSTEM_DIR & mstr項目定義_File
                If IO.File.Exists(mstrXml項目定義_File) = False Then
                    mstrXml項目定義_File = gstrAPL_PATH & mstr項目定義_File
                End If
            Else
                '個別ならmdata\bsd\にファイルが存在するとみなす
                mstrXml項目定義_File = gstrAPL_PATH & mstr項目定義_File
            End If
        End With

        ' The reader is opened before the Try, so a failure to open the file is raised to the
        ' caller and does not reach the message and form-close handling below.
        RD = New StreamReader(mstrXml項目定義_File, Shift_JIS)

        Try

            ' Deserialization and the item conversion both run inside the Try, so a malformed XML
            ' file or a malformed item string shows message 90/90 (when FncGET_MSG finds it) and
            ' closes the form.
            mXml項目定義 = CType(serializer.Deserialize(RD), mFrm顧客抽出一覧.XmlData)

            RD.Close()

            subXml_to_項目Data()

        Catch ex As Exception
            With gobjCommDB
                If .FncGET_MSG(90, 90) Then
                    MsgBox(.mstrMsg_1)
                End If
            End With

            RD.Close()
            Me.Close()
        End Try
    End Sub
    Private Sub subXml_to_項目Data()
        Dim strXmlData() As String
        ' Items 1 to 41 are always converted; an item missing from the XML makes Split return a
        ' single empty element, which leaves that slot's blnFlag False.
        strXmlData = Split(mXml項目定義.Xml項目01, ",")
        Call sub各項目定義変換処理(strXmlData, 1)
        strXmlData = Split(mXml項目定義.Xml項目02, ",")
        Call sub各項目定義変換処理(strXmlData, 2)
        strXmlData = Split(mXml項目定義.Xml項目03, ",")
        Call sub各項目定義変換処理(strXmlData, 3)
        strXmlData = Split(mXml項目定義.Xml項目04, ",")
        Call sub各項目定義変換処理(strXmlData, 4)
        strXmlData = Split(mXml項目定義.Xml項目05, ",")
        Call sub各項目定義変換処理(strXmlData, 5)
        strXmlData = Split(mXml項目定義.Xml項目06, ",")
        Call sub各項目定義変換処理(strXmlData, 6)
        strXmlData = Split(mXml項目定義.Xml項目07, ",")
        Call sub各項目定義変換処理(strXmlData, 7)
        strXmlData = Split(mXml項目定義.Xml項目08, ",")
        Call sub各項目定義変換処理(strXmlData, 8)
        strXmlData = Split(mXml項目定義.Xml項目09, ",")
        Call sub各項目定義変換処理(strXmlData, 9)
        strXmlData = Split(mXml項目定義.Xml項目10, ",")
        Call sub各項目定義変換処理(strXmlData, 10)
        strXmlData = Split(mXml項目定義.Xml項目11, ",")
        Call sub各項目定義変換処理(strXmlData, 11)
        strXmlData = Split(mXml項目定義.Xml項目12, ",")
        Call sub各項目定義変換処理(strXmlData, 12)
        strXmlData = Split(mXml項目定義.Xml項目13, ",")
        Call sub各項目定義変換処理(strXmlData, 13)
        strXmlData = Split(mXml項目定義.Xml項目14, ",")
        Call sub各項目定義変換処理(strXmlData, 14)
        strXmlData = Split(mXml項目定義.Xml項目15, ",")
        Call sub各項目定義変換処理(strXmlData, 15)
        strXmlData = Split(mXml項目定義.Xml項目16, ",")
        Call sub各項目定義変換処理(strXmlData, 16)
        strXmlData = Split(mXml項目定義.Xml項目17, ",")
        Call sub各項目定義変換処理(strXmlData, 17)
        strXmlData = Split(mXml項目定義.Xml項目18, ",")
        Call sub各項目定義変換処理(strXmlData, 18)
        strXmlData = Split(mXml項目定義.Xml項目19, ",")
        Call sub各項目定義変換処理(strXmlData, 19)
        strXmlData = Split(mXml項目定義.Xml項目20, ",")
        Call sub各項目定義変換処理(strXmlData, 20)
        strXmlData = Split(mXml項目定義.Xml項目21, ",")
        Call sub各項目定義変換処理(strXmlData, 21)
        strXmlData = Split(mXml項目定義.Xml項目22, ",")
        Call sub各項目定義変換処理(strXmlData, 22)

        strXmlData = Split(mXml項目定義.Xml項目23, ",")
        Call sub各項目定義変換処理(strXmlData, 23)
        strXmlData = Split(mXml項目定義.Xml項目24, ",")
        Call sub各項目定義変換処理(strXmlData, 24)
        strXmlData = Split(mXml項目定義.Xml項目25, ",")
        Call sub各項目定義変換処理(strXmlData, 25)
        strXmlData = Split(mXml項目定義.Xml項目26, ",")
        Call sub各項目定義変換処理(strXmlData, 26)
        strXmlData = Split(mXml項目定義.Xml項目27, ",")
        Call sub各項目定義変換処理(strXmlData, 27)
        strXmlData = Split(mXml項目定義.Xml項目28, ",")
        Call sub各項目定義変換処理(strXmlData, 28)
        strXmlData = Split(mXml項目定義.Xml項目29, ",")
        Call sub各項目定義変換処理(strXmlData, 29)
        strXmlData = Split(mXml項目定義.Xml項目30, ",")
        Call sub各項目定義変換処理(strXmlData, 30)
        strXmlData = Split(mXml項目定義.Xml項目31, ",")
        Call sub各項目定義変換処理(strXmlData, 31)
        strXmlData = Split(mXml項目定義.Xml項目32, ",")
        Call sub各項目定義変換処理(strXmlData, 32)
        strXmlData = Split(mXml項目定義.Xml項目33, ",")
        Call sub各項目定義変換処理(strXmlData, 33)
        strXmlData = Split(mXml項目定義.Xml項目34, ",")
        Call sub各項目定義変換処理(strXmlData, 34)
        strXmlData = Split(mXml項目定義.Xml項目35, ",")
        Call sub各項目定義変換処理(strXmlData, 35)
        strXmlData = Split(mXml項目定義.Xml項目36, ",")
        Call sub各項目定義変換処理(strXmlData, 36)
        strXmlData = Split(mXml項目定義.Xml項目37, ",")
        Call sub各項目定義変換処理(strXmlData, 37)
        strXmlData = Split(mXml項目定義.Xml項目38, ",")
        Call sub各項目定義変換処理(strXmlData, 38)
        strXmlData = Split(mXml項目定義.Xml項目39, ",")
        Call sub各項目定義変換処理(strXmlData, 39)
        strXmlData = Split(mXml項目定義.Xml項目40, ",")
        Call sub各項目定義変換処理(strXmlData, 40)

        strXmlData = Split(mXml項目定義.Xml項目41, ",")
        Call sub各項目定義変換処理(strXmlData, 41)

        ' Items 42 to 44 are converted only when present; VB's = Nothing comparison on a String is
        ' also True for an empty string, so such items are skipped as well and their slots keep
        ' whatever they held before.
        If mXml項目定義.Xml項目42 = Nothing Then
        Else
            strXmlData = Split(mXml項目定義.Xml項目42, ",")
            Call sub各項目定義変換処理(strXmlData, 42)
        End If
        If mXml項目定義.Xml項目43 = Nothing Then
        Else
            strXmlData = Split(mXml項目定義.Xml項目43, ",")
            Call sub各項目定義変換処理(strXmlData, 43)
        End If
        If mXml項目定義.Xml項目44 = Nothing Then
        Else
            strXmlData = Split(mXml項目定義.Xml項目44, ",")
            Call sub各項目定義変換処理(strXmlData, 44)
        End If

        ' When the mail entry is enabled, the mail CSV key is switched on in both mFkey and the
        ' key panel, so mFkey must have an upper bound of at least FMailCsv.
        If mudt項目情報(C_携帯ﾒｰﾙ).blnFlag Then
            mFkey(FMailCsv) = True
            CntFP.mcntFPintF_FUNC(FMailCsv) = True
        End If
    End Sub

    ''' <summary>
    ''' Each item string carries nine fields in a fixed order: flag, name, data column, numeric
    ''' flag, visible flag, length, alignment, format and sort flag.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData As String(), ByVal intI As Integer)
        With mudt項目情報(intI)
            ' A string with one element or fewer only clears blnFlag and leaves the slot's other
            ' fields unchanged; a string with two to eight elements fails on the first missing
            ' index and is handled by the caller's Catch.
            If strData.Length > 1 Then
                ' CBool accepts "True"/"False" or numeric text, where "0" gives False and any
                ' other number gives True.
                .blnFlag = CBool(strData(0))
                .strName = strData(1)
                .strData = strData(2)
                .blnNum = CBool(strData(3))
                .Visible = CBool(strData(4))
                .Length = CInt(strData(5))
                .Alignment = strData(6)
                ' "@" stands in for a comma inside the format, because the comma already separates
                ' the fields; "#@##0" becomes "#,##0".
                .Format = Replace(strData(7), "@", ",")
                .Sort = CBool(strData(8))
            Else
                .blnFlag = False
            End If
        End With
    End Sub

    Private Sub Sub前回ポイント_Back_Main()
        Dim strMsg As String = ""
        Dim iRet As System.Windows.Forms.DialogResult

        strMsg = "ポイント戻し処理を行ってもよいですか"
        ' The No button is the default, so pressing Enter by accident does not start the restore.
        iRet = MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If iRet = System.Windows.Forms.DialogResult.Yes Then

            Call SubSub前回ポイント_Back_Go()

        End If

    End Sub
    Private Sub SubSub前回ポイント_Back_Go()
        ' The table is cleared first so that rows from an earlier run cannot reach the CSV or the
        ' update.
        gdtbKMFP.Clear()

        ' Each step runs only if the one before it succeeded, so the CSV backup always exists
        ' before the database is changed, and the message names the step that failed.
        If FncKMFPb_Get_main() Then

            If FncKMFPb_CSV_Out_Main() Then

                If FncKMFPb_Update_main() Then

                    MsgBox("ポイント戻しは正常終了しました。")

                Else

                    MsgBox("ポイント戻しはデーター書き出しに失敗しました。")

                End If
            Else

                MsgBox("ポイント戻しはデーターCSV作成に失敗しました。")

            End If

        Else

            MsgBox("ポイント戻しはデーター取得に失敗しました。")

        End If


    End Sub

    Private Function FncKMFPb_Get_main() As Boolean
        Dim FncRtn As Boolean = True

        Dim i As Integer
        Dim strSQL As String
        Dim drowA As DataRow

        strSQL = ""
        strSQL = strSQL & "Select "
        strSQL = strSQL & "    NVL(CCD 　         , 0    ) as CCD "
        strSQL = strSQL & "　,NVL(CD     　        , 0    ) as CD "
        strSQL = strSQL & "  ,NVL(POINT          , 0    )  as POINT "
        strSQL = strSQL & "  ,NVL(ZENPOINT   , 0    )  as ZENPOINT "

        strSQL = strSQL & "From  KMF "
        strSQL = strSQL & " Where  KAISYA = " & gintIni会社

        ' Loads customer code, CD, current points and previous points for every customer of the
        ' company into gdtbKMFP.
        FncRtn = FncSQL_EXEC_Datatable("H1003MT", strSQL, gdtbKMFP)

        If FncRtn Then
            ' Rows whose previous points are 0 are dropped, so only customers with something to
            ' restore remain; the loop runs backwards so that removing a row does not shift the
            ' indexes still to be visited.
            For i = gdtbKMFP.Rows.Count - 1 To 0 Step -1
                drowA = gdtbKMFP.Rows(i)
                If CInt(drowA("ZENPOINT")) = 0 Then
                    gdtbKMFP.Rows.Remove(drowA)
                End If
            Next
        End If
        Return FncRtn
    End Function

    Private Function FncKMFPb_CSV_Out_Main() As Boolean
        Dim FncRtn As Boolean = True

        Dim i As Integer
        Dim strMsg As String
        Dim drowA As DataRow
        Dim strHead As String

        With gobjCommDB

            ' The file name is built from two separate Now() calls, under gstrZenPointCSV; a run
            ' at 13:05:09 writes a name such as 20xxMMdd_130509_ポイント戻し.
            .mstrCSV_Write_File_Name = gstrZenPointCSV & "\" & Format(Now(), "yyyyMMdd") & "_" & Format(Now(), "HHmmss") & "_ポイント戻し"

            strHead = "CCD" & "," & "CD" & "," & "POINT" & "," & "ZENPOINT"


            ' The header line is written with False and the data lines with True; if the header
            ' write fails, no data lines are written and the function returns False.
            If gobjCommDB.pfcCSV_Write_Item("H1003MT", False, strHead) = True Then

                For i = 0 To gdtbKMFP.Rows.Count - 1
                    drowA = gdtbKMFP.Rows(i)
                    strMsg = ""
                    ' Each row holds the values from before the update, for example CCD 12345, CD
                    ' 7, POINT 50, ZENPOINT 120 giving "12345,7,50,120,".
                    strMsg = strMsg & Format(CLng(drowA.Item("CCD")), "0") & ","
                    strMsg = strMsg & Format(CInt(drowA.Item("CD")), "0") & ","
                    strMsg = strMsg & Format(CInt(drowA.Item("POINT")), "0") & ","
                    strMsg = strMsg & Format(CInt(drowA.Item("ZENPOINT")), "0") & ","


                    ' The first failed write stops the loop, and the update step is then skipped
                    ' by the caller.
                    If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strMsg) = False Then
                        FncRtn = False
                        Exit For
                    End If
                Next
            Else
                FncRtn = False
            End If
        End With
        Return FncRtn

    End Function
    Private Function FncKMFPb_Update_main() As Boolean
        Dim FncRtn As Boolean = True
        Dim iKMF As Integer
        Dim drowKMF As DataRow

        ' Restores each customer in memory by moving the previous points back to current and
        ' zeroing the previous points; POINT 50 with ZENPOINT 120 becomes POINT 120 with ZENPOINT
        ' 0.
        For iKMF = gdtbKMFP.Rows.Count - 1 To 0 Step -1
            drowKMF = gdtbKMFP.Rows(iKMF)
            drowKMF.Item("POINT") = drowKMF.Item("ZENPOINT")
            drowKMF.Item("ZENPOINT") = 0

        Next

        With gobjKMF配列
            .SubKMF配列_Clear_顧客前POINT()

            ' The arrays are re-dimensioned to an upper bound of count - 1, one slot per row;
            ' three rows give ReDim(2).
            .SubKMF配列_ReDim_顧客前POINT(gdtbKMFP.Rows.Count - 1)

            For iKMF = 0 To gdtbKMFP.Rows.Count - 1
                drowKMF = gdtbKMFP.Rows(iKMF)

                .mintKAISYA(iKMF) = gintIni会社
                .mlngCCD(iKMF) = CLng(drowKMF("CCD"))
                .mintPOINT(iKMF) = CInt(drowKMF("POINT"))
                .mintZENPOINT(iKMF) = CInt(drowKMF("ZENPOINT"))

                ' Every row is stamped with the current date and time and with the terminal
                ' number; since Now is read again for each row, rows written across a second
                ' boundary can carry different times.
                .mintHENDATE(iKMF) = CInt(Format(Now, "yyyyMMdd"))
                .mintKOSDATE(iKMF) = CInt(Format(Now, "yyyyMMdd"))
                .mintKOSTIME(iKMF) = CInt(Format(Now, "HHmmss"))
                .mintTNMTNO(iKMF) = gintIni端末
                .mstrPGMID(iKMF) = "H1003MT"

            Next
            ' The transaction is begun on the shared connection and handed to gobjKMF配列, so that
            ' all of its row updates commit or roll back together.
            gtrnOracle = gcnnMate.BeginTransaction
            gobjKMF配列.mtrnOracle = gtrnOracle


            ' gintMax is the row count, for example 3 for arrays with upper bound 2.
            .gintMax = gdtbKMFP.Rows.Count - 1 + 1

            ' A True result commits every row; any other result rolls the whole batch back and
            ' makes the restore report a write failure.
            If .FncKMF_UpDate配列_顧客前POINT = True Then
                gtrnOracle.Commit()
            Else
                gtrnOracle.Rollback()
                FncRtn = False
            End If
        End With

        Return FncRtn
    End Function


    Private Sub Sub前回ポイント_Clear_Main()
        Dim strMsg As String = ""
        Dim iRet As System.Windows.Forms.DialogResult

        strMsg = "ポイントクリアー処理を行ってもよいですか"
        ' As with the restore, No is the default button.
        iRet = MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If iRet = System.Windows.Forms.DialogResult.Yes Then

            Call SubSub前回ポイント_Clear_Go()

        End If

    End Sub
    Private Sub SubSub前回ポイント_Clear_Go()
        ' Cleared first so that rows left from a restore or an earlier clear are not carried into
        ' this run.
        gdtbKMFP.Clear()

        If FncKMFPc_Get_main() Then

            If FncKMFPc_CSV_Out_Main() Then

                If FncKMFPc_Update_main() Then

                    MsgBox("ポイントクリアーは正常終了しました。")

                Else

                    MsgBox("ポイントクリアーはデーター書き出しに失敗しました。")

                End If
            Else

                MsgBox("ポイントクリアーはデーターCSV書き出しに失敗しました。")

            End If

        Else

            MsgBox("ポイントクリアーはデーター取得に失敗しました。")

        End If


    End Sub

    Private Function FncKMFPc_Get_main() As Boolean
        Dim FncRtn As Boolean = True

        Dim strSQL As String

        strSQL = ""
        strSQL = strSQL & "Select "
        strSQL = strSQL & "    NVL(CCD 　         , 0    ) as CCD "
        strSQL = strSQL & "　,NVL(CD     　        , 0    ) as CD "
        strSQL = strSQL & "  ,NVL(POINT          , 0    )  as POINT "
        strSQL = strSQL & "  ,NVL(ZENPOINT   , 0    )  as ZENPOINT "

        strSQL = strSQL & "From  KMF "
        strSQL = strSQL & " Where  KAISYA = " & gintIni会社

        ' Unlike the restore, no rows are filtered out, so every customer of the company,
        ' including those with zero previous points, goes to the CSV and the update.
        FncRtn = FncSQL_EXEC_Datatable("H1003MT", strSQL, gdtbKMFP)

        Return FncRtn
    End Function
    Private Function FncRowK_ALL_GET() As Boolean
        Dim FncRtn As Boolean = True
        Return FncRtn
    End Function

    Private Function FncKMFPc_CSV_Out_Main() As Boolean
        Dim FncRtn As Boolean = True
        Dim i As Integer
        Dim strMsg As String
        Dim drowA As DataRow
        Dim strHead As String
        With gobjCommDB

            ' Same timestamped naming as the restore, with the ポイントクリアー suffix so that the two
            ' kinds of backup can be told apart.
            .mstrCSV_Write_File_Name = gstrZenPointCSV & "\" & Format(Now(), "yyyyMMdd") & "_" & Format(Now(), "HHmmss") & "_ポイントクリアー"

            strHead = "CCD" & "," & "CD" & "," & "POINT" & "," & "ZENPOINT"


            ' A header failure stops the job before any data line is written, and the caller then
            ' skips the update.
            If gobjCommDB.pfcCSV_Write_Item("H1003MT", False, strHead) = True Then

                For i = 0 To gdtbKMFP.Rows.Count - 1
                    drowA = gdtbKMFP.Rows(i)
                    strMsg = ""
                    ' The rows are written as loaded, so the CSV keeps the point values from
                    ' before the clear.
                    strMsg = strMsg & Format(CLng(drowA.Item("CCD")), "0") & ","
                    strMsg = strMsg & Format(CInt(drowA.Item("CD")), "0") & ","
                    strMsg = strMsg & Format(CInt(drowA.Item("POINT")), "0") & ","
                    strMsg = strMsg & Format(CInt(drowA.Item("ZENPOINT")), "0") & ","


                    If gobjCommDB.pfcCSV_Write_Item("H1003MT", True, strMsg) = False Then
                        FncRtn = False
                        Exit For
                    End If
                Next
            Else
                FncRtn = False
            End If
        End With
        Return FncRtn
    End Function

End Class
