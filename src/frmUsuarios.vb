''' <summary>
''' Windows form for managing user records through UsuarioDAL. The list view is filled from
''' acc.Selecionar, and selecting a row loads that user into the text boxes via acc.Procurar.
''' Selecting a row also records the loaded name and password in nomeAtual and senhaAtual, which
''' btnAtualizar_Click later compares against the edited boxes. The include, update and delete
''' handlers each call the DAL, then rebuild the list and reapply alternating row colors.
''' </summary>
Public Class frmUsuarios
    Dim acc As New UsuarioDAL
    Dim codigo As Integer = 0
    ''' <summary>
    ''' Holds the senha column as loaded; while txtSenha still equals it, an update resends it as-is
    ''' instead of passing it through gerarHashSenha.
    ''' </summary>
    Dim senhaAtual As String = ""
    ''' <summary>
    ''' Lets an update skip the duplicate-login lookup when the name was not edited, so a user can
    ''' keep their own login.
    ''' </summary>
    Dim nomeAtual As String = ""

    Private Sub btnIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluir.Click
        Try
            If ValidaDados() = True Then
                ' A matching login aborts before anything is written and returns focus to the name
                ' box.
                If acc.ProcurarPorNome(txtNome.Text) = True Then
                    MessageBox.Show("Já existe usuário cadastrado com este login. Tente outro nome para o login.", "Login já Cadastrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtNome.Focus()
                    Exit Sub
                End If
                ' Only the result of gerarHashSenha is passed to cadastraUsuario, never the typed
                ' password.
                acc.cadastraUsuario(txtNome.Text, txtCargo.Text, acc.gerarHashSenha(txtSenha.Text))
                MessageBox.Show("Usuário incluido com sucesso.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' The list is rebuilt from scratch, so colors must be reapplied afterwards.
                PreencheListView(lvUsuarios)
                AlternarCoresdeFundo(lvUsuarios, Color.Aqua, Color.LightGreen)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Dim resp As DialogResult
        resp = MessageBox.Show("Confirma exclusão deste usuário ?", "Confirma Exclusão", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resp = Windows.Forms.DialogResult.Yes Then
            Try
                ' With nothing selected txtUsuario is empty, CInt throws, and the user only sees
                ' the generic deletion error below.
                acc.excluirUsuario(CInt(txtUsuario.Text))
                MessageBox.Show("Usuário excluido com sucesso.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                PreencheListView(lvUsuarios)
                AlternarCoresdeFundo(lvUsuarios, Color.Aqua, Color.LightGreen)
                txtUsuario.Clear()
                txtNome.Clear()
                txtCargo.Clear()
                txtSenha.Clear()
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o usuário.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

    End Sub

    Private Sub frmUsuarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            With Me.lvUsuarios
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
            End With
            PreencheListView(lvUsuarios)
            AlternarCoresdeFundo(lvUsuarios, Color.Aqua, Color.LightGreen)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds columns and rows from the reader on every call. Each column is 30 pixels wider than
    ''' the previous one (60, 90, 120...). The first field becomes the item text and the rest become
    ''' subitems.
    ''' </summary>
    Public Sub PreencheListView(ByRef cListView As ListView)
        Dim Itens As ListViewItem
        Dim tamcolCod As Integer
        Dim dados As OleDb.OleDbDataReader
        dados = acc.Selecionar
        tamcolCod = 0
        ' ListView.Clear removes columns as well as items, which is why the columns are added
        ' again below.
        cListView.Clear()
        For x As Short = 0 To dados.FieldCount - 1
            cListView.Columns.Add(dados.GetName(x), 60 + tamcolCod, HorizontalAlignment.Left)
            tamcolCod = tamcolCod + 30
        Next

        Do While dados.Read()
            Itens = New ListViewItem
            ' lvUsuarios_SelectedIndexChanged converts this text back to Int32, so the first
            ' selected field must be the numeric user id.
            Itens.Text = CType(dados(0), String)
            For x As Short = 1 To dados.FieldCount - 1
                If dados.IsDBNull(x) Then
                    Itens.SubItems.Add("")
                Else
                    ' GetString requires every field after the first to be text; any other type
                    ' throws and leaves the list partly filled.
                    Itens.SubItems.Add(dados.GetString(x))
                End If
            Next
            cListView.Items.Add(Itens)
        Loop

        dados.Close()

    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Function ValidaDados() As Boolean
        Dim ret As Boolean = True

        ' Or evaluates all three tests; any empty box fails, but whitespace-only text passes.
        If txtNome.Text = String.Empty Or txtSenha.Text = String.Empty Or txtCargo.Text = String.Empty Then
            MessageBox.Show("Dados incompletos/inválidos...")
            ret = False
        End If

        Return ret
    End Function

    Private Sub lvUsuarios_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUsuarios.SelectedIndexChanged
        Try
            ' SelectedIndexChanged also fires when the selection is cleared, hence the count
            ' check.
            If lvUsuarios.SelectedItems.Count > 0 Then
                codigo = Convert.ToInt32(lvUsuarios.Items(Me.lvUsuarios.SelectedIndices(0)).Text)
                PreencheControles(acc.Procurar(codigo))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every row read overwrites the boxes, so the last row wins. Finally closes the reader even
    ''' when CStr fails on a DBNull field.
    ''' </summary>
    Private Sub PreencheControles(ByVal dados As OleDb.OleDbDataReader)

        Try

            While dados.Read
                txtUsuario.Text = CStr(dados("usuarioid"))
                txtNome.Text = CStr(dados("nome"))
                txtCargo.Text = CStr(dados("cargo"))
                txtSenha.Text = CStr(dados("senha"))
                senhaAtual = CStr(dados("senha"))
                nomeAtual = CStr(dados("nome"))
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            dados.Close()
        End Try

    End Sub

    Private Sub btnAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtualizar.Click
        Try
            If ValidaDados() = True Then
                ' The uniqueness lookup runs only for a changed name; otherwise the user's own row
                ' would match.
                If nomeAtual.Equals(txtNome.Text) = False Then
                    If acc.ProcurarPorNome(txtNome.Text) = True Then
                        MessageBox.Show("Já existe usuário cadastrado com este login. Tente outro nome para o login.", "Login já Cadastrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        txtNome.Focus()
                        Exit Sub
                    End If
                End If
                ' An unchanged password box holds the stored value, which is resent; any edit is
                ' treated as a new password and hashed.
                If senhaAtual.Equals(txtSenha.Text) = True Then
                    acc.alterarUsuario(txtNome.Text, txtCargo.Text, txtSenha.Text, CInt(txtUsuario.Text))
                Else
                    acc.alterarUsuario(txtNome.Text, txtCargo.Text, acc.gerarHashSenha(txtSenha.Text), CInt(txtUsuario.Text))
                End If
                MessageBox.Show("Usuário atualizado com sucesso.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                PreencheListView(lvUsuarios)
                AlternarCoresdeFundo(lvUsuarios, Color.Aqua, Color.LightGreen)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Even indices get color1 and odd indices get color2, e.g. rows 0 and 2 Aqua, row 1 LightGreen
    ''' in this form's calls.
    ''' </summary>
    Public Sub AlternarCoresdeFundo(ByVal lst As ListView, ByVal color1 As Color, ByVal color2 As Color)
        For Each it As ListViewItem In lst.Items
            If it.Index Mod 2 = 0 Then
                it.BackColor = color1
            Else
                it.BackColor = color2
            End If
        Next
    End Sub


End Class
