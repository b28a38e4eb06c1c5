Imports Lanrobex

''' <summary>
''' The credit notes issued in a period (today at first), as a grid: note, document of origin,
''' type, value, date and user.
''' </summary>
Public Class F02RelatorioMapaDeNC

    Private Sub LISTAR()
        tabela.Rows.Clear()
        Dim Notas As New NotaDecredito(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        For Each N In Notas.LISTAR_VENDAS(dataInicio.Value.Date, dataFim.Value.Date, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)
            tabela.Rows.Add(N.Nº, N.CodigoRecibo, N.CodigoDocOrigem, N.CodigoTipoDocumento, N.Valor.ToString("N2"), N.Data, N.Username)
        Next
    End Sub

    Private Sub F02RelatorioMapaDeNC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        LISTAR()
    End Sub
End Class
