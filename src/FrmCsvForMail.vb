''' <summary>
''' Writes the mail CSV of key 24 to the file it is given, in Shift_JIS: one line per ticked
''' customer of gDBTable (SEL = 1) whose mobile mail is not blank, with the customer number, the
''' name and the mobile mail. It shows its progress on its key panel and closes itself when done.
''' </summary>
Public Class FrmCsvForMail
    Inherits System.Windows.Forms.Form

    Friend WithEvents CntFP As New cntFkeyPanel86.cntFkeyPanel86 With {.Dock = DockStyle.Fill}
    Private ReadOnly mstrFileName As String

    Public Sub New(ByVal strFileName As String)
        mstrFileName = strFileName
        Me.Text = "メール用ＣＳＶ"
        Me.ClientSize = New Size(803, 91)
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(CntFP)
    End Sub

    Private Sub FrmCsvForMail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim strCD As String = mudt項目情報(C_顧客番号).strData.Trim
        Dim strNM As String = mudt項目情報(C_顧客氏名).strData.Trim
        Dim strMail As String = mudt項目情報(C_携帯ﾒｰﾙ).strData.Trim
        Dim intCnt As Integer = 0

        CntFP.mcntFPstrMsg = "ＣＳＶファイル作成中・・・"
        CntFP.cntsubFP_Disp(5)
        CntFP.mcntFPintPbar(0) = gDBTable.Rows.Count
        Using sw As New IO.StreamWriter(mstrFileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
            sw.NewLine = vbCrLf
            For Each dr As DataRow In gDBTable.Rows
                intCnt += 1
                CntFP.mcntFPintPbar(1) = intCnt
                CntFP.cntsubFP_Disp(6)
                If CInt(dr("SEL")) = 1 AndAlso Trim(dr(strMail).ToString) <> "" Then
                    sw.WriteLine(dr(strCD).ToString & "," & Trim(dr(strNM).ToString) & "," & Trim(dr(strMail).ToString))
                End If
            Next
        End Using
        Me.Close()
    End Sub

End Class
