''' <summary>
''' "Inventário com lucro" of the menus: each product in stock with what it cost, what it sells for
''' and the profit its sale would give (ProdutosInventarioRELATORIO), and the totals.
''' </summary>
Public Class FrtPrevisaoLucro

    Private Sub LISTAR()
        tabela.Rows.Clear()
        Dim Compra, Venda, Lucro As Double
        For Each P In New ProdutosInventarioRELATORIO().LISTAR_PRODUTOS("MODELO 1")
            tabela.Rows.Add(P.CodigoProduto, P.NomeDoProduto, P.QuantidadeUnitaria, P.PrecoUnitarioDeCompraTotal.ToString("N2"),
                            P.PrecoDeVendaSemImpostoTOTAL.ToString("N2"), P.PrecoDeVendaComImpostoTOTAL.ToString("N2"), P.LucroTotal.ToString("N2"))
            Compra += P.PrecoUnitarioDeCompraTotal
            Venda += P.PrecoDeVendaSemImpostoTOTAL
            Lucro += P.LucroTotal
        Next
        rodapeTotalCompra.Text = Compra.ToString("N2")
        rodapeTotalVenda.Text = Venda.ToString("N2")
        rodapeTotalLucro.Text = Lucro.ToString("N2")
    End Sub

    Private Sub FrtPrevisaoLucro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click
        LISTAR()
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
