''' <summary>
''' Holds the range dialog of key 12 and tells which rows of the list lie in its range.
''' </summary>
Public Class 範囲指定条件
    Public frm As mFrm範囲指定

    ''' <summary>
    ''' True when the row's number (SeqNo, as the list shows it) lies in FromValue to ToValue, both
    ''' ends included.
    ''' </summary>
    Public Function Fnc範囲内(ByVal row As DataRow) As Boolean
        Return CLng(row("SeqNo")) >= frm.FromValue AndAlso CLng(row("SeqNo")) <= frm.ToValue
    End Function
End Class
