' Stand-in for OLE DB and its database engine, which Mono does not have: the members of
' System.Data.OleDb that src/ calls, handing on to Mono.Data.Sqlite on the file that the
' connection string's Data Source names. The Provider is not read.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Conexao As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim partes As New DbConnectionStringBuilder()
            partes.ConnectionString = connectionString
            Conexao = New SqliteConnection("Data Source=" & CStr(partes("Data Source")) & ";Version=3")
        End Sub

        Public Sub Open()
            Conexao.Open()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Comando As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            ' Passing Nothing as connection throws NullReferenceException here, whereas the real
            ' OleDbCommand accepts it and lets a connection be set later.
            Comando = New SqliteCommand(cmdText, connection.Conexao)
            Parameters = New OleDbParameterCollection(Comando)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Comando.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Comando.ExecuteReader())
        End Function
    End Class

    ' OLE DB binds parameters by their order in the text (?), not by their names.
    Public Class OleDbParameterCollection
        Private ReadOnly Comando As SqliteCommand

        Friend Sub New(ByVal comando As SqliteCommand)
            Me.Comando = comando
        End Sub

        ''' <summary>
        ''' This stub's AddWithValue returns nothing, unlike the real one, which returns the
        ''' OleDbParameter it adds.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Comando.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Leitor As SqliteDataReader

        Friend Sub New(ByVal leitor As SqliteDataReader)
            Me.Leitor = leitor
        End Sub

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Leitor.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Leitor(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Leitor(name)
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return Leitor.GetName(ordinal)
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return Leitor.GetString(ordinal)
        End Function

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Leitor.IsDBNull(ordinal)
        End Function

        Public Function Read() As Boolean
            Return Leitor.Read()
        End Function

        Public Sub Close()
            Leitor.Close()
        End Sub
    End Class

End Namespace
