' Replacement for the customer-master array update clsKMF配列.mclsKMF配列, which can't be had:
' writes the points of each customer held in the arrays to its KMF row, in the given transaction.
Imports Oracle.DataAccess.Client

Namespace clsKMF配列

    Public Class mclsKMF配列
        Public mintKAISYA() As Integer
        Public mlngCCD() As Long
        Public mintPOINT() As Integer
        Public mintZENPOINT() As Integer
        Public mintHENDATE() As Integer
        Public mintKOSDATE() As Integer
        Public mintKOSTIME() As Integer
        Public mintTNMTNO() As Integer
        Public mstrPGMID() As String
        Public gintMax As Integer
        Public mtrnOracle As OracleTransaction
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public Sub SubKMF配列_Clear_顧客前POINT()
            Erase mintKAISYA, mlngCCD, mintPOINT, mintZENPOINT, mintHENDATE, mintKOSDATE, mintKOSTIME, mintTNMTNO, mstrPGMID
            gintMax = 0
        End Sub

        Public Sub SubKMF配列_ReDim_顧客前POINT(ByVal intUpper As Integer)
            ReDim mintKAISYA(intUpper), mlngCCD(intUpper), mintPOINT(intUpper), mintZENPOINT(intUpper),
                mintHENDATE(intUpper), mintKOSDATE(intUpper), mintKOSTIME(intUpper), mintTNMTNO(intUpper), mstrPGMID(intUpper)
        End Sub

        ''' <summary>
        ''' Updates the first gintMax customers by company and CCD; False on a failure, the caller
        ''' rolling back its transaction.
        ''' </summary>
        Public Function FncKMF_UpDate配列_顧客前POINT() As Boolean
            Dim i As Integer
            Try
                For i = 0 To gintMax - 1
                    Dim cmd As New OracleCommand("UPDATE KMF SET POINT = :POINT, ZENPOINT = :ZENPOINT, HENDATE = :HENDATE," &
                        " KOSDATE = :KOSDATE, KOSTIME = :KOSTIME, TNMTNO = :TNMTNO, PGMID = :PGMID" &
                        " WHERE KAISYA = :KAISYA AND CCD = :CCD", mcnnMate)
                    cmd.Transaction = mtrnOracle
                    cmd.Parameters.Add(New OracleParameter("POINT", mintPOINT(i)))
                    cmd.Parameters.Add(New OracleParameter("ZENPOINT", mintZENPOINT(i)))
                    cmd.Parameters.Add(New OracleParameter("HENDATE", mintHENDATE(i)))
                    cmd.Parameters.Add(New OracleParameter("KOSDATE", mintKOSDATE(i)))
                    cmd.Parameters.Add(New OracleParameter("KOSTIME", mintKOSTIME(i)))
                    cmd.Parameters.Add(New OracleParameter("TNMTNO", mintTNMTNO(i)))
                    cmd.Parameters.Add(New OracleParameter("PGMID", mstrPGMID(i)))
                    cmd.Parameters.Add(New OracleParameter("KAISYA", mintKAISYA(i)))
                    cmd.Parameters.Add(New OracleParameter("CCD", mlngCCD(i)))
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR(If(mstrPGMID Is Nothing OrElse i > UBound(mstrPGMID), "", mstrPGMID(i)), "KMF UPDATE", ex)
                Return False
            End Try
        End Function
    End Class

End Namespace
