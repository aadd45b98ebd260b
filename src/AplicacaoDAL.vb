Imports System.Data.OleDb
Public Class AplicacaoDAL
    ''' <summary>
    ''' Opened once by AbrirConexao when the instance is built; every method below runs on this
    ''' connection.
    ''' </summary>
    Dim con As OleDbConnection = AbrirConexao()

    Public Function Selecionar() As OleDbDataReader
        ' The reader comes back open; the caller reads and closes it.
        Return CriarComando(con, "SELECT aplicacaoid, nome, descricao FROM aplicacoes").ExecuteReader()
    End Function

    Public Function Procurar(ByVal codigo As Integer) As OleDbDataReader
        Return CriarComando(con, "SELECT aplicacaoid, nome, descricao FROM aplicacoes WHERE aplicacaoid = ?", codigo).ExecuteReader()
    End Function

    Public Sub cadastraAplicacao(ByVal nome As String, ByVal descricao As String)
        ' Values bind by position, following the ? marks: nome, then descricao.
        CriarComando(con, "INSERT INTO aplicacoes (nome, descricao) VALUES (?, ?)", nome, descricao).ExecuteNonQuery()
    End Sub

    Public Sub alterarAplicacao(ByVal nome As String, ByVal descricao As String, ByVal aplicacaoid As Integer)
        ' aplicacaoid goes last because its ? is last, in the WHERE clause.
        CriarComando(con, "UPDATE aplicacoes SET nome = ?, descricao = ? WHERE aplicacaoid = ?", nome, descricao, aplicacaoid).ExecuteNonQuery()
    End Sub

    Public Sub excluirAplicacao(ByVal aplicacaoid As Integer)
        CriarComando(con, "DELETE FROM aplicacoes WHERE aplicacaoid = ?", aplicacaoid).ExecuteNonQuery()
    End Sub
End Class
