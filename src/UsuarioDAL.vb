Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text
Public Class UsuarioDAL
    ''' <summary>
    ''' Opened once by AbrirConexao when the instance is built; every command below runs on it.
    ''' </summary>
    Dim con As OleDbConnection = AbrirConexao()

    Public Function Selecionar() As OleDbDataReader
        Return CriarComando(con, "SELECT usuarioid, nome, cargo FROM usuarios").ExecuteReader()
    End Function

    Public Function Procurar(ByVal codigo As Integer) As OleDbDataReader
        Return CriarComando(con, "SELECT usuarioid, nome, cargo, senha FROM usuarios WHERE usuarioid = ?", codigo).ExecuteReader()
    End Function

    Public Function ProcurarPorNome(ByVal nome As String) As Boolean
        Dim dados As OleDbDataReader = CriarComando(con, "SELECT usuarioid FROM usuarios WHERE nome = ?", nome).ExecuteReader()
        ' True if at least one row matches, so a repeated name still gives True; the reader is
        ' closed before returning.
        ProcurarPorNome = dados.Read()
        dados.Close()
    End Function

    ' SHA-256 da senha em hexadecimal: a senha nunca é gravada.
    Public Function gerarHashSenha(ByVal senha As String) As String
        Dim hash() As Byte = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(senha))
        ' Dashes from BitConverter's "AB-0F-..." form are removed and case lowered, so the 32 hash
        ' bytes become 64 lowercase hex digits.
        Return BitConverter.ToString(hash).Replace("-", "").ToLower()
    End Function

    Public Sub cadastraUsuario(ByVal nome As String, ByVal cargo As String, ByVal senha As String)
        ' senha is stored exactly as given, with no hashing here.
        CriarComando(con, "INSERT INTO usuarios (nome, cargo, senha) VALUES (?, ?, ?)", nome, cargo, senha).ExecuteNonQuery()
    End Sub

    Public Sub alterarUsuario(ByVal nome As String, ByVal cargo As String, ByVal senha As String, ByVal usuarioid As Integer)
        ' Every column is overwritten, senha included, so keeping the old password means passing
        ' its stored hash again.
        CriarComando(con, "UPDATE usuarios SET nome = ?, cargo = ?, senha = ? WHERE usuarioid = ?", nome, cargo, senha, usuarioid).ExecuteNonQuery()
    End Sub

    Public Sub excluirUsuario(ByVal usuarioid As Integer)
        CriarComando(con, "DELETE FROM usuarios WHERE usuarioid = ?", usuarioid).ExecuteNonQuery()
    End Sub
End Class
