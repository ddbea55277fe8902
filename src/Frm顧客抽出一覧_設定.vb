''' <summary>
''' Sets up a function-key panel with F1, F3 and F12 when the form is shown, copies the enabled
''' flags into Fkey, then asks for a password and closes the form if it differs from
''' gintIniSuperPassWord. F1 to F12 presses become numbers 1 to 12 passed to CntFP, whose
''' cntFkey_Down event returns to CntFP_cntFkey_Down, where F1 closes the form.
''' </summary>
Public Class Frm顧客抽出一覧_設定
    Private Fkey(24) As Boolean
    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F実行 As Integer = 12

    Private Sub Frm顧客抽出一覧_設定_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        With CntFP
            .mcntFP_Init()

            .mcntFPintF_FUNC(0) = True
            .mcntFPintF_FUNC(F終了) = True        'F1
            .mcntFPstrL_NAME(F終了) = "F1"
            .mcntFPstrB_NAME(F終了) = "終了"
            .mcntFPcolBColor(F終了) = Color.LightCoral
            .mcntFPcolFColor(F終了) = Color.Black

            .mcntFPintF_FUNC(F中止) = True        'F3
            .mcntFPstrL_NAME(F中止) = "F3"
            .mcntFPstrB_NAME(F中止) = "中止"
            .mcntFPcolBColor(F中止) = Color.LightPink
            .mcntFPcolFColor(F中止) = Color.Red

            .mcntFPintF_FUNC(F実行) = True        'F12
            .mcntFPstrL_NAME(F実行) = "F12"
            .mcntFPstrB_NAME(F実行) = "実行"
            .mcntFPcolBColor(F実行) = Color.WhiteSmoke
            .mcntFPcolFColor(F実行) = Color.DarkGreen

        End With

        ' Slot 0 of Fkey is left unset; flags 1 to 24 are copied after the panel setup so they
        ' match what was configured.
        For intI = 1 To 24
            Fkey(intI) = CntFP.mcntFPintF_FUNC(intI)
        Next
        CntFP.cntsubFP_Disp(1)
        Call sub処理開始()
    End Sub
    Private Sub Frm顧客抽出一覧_設定_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' Function key codes are consecutive, so F3 gives 3 and F12 gives 12.
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    Private Sub CntFP_cntFkey_Down(e As Integer) Handles CntFP.cntFkey_Down
        Select Case True
            Case e = F終了
                Me.Close()
            Case e = F中止
            Case e = F実行
        End Select
    End Sub

    Private Sub sub処理開始()
        gobjPassWord.ShowDialog()
        If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
            MsgBox("パスワードが違います。処理を終了します。")
            Me.Close()
        End If
    End Sub
End Class
