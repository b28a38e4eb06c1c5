' Each action builds a fresh Deslocacao from the shared connection string and passes the employee
' code in rodapeCodigoFuncionario. After every add or delete, LISTAR rebuilds the grid from the
' store. Loading fills the category names before the first listing. Adding needs a chosen
' category, whose name is turned into its code first.
Imports Lanrobex

''' <summary>
''' The travels of one employee (rodapeCodigoFuncionario), each of a travel category, which the month's
''' travel allowance counts: list them, add one, delete the selected one.
''' </summary>
Public Class F02Deslocacoes

    Private Function DESLOCACOES() As Deslocacao
        Return New Deslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        ' Rows are cleared first, so each call replaces the list instead of appending to it.
        tabela.Rows.Clear()
        For Each D As Deslocacao In DESLOCACOES().LISTAR_DESLOCACOES_DE_UM_FUNCIONARIO(rodapeCodigoFuncionario.Text)
            tabela.Rows.Add(D.Codigo_Deslocacao, D.Data_Trabalho.ToShortDateString, D.NomeCategoria, D.Quantidade, D.Comentario)
        Next
    End Sub

    Private Sub F02Deslocacoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboCategoria.DropDownStyle = ComboBoxStyle.DropDownList
        comboCategoria.Items.AddRange(New CategoriaDeslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_NOME_DE_CATEGORIA().ToArray())
        LISTAR()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ' With DropDownList the text is empty only when no category is picked.
        If comboCategoria.Text = "" Then
            MessageBox.Show("Escolha a categoria da deslocação.", "Deslocações", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The add call takes the category code, not the name shown in the combo.
        Dim Categoria As String = New CategoriaDeslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_CATEGORIA_POR_DESIGNACAO(comboCategoria.Text)
        DESLOCACOES().ADICIONAR_DESLOCACAO(rodapeCodigoFuncionario.Text, textoData.Value.Date, Now.Date, textoComentario.Text, EU2.USER_NAME, EU2.USER_NAME, CInt(textoQuantidade.Value), Categoria)
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        ' The travel code comes from the current row's code column and is sent with the employee
        ' code.
        DESLOCACOES().ELIMINAR_HORA_EXTRA_POR_CODIGO(rodapeCodigoFuncionario.Text, CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value))
        LISTAR()
    End Sub
End Class
