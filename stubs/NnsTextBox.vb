' Replacements for the maker's input boxes NnsTextBox.NnsTextBox and WelvolorTextBox.WelvolorTextBox,
' which can't be had: text boxes that carry the settings the forms' designers give them.
Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox

        Public Enum CHAR_MODE
            ALL_OK
            [Byte]
            GeneralChar
            NUM
            NUMBER_CHAR
            ﾊﾝｶｸ
        End Enum

        Public Enum USE_MODE
            COMMON_MODE
            DISP_NUMBER_SINGLE
            NUMBER_ALOW
            NUM_MODE
            PC_ONLY
            半角数字
        End Enum

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsMode As USE_MODE
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean
    End Class

End Namespace

Namespace WelvolorTextBox

    Public Class WelvolorTextBox
        Inherits NnsTextBox.NnsTextBox
    End Class

End Namespace
