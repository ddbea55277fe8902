' Stand-in for the Oracle client (namespace Oracle.DataAccess.Client). The Oracle client and
' server can't be had here, so these classes hand the program's SQL on to MariaDB through
' MySqlConnector. Only the members that the program and the other replacements call are here.
' The SQL is passed on as written, except that an ideographic space (U+3000) outside quoted text
' is read as a space, as the Oracle server reads it, and :NAME placeholders become @NAME.
Imports System.Data.Common
Imports System.Text
Imports MySqlConnector

Namespace Oracle.DataAccess.Client

    Public Class OracleConnection
        Friend ReadOnly Inner As New MySqlConnection

        Public Property ConnectionString As String
            Get
                Return Inner.ConnectionString
            End Get
            Set(value As String)
                Inner.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' The transaction gets MariaDB's default isolation level, repeatable read unless the
        ''' server is set otherwise, whereas ODP.NET's BeginTransaction without arguments starts a
        ''' read-committed one.
        ''' </summary>
        Public Function BeginTransaction() As OracleTransaction
            Return New OracleTransaction(Inner.BeginTransaction())
        End Function
    End Class

    Public Class OracleTransaction
        Friend ReadOnly Inner As MySqlTransaction

        Friend Sub New(trn As MySqlTransaction)
            Inner = trn
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OracleCommand
        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public Property Transaction As OracleTransaction
        ''' <summary>
        ''' A plain list, so only built OracleParameter objects can be added, unlike ODP.NET's
        ''' OracleParameterCollection, whose Add also takes a name with a type or a value.
        ''' </summary>
        Public ReadOnly Property Parameters As New List(Of OracleParameter)

        Public Sub New()
        End Sub

        Public Sub New(sql As String, conn As OracleConnection)
            CommandText = sql
            Connection = conn
        End Sub

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(MakeCommand().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd = MakeCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd = MakeCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Private Function MakeCommand() As MySqlCommand
            Dim cmd As New MySqlCommand(ToMariaDB(CommandText), Connection.Inner)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Inner
            For Each p In Parameters
                ' Parameters are bound by name, with any leading colon dropped, whereas ODP.NET's
                ' OracleCommand binds them by position unless BindByName is set.
                cmd.Parameters.AddWithValue("@" & p.ParameterName.TrimStart(":"c), p.Value)
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Outside quoted text, U+3000 becomes a space and ":NAME" becomes "@NAME".
        ''' </summary>
        Friend Shared Function ToMariaDB(sql As String) As String
            Dim sb As New StringBuilder(sql.Length)
            Dim quote As Char = Nothing
            For i = 0 To sql.Length - 1
                Dim c = sql(i)
                If quote <> Nothing Then
                    If c = quote Then quote = Nothing
                ElseIf c = "'"c OrElse c = """"c Then
                    quote = c
                ElseIf c = ChrW(&H3000) Then
                    c = " "c
                ElseIf c = ":"c AndAlso i + 1 < sql.Length AndAlso (Char.IsLetter(sql(i + 1)) OrElse sql(i + 1) = "_"c) Then
                    c = "@"c
                End If
                sb.Append(c)
            Next
            Return sb.ToString()
        End Function
    End Class

    ''' <summary>
    ''' A real data reader over MariaDB's, so that DataTable.Load takes it.
    ''' </summary>
    Public Class OracleDataReader
        Inherits DbDataReader
        Private ReadOnly Inner As MySqlDataReader

        Friend Sub New(reader As MySqlDataReader)
            Inner = reader
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return Inner.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Inner.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Inner.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public Overrides Sub Close()
            Inner.Close()
        End Sub
        Public Overrides Function GetSchemaTable() As DataTable
            Return Inner.GetSchemaTable()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return Inner.NextResult()
        End Function
        Public Overrides Function Read() As Boolean
            Return Inner.Read()
        End Function
        Public Overrides Function GetBoolean(i As Integer) As Boolean
            Return Inner.GetBoolean(i)
        End Function
        Public Overrides Function GetByte(i As Integer) As Byte
            Return Inner.GetByte(i)
        End Function
        Public Overrides Function GetBytes(i As Integer, fieldOffset As Long, buffer() As Byte, bufferoffset As Integer, length As Integer) As Long
            Return Inner.GetBytes(i, fieldOffset, buffer, bufferoffset, length)
        End Function
        Public Overrides Function GetChar(i As Integer) As Char
            Return Inner.GetChar(i)
        End Function
        Public Overrides Function GetChars(i As Integer, fieldoffset As Long, buffer() As Char, bufferoffset As Integer, length As Integer) As Long
            Return Inner.GetChars(i, fieldoffset, buffer, bufferoffset, length)
        End Function
        Public Overrides Function GetDataTypeName(i As Integer) As String
            Return Inner.GetDataTypeName(i)
        End Function
        Public Overrides Function GetDateTime(i As Integer) As DateTime
            Return Inner.GetDateTime(i)
        End Function
        Public Overrides Function GetDecimal(i As Integer) As Decimal
            Return Inner.GetDecimal(i)
        End Function
        Public Overrides Function GetDouble(i As Integer) As Double
            Return Inner.GetDouble(i)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Inner.GetEnumerator()
        End Function
        Public Overrides Function GetFieldType(i As Integer) As Type
            Return Inner.GetFieldType(i)
        End Function
        Public Overrides Function GetFloat(i As Integer) As Single
            Return Inner.GetFloat(i)
        End Function
        Public Overrides Function GetGuid(i As Integer) As Guid
            Return Inner.GetGuid(i)
        End Function
        Public Overrides Function GetInt16(i As Integer) As Short
            Return Inner.GetInt16(i)
        End Function
        Public Overrides Function GetInt32(i As Integer) As Integer
            Return Inner.GetInt32(i)
        End Function
        Public Overrides Function GetInt64(i As Integer) As Long
            Return Inner.GetInt64(i)
        End Function
        Public Overrides Function GetName(i As Integer) As String
            Return Inner.GetName(i)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return Inner.GetOrdinal(name)
        End Function
        Public Overrides Function GetString(i As Integer) As String
            Return Inner.GetString(i)
        End Function
        Public Overrides Function GetValue(i As Integer) As Object
            Return Inner.GetValue(i)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Return Inner.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(i As Integer) As Boolean
            Return Inner.IsDBNull(i)
        End Function
    End Class

End Namespace
