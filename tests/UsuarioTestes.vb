''' <summary>
''' Exercises UsuarioDAL with frmUsuarios: Listar fills the ListView and then colours it, and ids
''' for Procurar, alterarUsuario and excluirUsuario are read from an item's Text. BancoNovo's
''' constructor runs before these field initializers, so the database is rebuilt before UsuarioDAL
''' opens its connection. Colours are expected to alternate Aqua, LightGreen from the first item,
''' and to restart at Aqua after a deletion and refill. Some tests store plain strings such as "h1"
''' as senha, since the DAL saves whatever it is given; another checks that Procurar returns the
''' gerarHashSenha value. ProcurarPorNome must find only the new name after a rename.
''' </summary>
Public Class UsuarioTestes
    Inherits BancoNovo

    Dim frm As New frmUsuarios
    Dim acc As New UsuarioDAL
    Dim lv As New ListView

    Private Sub Listar()
        frm.PreencheListView(lv)
        frm.AlternarCoresdeFundo(lv, Color.Aqua, Color.LightGreen)
    End Sub

    <Fact>
    Public Sub ListaTodosEmCoresAlternadas()
        acc.cadastraUsuario("ana", "gerente", acc.gerarHashSenha("1"))
        acc.cadastraUsuario("bia", "analista", acc.gerarHashSenha("2"))
        Listar()
        Assert.Equal({"usuarioid", "nome", "cargo"}, lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        Assert.Equal(2, lv.Items.Count)
        Assert.Equal("bia", lv.Items(1).SubItems(1).Text)
        Assert.Equal("analista", lv.Items(1).SubItems(2).Text)
        Assert.Equal(Color.Aqua, lv.Items(0).BackColor)
        Assert.Equal(Color.LightGreen, lv.Items(1).BackColor)
    End Sub

    <Fact>
    Public Sub IncluiComSenhaEmHashEProcuraPelaLinha()
        acc.cadastraUsuario("ana", "gerente", acc.gerarHashSenha("segredo"))
        Listar()
        Dim dados = acc.Procurar(CInt(lv.Items(0).Text))
        Assert.True(dados.Read())
        Assert.Equal("ana", dados("nome"))
        Assert.Equal("gerente", dados("cargo"))
        Assert.Equal(acc.gerarHashSenha("segredo"), dados("senha"))
        dados.Close()
    End Sub

    <Fact>
    Public Sub AlteraOUsuario()
        acc.cadastraUsuario("ana", "gerente", "h1")
        Listar()
        acc.alterarUsuario("carla", "diretora", "h2", CInt(lv.Items(0).Text))
        Listar()
        Assert.Equal("carla", lv.Items(0).SubItems(1).Text)
        Assert.Equal("diretora", lv.Items(0).SubItems(2).Text)
        Assert.True(acc.ProcurarPorNome("carla"))
        Assert.False(acc.ProcurarPorNome("ana"))
    End Sub

    <Fact>
    Public Sub ExcluiOUsuario()
        acc.cadastraUsuario("ana", "gerente", "h1")
        acc.cadastraUsuario("bia", "analista", "h2")
        Listar()
        acc.excluirUsuario(CInt(lv.Items(0).Text))
        Listar()
        Assert.Equal(1, lv.Items.Count)
        Assert.Equal("bia", lv.Items(0).SubItems(1).Text)
        Assert.Equal(Color.Aqua, lv.Items(0).BackColor)
    End Sub

    <Fact>
    Public Sub HashEhSempreOMesmoENuncaASenha()
        Assert.Equal(acc.gerarHashSenha("segredo"), acc.gerarHashSenha("segredo"))
        Assert.NotEqual("segredo", acc.gerarHashSenha("segredo"))
        Assert.NotEqual(acc.gerarHashSenha("segredo"), acc.gerarHashSenha("segredo2"))
    End Sub
End Class
