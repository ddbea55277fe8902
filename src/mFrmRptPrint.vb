Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

''' <summary>
''' Prints the list for keys 5, 6 and 7. Print types 1 to 3 print the ticked rows of gDBTable with
''' the items that are on and visible; 11 to 13 print the DS sheet (gdtbDS_Table). Types 1 and 11
''' show the pages on this form, 2 and 12 send them to the default printer, 3 and 13 write them as a
''' PDF to gobjCommDB.mstrCSV_Write_File_Name; those four close the form when done.
''' </summary>
Public Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The preview control gets pdcPage as its document only for print types 1 and 11, in the Load
    ''' handler.
    ''' </summary>
    Friend WithEvents ppvPage As New PrintPreviewControl With {.Dock = DockStyle.Fill}
    Friend WithEvents CntFP As New cntFkeyPanel86.cntFkeyPanel86 With {.Dock = DockStyle.Bottom, .Height = 91}
    ''' <summary>
    ''' The same PrintDocument serves the preview, the PDF and the printer. Its PrintPage handler
    ''' either draws the table or replays stored page images.
    ''' </summary>
    Friend WithEvents pdcPage As New PrintDocument

    ''' <summary>
    ''' These are panel slot numbers for F1, F7, F8 and F12. They are compared with the number
    ''' raised by the panel.
    ''' </summary>
    Private Const F戻る As Integer = 1
    Private Const F前頁 As Integer = 7
    Private Const F次頁 As Integer = 8
    Private Const F印刷 As Integer = 12

    '印字項目　見出し, データ列, 幅, 位置, 書式
    Friend mstrHead As New List(Of String)
    ''' <summary>
    ''' These lists and mstrHead run in parallel: index i of each one describes column i.
    ''' subColumn_Add is the only place that appends to them, so they stay the same length.
    ''' </summary>
    Private mstrData As New List(Of String)
    Private mintWidth As New List(Of Integer)
    Private mstrAlign As New List(Of String)
    Private mstrFormat As New List(Of String)

    Friend mintPageCount As Integer
    ''' <summary>
    ''' This is the zero-based index of the page being drawn. BeginPrint resets it and PrintPage
    ''' advances it, in both table mode and image mode.
    ''' </summary>
    Private mintPage As Integer
    ''' <summary>
    ''' While this is not Nothing, PrintPage replays these images instead of drawing the table. Only
    ''' subPrint sets it.
    ''' </summary>
    Private mimgPage As List(Of Image)

    Public Sub New()
        Me.Text = gHeaderTitle
        Me.ClientSize = New Size(803, 713)
        Me.ControlBox = False
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(ppvPage)
        Me.Controls.Add(CntFP)
        pdcPage.DocumentName = gHeaderTitle
    End Sub

    Private Sub mFrmRptPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim intI As Integer

        If gintPrintType < 10 Then
            '一覧の対象行
            gPrintDBTable = gDBTable.Clone()
            For Each dr As DataRow In gDBTable.Rows
                If CInt(dr("SEL")) = 1 Then gPrintDBTable.ImportRow(dr)
            Next
            ' This loop starts at index 1, so entry 0 of mudt項目情報 never becomes a printed column.
            For intI = 1 To UBound(mudt項目情報)
                With mudt項目情報(intI)
                    If .blnFlag AndAlso .Visible Then
                        subColumn_Add(.strName.Trim, .strData.Trim, .Length, .Alignment, .Format)
                    End If
                End With
            Next
        Else
            'ＤＳシート　fncCSV_Write_Title_DSの順
            gPrintDBTable = gdtbDS_Table.Copy()
            ' The data keys name gdtbDS_Table columns, and fncCell_Text switches on them. Widths
            ' are in page units before the scale in PrintPage is applied.
            subColumn_Add("担当者", "TANTO", 50, "RIGHT", "0")
            subColumn_Add("会員番号", "CD", 80, "RIGHT", "0")
            subColumn_Add("お得意様名", "NM", 140, "LEFT", "")
            subColumn_Add("誕生日", "TYMD", 50, "CENTER", "")
            subColumn_Add("年齢", "AGE", 40, "RIGHT", "")
            subColumn_Add("連絡／電話番号", "TEL_REN", 40, "CENTER", "")
            subColumn_Add("電話番号", "TEL", 100, "LEFT", "")
            subColumn_Add("連絡／携帯番号", "KEI_REN", 40, "CENTER", "")
            subColumn_Add("携帯番号", "KEITAI", 100, "LEFT", "")
            subColumn_Add("持店数", "POINT", 60, "RIGHT", "#,##0")
            subColumn_Add("最終来店美", "UDATE", 80, "CENTER", "0000/00/00")
            subColumn_Add("来店数", "RAITEN", 50, "RIGHT", "#,##0")
            subColumn_Add("買上金額", "URKEI", 80, "RIGHT", "#,##0")
            subColumn_Add("DM発行", "DMFLG", 40, "CENTER", "")
            subColumn_Add("郵便番号", "ZIPCD", 70, "LEFT", "")
            subColumn_Add("住所１", "ADDR1", 140, "LEFT", "")
            subColumn_Add("住所", "ADDR2", 200, "LEFT", "")
        End If

        '呼出し元の帳票ヘッダー名称
        Dim objHeader As Object = gudt帳票ヘッダー項目Data(gheaderIndex)
        For intI = 0 To Math.Min(mstrHead.Count, 30) - 1
            ' Column i reads field mstrHeaderNm(i+1); for example, column 0 reads mstrHeaderNm1. A
            ' non-empty value replaces the default heading, and at most the first 30 columns are
            ' renamed.
            Dim strName = CStr(objHeader.GetType().GetField("mstrHeaderNm" & (intI + 1)).GetValue(objHeader))
            If Not String.IsNullOrEmpty(strName) Then mstrHead(intI) = strName
        Next

        ' Each page holds gintLineOfPage + 1 rows. For example, with gintLineOfPage 29 a page
        ' holds 30 rows, and 61 rows give 3 pages. An empty table still gives one page with only
        ' the headings.
        mintPageCount = Math.Max(1, CInt(Math.Ceiling(gPrintDBTable.Rows.Count / (gintLineOfPage + 1))))

        CntFP.mcntFP_Init()
        CntFP.mcntFPintF_FUNC(0) = True
        ' Only the preview types get navigation keys and a document in the preview. The other
        ' types only show a message on the panel.
        If gintPrintType = 1 Or gintPrintType = 11 Then
            subFkey_Set(CntFP, F戻る, "戻る", Color.LightCoral, Color.Black)
            subFkey_Set(CntFP, F前頁, "前頁", gcolB新規, gcolF新規)
            subFkey_Set(CntFP, F次頁, "次頁", gcolB新規, gcolF新規)
            subFkey_Set(CntFP, F印刷, "印刷", gcolB即印字, gcolF即印字)
            ppvPage.Document = pdcPage
        End If
        CntFP.cntsubFP_Disp(1)
    End Sub

    Private Sub subColumn_Add(ByVal strHead As String, ByVal strData As String, ByVal intWidth As Integer, ByVal strAlign As String, ByVal strFormat As String)
        mstrHead.Add(strHead)
        mstrData.Add(strData)
        mintWidth.Add(intWidth)
        ' A Nothing alignment becomes "". Upper-casing it lets "right" match the "RIGHT" test in
        ' PrintPage.
        mstrAlign.Add(If(strAlign, "").Trim.ToUpper)
        mstrFormat.Add(If(strFormat, "").Trim)
    End Sub

    Private Sub mFrmRptPrint_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown runs after Load, so the columns and page count are ready. Types 1 and 11 are not
        ' listed here and stay open for browsing.
        Select Case gintPrintType
            Case 2, 12
                CntFP.mcntFPstrMsg = "印刷中・・・"
                CntFP.cntsubFP_Disp(5)
                subPrint()
                Me.Close()
            Case 3, 13
                CntFP.mcntFPstrMsg = "ＰＤＦ作成中・・・"
                CntFP.cntsubFP_Disp(5)
                subPDF_Write(gobjCommDB.mstrCSV_Write_File_Name)
                Me.Close()
        End Select
    End Sub

    '各ページを画像に
    Private Function fncPage_Images() As PreviewPageInfo()
        ' With a PreviewPrintController, Print renders each page to an image instead of a printer,
        ' and GetPreviewPageInfo returns one entry per page.
        Dim ctlPreview As New PreviewPrintController
        pdcPage.PrintController = ctlPreview
        pdcPage.Print()
        Return ctlPreview.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Sends the pages to the default printer as the images that the preview draws: Mono's
    ''' printing misplaces text drawn straight on the printer.
    ''' </summary>
    Private Sub subPrint()
        ' The images are captured while mimgPage is still Nothing, so this pass draws the table.
        ' Only afterwards does mimgPage switch PrintPage into replay mode.
        mimgPage = fncPage_Images().Select(Function(pgInfo) pgInfo.Image).ToList()
        ' This replaces the preview controller left by fncPage_Images, so this Print goes to the
        ' printer.
        pdcPage.PrintController = New StandardPrintController
        pdcPage.Print()
        ' Resetting the field makes later preview renders draw the table again.
        mimgPage = Nothing
    End Sub

    '各ページを画像にしてＰＤＦの１ページずつに置く
    Private Sub subPDF_Write(ByVal strFile As String)
        Using pdf As New PdfDocument
            For Each pgInfo In fncPage_Images()
                Dim page As PdfPage = pdf.AddPage()
                ' PhysicalSize is in hundredths of an inch, and multiplying by 72/100 gives
                ' points. For example, 850 becomes 612 points.
                page.Width = XUnit.FromPoint(pgInfo.PhysicalSize.Width * 72 / 100)
                page.Height = XUnit.FromPoint(pgInfo.PhysicalSize.Height * 72 / 100)
                Using ms As New System.IO.MemoryStream
                    pgInfo.Image.Save(ms, Imaging.ImageFormat.Png)
                    ' The stream is rewound so XImage reads the PNG from its first byte.
                    ms.Position = 0
                    Using gfx = XGraphics.FromPdfPage(page), img = XImage.FromStream(ms)
                        gfx.DrawImage(img, 0, 0, page.Width.Point, page.Height.Point)
                    End Using
                End Using
            Next
            pdf.Save(strFile)
        End Using
    End Sub

    Private Sub pdcPage_BeginPrint(sender As Object, e As PrintEventArgs) Handles pdcPage.BeginPrint
        ' BeginPrint runs before every Print, including preview renders, so each pass starts at
        ' page 0.
        mintPage = 0
    End Sub

    Private Sub pdcPage_PrintPage(sender As Object, e As PrintPageEventArgs) Handles pdcPage.PrintPage
        If mimgPage IsNot Nothing Then
            ' Each stored image fills the whole page, one image per call, in order.
            e.Graphics.DrawImage(mimgPage(mintPage), e.PageBounds)
            mintPage += 1
            e.HasMorePages = mintPage < mimgPage.Count
            Return
        End If
        Dim g As Graphics = e.Graphics
        Dim rc As Rectangle = e.MarginBounds
        Dim intC As Integer
        Dim intR As Integer
        ' The scale only shrinks. For example, the DS sheet widths sum to 1360, so a 650-wide
        ' margin gives about 0.48. Max(1, …) avoids dividing by zero when there are no columns.
        Dim sngScale As Single = Math.Min(1.0!, CSng(rc.Width / Math.Max(1, mintWidth.Sum())))
        ' 40 units are kept for the title line. The rest is split into gintLineOfPage + 2 bands:
        ' one heading band and gintLineOfPage + 1 data bands.
        Dim sngRowH As Single = (rc.Height - 40) / (gintLineOfPage + 2)

        Using fntTitle As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold), fnt As New Font(FontFamily.GenericSansSerif, 7), pen As New Pen(Color.Black)
            g.DrawString(gHeaderTitle, fntTitle, Brushes.Black, rc.Left, rc.Top)
            Using sfR As New StringFormat With {.Alignment = StringAlignment.Far}
                g.DrawString(Format(gintSTART_Date, "0000/00/00") & "   " & (mintPage + 1) & " / " & mintPageCount & " 頁", fnt, Brushes.Black, rc.Right, rc.Top, sfR)
            End Using

            ' intR = -1 is the heading row, so each page draws the headings and then up to
            ' gintLineOfPage + 1 data rows, matching the page count.
            For intR = -1 To gintLineOfPage
                ' For example, with gintLineOfPage 29, page index 2 and intR 0 give table row 60.
                Dim intRow As Integer = mintPage * (gintLineOfPage + 1) + intR
                ' On the last page the loop stops at the end of the table, but the heading row is
                ' always drawn.
                If intR >= 0 AndAlso intRow >= gPrintDBTable.Rows.Count Then Exit For
                Dim sngX As Single = rc.Left
                Dim sngY As Single = rc.Top + 40 + (intR + 1) * sngRowH
                For intC = 0 To mstrHead.Count - 1
                    Dim rcCell As New RectangleF(sngX, sngY, mintWidth(intC) * sngScale, sngRowH)
                    g.DrawRectangle(pen, rcCell.X, rcCell.Y, rcCell.Width, rcCell.Height)
                    ' Text is drawn at a point: Mono's printing loses text laid out in a rectangle.
                    Dim strAlign As String = If(intR < 0, "CENTER", mstrAlign(intC))
                    Using sf As New StringFormat With {.Alignment = If(strAlign = "RIGHT", StringAlignment.Far, If(strAlign = "CENTER", StringAlignment.Center, StringAlignment.Near))}
                        Dim sngTextX As Single = If(strAlign = "RIGHT", rcCell.Right - 2, If(strAlign = "CENTER", rcCell.X + rcCell.Width / 2, rcCell.X + 2))
                        Dim sngTextY As Single = rcCell.Y + (rcCell.Height - fnt.GetHeight(g)) / 2
                        ' The clip keeps long text from spilling into the next cell.
                        g.SetClip(rcCell)
                        g.DrawString(If(intR < 0, mstrHead(intC), fncCell_Text(gPrintDBTable.Rows(intRow), intC)), fnt, Brushes.Black, sngTextX, sngTextY, sf)
                        g.ResetClip()
                    End Using
                    sngX += rcCell.Width
                Next
            Next
        End Using

        ' HasMorePages turns False after the last page, which ends the print pass.
        mintPage += 1
        e.HasMorePages = mintPage < mintPageCount
    End Sub

    Private Function fncCell_Text(ByVal dr As DataRow, ByVal intC As Integer) As String
        ' Only the DS sheet types use these special renderings; other types fall through to plain
        ' formatting.
        If gintPrintType > 10 Then
            Select Case mstrData(intC)
                Case "TYMD"
                    ' TYMD is yyyymmdd and prints month/day without zeros; for example, 19851203
                    ' gives "12/3".
                    Return Format(Int(CInt(dr("TYMD")) / 100) Mod 100, "0") & "/" & Format(CInt(dr("TYMD")) Mod 100, "0")
                Case "AGE"
                    ' A TYMD below 19000000, including the default 0, gives an empty age.
                    If CInt(dr("TYMD")) < 19000000 Then Return ""
                    ' This uses the shared date object and measures the age up to today.
                    gobj日付管理.mintStartDate = CInt(dr("TYMD"))
                    gobj日付管理.mintEndDate = CInt(Format(Now, "yyyyMMdd"))
                    gobj日付管理.Fnc日付範囲取得()
                    Return Format(gobj日付管理.mint年齢年, "0")
                Case "TEL_REN", "KEI_REN"
                    Return If(CInt(dr(mstrData(intC))) = 9, "▲", "")
                Case "TEL"
                    ' TEL_REN 1 hides the number; KEITAI follows the same rule with KEI_REN.
                    Return If(CInt(dr("TEL_REN")) = 1, "", Trim(dr("TEL").ToString))
                Case "KEITAI"
                    Return If(CInt(dr("KEI_REN")) = 1, "", Trim(dr("KEITAI").ToString))
                Case "DMFLG"
                    Return If(CInt(dr("DMFLG")) = 1, "X", If(CInt(dr("DMFLG")) = 2, "▲", ""))
                Case "ADDR2"
                    Return Trim(dr("ADDR2").ToString) & Trim(dr("ADDR3").ToString)
            End Select
        End If
        Dim objValue As Object = dr(mstrData(intC))
        ' A format is applied only to numeric values. For example, POINT 12345 with "#,##0" gives
        ' "12,345", and UDATE 20240315 with "0000/00/00" gives "2024/03/15".
        If mstrFormat(intC) <> "" AndAlso IsNumeric(objValue) Then
            Return Format(objValue, mstrFormat(intC))
        End If
        Return Trim(objValue.ToString)
    End Function

    Private Sub mFrmRptPrint_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' F1 to F12 map to panel numbers 1 to 12; for example, F8 gives 8.
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case F戻る
                Me.Close()
            Case F前頁
                ' StartPage is zero-based, and both keys clamp it to the range 0 to mintPageCount
                ' - 1.
                ppvPage.StartPage = Math.Max(0, ppvPage.StartPage - 1)
            Case F次頁
                ppvPage.StartPage = Math.Min(mintPageCount - 1, ppvPage.StartPage + 1)
            Case F印刷
                ' This prints the previewed pages through the image replay in subPrint, and the
                ' form stays open.
                subPrint()
        End Select
    End Sub

End Class
