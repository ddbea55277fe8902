' Replacement for the maker's function-key panel cntFkeyPanel86.cntFkeyPanel86, a user control
' that can't be had: one button for each enabled key 1 to 24, a message line and a progress bar.
' A click on an enabled button, or cntFkey_Down_Chk of an enabled key, raises cntFkey_Down.
Namespace cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits UserControl

        Public Event cntFkey_Down(ByVal e As Integer)

        ''' <summary>Slot 0 enables the panel, slots 1 to 24 the keys.</summary>
        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""
        ''' <summary>(0) the maximum, (1) the value.</summary>
        Public mcntFPintPbar(1) As Integer

        Private ReadOnly cmdKey(24) As Button
        Private ReadOnly lblMsg As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly pbar As New ProgressBar With {.Dock = DockStyle.Right, .Width = 160}
        Private ReadOnly pnlMsg As New Panel With {.Dock = DockStyle.Bottom, .Height = 18}

        Public Sub New()
            For i = 1 To 24
                cmdKey(i) = New Button With {.Tag = i, .Visible = False, .Font = New Font(Font.FontFamily, 8.0!)}
                AddHandler cmdKey(i).Click, Sub(s, a) cntFkey_Down_Chk(CInt(CType(s, Button).Tag))
                Controls.Add(cmdKey(i))
            Next
            pnlMsg.Controls.Add(lblMsg)
            pnlMsg.Controls.Add(pbar)
            Controls.Add(pnlMsg)
            mcntFP_Init()
        End Sub

        Public Sub mcntFP_Init()
            For i = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = "F" & i
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
        End Sub

        ''' <summary>1 redraws the buttons, 5 the message, 6 the progress bar.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1
                    For i = 1 To 24
                        With cmdKey(i)
                            .Text = mcntFPstrL_NAME(i) & vbCrLf & mcntFPstrB_NAME(i)
                            .BackColor = mcntFPcolBColor(i)
                            .ForeColor = mcntFPcolFColor(i)
                            .Visible = mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(i)
                        End With
                    Next
                Case 5
                    lblMsg.Text = mcntFPstrMsg
                Case 6
                    pbar.Maximum = Math.Max(mcntFPintPbar(0), 0)
                    pbar.Value = Math.Min(Math.Max(mcntFPintPbar(1), 0), pbar.Maximum)
            End Select
            Refresh()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w = Math.Max(ClientSize.Width \ 12, 20)
            Dim h = Math.Max((ClientSize.Height - pnlMsg.Height) \ 2, 20)
            For i = 1 To 24
                cmdKey(i)?.SetBounds(((i - 1) Mod 12) * w, ((i - 1) \ 12) * h, w, h)
            Next
        End Sub

        ''' <summary>Raises cntFkey_Down for an enabled key; a disabled key raises nothing.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey >= 1 AndAlso intKey <= 24 AndAlso mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
            End If
        End Sub
    End Class

End Namespace
