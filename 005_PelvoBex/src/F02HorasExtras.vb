' The footer label rodapeCodigoHoraExtra holds either "Novo" or the code of a clicked row.
' botaoGravar reads it to choose between adding and updating. LISTAR sets it back to "Novo" after
' each reload, so loading, saving or deleting leaves the form ready for a new entry. Each data
' call builds its own HoraExtra from the shared connection string.
Imports Lanrobex

''' <summary>
''' The overtime of one employee (rodapeCodigoFuncionario), which the month's overtime allowance
''' counts: list it, add hours worked on a day (rodapeCodigoHoraExtra "Novo"), change the hours of the
''' selected one, delete it.
''' </summary>
Public Class F02HorasExtras

    Private Function HORAS() As HoraExtra
        Return New HoraExtra(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each H As HoraExtra In HORAS().LISTAR_HORAS_EXTRAS_DE_UM_FUNCIONARIO(rodapeCodigoFuncionario.Text)
            tabela.Rows.Add(H.Codigo_Hora_Extra, H.Data_Trabalho.ToShortDateString, H.Quantidade, H.Comentario)
        Next
        rodapeCodigoHoraExtra.Text = "Novo"
    End Sub

    Private Sub F02HorasExtras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        ' Header clicks give a negative row index and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim Linha = tabela.Rows(e.RowIndex)
        rodapeCodigoHoraExtra.Text = CStr(Linha.Cells(colunaCodigo.Index).Value)
        ' Only code, quantity and comment are copied back, and the date picker keeps its value.
        textoQuantidade.Value = CInt(Linha.Cells(colunaQuantidade.Index).Value)
        textoComentario.Text = CStr(Linha.Cells(colunaComentario.Index).Value)
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        ' The quantity keeps its last value, and only the code and comment are reset.
        rodapeCodigoHoraExtra.Text = "Novo"
        textoComentario.Text = ""
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ' The comparison is in upper case, so "Novo" matches. The update call is given only the
        ' code and the quantity.
        If UCase(rodapeCodigoHoraExtra.Text) = "NOVO" Then
            HORAS().ADICIONAR_HORA_EXTRA(rodapeCodigoFuncionario.Text, textoData.Value.Date, Now.Date, textoComentario.Text, EU2.USER_NAME, EU2.USER_NAME, CInt(textoQuantidade.Value))
        Else
            HORAS().ACTUALIZAR(rodapeCodigoHoraExtra.Text, CInt(textoQuantidade.Value))
        End If
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        HORAS().ELIMINAR_HORA_EXTRA_POR_CODIGO(rodapeCodigoFuncionario.Text, CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value))
        LISTAR()
    End Sub
End Class
