Imports System.Reflection

''' <summary>
''' The list: extraction in both modes, sorting, ticking, closing, the store box and the
''' properties of a calling program.
''' </summary>
Public Class ListTests
    Public Sub New()
        ' The fixed customer rows are loaded again before every test.
        Customers()
    End Sub

    Private Shared Function Codes() As Long()
        ' The CCD values in the current order of gDBTable, which follows the chosen sort.
        Return gDBTable.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("CCD"))).ToArray()
    End Function

    Private Shared Function Ticked() As Long()
        ' Only the rows whose SEL is 1, that is, ticked.
        Return gDBTable.Rows.Cast(Of DataRow).Where(Function(r) CInt(r("SEL")) = 1).Select(Function(r) CLng(r("CCD"))).ToArray()
    End Function

    <Fact>
    Public Sub Mode0ConditionsFollowOneAnother()
        Dim frm = OpenList(Sub(f)
                               ' Postal codes compare as numbers without the hyphen: 060-0001 is
                               ' 600001 and 370-0001 is 3700001. So the range and sex keep all
                               ' three customers, and DM発行 1 to 2 keeps only 102, whose DMFLG is
                               ' 1.
                               f.mudt抽出条件.郵便番号 = New mFrm顧客抽出一覧.FromTo With {.FromData = 600001, .ToData = 3700001}
                               f.mudt抽出条件.性別 = New mFrm顧客抽出一覧.FromTo With {.FromData = 1, .ToData = 1}
                               f.mudt抽出条件.DM発行 = New mFrm顧客抽出一覧.FromTo With {.FromData = 1, .ToData = 2}
                           End Sub)
        Assert.Equal({102L}, Codes())
        ' 102 takes no DMs, so the DM count is 0.
        Assert.Equal("0 )", frm.lblDM.Text)
    End Sub

    <Fact>
    Public Sub Mode1ListsTheGivenCodes()
        Dim frm = OpenList(Sub(f)
                               f.mintMODE = 1
                               ' The codes end with a 0, and mintKMF_Max gives how many come
                               ' before it.
                               f.mlngKMF = {101, 103, 0}
                               f.mintKMF_Max = 2
                           End Sub)
        ' Only the given codes are listed, still in postal order: 103 before 101.
        Assert.Equal({103L, 101L}, Codes())
        Assert.Equal("2", frm.lbl抽出.Text)
    End Sub

    <Fact>
    Public Sub Mode1TakesMoreThan1000CodesInBatchesAndWarns()
        ' seq_1_to_1001 is a MariaDB sequence table giving 1 to 1001, so codes 1001 to 2001 are
        ' added.
        Sql("INSERT INTO KMF (KAISYA, CD, CCD, NM, KANA, ZIPCD, DMFLG, DELDATE) " &
            "SELECT 1, 1000 + seq, 1000 + seq, 'X', 'X', '999-9999', 0, 0 FROM seq_1_to_1001")
        Dim texts As List(Of String) = Nothing
        ' The warning opens while the list is opening, so OpenList itself runs inside Answering;
        ' Yes continues.
        texts = Answering(Sub() OpenList(Sub(f)
                                             f.mintMODE = 1
                                             f.mlngKMF = Enumerable.Range(1001, 1001).Select(Function(c) CLng(c)).Concat({0L}).ToArray()
                                             f.mintKMF_Max = 1001
                                         End Sub), Yes)
        Assert.Equal("抽出件数が１０００件を越えました。" & vbCrLf & "抽出件数：1001件です。表示に時間がかかります。" & vbCrLf & "処理を続けますか？", texts.Single())
        ' Every one of the 1001 codes is loaded despite passing 1000.
        Assert.Equal(1001, gDBTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub NothingFoundSaysSoAndCloses()
        Dim texts = Answering(Sub() OpenList(Sub(f)
                                                 f.mintMODE = 1
                                                 f.mlngKMF = {999, 0}
                                                 f.mintKMF_Max = 1
                                             End Sub), Ok)
        Assert.Equal({"該当するデータがありません。"}, texts)
        ' After Ok no visible form remains.
        Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
    End Sub

    <Fact>
    Public Sub SortButtonsReorderAndRenumber()
        Dim frm = OpenList()
        Assert.False(frm.gbxCSVType.Visible)
        ' The default is postal order: 060 (103), 100 (102), 370 (101).
        Assert.Equal({103L, 102L, 101L}, Codes())
        frm.rbnフリガナ順.Checked = True
        ' Kana order ｱｵｷ, ｽｽﾞｷ, ﾔﾏﾀﾞ gives 102, 103, 101.
        Assert.Equal({102L, 103L, 101L}, Codes())
        frm.rbn顧客No順.Checked = True
        Assert.Equal({101L, 102L, 103L}, Codes())
        ' SeqNo is numbered again from 1 after each sort.
        Assert.Equal({1, 2, 3}, gDBTable.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("SeqNo"))))
        frm.rbn郵便番号順.Checked = True
        Assert.Equal({103L, 102L, 101L}, Codes())
    End Sub

    <Fact>
    Public Sub AllNoneAndHighlightedRowsThenConfirm()
        Dim frm = OpenList()
        Key(frm, F全対外)
        Assert.Empty(Ticked())
        Assert.Equal("0", frm.lbl対象.Text)
        Key(frm, F全対象)
        Assert.Equal(3, Ticked().Length)
        Assert.Equal("3", frm.lbl対象.Text)
        Key(frm, F全対外)
        frm.dgvBody.Rows(0).Selected = True
        frm.dgvBody.Rows(2).Selected = True
        Key(frm, F確定)
        Assert.True(frm.blnOutFlag)
        ' With nothing ticked, confirming takes the highlighted rows 0 and 2, that is 103 and 101,
        ' into dtbOutTable.
        Assert.Equal({103L, 101L}, frm.dtbOutTable.Rows.Cast(Of DataRow).Where(Function(r) CInt(r("SEL")) = 1).Select(Function(r) CLng(r("CCD"))))
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub StoreBoxShowsTheStoreName()
        Dim frm = OpenList()
        ' OnLeave is invoked by reflection because focus never really leaves the box in a test.
        Dim leave = GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance)
        frm.txtTenpo.Text = "2"
        leave.Invoke(frm.txtTenpo, {EventArgs.Empty})
        Assert.Equal("駅前店", frm.lblTenpoNM.Text)
        Assert.Equal(2, CInt(frm.cboTenpo.SelectedValue))
        frm.txtTenpo.Text = "9"
        ' An unknown store clears the name label.
        leave.Invoke(frm.txtTenpo, {EventArgs.Empty})
        Assert.Equal("", frm.lblTenpoNM.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ACallingProgramKeepsItsConnectionAndHeaders()
        ' The properties are set before Show, as a calling program sets them.
        Dim frm = OpenList(Sub(f)
                               f.HeaderTitle = "ＤＭ顧客一覧"
                               f.HeaderIndex = 2
                               f.HeaderFields = New mFrm顧客抽出一覧.帳票ヘッダー項目 With {.mstrHeaderNm1 = "番号"}
                               f.ListType = 1
                               f.Date_S = 20260101
                               f.Date_E = 20261231
                           End Sub)
        Assert.Equal("ＤＭ顧客一覧", frm.lblTITLE.Text)
        ' HeaderIndex 2 puts HeaderFields into slot 2 of the global header array.
        Assert.Equal("番号", gudt帳票ヘッダー項目Data(2).mstrHeaderNm1)
        Assert.Equal(1, gintListType)
        Key(frm, F戻る)
        Assert.False(frm.blnOutFlag)
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        ' After 戻る the connection is still open, whereas Sub Main's connection ends closed.
        Assert.Equal(ConnectionState.Open, gcnnMate.State)
    End Sub
End Class
