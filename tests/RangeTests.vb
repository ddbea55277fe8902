''' <summary>
''' Key 12: ticking the rows whose numbers lie in the range chosen in mFrm範囲指定.
''' </summary>
Public Class RangeTests
    Public Sub New()
        Customers()
    End Sub

    <Fact>
    Public Sub TicksJustTheRowsInTheRange()
        Dim frm = OpenList()
        Key(frm, F全対外)
        Key(frm, F指定対象, Range("2", "3"))
        Assert.Equal({102L, 101L}, gDBTable.Rows.Cast(Of DataRow).Where(Function(r) CInt(r("SEL")) = 1).Select(Function(r) CLng(r("CCD"))))
        Assert.Equal("2", frm.lbl対象.Text)
    End Sub

    <Fact>
    Public Sub RefusesABadRangeAndF1TicksNothing()
        Dim frm = OpenList()
        Key(frm, F全対外)
        Dim texts = Key(frm, F指定対象,
                        Sub(f)
                            Range("3", "2")(f)
                            Range("x", "2")(f)
                            CType(f, mFrm範囲指定).cmdExit.PerformClick()
                        End Sub, Ok, Ok, Ok)
        ' Leaving validates the box still holding "x" once more.
        Assert.Equal({"範囲が正しくありません", "入力が正しくありません", "入力が正しくありません"}, texts)
        Assert.Equal(0, gDBTable.Rows.Cast(Of DataRow).Count(Function(r) CInt(r("SEL")) = 1))
        Assert.Equal("0", frm.lbl対象.Text)
    End Sub
End Class
