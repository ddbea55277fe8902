' Builds the customer-extraction field table from comma-separated definition strings held on
' mXmlcsv定義. subXML_NoFile fills every definition property with a default string, then serializes
' the whole object to the file named by mstrXmlcsv定義_File in Shift_JIS. subXml_to_項目DataA reads
' the same 81 properties in a fixed order, splits each one on commas and passes the pieces to
' sub各項目CSV定義変換処理. That routine copies the pieces into a fixed slot of the shared gudt項目Data
' array. Along the way it raises gintMax_colam to the highest column number among slots whose
' intFlag is positive, so gintMax_colam is only meaningful after subXml_to_項目DataA has run to the
' end.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Text

Partial Public Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

#Region "サブルーチン最終更新部"

    ''' <summary>
    ''' Each default string holds six comma-separated fields: a padded "Dummy" marker, a
    ''' right-aligned display name, a three-digit column number, a padded column code, and two empty
    ''' trailing fields. Padding is kept as written, because Split does not trim. Once every
    ''' property is set, the object is written to disk. Any existing definitions file is replaced by
    ''' these defaults.
    ''' </summary>
    Private Sub subXML_NoFile()
        ' Worked split of this string: "Dummy       ", "                       顧客", "001", "CD
        ' ", "", "". The loader later stores this in slot 2 with intColam 1, because the text
        ' "001" converts to 1.
        mXmlcsv定義.Xml顧客 = "Dummy       ,                       顧客,001,CD         ,,"
        mXmlcsv定義.Xmlカード = "Dummy     ,                     カード,002,CCD        ,,"
        mXmlcsv定義.Xml名前 = "Dummy       ,                     顧客名,003,NM         ,,"
        mXmlcsv定義.Xmlカナ = "Dummy       ,                   カナ氏名,004,KANA       ,,"
        mXmlcsv定義.Xml電話 = "Dummy       ,                   電話番号,005,TEL        ,,"
        mXmlcsv定義.Xml携帯 = "Dummy       ,                   携帯番号,006,KEITAI     ,,"
        mXmlcsv定義.Xmlファックス = "Dummy ,                 ＦＡＸ番号,007,FAX        ,,"
        mXmlcsv定義.Xmlメール1 = "Dummy    ,                 メール番号,008,MAIL       ,,"
        mXmlcsv定義.Xmlメール2 = "Dummy    ,               メール番号１,009,MAIL1      ,,"
        ' The display name here begins with a full-width space as well as half-width ones. Several
        ' other entries do the same. These characters stay in strName after loading, so any code
        ' that compares names must allow for them.
        mXmlcsv定義.Xml郵便 = "Dummy       ,                 　郵便番号,010,ZIPCD      ,,"
        mXmlcsv定義.Xml住所1 = "Dummy      ,                     住所１,011,ADDR1      ,,"
        mXmlcsv定義.Xml住所2 = "Dummy      ,                  　 住所２,012,ADDR2      ,,"
        mXmlcsv定義.Xml住所3 = "Dummy      ,                  　 住所３,013,ADDR3      ,,"
        mXmlcsv定義.Xml顧客親 = "Dummy     ,                 顧客親番号,014,OYACD      ,,"
        mXmlcsv定義.Xml加入店 = "Dummy     ,                   加入店舗,015,TENPO      ,,"
        mXmlcsv定義.Xml担当者 = "Dummy     ,                     担当者,016,TANTO      ,,"
        mXmlcsv定義.Xml紹介者 = "Dummy     ,                   　紹介者,017,SYOKAISYA  ,,"
        mXmlcsv定義.Xml入会 = "Dummy       ,                   入会日付,018,NYUKAI     ,,"
        mXmlcsv定義.Xml性別 = "Dummy       ,                    　 性別,019,SEX        ,,"
        mXmlcsv定義.Xml結婚 = "Dummy       ,           　　　　　　結婚,020,MARR       ,,"
        mXmlcsv定義.Xml生年 = "Dummy       ,           　　　　生年月日,021,TYMD       ,,"
        mXmlcsv定義.Xml職業 = "Dummy       ,                     　職業,022,SYKGYO     ,,"
        mXmlcsv定義.Xml地区 = "Dummy       ,                   　　地区,023,CHIKU      ,,"
        mXmlcsv定義.Xmlランク = "Dummy     ,                     ランク,024,RANK       ,,"
        mXmlcsv定義.Xml自由1 = "Dummy      ,                   　自由１,025,SKUBN1     ,,"
        mXmlcsv定義.Xml自由2 = "Dummy      ,                     自由２,026,SKUBN2     ,,"
        mXmlcsv定義.Xml自由3 = "Dummy      ,                   　自由３,027,SKUBN3     ,,"
        mXmlcsv定義.Xml自由4 = "Dummy      ,                     自由４,028,SKUBN4     ,,"
        mXmlcsv定義.Xml自由5 = "Dummy      ,                     自由５,029,SKUBN5     ,,"
        mXmlcsv定義.Xml自由6 = "Dummy      ,            　　　　 自由６,030,SKUBN6     ,,"
        mXmlcsv定義.Xml買上履歴 = "Dummy   ,                   買上履歴,031,MEIFLG     ,,"
        ' The column numbers in these defaults run from 001 to 081 in the same order as the
        ' properties. subXml_to_項目DataA relies on that order when it maps each property to its
        ' slot.
        mXmlcsv定義.XmlDM送付 = "Dummy     ,       　          ＤＭ送付,032,DMFLG      ,,"
        mXmlcsv定義.Xmlメー送付 = "Dummy   ,                 メール送付,033,MAILFLG    ,,"
        mXmlcsv定義.Xml売価区分 = "Dummy   ,                   売価区分,034,BKKUBN     ,,"
        mXmlcsv定義.Xml売掛F = "Dummy      ,              　 売掛フラグ,035,KAKFLG     ,,"
        mXmlcsv定義.Xml売掛親 = "Dummy     ,          　　 　　　売掛親,036,UOYACD     ,,"
        mXmlcsv定義.Xml限度額 = "Dummy     ,                     限度額,037,GENDO      ,,"
        mXmlcsv定義.Xml締日1 = "Dummy      ,                     締日１,038,SIME1      ,,"
        mXmlcsv定義.Xml入金1 = "Dummy      ,            　　　　 入金１,039,SITE1      ,,"
        mXmlcsv定義.Xml締日2 = "Dummy      ,                 　　締日２,040,SIME2      ,,"
        mXmlcsv定義.Xml入金2 = "Dummy      ,              　　　 入金２,041,SITE2      ,,"
        mXmlcsv定義.Xml締日3 = "Dummy      ,                     締日３,042,SIME3      ,,"
        mXmlcsv定義.Xml入金3 = "Dummy      ,                     入金３,043,SITE3      ,,"
        mXmlcsv定義.Xml締日4 = "Dummy      ,                     締日４,044,SIME4      ,,"
        mXmlcsv定義.Xml入金4 = "Dummy      ,                     入金４,045,SITE4      ,,"
        mXmlcsv定義.Xml得意先 = "Dummy     ,               　得意先区分,046,KYAKUKUBN  ,,"
        mXmlcsv定義.Xml最終売上 = "Dummy   ,                   最終売上,047,UDATE      ,,"
        mXmlcsv定義.Xml最終ポ日 = "Dummy   ,             最終ポイント日,048,PDATE      ,,"
        mXmlcsv定義.Xml最終ポ = "Dummy     ,               最終ポイント,049,POINT      ,,"
        mXmlcsv定義.Xml備考 = "Dummy       ,                       備考,050,MEMO       ,,"
        mXmlcsv定義.Xml最終ポ時 = "Dummy   ,           最終ポイント時間,051,PTIME      ,,"
        mXmlcsv定義.Xml削除日付 = "Dummy   ,  　             　削除日付,052,DELDATE    ,,"
        mXmlcsv定義.Xml顧客ポラ = "Dummy   ,         顧客ポイントランク,053,PRANK      ,,"
        mXmlcsv定義.Xml有効 = "Dummy       ,                   有効日付,054,YUKODATE   ,,"
        mXmlcsv定義.XmlPID = "Dummy        ,           ＰＤＩ(フェリカ),055,PID        ,,"
        mXmlcsv定義.Xmlパスワード = "Dummy ,                 パスワード,056,PASSWORD   ,,"
        mXmlcsv定義.Xml累計POINT = "Dummy  ,               累計ポイント,057,RPOINT     ,,"
        mXmlcsv定義.Xml売掛残 = "Dummy     ,                     売掛残,058,URIZAN     ,,"
        mXmlcsv定義.Xml備考2 = "Dummy      ,                  　  備考2,059,MEMO2      ,,"
        mXmlcsv定義.Xml預りPOINT = "Dummy  ,               預りポイント,060,POINTNOR   ,,"
        mXmlcsv定義.Xml利用カード = "Dummy ,               ご利用カード,061,MYCARD     ,,"
        mXmlcsv定義.Xml顧客区分 = "Dummy   ,                   顧客区分,062,KFLG       ,,"
        mXmlcsv定義.Xml売上値引率 = "Dummy ,                 売上値引率,063,NBRITU     ,,"
        mXmlcsv定義.Xml前回POINT = "Dummy  ,               前回ポイント,064,ZENPOINT   ,,"
        mXmlcsv定義.Xml銀行コード = "Dummy ,                 銀行コード,065,FBANKCD    ,,"
        mXmlcsv定義.Xml支店コード = "Dummy ,                 支店コード,066,FSTENCD    ,,"
        mXmlcsv定義.Xml口座区分 = "Dummy   ,                   口座区分,067,KKUBN      ,,"
        mXmlcsv定義.Xml口座番号 = "Dummy   ,                   口座番号,068,FKOZA      ,,"
        mXmlcsv定義.Xml口座名義 = "Dummy   ,                   口座名義,069,FNAME      ,,"
        mXmlcsv定義.Xml顧客名2 = "Dummy    ,                   顧客名２,070,NM2        ,,"
        mXmlcsv定義.Xml電話連絡 = "Dummy   ,                   電話連絡,071,TEL_REN    ,,"
        mXmlcsv定義.Xml携帯連絡 = "Dummy   ,                   携帯連絡,072,KEI_REN    ,,"
        mXmlcsv定義.Xml消費税区分 = "Dummy ,                 消費税区分,073,TAXKUBN    ,,"
        mXmlcsv定義.Xml消費税計算 = "Dummy ,                 消費税計算,074,TAXCOMP    ,,"
        mXmlcsv定義.Xml売掛会社CD = "Dummy ,                 売掛会社CD,075,UKAICD     ,,"
        mXmlcsv定義.Xml売掛店CD = "Dummy   ,                   売掛店CD,076,UTENCD     ,,"
        mXmlcsv定義.Xml売掛取引CD = "Dummy ,                 売掛取引CD,077,UTORICD    ,,"
        mXmlcsv定義.Xml売掛会社NM = "Dummy ,                 売掛会社名,078,UKAINM     ,,"
        mXmlcsv定義.Xml売掛店NM = "Dummy   ,                   売掛店名,079,UTENNM     ,,"
        mXmlcsv定義.Xml売掛最終繰 = "Dummy ,             売掛最終繰越日,080,ULASTDATE  ,,"
        ' This is the last default, column 081. Its code KEITAI_TYPE fills the code field with no
        ' padding, so its fourth element carries no trailing spaces.
        mXmlcsv定義.Xml携帯タイプ = "Dummy ,                 携帯タイプ,081,KEITAI_TYPE,,"


        'XMLファイルへシリアル化
        Dim sw As New System.IO.StreamWriter(mstrXmlcsv定義_File, False, Shift_JIS)
        ' This writes the current state of mXmlcsv定義, which includes every default assigned above.
        ' The StreamWriter was opened with append set to False and Shift_JIS encoding, so the file
        ' is overwritten in that encoding.
        serializer.Serialize(sw, mXmlcsv定義)
        ' Close flushes the buffered XML to the file. Without it the serialized text may not reach
        ' disk.
        sw.Close()

    End Sub

#End Region
#Region "顧客抽出の項目定義"
    ''' <summary>
    ''' Loads the field table from the current strings on mXmlcsv定義. Each property is split and
    ''' stored in a hard-wired slot from 2 to 82. In the defaults, each slot number is one more than
    ''' the column number. For example, slot 2 gets column 001 and slot 82 gets column 081. Slots 0
    ''' and 1 are not filled from definition strings.
    ''' </summary>
    Private Sub subXml_to_項目DataA()
        ' Slot 0 is given column 14 directly instead of from a definition string. Slot 1 is not
        ' written by this routine at all.
        gudt項目Data(0).intColam = 14
        ' Reset before the pass so that gintMax_colam reflects only the flagged items loaded now.
        ' Without the reset, a larger value from an earlier load would survive even after that
        ' item's column was lowered.
        gintMax_colam = 0
        Dim strData() As String

        ' Split on "," keeps empty fields, so a default string always yields six elements. The
        ' pieces are passed to sub各項目CSV定義変換処理 together with the target slot.
        strData = Split(mXmlcsv定義.Xml顧客, ",")
        Call sub各項目CSV定義変換処理(strData, 2)        '顧客
        strData = Split(mXmlcsv定義.Xmlカード, ",")
        Call sub各項目CSV定義変換処理(strData, 3)        'カード
        strData = Split(mXmlcsv定義.Xml名前, ",")
        Call sub各項目CSV定義変換処理(strData, 4)        '顧客名
        strData = Split(mXmlcsv定義.Xmlカナ, ",")
        Call sub各項目CSV定義変換処理(strData, 5)        'カナ氏名
        strData = Split(mXmlcsv定義.Xml電話, ",")
        Call sub各項目CSV定義変換処理(strData, 6)        '電話番号
        strData = Split(mXmlcsv定義.Xml携帯, ",")
        Call sub各項目CSV定義変換処理(strData, 7)        '携帯番号
        strData = Split(mXmlcsv定義.Xmlファックス, ",")
        Call sub各項目CSV定義変換処理(strData, 8)        'ファックス
        strData = Split(mXmlcsv定義.Xmlメール1, ",")
        Call sub各項目CSV定義変換処理(strData, 9)        'メール１
        strData = Split(mXmlcsv定義.Xmlメール2, ",")
        Call sub各項目CSV定義変換処理(strData, 10)        'メール２
        strData = Split(mXmlcsv定義.Xml郵便, ",")
        Call sub各項目CSV定義変換処理(strData, 11)        '郵便番号
        strData = Split(mXmlcsv定義.Xml住所1, ",")
        Call sub各項目CSV定義変換処理(strData, 12)        '住所１
        strData = Split(mXmlcsv定義.Xml住所2, ",")
        Call sub各項目CSV定義変換処理(strData, 13)        '住所２
        strData = Split(mXmlcsv定義.Xml住所3, ",")
        ' The slot numbers are literals. If a property is added or reordered, each following slot
        ' number must be updated by hand, or definitions will land in the wrong rows of
        ' gudt項目Data.
        Call sub各項目CSV定義変換処理(strData, 14)        '住所３
        strData = Split(mXmlcsv定義.Xml顧客親, ",")
        Call sub各項目CSV定義変換処理(strData, 15)        '顧客親
        strData = Split(mXmlcsv定義.Xml加入店, ",")
        Call sub各項目CSV定義変換処理(strData, 16)        '加入店
        strData = Split(mXmlcsv定義.Xml担当者, ",")
        Call sub各項目CSV定義変換処理(strData, 17)        '担当者(店頭担当者)
        strData = Split(mXmlcsv定義.Xml紹介者, ",")
        Call sub各項目CSV定義変換処理(strData, 18)        '紹介者
        strData = Split(mXmlcsv定義.Xml入会, ",")
        Call sub各項目CSV定義変換処理(strData, 19)        '入会
        strData = Split(mXmlcsv定義.Xml性別, ",")
        Call sub各項目CSV定義変換処理(strData, 20)        '性別
        strData = Split(mXmlcsv定義.Xml結婚, ",")
        Call sub各項目CSV定義変換処理(strData, 21)        '結婚日
        strData = Split(mXmlcsv定義.Xml生年, ",")
        Call sub各項目CSV定義変換処理(strData, 22)        '生年月日
        strData = Split(mXmlcsv定義.Xml職業, ",")
        Call sub各項目CSV定義変換処理(strData, 23)        '職業
        strData = Split(mXmlcsv定義.Xml地区, ",")
        Call sub各項目CSV定義変換処理(strData, 24)        '地区
        strData = Split(mXmlcsv定義.Xmlランク, ",")
        Call sub各項目CSV定義変換処理(strData, 25)        'ランク
        strData = Split(mXmlcsv定義.Xml自由1, ",")
        Call sub各項目CSV定義変換処理(strData, 26)        '自由１
        strData = Split(mXmlcsv定義.Xml自由2, ",")
        Call sub各項目CSV定義変換処理(strData, 27)        '自由２
        strData = Split(mXmlcsv定義.Xml自由3, ",")
        Call sub各項目CSV定義変換処理(strData, 28)        '自由３
        strData = Split(mXmlcsv定義.Xml自由4, ",")
        Call sub各項目CSV定義変換処理(strData, 29)        '自由４
        strData = Split(mXmlcsv定義.Xml自由5, ",")
        Call sub各項目CSV定義変換処理(strData, 30)        '自由５
        strData = Split(mXmlcsv定義.Xml自由6, ",")
        Call sub各項目CSV定義変換処理(strData, 31)        '自由６
        strData = Split(mXmlcsv定義.Xml買上履歴, ",")
        ' The same split-then-store pair repeats for every field. Only the source property and the
        ' slot literal change, so a missing or duplicated slot number shows up only as a wrong row
        ' in gudt項目Data.
        Call sub各項目CSV定義変換処理(strData, 32)        '買上履歴
        strData = Split(mXmlcsv定義.XmlDM送付, ",")
        Call sub各項目CSV定義変換処理(strData, 33)        'DM送付
        strData = Split(mXmlcsv定義.Xmlメー送付, ",")
        Call sub各項目CSV定義変換処理(strData, 34)        'メール送付
        strData = Split(mXmlcsv定義.Xml売価区分, ",")
        Call sub各項目CSV定義変換処理(strData, 35)        '売価区分
        strData = Split(mXmlcsv定義.Xml売掛F, ",")
        Call sub各項目CSV定義変換処理(strData, 36)        '売掛Ｆ
        strData = Split(mXmlcsv定義.Xml売掛親, ",")
        Call sub各項目CSV定義変換処理(strData, 37)        '売掛親
        strData = Split(mXmlcsv定義.Xml限度額, ",")
        Call sub各項目CSV定義変換処理(strData, 38)        '限度額
        strData = Split(mXmlcsv定義.Xml締日1, ",")
        Call sub各項目CSV定義変換処理(strData, 39)        '締日１
        strData = Split(mXmlcsv定義.Xml入金1, ",")
        Call sub各項目CSV定義変換処理(strData, 40)        '入金１
        strData = Split(mXmlcsv定義.Xml締日2, ",")
        Call sub各項目CSV定義変換処理(strData, 41)        '締日２
        strData = Split(mXmlcsv定義.Xml入金2, ",")
        Call sub各項目CSV定義変換処理(strData, 42)        '入金２
        strData = Split(mXmlcsv定義.Xml締日3, ",")
        Call sub各項目CSV定義変換処理(strData, 43)        '締日３
        strData = Split(mXmlcsv定義.Xml入金3, ",")
        Call sub各項目CSV定義変換処理(strData, 44)        '入金３
        strData = Split(mXmlcsv定義.Xml締日4, ",")
        Call sub各項目CSV定義変換処理(strData, 45)        '締日４
        strData = Split(mXmlcsv定義.Xml入金4, ",")
        Call sub各項目CSV定義変換処理(strData, 46)        '入金４
        strData = Split(mXmlcsv定義.Xml得意先, ",")
        Call sub各項目CSV定義変換処理(strData, 47)        '得意先
        strData = Split(mXmlcsv定義.Xml最終売上, ",")
        Call sub各項目CSV定義変換処理(strData, 48)        '最終売上日
        strData = Split(mXmlcsv定義.Xml最終ポ日, ",")
        Call sub各項目CSV定義変換処理(strData, 49)        '最終ポイント日付
        strData = Split(mXmlcsv定義.Xml最終ポ, ",")
        Call sub各項目CSV定義変換処理(strData, 50)        '最終ポイント
        strData = Split(mXmlcsv定義.Xml備考, ",")
        Call sub各項目CSV定義変換処理(strData, 51)        '備考
        strData = Split(mXmlcsv定義.Xml最終ポ時, ",")
        Call sub各項目CSV定義変換処理(strData, 52)        '最終ポイント時間
        strData = Split(mXmlcsv定義.Xml削除日付, ",")
        Call sub各項目CSV定義変換処理(strData, 53)        '削除日付
        strData = Split(mXmlcsv定義.Xml顧客ポラ, ",")
        Call sub各項目CSV定義変換処理(strData, 54)        '顧客ポイントランク
        strData = Split(mXmlcsv定義.Xml有効, ",")
        Call sub各項目CSV定義変換処理(strData, 55)        '有効日付
        strData = Split(mXmlcsv定義.XmlPID, ",")
        Call sub各項目CSV定義変換処理(strData, 56)        'PID
        strData = Split(mXmlcsv定義.Xmlパスワード, ",")
        Call sub各項目CSV定義変換処理(strData, 57)        'パスワード
        strData = Split(mXmlcsv定義.Xml累計POINT, ",")
        Call sub各項目CSV定義変換処理(strData, 58)        '累計ポイント
        strData = Split(mXmlcsv定義.Xml売掛残, ",")
        Call sub各項目CSV定義変換処理(strData, 59)        '売掛残額
        strData = Split(mXmlcsv定義.Xml備考2, ",")
        Call sub各項目CSV定義変換処理(strData, 60)        '備考2
        strData = Split(mXmlcsv定義.Xml預りPOINT, ",")
        Call sub各項目CSV定義変換処理(strData, 61)        '預りポイント
        strData = Split(mXmlcsv定義.Xml利用カード, ",")
        Call sub各項目CSV定義変換処理(strData, 62)        '利用カード
        strData = Split(mXmlcsv定義.Xml顧客区分, ",")
        Call sub各項目CSV定義変換処理(strData, 63)        '顧客区分
        strData = Split(mXmlcsv定義.Xml売上値引率, ",")
        Call sub各項目CSV定義変換処理(strData, 64)        '売上値引率
        strData = Split(mXmlcsv定義.Xml前回POINT, ",")
        Call sub各項目CSV定義変換処理(strData, 65)        '前回ポイント
        strData = Split(mXmlcsv定義.Xml銀行コード, ",")
        Call sub各項目CSV定義変換処理(strData, 66)        '銀行コード
        strData = Split(mXmlcsv定義.Xml支店コード, ",")
        Call sub各項目CSV定義変換処理(strData, 67)        '支店コード
        strData = Split(mXmlcsv定義.Xml口座区分, ",")
        Call sub各項目CSV定義変換処理(strData, 68)        '口座区分
        strData = Split(mXmlcsv定義.Xml口座番号, ",")
        Call sub各項目CSV定義変換処理(strData, 69)        '口座番号
        strData = Split(mXmlcsv定義.Xml口座名義, ",")
        Call sub各項目CSV定義変換処理(strData, 70)        '口座名義
        strData = Split(mXmlcsv定義.Xml顧客名2, ",")
        Call sub各項目CSV定義変換処理(strData, 71)        '顧客名２
        strData = Split(mXmlcsv定義.Xml電話連絡, ",")
        Call sub各項目CSV定義変換処理(strData, 72)        '電話連絡
        strData = Split(mXmlcsv定義.Xml携帯連絡, ",")
        Call sub各項目CSV定義変換処理(strData, 73)        '携帯連絡
        strData = Split(mXmlcsv定義.Xml消費税区分, ",")
        Call sub各項目CSV定義変換処理(strData, 74)        '消費税区分
        strData = Split(mXmlcsv定義.Xml消費税計算, ",")
        Call sub各項目CSV定義変換処理(strData, 75)        '消費税計算
        strData = Split(mXmlcsv定義.Xml売掛会社CD, ",")
        Call sub各項目CSV定義変換処理(strData, 76)        '売掛会社CD
        strData = Split(mXmlcsv定義.Xml売掛店CD, ",")
        Call sub各項目CSV定義変換処理(strData, 77)        '売掛店CD
        strData = Split(mXmlcsv定義.Xml売掛取引CD, ",")
        Call sub各項目CSV定義変換処理(strData, 78)        '売掛取引先CD
        strData = Split(mXmlcsv定義.Xml売掛会社NM, ",")
        Call sub各項目CSV定義変換処理(strData, 79)        '売掛会社名
        strData = Split(mXmlcsv定義.Xml売掛店NM, ",")
        Call sub各項目CSV定義変換処理(strData, 80)        '売掛店名
        strData = Split(mXmlcsv定義.Xml売掛最終繰, ",")
        Call sub各項目CSV定義変換処理(strData, 81)        '売掛最終繰越日
        strData = Split(mXmlcsv定義.Xml携帯タイプ, ",")
        ' This is the last and highest slot written, so gudt項目Data must have at least 83 elements
        ' (indexes 0 to 82). A smaller array raises IndexOutOfRangeException on this call or
        ' earlier.
        Call sub各項目CSV定義変換処理(strData, 82)        '携帯タイプ
    End Sub
    ''' <summary>
    ''' Copies the first four pieces of a split definition into slot intI of gudt項目Data. The fifth
    ''' and sixth pieces are ignored. The array must have at least four elements; a string with
    ''' fewer than three commas raises IndexOutOfRangeException at the first missing index. This
    ''' routine reads intFlag but does not change it, so the flag must already be set in the slot
    ''' for the maximum column to count.
    ''' </summary>
    Private Sub sub各項目CSV定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        '******************************************************************************
        '機能：
        '返り値：なし：Sub処理
        '引数：　　　：引き渡し値
        '備考: string[]",",で区切ってデータを取り込み
        '******************************************************************************
        With gudt項目Data(intI)
            ' The marker is stored exactly as split, trailing spaces included.
            .strDummy = strData(0)
            ' The display name keeps its leading half-width and full-width spaces.
            .strName = strData(1)
            ' The text is converted to Integer implicitly, so "001" becomes 1 and "081" becomes
            ' 81. Text that is not numeric makes the conversion throw InvalidCastException, and
            ' the loading pass stops there. Earlier slots stay updated and later slots keep their
            ' old values.
            .intColam = strData(2)
            ' The column code keeps its trailing padding, for example "CD         " for slot 2.
            .strColamNM = strData(3)
            ' Only slots with a positive intFlag count toward gintMax_colam; a flag of zero or
            ' below leaves the maximum untouched. Example: if only the slots holding columns 3 and
            ' 10 are flagged, then after the full pass gintMax_colam is 10, whatever columns the
            ' unflagged slots hold.
            If .intFlag > 0 Then
                If .intColam > gintMax_colam Then gintMax_colam = .intColam
            End If

        End With
    End Sub
    Private Sub subＣｏｍｍａｎｄ項目定義変換処理(ByVal strData() As String)

    End Sub

#End Region

End Class
