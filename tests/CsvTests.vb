Imports System.IO

''' <summary>
''' Key 8: the normal CSV of list types 0, 1 and 2, the mail layouts, the headquarters copy and a
''' cancelled save.
''' </summary>
Public Class CsvTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets this path in a folder of its
    ''' own, and a file found there can only come from an earlier write in the same test.
    ''' </summary>
    Private ReadOnly mstrFile As String = Path.Combine(NewFolder(), "list.csv")

    Public Sub New()
        Customers()
        ' Customer 101 has three sales rows. Only the first two fall inside the range 20260101 to
        ' 20261231 that WriteCsv sets, so the expected totals are 3000 + 500 = 3500 and two
        ' visits, and the 9999 row of 2025 is left out.
        Sql("INSERT INTO URTZM (KAISYA, KYAKU, S_DATE, DELDATE, KUBN, URKEI) VALUES (1, 101, 20260501, 0, 1, 3000), (1, 101, 20260601, 0, 2, 500), (1, 101, 20250101, 0, 1, 9999)",
            "INSERT INTO URTZT (KAISYA, KYAKU, S_DATE, DELDATE, KUBN, DKUBN, DATA1) VALUES (1, 101, 20260501, 0, 1, 0, 2)")
    End Sub

    ''' <summary>Opens the list, ticks rows 1 and 3 (103 and 101) and writes the CSV, replacing the file.</summary>
    Private Function WriteCsv(Optional ByVal setup As Action(Of mFrm顧客抽出一覧) = Nothing) As String()
        Dim frm = OpenList(Sub(f)
                               f.Date_S = 20260101
                               f.Date_E = 20261231
                               If setup IsNot Nothing Then setup(f)
                           End Sub)
        Key(frm, F全対外)
        frm.dgvBody.Rows(0).Selected = True
        frm.dgvBody.Rows(2).Selected = True
        ' When the file already exists, the save dialog's overwrite prompt needs an answer, so an
        ' extra Ok is queued after the file name. A first write needs only the name.
        Key(frm, FＣＳＶ, If(File.Exists(mstrFile), {FileAs(mstrFile), Ok}, {FileAs(mstrFile)}))
        Assert.Equal("ＣＳＶ書込みが完了しました。", frm.CntFP.mcntFPstrMsg)
        Return ReadSJIS(mstrFile)
    End Function

    <Fact>
    Public Sub ListType0WritesTheItemsOfTheTickedRows()
        Dim lines = WriteCsv()
        Assert.Equal("顧客抽出リスト", lines(0))
        Assert.Equal("履歴番号,顧客番号,顧客氏名,カナ氏名,郵便番号,住所1,住所2,電話番号,DM発行,携帯ﾒｰﾙ,ポイント", lines(2))
        Assert.Equal("103,103,鈴木一郎,ｽｽﾞｷｲﾁﾛｳ,060-0001,北海道札幌市,7-8,011-333-3333,0,ichiro@mb.jp,0,", lines(3))
        Assert.Equal("101,101,山田太郎,ﾔﾏﾀﾞﾀﾛｳ,370-0001,群馬県前橋市,1-2-3,027-111-1111,0,taro@mb.jp,120,", lines(4))
        ' Each written line ends in a line break, so the text read back ends with one empty
        ' element. Nothing follows the two ticked rows.
        Assert.Equal({""}, lines.Skip(5))
    End Sub

    <Fact>
    Public Sub MailLayoutsWriteTheRowsWithAMail()
        SetOption(386, 1)
        SetOption(390, 2)
        Dim shown As Boolean
        ' The handler runs when the form is shown, before any key. It records whether the CSV-type
        ' group is visible and picks layout 3 there.
        Dim lines = WriteCsv(Sub(f) AddHandler f.Shown, Sub()
                                                            shown = f.gbxCSVType.Visible
                                                            f.rbnCSV3.Checked = True
                                                        End Sub)
        Assert.True(shown)
        ' The rows come out in the same order as the ticked rows, 103 before 101.
        Assert.Equal({"ichiro@mb.jp,鈴木一郎,103", "taro@mb.jp,山田太郎,101", ""}, lines)

        SetOption(390, 0)   ' written over the file above: only the new lines stay
        lines = WriteCsv(Sub(f) AddHandler f.Shown, Sub() f.rbnCSV2.Checked = True)
        Assert.Equal({"a@pc.jp", ""}, lines)
    End Sub

    <Fact>
    Public Sub ListType1WritesTheDsSheet()
        Dim lines = WriteCsv(Sub(f) f.ListType = 1)
        Assert.Equal("担当者,会員番号,お得意様名,誕生日,年齢,連絡／電話番号,電話番号,連絡／携帯番号,携帯番号,持店数,最終来店美,来店数,買上金額,DM発行,郵便番号,住所１,住所,", lines(2))
        ' The age of a customer born on 3/15 of 1980 is one less before that day. On a 0314 the
        ' comparison "0314" < "0315" holds, giving 45 in 2026; from 0315 on it gives 46. The
        ' comparison works as text because MMdd is zero-padded.
        Dim age = Now.Year - 1980 - If(Now.ToString("MMdd") < "0315", 1, 0)
        Assert.Equal({"1,103,鈴木一郎,0/0,,,,,,0,0000/00/00,0,0,,060-0001,北海道札幌市,7-8,",
                      "1,101,山田太郎,3/15," & age & ",,027-111-1111,▲,090-1111-1111,120,2026/12/01,2,3500,,370-0001,群馬県前橋市,1-2-3,", ""}, lines.Skip(3))
    End Sub

    <Fact>
    Public Sub ListType2WritesFixedWidthLines()
        Dim lines = WriteCsv(Sub(f) f.ListType = 2)
        Dim sjis = Text.Encoding.GetEncoding("Shift_JIS")
        ' The list holds two fixed-width records and the empty element left by the final line
        ' break.
        Assert.Equal(3, lines.Length)
        ' The padded spaces give each quoted field a fixed width. The totals 3500 and 10 appear
        ' zero-padded as 000003500 and 0010.
        Assert.Equal("0000000000101,""山田太郎" & Space(22) & """,""前橋市1-2-3" & Space(15) & """,""" & Space(14) & """,0010,20261201,000003500,""027-111-1111"",""370-0001""", lines(0))
        Assert.StartsWith("0000000000103,""鈴木一郎", lines(1))
        ' Byte counts are compared rather than character counts, since full-width characters take
        ' two bytes in Shift_JIS. Equal counts show that both records have the same width.
        Assert.Equal(sjis.GetByteCount(lines(0)), sjis.GetByteCount(lines(1)))
    End Sub

    <Fact>
    Public Sub HeadquartersWritesUnderTheSystemFolderAndCopies()
        Dim folder = NewFolder()
        Dim frm = OpenList()
        ' With SYS_TYPE 1 the file is written under the system folder's MATE_DATA and then copied
        ' to the write path. Yes answers the question the program asks.
        gobjCommDB.gintSYS_TYPE = 1
        gobjCommDB.mstrSYSTEM_DIR = NewFolder()
        gstrIniCSV_WRITE_PATH = folder
        Key(frm, FＣＳＶ, Yes)
        Assert.Equal(7, ReadSJIS(Path.Combine(gobjCommDB.mstrSYSTEM_DIR, "MATE_DATA", "顧客抽出リスト.csv")).Length)
        Assert.Equal(File.ReadAllBytes(Path.Combine(gobjCommDB.mstrSYSTEM_DIR, "MATE_DATA", "顧客抽出リスト.csv")), File.ReadAllBytes(Path.Combine(folder, "顧客抽出リスト.csv")))
        ' The internal-mode flag, which makes the clsCommDB stub skip its save dialog when it is
        ' 2, must be back at 0 after the write.
        Assert.Equal(0, gobjCommDB.gint社内TS)
    End Sub

    <Fact>
    Public Sub CancelWritesNothingAndSaysSo()
        Dim frm = OpenList()
        ' Cancel answers the save dialog and Ok closes the message. The returned texts are the
        ' messages shown.
        Dim texts = Key(frm, FＣＳＶ, Cancel, Ok)
        Assert.Equal({"ＣＳＶ書込み　キャンセルしました。"}, texts)
        ' A cancelled dialog sets status 1 before any file is emptied or created.
        Assert.False(File.Exists(mstrFile))
    End Sub
End Class
