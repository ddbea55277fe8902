' A customer-extraction list form that prepares shared settings and database helpers when it
' opens, offers a store picker, sets up the function-key panel, and runs a first extraction when
' it is first shown. The caller must set objCOMMDB and cnnMate before showing it, because Load
' reads both at once. Load fills many global settings, including gintZenPoint, before
' mfrm顧客抽出一覧_load_sub reads that value to decide which keys to add. Results go back through
' blnOutFlag and dtbOutTable, and the table must be read before the form closes because FormClosed
' disposes it.
Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    Friend WithEvents rbn郵便番号順 As System.Windows.Forms.RadioButton
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents rbn顧客No順 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl抽出 As System.Windows.Forms.Label
    Friend WithEvents lbl対象 As System.Windows.Forms.Label
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents cboTenpo As System.Windows.Forms.ComboBox
    Friend WithEvents txtTenpo As WelvolorTextBox.WelvolorTextBox
    Friend WithEvents lblTenpoNM As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDM As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents gbxCSVType As System.Windows.Forms.GroupBox
    Friend WithEvents rbnCSV3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCSV2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCSV1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblCSVType As System.Windows.Forms.Label

    ''' <summary>
    ''' Stores the shared helper that Load uses for start-up, opening the database, the system date
    ''' and the XML settings, so it must be set before the form loads.
    ''' </summary>
    Public WriteOnly Property objCOMMDB() As clsCommDB.mclsCommDB
        Set(ByVal Value As clsCommDB.mclsCommDB)
            gobjCommDB = Value
        End Set
    End Property

    ''' <summary>
    ''' Load checks this connection's State. If it is Closed, the form opens its own connection
    ''' through gobjCommDB and replaces this value with it.
    ''' </summary>
    Public WriteOnly Property cnnMate() As Oracle.DataAccess.Client.OracleConnection
        Set(ByVal Value As Oracle.DataAccess.Client.OracleConnection)
            gcnnMate = Value
        End Set
    End Property
    '処理開始フラグ
    Public ReadOnly Property blnOutFlag() As Boolean
        Get
            Return gblnOutFlag
        End Get
    End Property
    '出力先テーブル
    Public ReadOnly Property dtbOutTable() As DataTable
        Get
            Return gDBTable
        End Get
    End Property

    Private Sub mFrm顧客抽出一覧_ClientSizeChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub mfrm顧客抽出一覧_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The table handed out by dtbOutTable is disposed here, so callers should take what they
        ' need before the form closes. It is still Nothing when the Load closed the form early.
        gDBTable?.Dispose()
    End Sub

    Private Sub mfrm顧客抽出一覧_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Built here because mfrm顧客抽出一覧_load_sub shows it in lblVer later in Load.
        gstrMeVER = "Ver " & Me.ProductVersion

        ' gblnDBOpen records which path was taken: True when this form opened the connection
        ' itself, False when it reuses the caller's open connection and path.
        If gcnnMate.State = ConnectionState.Closed Then
            gstrAPL_PATH = Application.StartupPath

            '開始処理
            gobjCommDB.mstrPATH = gstrAPL_PATH
            ' A start-up failure closes the form before any settings are read. Unlike the database
            ' failure below, it leaves gbln強制終了 unchanged.
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Me.Close()
                Exit Sub
            End If

            'データーベースOPEN
            If gobjCommDB.pfcDBOpen = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                gbln強制終了 = True
                Me.Close()
                Exit Sub
            End If
            ' From here on, store lookups such as DtbTenpo run on the connection that gobjCommDB
            ' opened.
            gcnnMate = gobjCommDB.mcnnMate
            gblnDBOpen = True
        Else
            gstrAPL_PATH = gobjCommDB.mstrPATH
            gblnDBOpen = False
        End If
        ' In both branches the name and KMF helpers take gobjCommDB.mcnnMate, not gcnnMate.
        gobjSNAME.mcnnMate = gobjCommDB.mcnnMate
        gobjSNAME.mobjcommDB = gobjCommDB
        gobjKMF配列.mcnnMate = gobjCommDB.mcnnMate
        gobjKMF配列.mobjcommDB = gobjCommDB


        ' pfcGetSysdate must run first, because the two lines below read the date and time it
        ' stores.
        gobjCommDB.pfcGetSysdate()
        '各処理の初期情報を取得
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        '基本設定初期情報の取得
        gintIni会社 = CType(gobjCommDB.Xml初期設定.Xml会社, Integer)
        ' CType turns the XML setting strings into numbers and Booleans, so a setting that cannot
        ' be converted raises an exception here and stops Load.
        gintIni店舗 = CType(gobjCommDB.Xml初期設定.Xml店舗, Integer)
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = CType(gobjCommDB.Xml初期設定.Xml端末, Integer)
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = CType(gobjCommDB.Xml初期設定.Xml担当者, Long)
        gintInt複数起動 = CType(gobjCommDB.Xml初期設定.Xml複数起動, Integer)
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = CType(gobjCommDB.Xml初期設定.XmlCSV_READ_Last, Integer)
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = CType(gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last, Integer)
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = CType(gobjCommDB.Xml初期設定.Xml端末Level, Integer)
        gintIni担当Level = CType(gobjCommDB.Xml初期設定.Xml担当Level, Integer)
        gintIniメンテMode = CType(gobjCommDB.Xml初期設定.XmlメンテMode, Integer)
        gblnIni実行chk = CType(gobjCommDB.Xml初期設定.Xml実行チェック, Boolean)
        gintIniSuperPassWord = CType(gobjCommDB.Xml初期設定.XmlSuperPassWord, Integer)
        gintIniPrintNo = CType(gobjCommDB.Xml初期設定.XmlPrintNo, Integer)
        gintIni検索 = CType(gobjCommDB.Xml初期設定.Xml検索, Integer)
        gintIni処理店舗 = CType(gobjCommDB.Xml初期設定.Xml処理店舗, Integer)
        gintIniTotalPage = CType(gobjCommDB.Xml初期設定.XmlTotalPage, Integer)
        gintIniDMType = CType(gobjCommDB.Xml初期設定.XmlDMType, Integer)

        ' Each lookup below follows the same pattern: it writes company, main 999 and a sub number
        ' into slot 0 and copies mdecVALUE1 only when fncその他名_get succeeds. Otherwise the default
        ' set just before it stays.
        gintJPOSTBarCode = 0
        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 98
            If .fncその他名_get = True Then
                gintJPOSTBarCode = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        '前回購入ポイントのセット
        gintZenPoint = 0
        ' Defaults to a single space when record 326 is missing. gintZenPoint must be set before
        ' mfrm顧客抽出一覧_load_sub, which adds the two point keys only when it equals 1.
        gstrZenPointCSV = " "
        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 326
            If .fncその他名_get = True Then
                gintZenPoint = .mudtSNAME(0).mdecVALUE1
                gstrZenPointCSV = Trim(.mudtSNAME(0).mstrNM2)
            End If
        End With

        '各種初期処理
        '品番及びカラーFの設定
        subgdtbKMFP_Set()


        ''全ての店舗DataTable化
        ''セット
        cboTenpo.DataSource = DtbTenpo
        ' Reading DtbTenpo here runs the store query on first access. CD is the value that
        ' txtTenpo_Leave later selects.
        cboTenpo.ValueMember = "CD"
        cboTenpo.DisplayMember = "NM"
        ' The store code starts at 0 with no name shown. The name appears only after
        ' txtTenpo_Leave finds a matching row.
        txtTenpo.Text = "0"
        lblTenpoNM.Text = String.Empty

        'データーベース接続
        mfrm顧客抽出一覧_load_sub()
        '出力テーブル設定
        SubgdtbDS_Table_Set()
        SubgdtbYS_Table_Set()

        gblnCsvType = False
        ' The CSV-type record is read only when gintListType is 0. Otherwise gblnCsvType stays
        ' False, and Shown keeps the CSV-type group hidden.
        If gintListType = 0 Then
            With gobjSNAME
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 999
                .mudtSNAME(0).mlngSUB = 386
                If .fncその他名_get = True Then
                    ' The decimal VALUE1 becomes a Boolean: any nonzero value gives True and 0
                    ' gives False.
                    gblnCsvType = .mudtSNAME(0).mdecVALUE1
                End If
            End With
        End If

        gintCsvOutType = 0
        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 390
            If .fncその他名_get = True Then
                gintCsvOutType = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        gintUseNm2 = 0
        With gobjSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 409
            If .fncその他名_get = True Then
                gintUseNm2 = .mudtSNAME(0).mdecVALUE1
            End If
        End With


    End Sub

    Private Sub mfrm顧客抽出一覧_load_sub()
        ' Path of the item definition file that subXml_抽出項目定義_Read loads later in this method.
        mstr項目定義_File = "\INI\顧客抽出一覧_項目定義.Xml"
        Shift_JIS = System.Text.Encoding.GetEncoding("Shift_JIS")
        serializer = New System.Xml.Serialization.XmlSerializer(GetType(XmlData))
        ' Gives indices 0 to 24. The loop below fills only 1 to 24, so slot 0 is never filled from
        ' the panel.
        ReDim mFkey(24)

        lblTITLE.Text = gHeaderTitle
        lblVer.Text = "(" & gstrMeVER & ")"

        CntFP.mcntFP_Init()
        CntFP.mcntFPintF_FUNC(0) = True
        subFkey_Set(CntFP, F戻る, "戻る", Color.LightCoral, Color.Black)
        subFkey_Set(CntFP, F確定, "確定", Color.WhiteSmoke, Color.DarkGreen)
        subFkey_Set(CntFP, F中止, "再抽出", gcolB新規, gcolF新規)
        subFkey_Set(CntFP, F印刷, "印刷", gcolB表示, gcolF表示)
        subFkey_Set(CntFP, F即印刷, "即印刷", gcolB即印字, gcolF即印字)
        subFkey_Set(CntFP, FＰＤＦ, "ＰＤＦ", gcolBＰＤＦ, gcolFＰＤＦ)
        subFkey_Set(CntFP, FＣＳＶ, "通常ＣＳＶ", gcolBＣＳＶ, gcolFＣＳＶ)
        subFkey_Set(CntFP, FDM印刷, "DM印刷", gcolB印字, gcolF印字)
        subFkey_Set(CntFP, F全対象, "全対象", gcolB全対象, gcolF全対象)
        subFkey_Set(CntFP, F全対外, "全対外", gcolB全対外, gcolF全対外)
        subFkey_Set(CntFP, F指定対象, "指定対象", gcolB変更, gcolF変更)
        subFkey_Set(CntFP, F設定, "設定", Color.LightGray, Color.Black)
        subFkey_Set(CntFP, FCSV定義, "CSV定義", gcolB新規, gcolF新規)
        subFkey_Set(CntFP, FCSV通常, "通常CSV", gcolB新規, gcolF新規)
        ' Relies on Load having already read record 326 into gintZenPoint.
        If gintZenPoint = 1 Then
            subFkey_Set(CntFP, FPClear, "前回ﾎﾟｲﾝﾄｸﾘｱ", gcolB削除, gcolF削除)
            subFkey_Set(CntFP, FPBack, "ﾎﾟｲﾝﾄ戻し", gcolB削除, gcolF削除)
        End If
        subFkey_Set(CntFP, FMailCsv, "メールCSV", gcolBＣＳＶ, gcolFＣＳＶ)
        ' Key 24 is turned on by the item definitions, only when item 42 is on.
        CntFP.mcntFPintF_FUNC(FMailCsv) = False

        ' Runs after every subFkey_Set call because the item definitions can still switch keys on
        ' or off, for example key 24, before the state is copied below.
        subXml_抽出項目定義_Read()
        For intI As Integer = 1 To 24
            ' Takes a copy of each key's enabled flag as it stands after the definitions were
            ' read.
            mFkey(intI) = CntFP.mcntFPintF_FUNC(intI)
        Next
        CntFP.cntsubFP_Disp(1)
    End Sub

    Private Sub subgdtbKMFP_Set()
        ' Columns are added only while the table has none. A second call therefore keeps the
        ' existing schema, and the same column names are never added twice, which
        ' DataColumnCollection would reject.
        If gdtbKMFP.Columns.Count = 0 Then
            gdtbKMFP.Columns.Add("CCD", GetType(Long))
            gdtbKMFP.Columns.Add("CD", GetType(Long))
            gdtbKMFP.Columns.Add("POINT", GetType(Integer))
            gdtbKMFP.Columns.Add("ZENPOINT", GetType(Integer))
            ' With CCD as the primary key, the table rejects a second row with the same CCD, and
            ' rows can be looked up by CCD.
            gdtbKMFP.PrimaryKey = New DataColumn() {gdtbKMFP.Columns("CCD")}
        End If
    End Sub

    '全ての店舗
    Private ReadOnly Property DtbTenpo As DataTable
        Get
            ' Cached after the first query, so one form instance queries the store table only
            ' once. It holds undeleted stores of the configured company, ordered by CD.
            If _dtbTenpo Is Nothing Then
                _dtbTenpo = New DataTable
                Dim cmd As New Oracle.DataAccess.Client.OracleCommand("SELECT CD, NM FROM TMF WHERE KAISYA = :KAISYA AND DELDATE = 0 ORDER BY CD", gcnnMate)
                cmd.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("KAISYA", gintIni会社))
                _dtbTenpo.Load(cmd.ExecuteReader())
            End If
            Return _dtbTenpo
        End Get
    End Property

    Private Sub txtTenpo_Leave(sender As Object, e As EventArgs) Handles txtTenpo.Leave
        Dim intTenpo As Integer
        ' When parsing fails, intTenpo stays 0, so blank or non-numeric text looks up CD = 0.
        Integer.TryParse(txtTenpo.Text, intTenpo)
        ' The parsed integer goes straight into the filter. For example, 12 gives "CD = 12", so
        ' only an exact code matches.
        Dim drTenpo() As DataRow = DtbTenpo.Select("CD = " & intTenpo)
        If drTenpo.Length = 0 Then
            lblTenpoNM.Text = String.Empty
            ' Setting -1 clears the combo so that it does not keep showing an earlier store.
            cboTenpo.SelectedIndex = -1
        Else
            lblTenpoNM.Text = drTenpo(0)("NM").ToString
            cboTenpo.SelectedValue = drTenpo(0)("CD")
        End If
    End Sub

    Private Sub mFrm顧客抽出一覧_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The flag lets this block run only on the first Shown event.
        If blnShownFlag = False Then
            blnShownFlag = True
            gbxCSVType.Visible = gblnCsvType
            lblCSVType.Visible = gblnCsvType
            ' Pressing the key labelled 再抽出 (F中止) in code runs the first extraction without the
            ' user pressing it.
            CntFP_cntFkey_Down(F中止)
        End If
    End Sub

    ''' <summary>
    ''' Runs the extraction SQL into gDBTable and shows it; False when the SQL fails or nothing is
    ''' shown.
    ''' </summary>
    Private Function fcGet_Exec(ByVal strSQL As String) As Boolean
        ' In mode 1, more than 1000 entries takes the multi-extraction path and strSQL is not
        ' used. For example, 1001 goes to Fnc顧客複数抽出_main, while 1000 runs the SQL below.
        If mintMODE = 1 AndAlso mintKMF_Max > 1000 Then
            Return Fnc顧客複数抽出_main()
        End If
        If fncSQL_EXEC(gstrPGMID, strSQL) = False Then
            Return False
        End If
        ' When the SQL succeeds, the result depends only on whether the display step succeeds.
        Return Fnc複数抽出_表示()
    End Function

End Class
