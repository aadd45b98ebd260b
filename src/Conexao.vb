Imports System.Data.OleDb
Module Conexao
    ' O banco de dados fica na pasta do programa.
    Private ReadOnly strConexao As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SistemaControleAcesso.db")

    Public Function AbrirConexao() As OleDbConnection
        Dim con As New OleDbConnection(strConexao)
        con.Open()
        Return con
    End Function

    ' Os valores entram como parâmetros (?), na ordem em que aparecem no comando.
    Public Function CriarComando(ByVal con As OleDbConnection, ByVal sql As String, ByVal ParamArray valores() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand(sql, con)
        For Each valor As Object In valores
            cmd.Parameters.AddWithValue("?", valor)
        Next
        Return cmd
    End Function
End Module
