''' <summary>
''' Exercises AplicacaoDAL together with frmAplicacoes.PreencheListView: each test inserts rows,
''' fills a ListView, then updates, deletes or looks up a row by the id read from an item's Text
''' with CInt, refilling the list after a change. VB runs BancoNovo's constructor before these field
''' initializers, so the database file is rebuilt before AplicacaoDAL opens its connection to it.
''' The counts assume the rebuilt table starts with no rows. Columns are expected to be named after
''' the SELECT fields and items to follow insertion order, so Items(1) is the second row added.
''' </summary>
Public Class AplicacaoTestes
    Inherits BancoNovo

    Dim frm As New frmAplicacoes
    Dim acc As New AplicacaoDAL
    Dim lv As New ListView

    <Fact>
    Public Sub IncluiEListaTodas()
        acc.cadastraAplicacao("Portal", "Portal interno")
        acc.cadastraAplicacao("Intranet", "Sistema interno")
        frm.PreencheListView(lv)
        Assert.Equal({"aplicacaoid", "nome", "descricao"}, lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        Assert.Equal(2, lv.Items.Count)
        Assert.Equal("Intranet", lv.Items(1).SubItems(1).Text)
        Assert.Equal("Sistema interno", lv.Items(1).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub ProcuraPelaLinha()
        acc.cadastraAplicacao("Portal", "Portal interno")
        acc.cadastraAplicacao("Intranet", "Sistema interno")
        frm.PreencheListView(lv)
        Dim dados = acc.Procurar(CInt(lv.Items(1).Text))
        Assert.True(dados.Read())
        Assert.Equal(lv.Items(1).Text, CStr(dados("aplicacaoid")))
        Assert.Equal("Intranet", dados("nome"))
        Assert.Equal("Sistema interno", dados("descricao"))
        Assert.False(dados.Read())
        dados.Close()
    End Sub

    <Fact>
    Public Sub AlteraAAplicacao()
        acc.cadastraAplicacao("Portal", "Portal interno")
        frm.PreencheListView(lv)
        acc.alterarAplicacao("Portal novo", "Outro texto", CInt(lv.Items(0).Text))
        frm.PreencheListView(lv)
        Assert.Equal("Portal novo", lv.Items(0).SubItems(1).Text)
        Assert.Equal("Outro texto", lv.Items(0).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub ExcluiAAplicacao()
        acc.cadastraAplicacao("Portal", "Portal interno")
        acc.cadastraAplicacao("Intranet", "Sistema interno")
        frm.PreencheListView(lv)
        acc.excluirAplicacao(CInt(lv.Items(0).Text))
        frm.PreencheListView(lv)
        Assert.Equal(1, lv.Items.Count)
        Assert.Equal("Intranet", lv.Items(0).SubItems(1).Text)
    End Sub
End Class
