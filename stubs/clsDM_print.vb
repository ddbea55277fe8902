' Replacement for the maker's DM label printing clsDM_print.mclsDM_PRINT, which can't be had: it
' prints one address label a customer on the default printer. Drawing the Japan Post customer
' barcode itself is out of its reach; mblnJPOSTBAR_OFF is kept but no barcode is drawn.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Oracle.DataAccess.Client

Namespace clsDM_print

    Public Class mclsDM_PRINT
        Public mobjcommdb As clsCommDB.mclsCommDB
        Public mHeaderTitle As String
        Public mlng担当者 As Long
        Public mintDMType As Integer
        Public mintKaisya As Integer
        Public mblnJPOSTBAR_OFF As Boolean
        Public mintType6_Tenpo As Integer
        Public mlngKyaku() As Long
        Public mintKyaku_Max As Integer

        Private ReadOnly mLabels As New List(Of String())
        Private mstrTenpoNM As String
        Private mintPage As Integer

        ''' <summary>
        ''' Reads the first mintKyaku_Max customers (by company and CCD) and prints their labels,
        ''' the printing store's name under each when one is given.
        ''' </summary>
        Public Sub SubDM_print_GO()
            mLabels.Clear()
            For i = 0 To mintKyaku_Max - 1
                Dim cmd As New OracleCommand("SELECT ZIPCD, ADDR1, ADDR2, ADDR3, NM FROM KMF WHERE KAISYA = :KAISYA AND CCD = :CCD", mobjcommdb.mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKaisya))
                cmd.Parameters.Add(New OracleParameter("CCD", mlngKyaku(i)))
                Using rd = cmd.ExecuteReader()
                    If rd.Read() Then
                        mLabels.Add(New String() {"〒" & Trim(rd(0).ToString), Trim(rd(1).ToString & rd(2).ToString), Trim(rd(3).ToString), Trim(rd(4).ToString) & " 様"})
                    End If
                End Using
            Next
            mstrTenpoNM = ""
            If mintType6_Tenpo <> 0 Then
                Dim cmd As New OracleCommand("SELECT NM FROM TMF WHERE KAISYA = :KAISYA AND CD = :CD", mobjcommdb.mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKaisya))
                cmd.Parameters.Add(New OracleParameter("CD", mintType6_Tenpo))
                mstrTenpoNM = If(cmd.ExecuteScalar(), "").ToString
            End If
            If mLabels.Count = 0 Then Return
            mintPage = 0
            Using doc As New PrintDocument
                doc.DocumentName = mHeaderTitle
                AddHandler doc.PrintPage, AddressOf PrintLabel
                doc.Print()
            End Using
        End Sub

        ''' <summary>
        ''' One label a page: postal code and address, the name, and the printing store. The text is
        ''' drawn as outlines, since Mono's printing misplaces text drawn as text.
        ''' </summary>
        Private Sub PrintLabel(sender As Object, e As PrintPageEventArgs)
            Dim lines = mLabels(mintPage)
            Using path As New GraphicsPath, family As New FontFamily("IPAGothic")
                For i = 0 To 2
                    path.AddString(lines(i), family, 0, 18, New PointF(e.MarginBounds.Left, e.MarginBounds.Top + i * 30), StringFormat.GenericDefault)
                Next
                path.AddString(lines(3), family, 0, 28, New PointF(e.MarginBounds.Left + 40, e.MarginBounds.Top + 120), StringFormat.GenericDefault)
                If mstrTenpoNM <> "" Then path.AddString(mstrTenpoNM, family, 0, 18, New PointF(e.MarginBounds.Left, e.MarginBounds.Top + 200), StringFormat.GenericDefault)
                e.Graphics.FillPath(Brushes.Black, path)
            End Using
            mintPage += 1
            e.HasMorePages = mintPage < mLabels.Count
        End Sub
    End Class

End Namespace
