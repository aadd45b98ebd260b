' Shows the application records from AplicacaoDAL in a details-view ListView and lets the user
' insert, update and delete them. Selecting a row parses its first column as an integer key,
' stores it in codigo and loads that record into the text boxes through Procurar. Update and
' delete take the key from txtAplicacaoID rather than from codigo. After each successful insert,
' update or delete, the list is rebuilt from Selecionar.
Imports System.Data.OleDb
Public Class frmAplicacoes
    Dim acc As New AplicacaoDAL
    ''' <summary>
    ''' Set on each row selection; in this form it is read only as the key passed to Procurar.
    ''' </summary>
    Dim codigo As Integer = 0 ' código do registro selecionado

    Private Sub frmAplicacoes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        With Me.lvAplicacoes
            .FullRowSelect = True
            .GridLines = True
            .HideSelection = False
            .MultiSelect = False
            ' Mostrar com visualização dos detalhes
            .View = View.Details
        End With

        PreencheListView(lvAplicacoes)
    End Sub

    ''' <summary>
    ''' Rebuilds both columns and rows from scratch, so it can be called repeatedly after any change
    ''' to the data.
    ''' </summary>
    Public Sub PreencheListView(ByRef cListView As ListView)
        Dim rs As OleDb.OleDbDataReader
        Dim itemX As ListViewItem
        Dim Indice As Short
        Dim TamLinha As Integer = 0

        With cListView
            ' Carrega o Recordset
            rs = acc.Selecionar()

            ' Limpa os elementos do controle LiseView
            .Clear()

            ' Insere novas colunas no controle LiseView
            For Indice = 0 To rs.FieldCount - 1
                ' Widths grow by 80 per column: the first is 70, the second 150 and the third 230.
                .Columns.Add(rs.GetName(Indice), 70 + TamLinha, HorizontalAlignment.Left)
                TamLinha = TamLinha + 80
            Next

            ' Insere os campos do Recordset no controle LviewView
            While rs.Read()
                itemX = New ListViewItem
                ' The first field becomes the item text, which the selection handler later parses
                ' as an Int32 key.
                itemX.Text = rs(0)
                For Indice = 1 To rs.FieldCount - 1
                    If rs.IsDBNull(Indice) Then
                        itemX.SubItems.Add("")
                    Else
                        ' GetString requires every non-null field after the first to be a string
                        ' column; null fields become empty cells.
                        itemX.SubItems.Add(rs.GetString(Indice))
                    End If
                Next
                cListView.Items.Add(itemX)
            End While
            rs.Close()
        End With
    End Sub

    Private Sub btnIncluir_Click(sender As System.Object, e As System.EventArgs) Handles btnIncluir.Click
        Try
            If ValidaDados() Then
                ' Runs only when validation passes; on an exception the message is shown and the
                ' list is not refreshed.
                acc.cadastraAplicacao(txtAplicacao.Text, txtDescricao.Text)
                MessageBox.Show("Usuário incluido com sucesso.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                PreencheListView(lvAplicacoes)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnExcluir_Click(sender As System.Object, e As System.EventArgs) Handles btnExcluir.Click
        Dim resp As DialogResult
        resp = MessageBox.Show("Confirma exclusão deste usuário ?", "Confirma Exclusão", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resp = Windows.Forms.DialogResult.Yes Then
            Try
                ' An empty or non-numeric ID, for example when no row has been loaded, throws
                ' FormatException, which is caught, so nothing is deleted.
                Dim idAplicacao As Integer = Convert.ToInt32(txtAplicacaoID.Text)
                acc.excluirAplicacao(idAplicacao)
                PreencheListView(lvAplicacoes)
                ' Clearing the boxes after deletion keeps the removed record's ID from being
                ' reused by a later update or delete.
                txtAplicacaoID.Clear()
                txtAplicacao.Clear()
                txtDescricao.Clear()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub lvAplicacoes_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lvAplicacoes.SelectedIndexChanged
        Try

            ' The check skips the cases where the event fires with no row selected.
            If (lvAplicacoes.SelectedItems.Count > 0) Then
                codigo = Convert.ToInt32(lvAplicacoes.Items(lvAplicacoes.SelectedIndices(0)).Text)

                PreencheControles(acc.Procurar(codigo))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each row's fields into the boxes, so if there are several rows the last one wins, and
    ''' if there are none the boxes keep their earlier values; the reader is closed in every case.
    ''' </summary>
    Private Sub PreencheControles(dados As OleDbDataReader)
        Try
            ' Todo resultado de busca deve conter no máximo um registro!
            While dados.Read()
                txtAplicacaoID.Text = dados("aplicacaoid")
                txtAplicacao.Text = dados("nome")
                txtDescricao.Text = dados("descricao")
            End While
        Catch e As Exception
            MessageBox.Show(e.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            dados.Close()
        End Try
    End Sub

    Private Sub btnAtualizar_Click(sender As System.Object, e As System.EventArgs) Handles btnAtualizar.Click
        Try
            If ValidaDados() Then
                ' Needs a record loaded by selection, because the key comes from txtAplicacaoID;
                ' an empty ID throws and the error is shown.
                acc.alterarAplicacao(txtAplicacao.Text, txtDescricao.Text, Convert.ToInt32(txtAplicacaoID.Text))
                MessageBox.Show("Usuário atualizado com sucesso.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                PreencheListView(lvAplicacoes)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function ValidaDados() As Boolean
        ' Only name and description are required; the ID box is not checked here.
        If txtAplicacao.Text = String.Empty Or txtDescricao.Text = String.Empty Then
            MessageBox.Show("Dados incompletos/inválidos...")
            Return False
        End If

        Return True
    End Function

    Private Sub btnSair_Click(sender As System.Object, e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

End Class
