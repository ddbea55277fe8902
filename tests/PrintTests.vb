Imports System.IO

''' <summary>
''' Keys 5, 6 and 7: the print preview, the printer (cups-pdf) and the PDF, of the list and of the
''' DS sheet.
''' </summary>
Public Class PrintTests
    Public Sub New()
        ' The fixed customer rows are loaded again before every test.
        Customers()
    End Sub

    ''' <summary>Ten more customers, so that the ticked rows fill two pages of eight.</summary>
    Private Shared Sub TenMore()
        For i = 1 To 10
            ' Postal codes 500-0001 to 500-0010 come from the {1:00} format, so the list holds 13
            ' rows.
            Sql(String.Format("INSERT INTO KMF (KAISYA, CD, CCD, NM, KANA, ZIPCD, DMFLG, DELDATE) VALUES (1, {0}, {0}, '客{0}', 'ｷｬｸ', '500-00{1:00}', 0, 0)", 500 + i, i))
        Next
    End Sub

    <Fact>
    Public Sub PreviewShowsTheTickedRowsPageByPage()
        TenMore()
        Dim frm = OpenList()
        ' Every row starts ticked, so highlighting row 0 changes nothing: 13 rows at eight a page
        ' make 2 pages.
        frm.dgvBody.Rows(0).Selected = True
        Dim pages As Integer, rows As Integer, startPage As Integer
        Key(frm, F印刷, Sub(f)
                          Dim rpt = CType(f, mFrmRptPrint)
                          pages = rpt.mintPageCount
                          rows = gPrintDBTable.Rows.Count
                          ' Key 8 on the preview is expected to leave the start page at 1; key 1
                          ' then closes the preview so Key returns.
                          rpt.CntFP.cntFkey_Down_Chk(8)
                          startPage = rpt.ppvPage.StartPage
                          rpt.CntFP.cntFkey_Down_Chk(1)
                      End Sub)
        Assert.Equal(13, rows)
        Assert.Equal(2, pages)
        Assert.Equal(1, startPage)

        ' Once every row is unticked, only the highlighted rows 0 and 2 (103 and 101) go to print.
        Key(frm, F全対外)
        frm.dgvBody.Rows(0).Selected = True
        frm.dgvBody.Rows(2).Selected = True
        Dim codes As Long() = Nothing
        Key(frm, F印刷, Sub(f)
                          codes = gPrintDBTable.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("CCD"))).ToArray()
                          pages = CType(f, mFrmRptPrint).mintPageCount
                          CType(f, mFrmRptPrint).CntFP.cntFkey_Down_Chk(1)
                      End Sub)
        Assert.Equal({103L, 101L}, codes)
        Assert.Equal(1, pages)
    End Sub

    <Fact>
    Public Sub PrintSendsThePagesToThePrinter()
        Dim before = Printed.Files()
        Dim frm = OpenList()
        Key(frm, F即印刷)
        ' Three rows fit on one page.
        Assert.True(Printed.WaitFor(before, 1))
    End Sub

    <Fact>
    Public Sub PdfHoldsOnePageForEachEightRows()
        TenMore()
        Dim file = Path.Combine(NewFolder(), "list.pdf")
        Dim frm = OpenList()
        Key(frm, FＰＤＦ, FileAs(file))
        Dim pdf = IO.File.ReadAllText(file, Text.Encoding.ASCII)
        Assert.StartsWith("%PDF", pdf)
        ' \b does not match before the "s" of /Pages, so only page objects are counted: 13 rows
        ' give 2.
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(pdf, "/Type\s*/Page\b").Count)
    End Sub

    <Fact>
    Public Sub ListType1PrintsTheDsSheet()
        ' 101 has two headers inside Date_S to Date_E (3000 + 500 = 3500). The 9999 one, dated
        ' 2025, falls outside the period.
        Sql("INSERT INTO URTZM (KAISYA, KYAKU, S_DATE, DELDATE, KUBN, URKEI) VALUES (1, 101, 20260501, 0, 1, 3000), (1, 101, 20260601, 0, 2, 500), (1, 101, 20250101, 0, 1, 9999)",
            "INSERT INTO URTZT (KAISYA, KYAKU, S_DATE, DELDATE, KUBN, DKUBN, DATA1) VALUES (1, 101, 20260501, 0, 1, 0, 2)")
        Dim frm = OpenList(Sub(f)
                               f.ListType = 1
                               f.Date_S = 20260101
                               f.Date_E = 20261231
                           End Sub)
        ' The header is set after the list opens and is expected to be the sheet's first heading.
        gudt帳票ヘッダー項目Data(0).mstrHeaderNm1 = "担当"
        Dim heads As String() = Nothing
        Dim table As DataTable = Nothing
        Key(frm, F印刷, Sub(f)
                          heads = CType(f, mFrmRptPrint).mstrHead.ToArray()
                          table = gPrintDBTable.Copy()
                          CType(f, mFrmRptPrint).CntFP.cntFkey_Down_Chk(1)
                      End Sub)
        Assert.Equal({"担当", "会員番号", "お得意様名", "誕生日", "年齢"}, heads.Take(5))
        Assert.Equal(17, heads.Length)
        Assert.Equal({102L, 103L, 101L}, table.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("CD"))))
        ' Rows.Find needs a primary key, which the copy keeps from gPrintDBTable.
        Dim taro = table.Rows.Find(101L)
        Assert.Equal(3500, CInt(taro("URKEI")))
        Assert.Equal(2, CInt(taro("RAITEN")))
    End Sub
End Class
