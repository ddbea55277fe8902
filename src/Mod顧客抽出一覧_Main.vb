''' <summary>
''' Holds the process-wide state of a Windows Forms application. Main starts the message loop on
''' mFrm顧客抽出一覧, and subFkey_Set fills one slot of a function-key panel from the slot constants and
''' the colour pairs declared here. The rest is Public fields, constants and structures that the
''' forms and helper classes share through this module: an Oracle connection, command and
''' transaction, helper-class instances, DataTables, settings fields and item-number arrays. Fields
''' declared without New stay Nothing until other code assigns them, so callers must create or load
''' them before use.
''' </summary>
Module Mod顧客抽出一覧_Main
    Public Const gstrPGMID As String = "H1003MT"

    ''' <summary>
    ''' Application.Run blocks until the form closes, so the process ends when this Sub returns.
    ''' </summary>
    Public Sub Main()
        Application.Run(New mFrm顧客抽出一覧)
    End Sub

    ''' <summary>
    ''' Turns key intKey of a key panel on with its name, caption and colours.
    ''' </summary>
    Public Sub subFkey_Set(ByVal cnt As cntFkeyPanel86.cntFkeyPanel86, ByVal intKey As Integer, ByVal strName As String, ByVal colB As Color, ByVal colF As Color)
        ' The slot's caption is built from its number, so intKey 5 shows "F5" while strName
        ' becomes the button text. Note that the parameter order is background colour (colB)
        ' before foreground colour (colF), the reverse of how the gcolF/gcolB pairs below are
        ' listed.
        cnt.mcntFPintF_FUNC(intKey) = True
        cnt.mcntFPstrL_NAME(intKey) = "F" & intKey
        cnt.mcntFPstrB_NAME(intKey) = strName
        cnt.mcntFPcolBColor(intKey) = colB
        cnt.mcntFPcolFColor(intKey) = colF
    End Sub

    '***実行判定用フラグ***
    Public gbln強制終了 As Boolean              '強制終了
    Public gblnDBOpen As Boolean                '初期処理終了後はT
    'ﾌｧﾝｸｼｮﾝ定義
    Public Const F戻る As Integer = 1
    Public Const F確定 As Integer = 2
    Public Const F中止 As Integer = 3
    Public Const F印刷 As Integer = 5
    Public Const F即印刷 As Integer = 6
    Public Const FＰＤＦ As Integer = 7
    Public Const FＣＳＶ As Integer = 8
    Public Const FDM印刷 As Integer = 9
    Public Const F全対象 As Integer = 10
    Public Const F全対外 As Integer = 11
    Public Const F指定対象 As Integer = 12
    Public Const F担当 As Integer = 13
    Public Const F設定 As Integer = 15
    Public Const FMailCsv As Integer = 24
    Public Const FPClear As Integer = 21
    Public Const FPBack As Integer = 22

    Public gdtbKMFP As New DataTable
    Public gstrName As String = "NNS_MATE"
    Public gstrMeVER As String = "Ver 1.10"
    ' 定数の定義(MATE全般)
    '文字色
    Public gcolFフリー As Color = Color.Black  '黒
    ''' <summary>
    ''' gcolF* values are text colours and gcolB* values are background colours, paired by suffix
    ''' (gcolF新規 with gcolB新規) when a key or field is coloured.
    ''' </summary>
    Public gcolF新規 As Color = Color.Blue    '青
    Public gcolF変更 As Color = Color.FromArgb(255, 130, 0)    'オレンジ
    Public gcolF削除 As Color = Color.FromArgb(255, 0, 130)    '紫
    Public gcolF印字 As Color = Color.FromArgb(0, 130, 255)    '水色
    '背景色
    Public gcolBフリー As Color = Color.FromArgb(235, 235, 235)  '薄灰
    Public gcolB新規 As Color = Color.LightCyan    '薄青
    Public gcolB変更 As Color = Color.FromArgb(255, 255, 190)   '薄黄
    Public gcolB削除 As Color = Color.FromArgb(255, 190, 255)    '薄紫
    Public gcolB印字 As Color = Color.FromArgb(190, 255, 255)    '薄水色

    '><><><><><>< グローバル変数追加 ><><><><><><>
    Public gcnnMate As New Oracle.DataAccess.Client.OracleConnection
    Public gcmdMate As New Oracle.DataAccess.Client.OracleCommand

    ''' <summary>
    ''' Declared without New, so it is Nothing until code begins a transaction and assigns it. Check
    ''' it before Commit or Rollback.
    ''' </summary>
    Public gtrnOracle As Oracle.DataAccess.Client.OracleTransaction

    '><><><><><>< ＮＮＳ共通クラス定義 ><><><><><><><>
    Public gobjCommDB As New clsCommDB.mclsCommDB()
    Public gobj画面 As New cls画面.mcls画面()   '画面作成用
    Public gobjTanto As New clsTANTO.mclsTANTO() '担当者検索用
    Public gobjPassWord As New cls共通.mFrmPassWord() 'パスワード入力用
    Public gobjDM_print As New clsDM_print.mclsDM_PRINT()       'DM委託処理
    Public gobjSNAME As New clsSNAME.mclsSNAME()             'データモジュール用
    Public gobjKMF配列 As New clsKMF配列.mclsKMF配列()             '配列検索用
    Public gobj日付管理 As New cls共通.mCls日付管理
    '           *** 印刷、表示、終了Fｷｰの文字色 ***
    Public gcolF表示 As Color = Color.FromArgb(40, 255, 40) '緑
    Public gcolF即印字 As Color = Color.FromArgb(255, 130, 0) 'オレンジ
    Public gcolFＰＤＦ As Color = Color.FromArgb(255, 0, 130) '紫
    Public gcolFＣＳＶ As Color = Color.FromArgb(0, 130, 255) '水色
    Public gcolF全対象 As Color = Color.FromArgb(0, 130, 255) '水色
    Public gcolF全対外 As Color = Color.FromArgb(255, 0, 130) '紫
    ' *** 印刷Fｷｰの背景色 ***
    Public gcolB表示 As Color = Color.FromArgb(190, 255, 190) '薄緑
    Public gcolB即印字 As Color = Color.FromArgb(255, 255, 190) '薄黄
    Public gcolBＰＤＦ As Color = Color.FromArgb(255, 190, 255) '薄紫
    Public gcolBＣＳＶ As Color = Color.FromArgb(190, 255, 255) '薄水色
    Public gcolB全対象 As Color = Color.FromArgb(255, 255, 190) '薄黄
    Public gcolB全対外 As Color = Color.FromArgb(255, 255, 190) '薄黄
    ''' <summary>
    ''' A single shared key-panel instance. subFkey_Set accepts any panel, so this one is configured
    ''' only when it is passed in.
    ''' </summary>
    Public gcntFP As New cntFkeyPanel86.cntFkeyPanel86

    '　担当者検索用グローバル変数
    Public gdtbTanto As New DataTable

    '　ＤＢヘッダーデータ設定用　2008.04.28
    Public mudt項目情報(44) As 項目情報
    ''' <summary>
    ''' mudt項目情報(44) has 45 elements, indexes 0 to 44, which covers every C_ constant below, 1 to
    ''' 44.
    ''' </summary>
    Structure 項目情報
        Dim blnFlag As Boolean
        Dim strName As String
        Dim strData As String
        Dim blnNum As Boolean
        Dim Visible As Boolean
        Dim Length As Integer
        Dim Alignment As String
        Dim Format As String
        Dim Sort As Boolean
    End Structure

    ''' <summary>
    ''' The bound of 4 gives five header sets, indexes 0 to 4, each carrying up to thirty column
    ''' names.
    ''' </summary>
    Public gudt帳票ヘッダー項目Data(4) As 帳票ヘッダー項目
    Structure 帳票ヘッダー項目
        Public mstrHeaderNm1 As String
        Public mstrHeaderNm2 As String
        Public mstrHeaderNm3 As String
        Public mstrHeaderNm4 As String
        Public mstrHeaderNm5 As String
        Public mstrHeaderNm6 As String
        Public mstrHeaderNm7 As String
        Public mstrHeaderNm8 As String
        Public mstrHeaderNm9 As String
        Public mstrHeaderNm10 As String
        Public mstrHeaderNm11 As String
        Public mstrHeaderNm12 As String
        Public mstrHeaderNm13 As String
        Public mstrHeaderNm14 As String
        Public mstrHeaderNm15 As String
        Public mstrHeaderNm16 As String
        Public mstrHeaderNm17 As String
        Public mstrHeaderNm18 As String
        Public mstrHeaderNm19 As String
        Public mstrHeaderNm20 As String
        Public mstrHeaderNm21 As String
        Public mstrHeaderNm22 As String
        Public mstrHeaderNm23 As String
        Public mstrHeaderNm24 As String
        Public mstrHeaderNm25 As String
        Public mstrHeaderNm26 As String
        Public mstrHeaderNm27 As String
        Public mstrHeaderNm28 As String
        Public mstrHeaderNm29 As String
        Public mstrHeaderNm30 As String
    End Structure

    ''' <summary>
    ''' This array has 42 elements (0 to 41), fewer than mudt項目情報, so C_ constants above 41 cannot
    ''' index it.
    ''' </summary>
    Public gudt項目情報(41) As 項目情報
    '****項目Structure****
    Public gudt項目Data(100) As 項目Data
    ''' <summary>
    ''' gudt項目Data(100) allocates 101 entries, indexes 0 to 100.
    ''' </summary>
    Structure 項目Data
        Dim strDummy As String
        Dim strName As String
        Dim intFlag As Integer
        Dim intColam As Integer
        Dim strColamNM As String
    End Structure

    '***Mainから移行　2008.03.01***
    Public g日付管理 As New cls共通.mCls日付管理
    Public gintMAXCol As Integer = 82       'コラムのMaxを確保'add 20080718
    Public gblnNew As Boolean = True
    '事務入力　DataGridView表示用
    Public gdtbDS_Table As New DataTable
    ''' <summary>
    ''' Unlike gdtbDS_Table and gdtbYS_Table, the three tables below are declared without New and
    ''' stay Nothing until a query result is assigned to them.
    ''' </summary>
    Public gdtbYS_Table As New DataTable
    Public gDBTable As DataTable
    Public gPrintDBTable As DataTable
    Public gDMTable As DataTable
    Public gintPrintType As Integer
    Public gHeaderTitle As String       '各帳票のタイトルを設定　帳票印字時に初期設定する
    Public gheaderIndex As Integer      '項目名を設定するための配列名称(帳票インデックスを入れる)　帳票印字時に初期設定する
    Public glng担当者 As Long
    Public gintRbnFlag As Integer           '1=一括　2=個別
    Public gintTenpo As Integer
    Public gstrTenpoNm As String
    Public gint出力順位 As Integer

    ''' <summary>
    ''' Because the value is the row count minus one, a loop For i = 0 To gintLineOfPage covers 8
    ''' rows per page.
    ''' </summary>
    Public Const gintLineOfPage As Integer = 7 '1ページあたりの行数(総数)-1
    ''' <summary>
    ''' These arrays hold 101 references each, all Nothing at start. Every element must be set to an
    ''' existing control before it is read.
    ''' </summary>
    Public glblM(100) As Label
    Public gtxtC(100) As NnsTextBox.NnsTextBox
    Public gblnOutFlag As Boolean
    Public gintJPOSTBarCode As Integer      'JPOSTバーコード設定フラグ　1=設定する
    Public gblnJPOSTBAR_OFF As Boolean
    Public gintZenPoint As Integer    '当日汎用4を前日に入れるか否かをチェック
    Public gstrZenPointCSV As String    '前日ポイントCSV出力時の項目名(チェック時はポイントをゴロゴロにする)

    'CSV AutoSEQ用
    Public gintTenpo_S As Integer     '対象店舗------０
    Public gintTenpo_E As Integer     '対象店舗------０
    Public gintDate_S As Integer      '入会日------０
    Public gintDate_E As Integer      '入会日------０
    Public gintListType As Integer      '画面の表示位置

    Public glngKMF_DS() As Long  'デフォルト項目番号保存先
    ''' <summary>
    ''' The arrays on the neighbouring lines are declared without a size and are Nothing until
    ''' resized. Their item counts are kept in these separate Integer fields, which must be updated
    ''' together with the array.
    ''' </summary>
    Public gintKMF_Max_DS As Integer  'デフォルト項目数フィールド数
    Public glngKMF_Ys() As Long  '中央データセット項目番号保存先
    Public gintKMF_Max_YS As Integer  '中央項目数フィールド数

    ''''*****CSV出力方法　2011.04.15
    Public gintCsvType As Integer     'CSVタイプ設定(デフォルトorユーザー定義) -1=デフォルト　1=定義
    ''' <summary>
    ''' These two join the function-key slot numbering above, filling the unused values 17 and 18.
    ''' </summary>
    Public Const FCSV定義 As Integer = 17
    Public Const FCSV通常 As Integer = 18
    Public gintCSV定義OutType As Integer        '17=定義　18=通常
    Public gblnCsvType As Boolean     'CSVタイプからF表示キーを出すか否かのフラグ　T=F表示を可能にする　F＝不可
    Public gintMax_colam As Integer   '項目数があるか否かのフラグ
    ''' <summary>
    ''' Neither dialog is created here, so both are Nothing until code assigns a new dialog object.
    ''' </summary>
    Public gobjReadFD As OpenFileDialog '*****読込先WindowsのFDを設定　2011.01.13
    Public gobjWriteFD As SaveFileDialog '*****書込先WindowsのFDを設定　2012.02.22
    Public gstrCSVTitle定義 As String       'デフォルトでなく定義データを作成する 2011.04.20
    Public gstrSQLItem定義 As String    'ユーザー定義の場合の項目名
    Public gintCsvOutType As Integer    '定義の場合は0　通常は使わない
    Public gintUseNm2 As Integer
    ''' <summary>
    ''' This follows the same pattern as glngKMF_DS: the array is unsized until resized, and
    ''' gintKMF_Max_Teigi holds its item count.
    ''' </summary>
    Public glngKMF_Teigi() As Long  'デフォルト項目番号保存先
    Public gintKMF_Max_Teigi As Integer  'デフォルト項目数フィールド数
    Public gdtbTeigiCSV As New DataTable 'Excel出力一発用　2011.06.29

    ''' <summary>
    ''' The settings fields that follow start at 0, False or Nothing and carry no defaults here. Any
    ''' code that reads them before they are loaded sees those empty values.
    ''' </summary>
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer    'プリンターがある店舗を帳票ﾀｲﾄﾙに使用
    Public gintIni検索 As Integer       '検索で使用する
    Public gintIni処理店舗 As Integer   '確保店舗で使用する
    Public gstrIniプリンター As String
    Public gintIniTotalPage As Integer  '合計項目(列数)をPrintStyleに渡す為に使用　2008.03.15
    Public gintIniDMType As Integer     'DM区分初期選択

    Public gintSTART_Date As Integer    '失格　前日選択用
    Public gintSTART_Time As Integer    '〃

    Public gstrAPL_PATH As String       'exeのPATH
    Public gstrIniCSV_READ_PATH As String       'CSV読込PATH
    Public gstrIniCSV_READ_PATHLast As String   '前回CSV読込プラス
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String      'CSV書込PATH
    Public gstrIniCSV_WRITE_PATHLast As String  '前回CSV書込PATH
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String    'LOG保存先 Start,End,Errの両方に使用
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gstrIni名称 As String
    Public gintIni店舗 As Integer
    Public gstrIni端末名称 As String
    Public gintIni端末 As Integer
    Public glngIni担当者 As Long
    Public gintIni会社 As Integer
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String    '開発・検証と本番の切り分け用
    '*****CSV出力項目用定数　2011.04.22
    Public Const C_顧客番号 As Integer = 1
    ''' <summary>
    ''' The column constants run without gaps from 1 to 44, one value per output column.
    ''' </summary>
    Public Const C_顧客氏名 As Integer = 2
    Public Const C_カナ氏名 As Integer = 3
    Public Const C_郵便番号 As Integer = 4
    Public Const C_住所1 As Integer = 5
    Public Const C_住所2 As Integer = 6
    Public Const C_住所3 As Integer = 7
    Public Const C_ﾒｰﾙｱﾄﾞﾚｽ As Integer = 8
    Public Const C_電話番号 As Integer = 9
    Public Const C_携帯番号 As Integer = 10
    Public Const C_備考 As Integer = 11
    Public Const C_地区 As Integer = 12
    Public Const C_店舗 As Integer = 13
    Public Const C_担当 As Integer = 14
    Public Const C_職業 As Integer = 15
    Public Const C_入会日 As Integer = 16
    Public Const C_有効日付 As Integer = 17
    Public Const C_DM発行 As Integer = 18
    Public Const C_DM送付 As Integer = 19
    Public Const C_履歴集計 As Integer = 20
    Public Const C_売掛管理 As Integer = 21
    Public Const C_ランク As Integer = 22
    Public Const C_締日 As Integer = 23
    Public Const C_結婚 As Integer = 24
    Public Const C_性別 As Integer = 25
    Public Const C_連絡先名 As Integer = 26
    Public Const C_連絡先郵便番号 As Integer = 27
    Public Const C_連絡先住所1 As Integer = 28
    Public Const C_連絡先住所2 As Integer = 29
    Public Const C_連絡先住所3 As Integer = 30
    Public Const C_誕生月 As Integer = 31
    Public Const C_生年月日 As Integer = 32
    Public Const C_最終来店日 As Integer = 33
    Public Const C_集計期間 As Integer = 34
    Public Const C_期間買上金額 As Integer = 35
    Public Const C_自由1 As Integer = 36
    Public Const C_自由2 As Integer = 37
    Public Const C_自由3 As Integer = 38
    Public Const C_自由4 As Integer = 39
    Public Const C_自由5 As Integer = 40
    Public Const C_自由6 As Integer = 41
    Public Const C_携帯ﾒｰﾙ As Integer = 42
    Public Const C_ポイント As Integer = 43
    Public Const C_前回ポイント As Integer = 44
End Module

Namespace My
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the settings object so that its property access is locked across
        ''' threads. CType is needed because Synchronized returns the base SettingsBase type.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        ''' <summary>
        ''' Every call returns the same shared instance, so changes made through Default are seen by
        ''' all callers.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace
