Imports System.IO
Imports System.Reflection

''' <summary>
''' Keys 24 (mail CSV), 21 and 22 (previous points), 9 (DM labels), 15 (settings), and the key
''' panel itself.
''' </summary>
Public Class KeyTests
    ''' <summary>
    ''' A fresh temp folder for each test. The points test also names it as the backup folder.
    ''' </summary>
    Private ReadOnly mstrFolder As String = NewFolder()

    Public Sub New()
        Customers()
    End Sub

    Private Shared Function Points() As String
        ' Gives "code:POINT/ZENPOINT" for 101 to 103, for example "101:120/0 102:50/0 103:0/0" for
        ' the fixed rows.
        Return String.Join(" ", {101, 102, 103}.Select(Function(c) c & ":" & Scalar("SELECT CONCAT(POINT, '/', ZENPOINT) FROM KMF WHERE CCD = " & c).ToString))
    End Function

    <Fact>
    Public Sub MailCsvWritesTheTickedCustomersWithAMobileMail()
        Dim frm = OpenList()
        Assert.True(frm.CntFP.mcntFPintF_FUNC(FMailCsv))
        Key(frm, F全対外)
        ' In postal order the rows are 103, 102, 101, so range 1–2 ticks 103 and 102. Only 103 has
        ' a MAIL1, hence the single line.
        Key(frm, F指定対象, Range("1", "2"))
        Dim file = Path.Combine(mstrFolder, "mail.csv")
        Key(frm, FMailCsv, FileAs(file))
        Assert.Equal({"103,鈴木一郎,ichiro@mb.jp", ""}, ReadSJIS(file))

        ' Cancel on the save dialog writes nothing, so the folder still holds one file.
        Key(frm, FMailCsv, Cancel)
        Assert.Equal(1, Directory.GetFiles(mstrFolder).Length)
    End Sub

    <Fact>
    Public Sub PointsAreClearedForTheTickedAndBroughtBack()
        ' Option 326 carries this folder in NM2, and the backups are then looked for there.
        SetOption(326, 1, mstrFolder)
        Dim frm = OpenList()
        Key(frm, F全対外)
        ' Range 2–3 ticks 102 and 101.
        Key(frm, F指定対象, Range("2", "3"))
        ' No at the question leaves every point unchanged.
        Key(frm, FPClear, No)
        Assert.Equal("101:120/0 102:50/0 103:0/0", Points())

        ' texts(0) is the question answered Yes; texts(1) is the completion message.
        Dim texts = Key(frm, FPClear, Yes, Ok)
        Assert.Equal("ポイントクリアーは正常終了しました。", texts(1))
        ' For the ticked rows POINT moves into ZENPOINT and becomes 0 (101: 120/0 becomes 0/120).
        ' 103, not ticked, stays as it was.
        Assert.Equal("101:0/120 102:0/50 103:0/0", Points())
        Dim backup = Directory.GetFiles(mstrFolder, "*_ポイントクリアー").Single()
        ' The clear's backup holds every company 1 row, deleted 104 too, with values from before
        ' the clear, in the order they were inserted.
        Assert.Equal({"CCD,CD,POINT,ZENPOINT", "103,103,0,0,", "101,101,120,0,", "102,102,50,0,", "104,104,0,0,", ""}, ReadSJIS(backup))

        texts = Key(frm, FPBack, Yes, Ok)
        Assert.Equal("ポイント戻しは正常終了しました。", texts(1))
        Assert.Equal("101:120/0 102:50/0 103:0/0", Points())
        ' The backup from bringing points back holds only 101 and 102, with their cleared values.
        Assert.Equal({"CCD,CD,POINT,ZENPOINT", "101,101,0,120,", "102,102,0,50,", ""}, ReadSJIS(Directory.GetFiles(mstrFolder, "*_ポイント戻し").Single()))
    End Sub

    <Fact>
    Public Sub DmLabelsPrintOneLabelForEachTickedCustomer()
        ' Files already in the PDF folder are noted, so WaitFor counts only new output.
        Dim before = Printed.Files()
        Dim frm = OpenList()
        Key(frm, F全対外)
        Assert.Equal({"ＤＭプリント対象は、ありませんでした。"}, Key(frm, FDM印刷, Ok))

        frm.dgvBody.Rows(0).Selected = True
        ' With nothing ticked, highlighting rows 0 and 2 (103 and 101) is expected to give a
        ' two-page file, one label each.
        frm.dgvBody.Rows(2).Selected = True
        Key(frm, FDM印刷)
        Assert.False(gobjDM_print.mblnJPOSTBAR_OFF)
        Assert.True(Printed.WaitFor(before, 2))
    End Sub

    <Fact>
    Public Sub DmBarcodeOptionsLimitAndSwitch()
        ' Option 98 set to 1 turns the postal bar code off.
        SetOption(98, 1)
        Dim frm = OpenList()
        Key(frm, FDM印刷)
        Assert.True(gobjDM_print.mblnJPOSTBAR_OFF)
        ' gintJPOSTBarCode 2 turns the bar code on despite the option.
        gintJPOSTBarCode = 2
        Key(frm, FDM印刷)
        Assert.False(gobjDM_print.mblnJPOSTBAR_OFF)
        ' 2501 copies plus the 3 rows make 2504, over the 2500 limit; mintKyaku_Max still records
        ' 2504.
        For i = 1 To 2501
            gDBTable.ImportRow(gDBTable.Rows(0))
        Next
        ' The grid is bound again so it shows the copied rows.
        frm.dgvBody.DataSource = gDBTable
        gintJPOSTBarCode = 0
        Assert.Equal({"一度に印刷のＤＭ顧客は、２５００顧客以内でお願いします。"}, Key(frm, FDM印刷, Ok))
        Assert.Equal(2504, gobjDM_print.mintKyaku_Max)
    End Sub

    <Fact>
    Public Sub SettingsOpenBehindThePassword()
        Dim frm = OpenList()
        Dim typePassword = Function(strPass As String) As Action(Of Form)
                               Return Sub(f)
                                          f.Controls.OfType(Of TextBox).Single().Text = strPass
                                          CType(f.AcceptButton, Button).PerformClick()
                                      End Sub
                           End Function
        ' A wrong password gives its message, answered with Ok.
        Assert.Equal({"パスワードが違います。処理を終了します。"}, Key(frm, F設定, typePassword("1234"), Ok))

        Dim stayed As Boolean
        Key(frm, F設定, typePassword("9999"), Sub(f)
                                                  stayed = f.Visible
                                                  ' The right password leaves the settings form
                                                  ' visible; key 1 closes it so Key can return.
                                                  CType(f, Frm顧客抽出一覧_設定).CntFP.cntFkey_Down_Chk(1)
                                              End Sub)
        Assert.True(stayed)
    End Sub

    <Fact>
    Public Sub PanelRaisesEnabledKeysOnly()
        Dim frm = OpenList()
        Dim cleared As String = "", kept As String = ""
        Key(frm, FCSV定義, Sub(f)
                              Dim box = f.Controls.Find("TxtC05", True).Cast(Of TextBox).Single()
                              box.Text = "7"
                              ' F5 sent through OnKeyDown is expected to leave "7" in the box.
                              GetType(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.F5)})
                              kept = box.Text
                              Dim panel = CType(f, Frm顧客抽出一覧_定義).CntFP
                              ' Clicking the panel button tagged 10 is expected to put the box
                              ' back to "0".
                              panel.Controls.OfType(Of Button).Single(Function(b) CInt(b.Tag) = 10).PerformClick()
                              cleared = box.Text
                              panel.cntFkey_Down_Chk(1)
                          End Sub)
        Assert.Equal("7", kept)
        Assert.Equal("0", cleared)
    End Sub
End Class
