' Lists travel-allowance categories in a grid and lets the user add, update or delete them. Each
' database call goes through a new CategoriaDeslocacao from CATEGORIAS. Clicking a row copies its
' fields into the text boxes, and adding or saving reads those boxes once VALIDO passes. Saving
' and deleting take the category code from the grid's current row. Every change ends with LISTAR,
' which rebuilds the grid from the database.
Imports Lanrobex

''' <summary>
''' The categories of travel allowance (tb02CategoriaDeslocacao) and the value each travel earns:
''' add one, change the selected one, exclude it.
''' </summary>
Public Class FrmMenuDeslocacoes22

    ''' <summary>
    ''' Each call builds a new instance with the shared connection string, so no category state is
    ''' kept between actions.
    ''' </summary>
    Private Function CATEGORIAS() As CategoriaDeslocacao
        Return New CategoriaDeslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        ' The grid is cleared first so that reloads do not append duplicate rows. The four values
        ' must follow the grid's column order.
        tabela.Rows.Clear()
        For Each C As CategoriaDeslocacao In CATEGORIAS().Listar_Todas_Categorias_Detalhadas()
            tabela.Rows.Add(C.Codigo_Categoria, C.Designacao, C.Valor, C.Comentario)
        Next
    End Sub

    Private Function VALIDO() As Boolean
        ' Both tests must pass. Because CDbl later converts this same text, IsNumeric keeps that
        ' conversion from failing on non-numeric input.
        If Torvalor.Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text) And IsNumeric(textoValor.Text) Then Return True
        MessageBox.Show("Indique a designação e o valor por deslocação.", "Deslocações", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

    Private Sub FrmMenuDeslocacoes22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        ' RowIndex is -1 for a header click, which has no row to read.
        If e.RowIndex < 0 Then Exit Sub
        Dim Linha = tabela.Rows(e.RowIndex)
        ' The code is not copied to a text box, so saving and deleting read it again from the
        ' current row.
        textoDesignacao.Text = CStr(Linha.Cells(colunaDesignacao.Index).Value)
        textoValor.Text = CStr(Linha.Cells(colunaValor.Index).Value)
        textoComentario.Text = CStr(Linha.Cells(colunaComentario.Index).Value)
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        If Not VALIDO() Then Exit Sub
        CATEGORIAS().ADICIONAR(textoDesignacao.Text.Trim, textoComentario.Text, CDbl(textoValor.Text))
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' Nothing is saved without a current row. The code comes from that row, while the other
        ' values come from the text boxes.
        If tabela.CurrentRow Is Nothing OrElse Not VALIDO() Then Exit Sub
        CATEGORIAS().ACTUALIZAR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), textoDesignacao.Text.Trim, textoComentario.Text, CDbl(textoValor.Text))
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Codigo As String = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        ' Any answer other than Yes cancels the deletion.
        If MessageBox.Show("Excluir a categoria " & Codigo & "?", "Deslocações", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        CATEGORIAS().EXCLUIR(Codigo)
        LISTAR()
    End Sub
End Class
