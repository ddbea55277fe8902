' Replacement for the option-name lookup clsSNAME.mclsSNAME, which can't be had: reads one row of
' the option-name table SNAME (company, main code, sub code) into mudtSNAME(0).
Imports Oracle.DataAccess.Client

Namespace clsSNAME

    Public Class mclsSNAME
        Public Structure SNAME
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mdecVALUE1 As Decimal
            Public mstrNM2 As String
        End Structure

        Public mudtSNAME(0) As SNAME
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ''' <summary>
        ''' False when the table has no row for the company, main and sub code given.
        ''' </summary>
        Public Function fncその他名_get() As Boolean
            Dim cmd As New OracleCommand("SELECT VALUE1, NM2 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("KAISYA", mudtSNAME(0).mintKAISYA))
            cmd.Parameters.Add(New OracleParameter("MAIN", mudtSNAME(0).mintMAIN))
            cmd.Parameters.Add(New OracleParameter("SUB", mudtSNAME(0).mlngSUB))
            Try
                Using rd = cmd.ExecuteReader()
                    If Not rd.Read() Then Return False
                    mudtSNAME(0).mdecVALUE1 = If(rd.IsDBNull(0), 0D, CDec(rd(0)))
                    mudtSNAME(0).mstrNM2 = If(rd.IsDBNull(1), "", CStr(rd(1)))
                    Return True
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("fncその他名_get", mudtSNAME(0).mlngSUB.ToString, ex)
                Return False
            End Try
        End Function
    End Class

End Namespace
