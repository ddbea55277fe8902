' Handles the function-key presses of the customer extraction list and runs the selection, print,
' PDF and CSV actions they trigger. CntFP_cntFkey_Down dispatches on the key code, and most output
' keys first call SubSELECTION_Syori so that highlighted grid rows are copied into the SEL column
' of gDBTable. For list type 1 (and type 2 for CSV), the customer codes in checked "対象" rows are
' gathered into glngKMF_DS or glngKMF_Ys and queried from KMF in batches of at most 1000 codes.
' The results land in gdtbDS_Table or gdtbYS_Table, which are then rebuilt in sorted order. All
' state is shared through globals such as gDBTable, gPrintDBTable and gintPrintType, and the
' handler sets these before it opens mFrmRptPrint.
Imports Oracle.DataAccess.Client

Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one CSV line per row of gdtbYS_Table through pfcCSV_Write_Item. It returns False and
    ''' stops at the first write that fails, and returns True when every write succeeds. When the
    ''' table is empty the loop never runs, no write call is made, and the result is True.
    ''' </summary>
    Private Function FncCSV_Write_Item_YS() As Boolean

        FncCSV_Write_Item_YS = True
        Dim intCNT As Integer
        Dim blnAppend As Boolean
        Dim drData As DataRow

        Dim strOutLine As String

        Dim strADDR As String
        Dim strADDR1 As String
        Dim strADDR2 As String

        strOutLine = ""
        strADDR = ""
        strADDR1 = ""
        strADDR2 = ""

        For intCNT = 0 To gdtbYS_Table.Rows.Count - 1
            ' Only the first row is passed an append flag of False, and every later row is passed
            ' True.
            Select Case intCNT
                Case 0
                    blnAppend = False

                Case Else
                    blnAppend = True

            End Select

            drData = gdtbYS_Table.Rows(intCNT)

            ' ADDR1 and ADDR2 are trimmed and joined, and every occurrence of the literal "群馬県" is
            ' removed before the text is split across the two address fields.
            strADDR = Replace(Trim(drData("ADDR1")) & Trim(drData("ADDR2")), "群馬県", "")
            ' The first address field is whatever gFncバイトカット returns for the text padded with 26
            ' spaces and a width of 26.
            strADDR1 = gFncバイトカット(Trim(strADDR) & Space(26), 26)
            ' Removing the first field's text from the full address leaves the remainder, which
            ' becomes the 14-wide second field. Any text beyond the two widths is not written.
            strADDR = Replace(Trim(strADDR), Trim(strADDR1), "")
            strADDR2 = gFncバイトカット(Trim(strADDR) & Space(14), 14)


            '①出力行編集
            strOutLine = ""

            ' The code is zero-padded to 13 digits, so 123 becomes "0000000000123". Numeric fields
            ' are unquoted and text fields are quoted.
            strOutLine = strOutLine & Format(CLng(drData("CD")), "0000000000000") & ","
            ' Each text field is padded with spaces before gFncバイトカット is given its width, so short
            ' values still reach that width before the cut.
            strOutLine = strOutLine & """" & gFncバイトカット(Trim(drData("NM")) & Space(30), 30) & ""","
            strOutLine = strOutLine & """" & gFncバイトカット(Trim(strADDR1) & Space(26), 26) & ""","
            strOutLine = strOutLine & """" & gFncバイトカット(Trim(strADDR2) & Space(14), 14) & ""","
            ' CHIKU is formatted to 4 digits and UDATE to 8 digits, so for example 7 becomes
            ' "0007".
            strOutLine = strOutLine & Format(CInt(drData("CHIKU")), "0000") & ","
            strOutLine = strOutLine & Format(CInt(drData("UDATE")), "00000000") & ","
            ' URKEI and RPOINT are added before formatting, so 1200 and 50 are written as
            ' "000001250".
            strOutLine = strOutLine & Format(CInt(drData("URKEI")) + CInt(drData("RPOINT")), "000000000") & ","
            strOutLine = strOutLine & """" & gFncバイトカット(Trim(drData("TEL")) & Space(12), 12) & ""","
            ' The last field has no trailing comma, so the line ends with the closing quote.
            strOutLine = strOutLine & """" & gFncバイトカット(Trim(drData("ZIPCD")) & Space(8), 8) & """"

            ' On failure, the message text comes from FncGET_MSG through mstrMsg_1, the error is
            ' shown once, and the loop ends.
            If gobjCommDB.pfcCSV_Write_Item("H1003MT", blnAppend, strOutLine) = False Then
                Call gobjCommDB.FncGET_MSG(20, 0)
                MsgBox("ＣＳＶ書込み　" & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー") : FncCSV_Write_Item_YS = False
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Copies the file named mstrCSV_Write_Name from the MATE_DATA folder under mstrSYSTEM_DIR to
    ''' gstrIniCSV_WRITE_PATH, using the same name. It returns True unless the copy throws.
    ''' </summary>
    Private Function FncRdp_File_Copy() As Boolean

        FncRdp_File_Copy = True

        Dim strOLDFileName As String
        Dim strNEWFileName As String


        strOLDFileName = gobjCommDB.mstrSYSTEM_DIR & "\" & "MATE_DATA" & "\" & gobjCommDB.mstrCSV_Write_Name
        strNEWFileName = gstrIniCSV_WRITE_PATH & "\" & gobjCommDB.mstrCSV_Write_Name

        Try
            ' The overwrite flag is True, so an existing file at the destination is replaced
            ' rather than causing an error.
            System.IO.File.Copy(strOLDFileName, strNEWFileName, True)
        Catch ex As Exception
            ' Any copy exception shows a message, sets the result to False, and logs both paths
            ' under "H1003MT".
            MsgBox("データー転送できませんでした。")
            FncRdp_File_Copy = False
            gobjCommDB.psbログ出力ERR("H1003MT", "," & "転送エラー" & "," & strOLDFileName & "," & strNEWFileName, Nothing)
        End Try

    End Function

#Region "ＰＤＦファイル書出し"
    '******************************************************************************
    '　機能　：ＰＤＦファイル書出し
    '******************************************************************************
    Private Function subPDFFile_Out() As Integer
        Dim strFileName As String

        ' Both full-width and half-width spaces are stripped from gHeaderTitle. For example, a
        ' title of "A B" gives the dialog title "ABＰＤＦ書出し" and the file name "AB_H1003MT.PDF".
        gobjCommDB.mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "ＰＤＦ書出し"
        gobjCommDB.mstrCSV_Write_Path = gstrIniPDF_PATH
        gobjCommDB.mstrCSV_Write_Name = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_H1003MT.PDF"
        gobjCommDB.mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".PDF"

        ' pfcCSV_Write_Main runs with the fields set above, and its outcome is read back from
        ' mintCSV_Write_Status and mstrCSV_Write_File_Name.
        gobjCommDB.pfcCSV_Write_Main()

        strFileName = gobjCommDB.mstrCSV_Write_File_Name

        ' Each status selects its own message pair for FncGET_MSG. The panel text is replaced only
        ' when FncGET_MSG returns True; otherwise the previous text stays and is redisplayed.
        Select Case gobjCommDB.mintCSV_Write_Status

            Case 0
                If gobjCommDB.FncGET_MSG(29, 29) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(5)

            Case 1
                If gobjCommDB.FncGET_MSG(21, 21) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(5)

            Case 2
                If gobjCommDB.FncGET_MSG(22, 22) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(5)

            Case Else
                If gobjCommDB.FncGET_MSG(20, 20) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(5)

        End Select

        ' The raw status is returned, and the FＰＤＦ branch prints only when it is 0.
        subPDFFile_Out = gobjCommDB.mintCSV_Write_Status

    End Function

#End Region

    ''' <summary>
    ''' Resets the progress display, runs the action for the pressed key, then clears every grid
    ''' selection and redraws the key panel. Because e is passed ByVal, resetting it at the end
    ''' changes only the local copy.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        ' The second progress slot is zeroed and shown before any action, so a batched extraction
        ' starts its bar from zero.
        CntFP.mcntFPintPbar(1) = 0
        Call CntFP.cntsubFP_Disp(6)

        Dim frm As mFrmRptPrint

        Dim intRow As Integer
        Dim strSQL As String

        Select Case e

            Case F戻る
                ' The connection is closed only when gblnDBOpen is True. gblnOutFlag is then set
                ' to False, which tells this exit apart from F確定.
                If gblnDBOpen = True Then
                    gobjCommDB.mcnnMate.Close()
                End If
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                gblnOutFlag = False : Me.Close()

            Case F中止
                'データーの作成 
                gDBTable = Nothing
                ' A new DataTable replaces the old one, so the new query result does not mix with
                ' the rows from the previous extraction.
                gDBTable = New DataTable
                'データ抽出時の印刷、データ受信のため、スキーマーは直下のFncで情報を持っている 2012/09/04 
                strSQL = ""

                strSQL = subMakeSQL()
                ' When fcGet_Exec succeeds, focus moves to the grid's first 顧客番号 cell; otherwise
                ' it returns to the key panel.
                If fcGet_Exec(strSQL) Then
                    dgvBody.Select()
                    dgvBody.Rows(0).Cells("顧客番号").Selected = True
                Else
                    CntFP.Focus()
                End If

            Case F印刷
                ' For list type 1 the DS table is built before the print type is set. The print
                ' types are 11/1 for this key, 12/2 for 即印刷 and 13/3 for PDF.
                Call SubSELECTION_Syori()
                If gintListType = 1 Then
                    Call Sub顧客抽出_DS_Main()
                    gintPrintType = 11
                Else
                    gintPrintType = 1
                End If
                frm = New mFrmRptPrint

                ' gPrintDBTable exists only while the print dialog is open, and it is released
                ' afterwards together with the form.
                gPrintDBTable = New DataTable

                Call frm.ShowDialog()
                gPrintDBTable = Nothing
                frm = Nothing

            Case F即印刷
                Call SubSELECTION_Syori()
                If gintListType = 1 Then
                    Call Sub顧客抽出_DS_Main()
                    gintPrintType = 12
                Else
                    gintPrintType = 2
                End If
                frm = New mFrmRptPrint

                gPrintDBTable = New DataTable

                Call frm.ShowDialog()
                gPrintDBTable = Nothing
                frm = Nothing

            Case FＰＤＦ
                Call SubSELECTION_Syori()
                ' intRow is reused to hold the PDF status, and printing happens only when the
                ' status is 0.
                intRow = subPDFFile_Out()
                If intRow = 0 Then
                    gPrintDBTable = New DataTable
                    If gintListType = 1 Then
                        Call Sub顧客抽出_DS_Main()
                        gintPrintType = 13
                    Else
                        gintPrintType = 3
                    End If

                    frm = New mFrmRptPrint
                    frm.ShowDialog()
                    gPrintDBTable = Nothing
                    frm = Nothing
                End If

            Case FＣＳＶ
                ' Mode 0 writes the normal CSV from a freshly built DS or YS table, and mode 1
                ' writes the definition CSV. Any other value does nothing. The mode is set by the
                ' FCSV定義 and FCSV通常 keys.
                Select Case gintCSV定義OutType
                    Case 0
                        Call SubSELECTION_Syori()
                        Select Case gintListType
                            Case 1
                                Call Sub顧客抽出_DS_Main()
                            Case 2
                                ' For a list type other than 1 or 2, neither table is rebuilt
                                ' before the CSV is written.
                                Call Sub顧客抽出_YS_Main()
                        End Select
                        gPrintDBTable = New DataTable
                        Call subＣＳＶ書出処理()
                        gPrintDBTable = Nothing
                    Case 1
                        Call sub定義ＣＳＶ書出処理()
                    Case Else
                End Select


            Case FDM印刷
                Call SubSELECTION_Syori()
                gDMTable = New DataTable
                Call subDM出力処理()
                gPrintDBTable = Nothing
            Case F全対象
                ' Every row is checked, and the target label simply copies the extracted-count
                ' label.
                For intRow = 0 To dgvBody.RowCount - 1

                    dgvBody.Rows(intRow).Cells("対象").Value = True

                Next
                lbl対象.Text = lbl抽出.Text
            Case F全対外
                ' Every row is unchecked, and the target label is set to "0".
                For intRow = 0 To dgvBody.RowCount - 1

                    dgvBody.Rows(intRow).Cells("対象").Value = False

                Next
                lbl対象.Text = "0"
            Case F指定対象
                ' The range dialog runs only when the grid has columns, and it is given the grid's
                ' row count.
                If dgvBody.ColumnCount > 0 Then

                    Dim 範囲条件 As New 範囲指定条件
                    範囲条件.frm = New mFrm範囲指定(dgvBody.RowCount) ' +20141007
                    If 範囲条件.frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                        ' Rows matched by the range dialog are marked, and rows marked earlier are
                        ' not cleared, so the label counts every marked row.
                        For Each dr As DataRow In gDBTable.AsEnumerable().Where(AddressOf 範囲条件.Fnc範囲内)
                            dr("SEL") = 1
                        Next

                        ' The label counts every row whose SEL value converts to 1, including rows
                        ' that were marked before this dialog.
                        lbl対象.Text = gDBTable.AsEnumerable().Count(Function(dr) CInt(dr("SEL")) = 1).ToString

                    End If
                End If

            Case F確定
                ' Pending grid selections are synced into SEL, then the form closes with
                ' gblnOutFlag set to True.
                Call SubSELECTION_Syori()
                gblnOutFlag = True
                Me.Close()

            Case FMailCsv
                ' The dialog result is not checked. A cancelled dialog leaves FileName empty, and
                ' the check below then skips creating the CSV.
                Dim sfd As New SaveFileDialog
                With sfd
                    .Title = "メール用ＣＳＶファイルへの保存"
                    .Filter = "CSV ﾌｧｲﾙ|*.csv"
                    .ShowDialog()
                End With
                Call Me.Refresh()

                If sfd.FileName <> "" Then
                    Dim frmCSV As FrmCsvForMail

                    ' A wait cursor and a status message stay up while the modal FrmCsvForMail
                    ' runs, and both are reset afterwards.
                    Me.Cursor = Cursors.WaitCursor

                    CntFP.mcntFPstrMsg = "ＣＳＶファイル作成中・・・"
                    CntFP.cntsubFP_Disp(5)

                    frmCSV = New FrmCsvForMail(sfd.FileName)
                    frmCSV.ShowDialog()
                    Me.Refresh()
                    Call Windows.Forms.Application.DoEvents()
                    CntFP.mcntFPstrMsg = ""
                    CntFP.cntsubFP_Disp(5)

                    Me.Cursor = Cursors.Default
                End If

            Case FPClear
                ' The clear and restore actions for the previous points run only when gintZenPoint
                ' is 1.
                If gintZenPoint = 1 Then
                    Call Sub前回ポイント_Clear_Main()
                End If


            Case FPBack
                If gintZenPoint = 1 Then
                    Call Sub前回ポイント_Back_Main()
                End If

            Case FCSV定義
                ' When the definition form sets gblnSetFlag, the CSV key switches to definition
                ' mode and its caption changes to "定義ＣＳＶ". Otherwise the key reverts to normal
                ' mode.
                Dim frmTeigi As New Frm顧客抽出一覧_定義
                With frmTeigi
                    .ShowDialog()
                    If .gblnSetFlag = True Then
                        gintCSV定義OutType = 1
                        CntFP.mcntFPstrB_NAME(FＣＳＶ) = "定義ＣＳＶ"
                        CntFP.cntsubFP_Disp(1)
                    Else
                        gintCSV定義OutType = 0
                        CntFP.mcntFPstrB_NAME(FＣＳＶ) = "通常ＣＳＶ"
                        CntFP.cntsubFP_Disp(1)
                    End If
                End With
                frmTeigi = Nothing
            Case FCSV通常
                gintCSV定義OutType = 0
                CntFP.mcntFPstrB_NAME(FＣＳＶ) = "通常ＣＳＶ"
                CntFP.cntsubFP_Disp(1)
            Case F設定
                Dim frmSet As New Frm顧客抽出一覧_設定
                frmSet.ShowDialog()
        End Select


        ' Every grid row is deselected after each key, so a highlighted row affects SEL only
        ' through the SubSELECTION_Syori call made by a later key.
        For intRow = 0 To dgvBody.RowCount - 1
            dgvBody.Rows(intRow).Selected = False
        Next

        Call CntFP.cntsubFP_Disp(1)
        Call Me.Refresh()

        e = 0


    End Sub

#Region "選択行"
    '****************************************************
    '　機能：行選択時、対象にチェックが入っているかどうかの判定
    '****************************************************
    Private Sub SubSELECTION_Syori()

        ' Grid row i is paired with gDBTable row i, so the grid must have at least as many rows as
        ' the table, in the same order. Highlighting only sets SEL to True and never clears it.
        ' For example, if rows 0 and 2 already have SEL set and row 1 is highlighted, the label
        ' shows 3.
        Dim intCNT01 As Integer

        Dim drDBROW As DataRow

        Dim intHITCOUNT As Integer


        intHITCOUNT = 0

        For intCNT01 = 0 To gDBTable.Rows.Count - 1 'データテーブルの最大行数の確認
            drDBROW = gDBTable.Rows(intCNT01)
            If dgvBody.Rows(intCNT01).Selected Then
                drDBROW("SEL") = True
            End If

            If CBool(drDBROW("SEL")) Then
                intHITCOUNT += 1
            End If

        Next

        lbl対象.Text = Format(intHITCOUNT, "#0")

    End Sub

#End Region

#Region "データーセットへの格納"
    '****************************************************
    '　機能：前年比分計算した顧客得意先毎の得意先売上＋期間に動きのある顧客をデーターセットへ
    '****************************************************
    Private Sub Sub顧客抽出_DS_Main()

        ' Stays False when no row is checked, so the sort below is skipped and the table is left
        ' empty.
        Dim blnFLAG As Boolean
        Dim intIDX_Curr As Integer
        Dim intIDXMAX_Curr As Integer

        Dim dtbTable As DataTable
        Dim dtvTable As DataView
        Dim drvData As DataRowView

        intIDXMAX_Curr = gDBTable.Rows.Count - 1
        ' The array is sized to the number of rows in gDBTable, so it can hold every code even if
        ' all rows are checked. gintKMF_Max_DS counts the codes that are actually stored.
        ReDim glngKMF_DS(intIDXMAX_Curr)
        gintKMF_Max_DS = 0

        With dgvBody
            For intIDX_Curr = 0 To intIDXMAX_Curr
                ' Checked rows are packed to the front of the array in grid order, using each
                ' row's CCD cell.
                If CBool(.Rows(intIDX_Curr).Cells("対象").Value) Then
                    '指定店舗の顧客を抽出
                    glngKMF_DS(gintKMF_Max_DS) = .Rows(intIDX_Curr).Cells("CCD").Value
                    gintKMF_Max_DS += 1

                End If

            Next
        End With

        ' The table is cleared first because FncSQL_EXEC_DS loads each batch into it, and results
        ' accumulate across batches.
        gdtbDS_Table.Clear()

        ' The limit matches the batch size: 1000 codes need a single query, and 1001 codes are
        ' split into two.
        If gintKMF_Max_DS > 1000 Then
            blnFLAG = Fnc顧客複数抽出_DS()

        ElseIf gintKMF_Max_DS > 0 Then
            ' With no checked rows nothing is queried, and the table stays empty.
            blnFLAG = Fnc顧客抽出_DS(0, gintKMF_Max_DS - 1)

        End If

        If blnFLAG Then
            'ソート
            dtvTable = gdtbDS_Table.DefaultView
            ' Clone copies only the schema. Importing the rows in view order produces a table
            ' whose rows are physically ordered by KANA.
            dtbTable = gdtbDS_Table.Clone

            dtvTable.Sort = "KANA"


            For Each drvData In dtvTable

                dtbTable.ImportRow(drvData.Row)

            Next
            ' The old table is emptied and the global is then pointed at the sorted copy.
            gdtbDS_Table.Clear()

            gdtbDS_Table = dtbTable
        End If

    End Sub

    '複数データー抽出
    Private Function Fnc顧客複数抽出_DS() As Boolean
        ' Splits the checked codes into batches of 1000 and queries each batch in turn, updating
        ' the progress bar with the batch index. It returns False at the first batch that fails,
        ' and rows from earlier batches stay in gdtbDS_Table.
        Fnc顧客複数抽出_DS = True

        Dim blnWRTFLAG As Boolean
        Dim intSTART As Integer
        Dim intEND As Integer
        '-----------2012/09/11 メンバーをここに移動（外だし対応）---------
        '****************************************************
        '　機能：選択された顧客に動きのある顧客の得意先をデーターセットに格納
        '****************************************************

        Dim intMax As Integer
        Dim intCNT As Integer

        '顧客の最大数を1000で割って置く 99まで


        intMax = Int((gintKMF_Max_DS - 1) / 1000)

        CntFP.mcntFPintPbar(0) = intMax
        CntFP.mcntFPintPbar(1) = 0

        Call CntFP.cntsubFP_Disp(6)

        For intCNT = 0 To intMax

            CntFP.mcntFPintPbar(1) = intCNT
            CntFP.cntsubFP_Disp(6)

            ' Only the last batch ends at the true final index; every earlier batch spans exactly
            ' 1000 entries.
            If intCNT = intMax Then
                intSTART = intCNT * 1000

                intEND = gintKMF_Max_DS - 1

                blnWRTFLAG = Fnc顧客抽出_DS(intSTART, intEND) '2012/09/11 インデックス渡し 

                If blnWRTFLAG = False Then
                    Fnc顧客複数抽出_DS = False
                    Exit For
                End If
            Else
                intSTART = intCNT * 1000
                intEND = intCNT * 1000 + 999

                blnWRTFLAG = Fnc顧客抽出_DS(intSTART, intEND) '2012/09/11 インデックス渡し 

                If blnWRTFLAG = False Then
                    Fnc顧客複数抽出_DS = False
                    Exit For
                End If
            End If

        Next

    End Function

    ''' <summary>
    ''' Queries KMF for the codes at glngKMF_DS indexes intStart through intEnd and appends the
    ''' result to gdtbDS_Table. Callers always pass a range where intStart is not greater than
    ''' intEnd.
    ''' </summary>
    Private Function Fnc顧客抽出_DS(ByVal intStart As Integer, ByVal intEnd As Integer) As Boolean

        Fnc顧客抽出_DS = True

        Dim intIDX As Integer
        Dim strWHERE As String
        Dim strSQL As String

        Dim blnSelFlag As Boolean

        strWHERE = ""
        blnSelFlag = True

        strWHERE = ""

        ' Builds an OR chain of equality tests. For codes 5 and 9 the condition becomes " A.CD = 5
        ' OR A.CD = 9 ".
        For intIDX = intStart To intEnd
            If blnSelFlag Then
                strWHERE = " A.CD = " & Format(glngKMF_DS(intIDX), "0") & " "
                blnSelFlag = False
            Else
                strWHERE = strWHERE & "OR A.CD = " & Format(glngKMF_DS(intIDX), "0") & " "
            End If
        Next

        strSQL = ""

        strSQL = strSQL & " SELECT "

        ' COALESCE turns null columns into 0 or a single space, so later Trim, CInt and CLng calls
        ' receive values.
        strSQL = strSQL & "   COALESCE(A.CD      , 0   ) as CD "
        strSQL = strSQL & "  ,COALESCE(A.TANTO   , 0   ) as TANTO "
        strSQL = strSQL & "  ,COALESCE(A.NM      ,' '  ) as NM "
        strSQL = strSQL & "  ,COALESCE(A.KANA    ,' '  ) as KANA "
        strSQL = strSQL & "  ,COALESCE(A.TYMD    , 0   ) as TYMD "
        strSQL = strSQL & "  ,COALESCE(A.TEL     , ' ' ) as TEL "
        strSQL = strSQL & "  ,COALESCE(A.TEL_REN , 0   ) as TEL_REN " & vbCrLf '-2012/03/12
        strSQL = strSQL & "  ,COALESCE(A.KEITAI  , ' ' ) as KEITAI "
        strSQL = strSQL & "  ,COALESCE(A.KEI_REN , 0   ) as KEI_REN "
        strSQL = strSQL & "  ,COALESCE(A.POINT   , 0   ) as POINT "
        strSQL = strSQL & "  ,COALESCE(A.UDATE   , 0   ) as UDATE "
        strSQL = strSQL & "  ,COALESCE(A.ZIPCD   ,' '  ) as ZIPCD "
        strSQL = strSQL & "  ,COALESCE(A.ADDR1   ,' '  ) as ADDR1 "
        strSQL = strSQL & "  ,COALESCE(A.ADDR2   ,' '  ) as ADDR2 "
        strSQL = strSQL & "  ,COALESCE(A.ADDR3   ,' '  ) as ADDR3 " & vbCrLf '2007/06/08 
        strSQL = strSQL & "  ,COALESCE(A.DMFLG   ,0    ) as DMFLG "   '2012/07/04
        strSQL = strSQL & "  ,COALESCE(C.DATA1   ,0    ) as RAITEN " '2007/06/08
        strSQL = strSQL & "  ,COALESCE(B.URKEI   ,0    ) as URKEI "

        strSQL = strSQL & " FROM KMF A " & vbCrLf
        ' Left joins keep customers that have no matching rows. Those customers get 0 for URKEI
        ' and 0 for RAITEN, which is the sum of DATA1.
        strSQL = strSQL & " LEFT JOIN ( SELECT x.KYAKU as KYAKU , SUM(COALESCE(x.URKEI ,0)) as URKEI "
        strSQL = strSQL & "               FROM URTZM x WHERE x.KAISYA = " & gintIni会社 & ""
        ' Both sums are limited to the company in gintIni会社, S_DATE between gintDate_S and
        ' gintDate_E inclusive, DELDATE 0 and KUBN 1 or 2. URTZT additionally requires DKUBN to be
        ' 0.
        strSQL = strSQL & "                              AND x.S_DATE BETWEEN " & gintDate_S & " AND " & gintDate_E
        strSQL = strSQL & "                              AND x.DELDATE = 0 AND x.KUBN IN( 1,2 )"
        strSQL = strSQL & "               GROUP BY x.KYAKU ) B "
        strSQL = strSQL & "   ON ( A.CD = B.KYAKU ) " & vbCrLf
        strSQL = strSQL & " LEFT JOIN ( SELECT y.KYAKU as KYAKU , SUM(COALESCE(y.DATA1 ,0)) as DATA1 "
        strSQL = strSQL & "               FROM URTZT y WHERE y.KAISYA = " & gintIni会社 & ""
        strSQL = strSQL & "                              AND y.S_DATE BETWEEN " & gintDate_S & " AND " & gintDate_E
        strSQL = strSQL & "                              AND y.DELDATE = 0 AND y.KUBN IN( 1,2 ) AND y.DKUBN = 0 "
        strSQL = strSQL & "               GROUP BY y.KYAKU ) C "
        strSQL = strSQL & "   ON ( A.CD = C.KYAKU ) " & vbCrLf

        strSQL = strSQL & "  WHERE A.KAISYA  = " & gintIni会社

        strSQL = strSQL & "   AND  A.DELDATE = 0 "
        ' Customers must belong to the company and be undeleted, and they must also match one of
        ' the batch codes.
        strSQL = strSQL & "   AND ( " & strWHERE & ")" & vbCrLf


        Fnc顧客抽出_DS = FncSQL_EXEC_DS("H1003MT", strSQL)


    End Function

    ''' <summary>
    ''' Runs the SQL on the shared gcmdMate over gcnnMate and loads the reader into gdtbDS_Table
    ''' with PreserveChanges, then returns True. Any exception logs the SQL under strPROGID and
    ''' leaves the result False.
    ''' </summary>
    Public Function FncSQL_EXEC_DS(ByVal strPROGID As String, ByVal strSQL As String) As Boolean

        Dim rdOraDataReader As OracleDataReader
        FncSQL_EXEC_DS = False
        Try
            With gcmdMate
                .CommandText = strSQL
                .Connection = gcnnMate
            End With
            rdOraDataReader = gcmdMate.ExecuteReader()

            gdtbDS_Table.Load(rdOraDataReader, LoadOption.PreserveChanges)

            FncSQL_EXEC_DS = True

        Catch oExcept As Exception
            If rdOraDataReader IsNot Nothing Then rdOraDataReader.Close()
            gobjCommDB.psbログ出力ERR(strPROGID, strSQL, Nothing)
        End Try


    End Function
    '***********************************************************

#End Region

#Region "選択された顧客に動きのある顧客をデーターセットに格納  "
    '****************************************************
    '　機能：前年比分計算した顧客得意先毎の得意先売上＋期間に動きのある顧客をデーターセットへ
    '　機能：選択された顧客に動きのある顧客の得意先をデーターセットに格納  
    '****************************************************
    Private Sub Sub顧客抽出_YS_Main()

        ' Builds gdtbYS_Table from the checked customer codes the same way as the DS version, but
        ' stores the codes in glngKMF_Ys, queries through Fnc顧客抽出_YS and sorts the result by CD.
        Dim blnFLAG As Boolean
        Dim intIDX_Curr As Integer
        Dim intIDXMAX_Curr As Integer

        Dim dtbTable As DataTable
        Dim dtvTable As DataView
        Dim drvData As DataRowView

        intIDXMAX_Curr = gDBTable.Rows.Count - 1
        ReDim glngKMF_Ys(intIDXMAX_Curr)
        gintKMF_Max_YS = 0

        With dgvBody
            For intIDX_Curr = 0 To intIDXMAX_Curr
                If CBool(.Rows(intIDX_Curr).Cells("対象").Value) Then
                    '指定店舗の顧客を抽出
                    glngKMF_Ys(gintKMF_Max_YS) = .Rows(intIDX_Curr).Cells("CCD").Value
                    gintKMF_Max_YS += 1

                End If

            Next
        End With

        ' Cleared before querying so that batch results accumulate in an empty table, and the
        ' table stays empty when no row is checked.
        gdtbYS_Table.Clear()

        If gintKMF_Max_YS > 1000 Then
            blnFLAG = Fnc顧客複数抽出_YS()

        ElseIf gintKMF_Max_YS > 0 Then
            blnFLAG = Fnc顧客抽出_YS(0, gintKMF_Max_YS - 1)

        End If

        If blnFLAG Then
            'ソート
            dtvTable = gdtbYS_Table.DefaultView
            dtbTable = gdtbYS_Table.Clone

            dtvTable.Sort = "CD"


            For Each drvData In dtvTable

                dtbTable.ImportRow(drvData.Row)

            Next
            gdtbYS_Table.Clear()

            gdtbYS_Table = dtbTable
        End If

    End Sub

    '複数データー抽出
    Private Function Fnc顧客複数抽出_YS() As Boolean
        ' Uses the same 1000-code batching as Fnc顧客複数抽出_DS, but reads gintKMF_Max_YS. It stops and
        ' returns False at the first batch that fails.
        Fnc顧客複数抽出_YS = True

        Dim blnWRTFLAG As Boolean
        Dim intSTART As Integer
        Dim intEND As Integer

        '2012/09/11 メンバーを外出し

        Dim intMax As Integer
        Dim intCNT As Integer

        '顧客の最大数を1000で割って置く 99まで

        intMax = Int((gintKMF_Max_YS - 1) / 1000)

        CntFP.mcntFPintPbar(0) = intMax
        CntFP.mcntFPintPbar(1) = 0

        Call CntFP.cntsubFP_Disp(6)

        For intCNT = 0 To intMax

            CntFP.mcntFPintPbar(1) = intCNT
            CntFP.cntsubFP_Disp(6)
            If intCNT = intMax Then
                intSTART = intCNT * 1000


                intEND = gintKMF_Max_YS - 1

                blnWRTFLAG = Fnc顧客抽出_YS(intSTART, intEND)  '2012/09/11 インデックス渡し 

                If blnWRTFLAG = False Then
                    Fnc顧客複数抽出_YS = False
                    Exit For
                End If
            Else
                intSTART = intCNT * 1000
                intEND = intCNT * 1000 + 999

                blnWRTFLAG = Fnc顧客抽出_YS(intSTART, intEND) '2012/09/11 インデックス渡し 

                If blnWRTFLAG = False Then
                    Fnc顧客複数抽出_YS = False
                    Exit For
                End If
            End If

        Next

    End Function


#End Region


End Class
