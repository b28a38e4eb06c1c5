''' <summary>
''' The map of candidates of the RH menus: every candidate still in the 'Normal' state, with category,
''' gender and age (CandidatoListaRELATORIO01).
''' </summary>
Public Class FrmCandidatoLista

    Private Sub FrmCandidatoLista_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Lista = CandidatoListaRELATORIO01.LISTAR_RESUMIDA_DE_FUNCIONARIOS_GERAL()
        For Each C In Lista
            tabela.Rows.Add(C.Numero, C.CodigoCandidato, C.NomeCompleto, C.NomeCategoria, C.Genero, C.Idade)
        Next
        rodapeTotalCandidatos.Text = CStr(Lista.Count)
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
