' Every action uses a fresh FeriasFuncionario and then calls LISTAR, so the grid is rebuilt from
' storage after each change. Clicking a row copies its dates and comment into the editors, and
' Save writes them back under the current row's code. Add uses the same editors to create a new
' period for the employee in the footer.
Imports Lanrobex

''' <summary>
''' The holiday plan of one employee (rodapeCodigoFuncionario): list the periods, add one, change
''' the selected one, suspend it or take the suspension back.
''' </summary>
Public Class F_Ferias

    Private Function FERIAS() As FeriasFuncionario
        Return New FeriasFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each F As FeriasFuncionario In FERIAS().LISTAR_FERIAS_DE_FUNCIONARIOS_RESUMIDOS(rodapeCodigoFuncionario.Text)
            tabela.Rows.Add(F.Codigo_Feria, F.Data_Inicio.ToShortDateString, F.Data_Fim.ToShortDateString, F.Comentario, F.Suspensas)
        Next
    End Sub

    Private Sub F_Ferias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Linha = tabela.Rows(e.RowIndex)
        textoInicio.Value = CDate(Linha.Cells(colunaInicio.Index).Value)
        textoFim.Value = CDate(Linha.Cells(colunaFim.Index).Value)
        textoComentario.Text = CStr(Linha.Cells(colunaComentario.Index).Value)
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ' EU2.USER_NAME fills both of the last two arguments.
        FERIAS().ADICIONAR_FERIA(rodapeCodigoFuncionario.Text, textoInicio.Value.Date, textoFim.Value.Date, textoComentario.Text, EU2.USER_NAME, EU2.USER_NAME)
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' Without a current row there is no code to update, so the click does nothing.
        If tabela.CurrentRow Is Nothing Then Exit Sub
        FERIAS().ACTUALIZAR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), textoInicio.Value.Date, textoFim.Value.Date, textoComentario.Text, EU2.USER_NAME)
        LISTAR()
    End Sub

    Private Sub botaoSuspender_Click(sender As Object, e As EventArgs) Handles botaoSuspender.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Linha = tabela.CurrentRow
        ' The new state is the negation of the grid's Suspensas cell, so a row showing False is
        ' stored as True, and after the refresh the next click sends False again.
        FERIAS().ACTUALIZAR_Estado_De_suspensao(CStr(Linha.Cells(colunaCodigo.Index).Value), Not CBool(Linha.Cells(colunaSuspensas.Index).Value))
        LISTAR()
    End Sub
End Class
