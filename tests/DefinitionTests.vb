Imports System.IO
Imports System.Reflection

''' <summary>
''' Keys 17, 18 and 8: the definition form Frm顧客抽出一覧_定義 and the defined CSV.
''' </summary>
Public Class DefinitionTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test writes its XML and CSV files into
    ''' its own empty temp folder.
    ''' </summary>
    Private ReadOnly mstrFolder As String = NewFolder()

    Public Sub New()
        ' The fixed customer rows are loaded again before every test, so the name changed to hold
        ' a comma and a line feed does not leak into later tests.
        Customers()
    End Sub

    Private Shared Function Box(ByVal f As Form, ByVal intItem As Integer) As TextBox
        ' The box name is "TxtC" plus a two-digit item, so item 4 gives "TxtC04". Single fails the
        ' test if that name matches no control or more than one.
        Return CType(f, Frm顧客抽出一覧_定義).Controls.Find("TxtC" & intItem.ToString("00"), True).Cast(Of TextBox).Single()
    End Function

    Private Shared Sub FKey(ByVal f As Form, ByVal n As Integer)
        ' Presses key n on the definition form's own key panel, as the list's helper Key does on
        ' the list.
        CType(f, Frm顧客抽出一覧_定義).CntFP.cntFkey_Down_Chk(n)
    End Sub

    ''' <summary>
    ''' Clears the boxes, sets 顧客 1 and 顧客名 2, writes them (F9), clears again and reads them
    ''' back (F8) under the system type given; gives 顧客, 顧客名 and カナ氏名 as read.
    ''' </summary>
    Private Shared Function WriteClearRead(ByVal f As Form, ByVal intSysType As Integer) As String
        ' Key 10 puts the boxes back to "0" (as the key panel test shows), so only the two columns
        ' set next are in the definition that gets written.
        FKey(f, 10)
        Box(f, 4).Text = "2"
        Box(f, 2).Text = "1"
        FKey(f, 9)
        ' The system type changes only after the write and before the read, so only the read runs
        ' under the type given.
        gobjCommDB.gintSYS_TYPE = intSysType
        FKey(f, 10)
        FKey(f, 8)
        ' After the round trip the result is "1,2,0": カナ氏名 was never set, so it stays "0".
        Return Box(f, 2).Text & "," & Box(f, 4).Text & "," & Box(f, 5).Text
    End Function

    <Fact>
    Public Sub WrittenDefinitionReadsBackAndWritesTheDefinedCsv()
        Dim frm = OpenList()
        Dim read As String = ""
        ' Answers follow the order the dialogs open. The definition form runs the Sub, F9's save
        ' dialog gets mydef.xml, then Yes and Ok, and F8's open dialog gets the name with the
        ' 顧客抽出一覧_ prefix, which the test expects the write to have produced.
        Key(frm, FCSV定義,
            Sub(f)
                read = WriteClearRead(f, 0)
                ' Key 12 confirms the definition, after which the list's CSV key reads 定義ＣＳＶ.
                FKey(f, 12)
            End Sub, FileAs(Path.Combine(mstrFolder, "mydef.xml")), Yes, Ok, FileAs(Path.Combine(mstrFolder, "顧客抽出一覧_mydef.xml")))
        Assert.Equal("1,2,0", read)
        Assert.Equal("定義ＣＳＶ", frm.CntFP.mcntFPstrB_NAME(FＣＳＶ))

        ' The list is in postal code order; the defined CSV is in customer code order. A comma is
        ' quoted, a line feed dropped.
        Sql("UPDATE KMF SET NM = CONCAT('山田,', CHAR(10), '太郎') WHERE CD = 101")
        Key(frm, FＣＳＶ, FileAs(Path.Combine(mstrFolder, "def.csv")))
        ' The expected file has a title, a blank line, the header, then 101 to 103 in code order,
        ' each line ending in a comma. The final "" comes from splitting after the closing CRLF.
        Assert.Equal({"顧客抽出リスト", "", "顧客,顧客名,", "101,""山田,太郎"",", "102,青木花子,", "103,鈴木一郎,", ""}, ReadSJIS(Path.Combine(mstrFolder, "def.csv")))

        Key(frm, FCSV通常)
        Assert.Equal("通常ＣＳＶ", frm.CntFP.mcntFPstrB_NAME(FＣＳＶ))
        Key(frm, FＣＳＶ, FileAs(Path.Combine(mstrFolder, "normal.csv")))
        ' The ordinary CSV is told apart from the defined one by its third line, which starts with
        ' 履歴番号.
        Assert.StartsWith("履歴番号,", ReadSJIS(Path.Combine(mstrFolder, "normal.csv"))(2))
    End Sub

    <Fact>
    Public Sub ConfirmRefusesDuplicatesAnEmptyBoxAndAnEmptyDefinition()
        Dim frm = OpenList()
        ' OnKeyDown is invoked by reflection so the keystroke goes through the form's key
        ' handling, not straight to the panel.
        Dim press = Sub(f As Form, k As Keys) GetType(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k)})
        Dim reverted As String = ""
        Dim texts = Key(frm, FCSV定義,
                        Sub(f)
                            ' Box 3 is set to "1", the column box 2 already holds, which gives the
                            ' duplicate-column error.
                            Box(f, 3).Text = "1"
                            press(f, Keys.F12)
                            ' After the refused confirm, key 3 is expected to put box 3 back to
                            ' "2".
                            FKey(f, 3)
                            reverted = Box(f, 3).Text
                            ' An empty カナ氏名 box gives the "not a number" error.
                            Box(f, 5).Text = ""
                            press(f, Keys.F12)
                            ' F10 empties the definition, so the next F12 meets no export items.
                            press(f, Keys.F10)
                            press(f, Keys.F12)
                            FKey(f, 1)
                        End Sub, Ok, Ok, Ok, Ok, Ok, Ok)
        Assert.Equal({"顧客 : と カード :が、同一列に設定されています。", "定義エラーの為、確定できません。",
                      "カナ氏名 :が、数値ではありません。", "定義エラーの為、確定できません。",
                      "書出項目が定義されていません。", "定義エラーの為、確定できません。"}, texts.Select(Function(t) Text.RegularExpressions.Regex.Replace(t, "\s+", " ").Trim))
        Assert.Equal("2", reverted)
        ' Because every confirm was refused, the output type and the key label keep their starting
        ' values.
        Assert.Equal(0, gintCSV定義OutType)
        Assert.Equal("通常ＣＳＶ", frm.CntFP.mcntFPstrB_NAME(FＣＳＶ))
    End Sub

    <Fact>
    Public Sub HeadquartersReadsTheChosenDefinitionFromTheReadFolder()
        Dim frm = OpenList()
        ' The headquarters type reads from gstrIniCSV_READ_PATH, so it is pointed at this test's
        ' folder, and the same full path answers both file dialogs.
        gstrIniCSV_READ_PATH = mstrFolder
        Dim file = Path.Combine(mstrFolder, "顧客抽出一覧_mydef.xml")
        Dim read As String = ""
        Key(frm, FCSV定義,
            Sub(f)
                read = WriteClearRead(f, 1)
                FKey(f, 1)
            End Sub, FileAs(file), Yes, Ok, FileAs(file))
        Assert.Equal("1,2,0", read)
    End Sub

    <Fact>
    Public Sub WithoutADefinitionFileTheDefaultsAreWritten()
        ' With no definition file beside the test host, opening the form is expected to use the
        ' defaults ("1" and "81") and to write the file.
        Dim file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI", "顧客抽出一覧_顧客CSV定義.Xml")
        IO.File.Delete(file)
        Dim frm = OpenList()
        Dim values As String = ""
        Key(frm, FCSV定義, Sub(f)
                              values = Box(f, 2).Text & "," & Box(f, 82).Text
                              FKey(f, 1)
                          End Sub)
        Assert.Equal("1,81", values)
        Assert.True(IO.File.Exists(file))
    End Sub
End Class
