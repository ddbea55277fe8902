' Replacement for the maker's header panel cntHaedPanel86.cntHeadPanel86, a user control that
' can't be had: it shows the title held in mcntHP_NAME(0).
Namespace cntHaedPanel86

    Public Class cntHeadPanel86
        Inherits UserControl

        Public mcntHP_NAME(0) As String
        Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
            .BackColor = Color.Blue, .ForeColor = Color.Yellow, .Font = New Font(FontFamily.GenericSansSerif, 15.75!, FontStyle.Bold)}

        Public Sub New()
            Controls.Add(lblTitle)
        End Sub

        Public Sub mcntHP_Init()
            mcntHP_NAME(0) = ""
            lblTitle.Text = ""
        End Sub

        Public Sub mcntHP_Disp()
            lblTitle.Text = mcntHP_NAME(0)
        End Sub
    End Class

End Namespace
