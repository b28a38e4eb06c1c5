' Builds a new Cliente for the entity in rodapeEntidade each time one is needed, and uses it to
' list, search or delete. LISTAR runs on every keystroke in the search box, on refresh, and after
' the card closes or a deletion. F001CliForne receives the entity and a code, with "Novo" for a
' new record, and the grid reloads when it closes.
Imports Lanrobex

''' <summary>
''' The clients' or suppliers' panel of the menus: rodapeEntidade ("Cliente" or "Fornecedor") is set
''' by the caller before the panel loads. It lists the entity's records (or those whose name holds the
''' searched text), opens F001CliForne to add or edit one, and excludes the selected one.
''' </summary>
Public Class Fz02MenuClientes

    Private Function ENTIDADES() As Cliente
        Return New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
    End Function

    Private Sub LISTAR()
        Dim Lista As List(Of Cliente)
        ' Spaces alone count as empty, so typing "  " lists every record instead of searching.
        If textoPesquisa.Text.Trim = "" Then
            Lista = ENTIDADES().LISTAR_CLINTES(rodapeEntidade.Text)
        Else
            Lista = ENTIDADES().LISTAR_CLINTES_POR_NOME_LIKE(rodapeEntidade.Text, textoPesquisa.Text.Trim)
        End If
        tabela.Rows.Clear()
        For Each C In Lista
            tabela.Rows.Add(C.Codigo_Cliente, C.Nome_Cliente, C.Nome_Categoria, C.Contribuinte, C.Telefones_Todos, C.Email)
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing after a prompt when no row is current. Editing and deletion both stop on
    ''' Nothing, so the prompt is their only effect.
    ''' </summary>
    Private Function CODIGO_SELECCIONADO() As String
        If tabela.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione um " & rodapeEntidade.Text & ".", rodapeEntidade.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Return CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
    End Function

    Private Sub ABRIR_FICHA(Codigo50 As String)
        Dim Ficha As New F001CliForne
        Ficha.rodapeEntidade.Text = rodapeEntidade.Text
        Ficha.rodapeCodigoCliente.Text = Codigo50
        Ficha.ShowDialog()
        LISTAR()
    End Sub

    Private Sub Fz02MenuClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged
        LISTAR()
    End Sub

    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click
        LISTAR()
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        ABRIR_FICHA("Novo")
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Dim Codigo = CODIGO_SELECCIONADO()
        If Codigo IsNot Nothing Then ABRIR_FICHA(Codigo)
    End Sub

    Private Sub tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellDoubleClick
        ' This reads the clicked row rather than CurrentRow. Header double-clicks give -1 and are
        ' ignored.
        If e.RowIndex >= 0 Then ABRIR_FICHA(CStr(tabela.Rows(e.RowIndex).Cells(colunaCodigo.Index).Value))
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Dim Codigo = CODIGO_SELECCIONADO()
        If Codigo Is Nothing Then Exit Sub
        ' Any answer other than Yes cancels the deletion.
        If MessageBox.Show("Excluir o " & rodapeEntidade.Text & " " & Codigo & "?", rodapeEntidade.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ENTIDADES().EXCLUIR11(Codigo)
        LISTAR()
    End Sub
End Class
