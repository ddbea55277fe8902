' Shows a modal dialog for entering a range as two non-negative whole numbers, a start and an end.
' The constructor's argument sets the default end value and also limits how many characters each
' field accepts. Buttons and function keys lead to three routines: Exited cancels, Cleared
' restores the defaults, and Selected validates both fields, checks that start does not exceed
' end, stores the values and closes with OK. IsValid is used both by each field's Validating
' handler and by the final check in Selected.
Option Strict On

''' <summary>
''' 範囲指定のダイアログを表します
''' </summary>
Public Class mFrm範囲指定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 入力が不正な場合のメッセージを表します
    ''' </summary>
    Private Shared ReadOnly TextNgMessage As String = "入力が正しくありません"
    ''' <summary>
    ''' 範囲指定が不正な場合のメッセージを表します
    ''' </summary>
    Private Shared ReadOnly RangeNgMessage As String = "範囲が正しくありません"

    ''' <summary>
    ''' 範囲の開始値
    ''' </summary>
    Private _fromValue As Long

    ''' <summary>
    ''' 範囲の終了値
    ''' </summary>
    Private _toValue As Long

    ''' <summary>
    ''' 初期表示、クリア時に表示する範囲の終了値
    ''' </summary>
    Private _DefaultToValue As Integer

    ''' <summary>
    ''' 範囲の開始値を取得します
    ''' </summary>
    Public Property FromValue() As Long
        Get
            Return Me._fromValue
        End Get
        Private Set(ByVal value As Long)
            Me._fromValue = value
            ' The private setter keeps the backing field and the text box showing the same value,
            ' so setting the value also updates what is on screen.
            Me.txtFrom.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' 範囲の終了値を取得します
    ''' </summary>
    Public Property ToValue() As Long
        Get
            Return Me._toValue
        End Get
        Private Set(ByVal value As Long)
            Me._toValue = value
            Me.txtTo.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' <see cref="mFrm範囲指定"/>のインスタンスを初期化します
    ''' </summary>
    ''' <param name="toValue">範囲の終了値に設定する初期値</param>
    Public Sub New(ByVal toValue As Integer)
        Me.InitializeComponent()

        ' KeyPreview lets OnKeyDown see the function keys before the focused text box handles
        ' them.
        With Me
            '　フォームのプロパティを設定します。
            .KeyPreview = True
            .StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D

            .Text = " "
        End With

        Me._DefaultToValue = toValue
        ' The digit count of the default end value caps both fields. For example, a toValue of 500
        ' gives "500", length 3, so entries up to 999 fit.
        Dim maxLength As Integer = toValue.ToString.Length

        Me.txtFrom.NnsMaxValue = Integer.MaxValue
        Me.txtFrom.NnsMinValue = 0
        Me.txtFrom.MaxLength = maxLength
        ' Negative input is turned off here, and NnsMinValue is 0, so only values of zero or more
        ' are accepted.
        Me.txtFrom.Nnsﾏｲﾅｽ = False

        Me.txtTo.NnsMaxValue = Integer.MaxValue
        Me.txtTo.NnsMinValue = 0
        Me.txtTo.MaxLength = maxLength
        Me.txtTo.Nnsﾏｲﾅｽ = False

        Me.FromValue = 0
        Me.ToValue = toValue
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Clearing Cancel lets the form close even when a field's Validating handler has just
        ' rejected its input. Without this, Exit or F1 could be blocked by a bad entry.
        e.Cancel = False
        MyBase.OnFormClosing(e)
    End Sub

    ''' <summary>
    ''' キーが押されたときのイベントを処理します
    ''' </summary>
    ''' <param name="e">イベント データを格納している <see cref="System.Windows.Forms.KeyEventArgs"></see></param>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyDown(e)

        Select Case e.KeyCode
            Case Windows.Forms.Keys.F1
                Me.Exited()
            Case Windows.Forms.Keys.F10
                Me.Cleared()
            Case Windows.Forms.Keys.F12
                Me.Selected()
            Case Windows.Forms.Keys.Enter
                ' Enter moves focus to the next control in tab order, wrapping past the last one,
                ' so it does not confirm the dialog.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Case Else
        End Select
    End Sub

