' Each of the three sort-order radio buttons rebuilds the shared customer table gDBTable in a new
' order: by postal code, by kana reading or by customer code. The handler renumbers the SeqNo
' column to match that order, saves the choice in gint出力順位 as 0, 1 or 2, and rebinds dgvBody to
' the rebuilt table. The re-sort runs only when the grid already has columns, so picking an order
' before data is loaded only saves the choice and the button colour. The structures at the end
' hold range pairs, report header names and XML item values.
Imports Frm顧客抽出一覧.Mod顧客抽出一覧_Main

Partial Public Class mFrm顧客抽出一覧
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires on both the button gaining the check and the one losing it, which is
    ''' why the Else branch resets the colour to black.
    ''' </summary>
    Private Sub rbn郵便番号順_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn郵便番号順.CheckedChanged
        Dim TBL As New DataGridViewColumn

        Dim dt As Data.DataTable
        Dim mstrSort As String
        Dim dv As Data.DataView
        Dim rowNo As Integer
        Dim rowView As DataRowView


        If rbn郵便番号順.Checked = True Then
            gint出力順位 = 0
            rbn郵便番号順.ForeColor = Color.Red '赤色
            If dgvBody.ColumnCount > 0 Then
                ' Binding the grid to an empty clone first detaches it from gDBTable while that
                ' table's rows are renumbered and then cleared.
                dgvBody.DataSource = gDBTable.Clone()
                dv = gDBTable.DefaultView
                dt = gDBTable.Clone()

                ' CD breaks ties, so customers sharing a postal code are numbered in customer-code
                ' order. For example, rows (ZIPCD 200, CD 5), (100, 9) and (100, 3) get SeqNo 1
                ' for (100, 3), 2 for (100, 9) and 3 for (200, 5).
                mstrSort = "ZIPCD, CD"
                dv.Sort = mstrSort

                rowNo = 0
                ' SeqNo is written into the source row before ImportRow copies it, so the new
                ' table holds 1..n in sorted order. SeqNo is not a sort key, so writing it does
                ' not move rows within the view during the loop.
                For Each rowView In dv
                    rowNo += 1
                    rowView.Row("SeqNo") = rowNo

                    dt.ImportRow(rowView.Row)
                Next

                ' ImportRow has already copied the values, so clearing the old table leaves dt
                ' intact. Any other reference to the old table object now sees it empty.
                gDBTable.Clear()

                ' The new table's rows are stored in the sorted order, and its default view
                ' carries no Sort.
                gDBTable = dt
                dgvBody.DataSource = gDBTable
                dgvBody.Refresh()

            End If


        Else
            rbn郵便番号順.ForeColor = Color.Black '黒色
        End If
    End Sub


    ''' <summary>
    ''' Same rebuild as the postal-code handler, keyed on KANA with CD as the tie-breaker. It stores
    ''' order 1.
    ''' </summary>
    Private Sub rbnフリガナ順_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnフリガナ順.CheckedChanged

        Dim dt As Data.DataTable
        Dim mstrSort As String
        Dim dv As Data.DataView
        Dim rowNo As Integer
        Dim rowView As DataRowView


        If rbnフリガナ順.Checked = True Then
            gint出力順位 = 1
            rbnフリガナ順.ForeColor = Color.Red '赤色
            If dgvBody.ColumnCount > 0 Then
                dgvBody.DataSource = gDBTable.Clone()
                dv = gDBTable.DefaultView
                dt = gDBTable.Clone()

                mstrSort = "KANA, CD"
                dv.Sort = mstrSort

                rowNo = 0
                For Each rowView In dv
                    rowNo += 1
                    rowView.Row("SeqNo") = rowNo

                    dt.ImportRow(rowView.Row)
                Next

                gDBTable.Clear()

                gDBTable = dt
                dgvBody.DataSource = gDBTable
                dgvBody.Refresh()

            End If


        Else
            rbnフリガナ順.ForeColor = Color.Black '黒色
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild keyed on CD alone. It stores order 2.
    ''' </summary>
    Private Sub rbn顧客No順_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn顧客No順.CheckedChanged

        Dim dt As Data.DataTable
        Dim mstrSort As String
        Dim dv As Data.DataView
        Dim rowNo As Integer
        Dim rowView As DataRowView


        If rbn顧客No順.Checked = True Then
            gint出力順位 = 2
            rbn顧客No順.ForeColor = Color.Red '赤色
            If dgvBody.ColumnCount > 0 Then
                dgvBody.DataSource = gDBTable.Clone()
                dv = gDBTable.DefaultView
                dt = gDBTable.Clone()

                mstrSort = "CD"
                dv.Sort = mstrSort

                rowNo = 0
                For Each rowView In dv
                    rowNo += 1
                    rowView.Row("SeqNo") = rowNo

                    dt.ImportRow(rowView.Row)
                Next

                gDBTable.Clear()

                gDBTable = dt
                dgvBody.DataSource = gDBTable
                dgvBody.Refresh()

            End If


        Else
            rbn顧客No順.ForeColor = Color.Black '黒色
        End If
    End Sub

    ''' <summary>
    ''' A lower and upper bound pair, both held as Long.
    ''' </summary>
    Public Structure FromTo
        Public FromData As Long
        Public ToData As Long
    End Structure

    ''' <summary>
    ''' A name plus 44 string item slots, numbered 01 to 44.
    ''' </summary>
    Public Structure XmlData
        Public Xml名称 As String
        Public Xml項目01 As String
        Public Xml項目02 As String
        Public Xml項目03 As String
        Public Xml項目04 As String
        Public Xml項目05 As String
        Public Xml項目06 As String
        Public Xml項目07 As String
        Public Xml項目08 As String
        Public Xml項目09 As String
        Public Xml項目10 As String
        Public Xml項目11 As String
        Public Xml項目12 As String
        Public Xml項目13 As String
        Public Xml項目14 As String
        Public Xml項目15 As String
        Public Xml項目16 As String
        Public Xml項目17 As String
        Public Xml項目18 As String
        Public Xml項目19 As String
        Public Xml項目20 As String
        Public Xml項目21 As String
        Public Xml項目22 As String
        Public Xml項目23 As String
        Public Xml項目24 As String
        Public Xml項目25 As String
        Public Xml項目26 As String
        Public Xml項目27 As String
        Public Xml項目28 As String
        Public Xml項目29 As String
        Public Xml項目30 As String
        Public Xml項目31 As String
        Public Xml項目32 As String
        Public Xml項目33 As String
        Public Xml項目34 As String
        Public Xml項目35 As String
        Public Xml項目36 As String
        Public Xml項目37 As String
        Public Xml項目38 As String
        Public Xml項目39 As String
        Public Xml項目40 As String
        Public Xml項目41 As String
        Public Xml項目42 As String
        Public Xml項目43 As String
        Public Xml項目44 As String
    End Structure

    ''' <summary>
    ''' Thirty header name slots, numbered 1 to 30.
    ''' </summary>
    Public Structure 帳票ヘッダー項目
        Public mstrHeaderNm1 As String
        Public mstrHeaderNm2 As String
        Public mstrHeaderNm3 As String
        Public mstrHeaderNm4 As String
        Public mstrHeaderNm5 As String
        Public mstrHeaderNm6 As String
        Public mstrHeaderNm7 As String
        Public mstrHeaderNm8 As String
        Public mstrHeaderNm9 As String
        Public mstrHeaderNm10 As String
        Public mstrHeaderNm11 As String
        Public mstrHeaderNm12 As String
        Public mstrHeaderNm13 As String
        Public mstrHeaderNm14 As String
        Public mstrHeaderNm15 As String
        Public mstrHeaderNm16 As String
        Public mstrHeaderNm17 As String
        Public mstrHeaderNm18 As String
        Public mstrHeaderNm19 As String
        Public mstrHeaderNm20 As String
        Public mstrHeaderNm21 As String
        Public mstrHeaderNm22 As String
        Public mstrHeaderNm23 As String
        Public mstrHeaderNm24 As String
        Public mstrHeaderNm25 As String
        Public mstrHeaderNm26 As String
        Public mstrHeaderNm27 As String
        Public mstrHeaderNm28 As String
        Public mstrHeaderNm29 As String
        Public mstrHeaderNm30 As String
    End Structure

    ''' <summary>
    ''' One Boolean flag followed by 22 criteria, each a FromTo range. Dates and amounts such as
    ''' 入会日付 and 期間買上額 are also held as Long bounds.
    ''' </summary>
    Public Structure 抽出条件
        Public 対象区分 As Boolean
        Public 郵便番号 As FromTo
        Public 加入店舗 As FromTo
        Public 担当者 As FromTo
        Public 地区 As FromTo
        Public ランク As FromTo
        Public 商圏 As FromTo
        Public 抽出リスト As FromTo
        Public 誕生月 As FromTo
        Public 性別 As FromTo
        Public 結婚 As FromTo
        Public 職業 As FromTo
        Public DM発行 As FromTo
        Public 入会日付 As FromTo
        Public 集計期間 As FromTo
        Public 最終来店日 As FromTo
        Public 期間買上額 As FromTo
        Public 自由区分1 As FromTo
        Public 自由区分2 As FromTo
        Public 自由区分3 As FromTo
        Public 自由区分4 As FromTo
        Public 自由区分5 As FromTo
        Public 自由区分6 As FromTo
    End Structure

End Class
