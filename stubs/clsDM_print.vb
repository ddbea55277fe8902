' Replacement for the maker's DM label printing clsDM_print.mclsDM_PRINT, which can't be had: it
' prints one address label a customer on the default printer. Drawing the Japan Post customer
' barcode itself is out of its reach; mblnJPOSTBAR_OFF is kept but no barcode is drawn.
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

        Private Sub PrintLabel(sender As Object, e As PrintPageEventArgs)
            Dim y As Single = e.MarginBounds.Top
            Using fnt As New Font("IPAGothic", 14), fntName As New Font("IPAGothic", 20)
                For Each line In mLabels(mintPage).Take(3)
                    e.Graphics.DrawString(line, fnt, Brushes.Black, e.MarginBounds.Left, y)
                    y += fnt.GetHeight(e.Graphics) * 1.5!
                Next
                e.Graphics.DrawString(mLabels(mintPage)(3), fntName, Brushes.Black, e.MarginBounds.Left + 40, y + 20)
                If mstrTenpoNM <> "" Then e.Graphics.DrawString(mstrTenpoNM, fnt, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Bottom - 40)
            End Using
            mintPage += 1
            e.HasMorePages = mintPage < mLabels.Count
        End Sub
    End Class

End Namespace
