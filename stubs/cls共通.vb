' Replacement for the maker's shared classes cls共通.mCls日付管理 (date range, age) and
' cls共通.mFrmPassWord (password dialog), which can't be had.
Namespace cls共通

    Public Class mCls日付管理
        Public mintStartDate As Integer
        Public mintEndDate As Integer
        Public mint年齢年 As Integer

        ''' <summary>
        ''' mint年齢年: the whole years from mintStartDate to mintEndDate (yyyyMMdd).
        ''' </summary>
        Public Sub Fnc日付範囲取得()
            mint年齢年 = mintEndDate \ 10000 - mintStartDate \ 10000
            If mintEndDate Mod 10000 < mintStartDate Mod 10000 Then mint年齢年 -= 1
        End Sub
    End Class

    ''' <summary>
    ''' Asks for the password; mintPassWord is 0 when nothing is typed or the dialog is cancelled.
    ''' </summary>
    Public Class mFrmPassWord
        Inherits Form
        Public mintPassWord As Integer
        Friend WithEvents txtPassWord As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(12, 12), .Width = 200}
        Friend WithEvents cmdOK As New Button With {.Text = "OK", .Location = New Point(12, 44), .DialogResult = DialogResult.OK}
        Friend WithEvents cmdCancel As New Button With {.Text = "キャンセル", .Location = New Point(112, 44), .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "パスワード"
            ClientSize = New Size(224, 80)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Controls.AddRange(New Control() {txtPassWord, cmdOK, cmdCancel})
            AcceptButton = cmdOK
            CancelButton = cmdCancel
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            mintPassWord = 0
            txtPassWord.Text = ""
            txtPassWord.Focus()
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            MyBase.OnFormClosed(e)
            If DialogResult <> DialogResult.OK OrElse Not Integer.TryParse(txtPassWord.Text, mintPassWord) Then mintPassWord = 0
        End Sub
    End Class

End Namespace
