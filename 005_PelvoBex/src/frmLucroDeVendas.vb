''' <summary>
''' The profit of the sales of a period (this month at first): each sale's value without VAT after
''' discounts, the cost of the goods sold and the profit (LucroDeVendasRELATORIO01), and the totals.
''' </summary>
Public Class frmLucroDeVendas

    Private Sub LISTAR()
        tabela.Rows.Clear()
        Dim Vendas, Custo, Lucro As Double
        For Each V In New LucroDeVendasRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(dataInicio.Value.Date, dataFim.Value.Date)
            tabela.Rows.Add(V.CodigoVendaAGT, V.DataDaVenda, V.ValorDaVendaDescontadaSemIVA.ToString("N2"), V.ValorDescontoComercial.ToString("N2"),
                            V.ValorDoIVA.ToString("N2"), V.ValorCMV.ToString("N2"), V.ValorDoLucro.ToString("N2"))
            Vendas += V.ValorDaVendaDescontadaSemIVA
            Custo += V.ValorCMV
            Lucro += V.ValorDoLucro
        Next
        rodapeTotalVendas.Text = Vendas.ToString("N2")
        rodapeTotalCmv.Text = Custo.ToString("N2")
        rodapeTotalLucro.Text = Lucro.ToString("N2")
    End Sub

    Private Sub frmLucroDeVendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dataInicio.Value = New Date(Now.Year, Now.Month, 1)
        dataFim.Value = Now.Date
        LISTAR()
    End Sub

    Private Sub botaoListar_Click(sender As Object, e As EventArgs) Handles botaoListar.Click
        LISTAR()
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