#Region " イベントハンドラ定義 "

    ''' <summary>
    ''' ボタンがクリックされたときイベントを処理する
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Exited()
    End Sub

    ''' <summary>
    ''' ボタンがクリックされたときイベントを処理する
    ''' </summary>
    Private Sub cmdクリア_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdクリア.Click
        Me.Cleared()
    End Sub

    ''' <summary>
    ''' ボタンがクリックされたときイベントを処理する
    ''' </summary>
    Private Sub cmd選択_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd選択.Click
        Me.Selected()
    End Sub

    ''' <summary>
    ''' Textが検証されたとき、検証結果に応じたイベントを処理する
    ''' </summary>
    Private Sub text_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTo.Validating, txtFrom.Validating
        Dim nnstxt As NnsTextBox.NnsTextBox = DirectCast(sender, NnsTextBox.NnsTextBox)
        If Not Me.IsValid(nnstxt) Then
            Me.ShowErrorMessage(TextNgMessage)
            ' Cancelling the event keeps focus in the rejected field until its text becomes valid.
            e.Cancel = True
        End If
    End Sub

#End Region

#Region " 内部処理 "

    ''' <summary>
    ''' フォームを閉じ、入力をキャンセルします
    ''' </summary>
    Private Sub Exited()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 入力をクリアにします
    ''' </summary>
    Private Sub Cleared()
        ' Reset goes through the property setters, so both text boxes are redrawn with 0 and the
        ' constructor's default end value.
        Me.FromValue = 0
        Me.ToValue = Me._DefaultToValue
        Me.txtFrom.Focus()
        Me.txtFrom.SelectAll()
    End Sub

    ''' <summary>
    ''' 入力を確定してフォームを閉じます
    ''' </summary>
    Private Sub Selected()
        ' 入力チェック
        For Each t As NnsTextBox.NnsTextBox In New NnsTextBox.NnsTextBox() {Me.txtFrom, Me.txtTo}
            ' Fields are checked in order, start first. Only the first invalid field gets the
            ' message and the focus.
            If Not Me.IsValid(t) Then
                Me.ShowErrorMessage(TextNgMessage)
                t.Focus()
                t.SelectAll()
                Return
            End If
        Next

        Dim from As Long = CLng(Me.txtFrom.Text)
        Dim to_value As Long = CLng(Me.txtTo.Text)
        ' Equal start and end values are allowed. For example, from 20 and to 10 fails here, and
        ' focus returns to the start field.
        If from > to_value Then
            Me.ShowErrorMessage(RangeNgMessage)
            Me.txtFrom.Focus()
            Me.txtFrom.SelectAll()
            Return
        End If
        ' The backing fields are written directly because the text boxes already hold these
        ' values. FromValue and ToValue change only when the input passes every check.
        Me._fromValue = from
        Me._toValue = to_value

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' 指定されたテキストボックスの入力が有効かどうかを検証します
    ''' </summary>
    ''' <param name="target">検証を行うデータを格納しているテキストボックス</param>
    ''' <returns>
    ''' <c>True</c>：入力が有効。<br/>
    ''' <c>False</c>：入力が無効。
    ''' </returns>
    Private Function IsValid(ByVal target As NnsTextBox.NnsTextBox) As Boolean
        ' Blank or whitespace-only text is rewritten to "0" in the box itself, so an empty field
        ' counts as zero.
        If String.IsNullOrWhiteSpace(target.Text) Then
            target.Text = "0"
        End If
        Dim result As Long
        ' The parsed value is converted with CDec before it is compared with the field's
        ' NnsMinValue and NnsMaxValue bounds. Text that does not parse as a Long, such as "abc" or
        ' a number that is too long, returns False.
        If Long.TryParse(target.Text, result) AndAlso (CDec(result) >= target.NnsMinValue) AndAlso (CDec(result) <= target.NnsMaxValue) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' エラーメッセージを表示する
    ''' </summary>
    Private Sub ShowErrorMessage(ByVal message As String)
        System.Windows.Forms.MessageBox.Show(message)
    End Sub

#End Region

End Class
