' Keeps the categories of debts granted in a grid of code and designation. Clicking a row copies
' both into the text boxes. Adding and saving take the typed code and designation, while excluding
' takes the code of the selected row. Each action uses a fresh CategoriaDividaConcebida and then
' relists.
Imports Lanrobex

''' <summary>
''' The categories of the debts granted (tb08CategoriaKilapiConcebido): add one, rename the selected
''' one, exclude it.
''' </summary>
Public Class FrmCatdividasConcebidas

    Private Function CATEGORIAS() As CategoriaDividaConcebida
        Return New CategoriaDividaConcebida(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        ' By name, as LISTAR_TODOS also gives the excluded ones.
        For Each Nome In CATEGORIAS().LISTAR_TODOS_NOMES()
            ' Each name needs its own code lookup on another new instance, so filling the grid
            ' takes one query for the names plus one per row.
            tabela.Rows.Add(CATEGORIAS().BUSCAR_CODIGO_POR_NOME(Nome), Nome)
        Next
    End Sub

    Private Function DADOS_VALIDOS() As Boolean
        ' Trim makes an entry of only blanks fail as if it were empty.
        If textoCodigo.Text.Trim = "" OrElse textoDesignacao.Text.Trim = "" Then
            MessageBox.Show("Indique o código e a designação.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub FrmCatdividasConcebidas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        If e.RowIndex < 0 Then Exit Sub
        textoCodigo.Text = CStr(tabela.Rows(e.RowIndex).Cells(colunaCodigo.Index).Value)
        textoDesignacao.Text = CStr(tabela.Rows(e.RowIndex).Cells(colunaDesignacao.Index).Value)
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        If Not DADOS_VALIDOS() Then Exit Sub
        CATEGORIAS().ADICIONAR(textoCodigo.Text.Trim, textoDesignacao.Text.Trim)
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If Not DADOS_VALIDOS() Then Exit Sub
        ' The update is keyed on the typed code, not on the selected row, so editing the code box
        ' changes which category gets renamed.
        CATEGORIAS().ACTUALIZAR(textoCodigo.Text.Trim, textoDesignacao.Text.Trim)
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        ' Excluding reads the selected row, so whatever is typed in the boxes has no effect here.
        Dim Codigo As String = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        If MessageBox.Show("Excluir a categoria " & Codigo & "?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        CATEGORIAS().excluir(Codigo)
        LISTAR()
    End Sub
End Class
