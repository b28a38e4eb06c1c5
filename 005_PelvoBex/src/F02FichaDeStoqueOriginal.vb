''' <summary>
''' The shop's stock card of one product (code in rodapeCodigoProduto) over a period, this month at
''' first: the opening stock, then each day with a diary, what came in, went out and was left, lot
''' by lot (FichaEstoqueOriginal). F02FichaDeStoqueSuper is the warehouse's card.
''' </summary>
Public Class F02FichaDeStoqueOriginal

    Private Sub LISTAR()
        Dim Ficha As New FichaEstoqueOriginal(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        tabela.Rows.Clear()
        For Each D In Ficha.CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(dataInicio.Value.Date, dataFim.Value.Date, rodapeCodigoProduto.Text, False)
            tabela.Rows.Add(D.NUMERO, D.Data, D.HISTORIO, D.QTD_E, D.PU_E, D.PT_E, D.QTD_S, D.PU_S, D.PT_S, D.QTD_T, D.PU_T, D.PT_T)
            If D.CorDaLetra <> "" Then tabela.Rows(tabela.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.FromName(D.CorDaLetra)
            Text = "FICHA DE ESTOQUE - " & D.Nome_do_Produto
        Next
    End Sub

    Private Sub F02FichaDeStoqueOriginal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dataInicio.Value = New Date(Now.Year, Now.Month, 1)
        dataFim.Value = Now.Date
        LISTAR()
    End Sub

    Private Sub botaoRecarregar_Click(sender As Object, e As EventArgs) Handles botaoRecarregar.Click
        LISTAR()
    End Sub
End Class
