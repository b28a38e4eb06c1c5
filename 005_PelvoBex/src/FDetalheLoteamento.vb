Imports Lanrobex

''' <summary>
''' The batches of one product (tb03LoteProdutos), the product's code given in rodapeCodigoDoItem:
''' when each came in, at what price, how many came and how many are left, and the stock in all.
''' </summary>
Public Class FDetalheLoteamento

    Private Sub FDetalheLoteamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Codigo As String = rodapeCodigoDoItem.Text
        Dim Total As Integer = 0
        legendaProduto.Text = New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(Codigo)
        For Each L In New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_LOTES_DESTE_PRODUTO(Codigo)
            tabela.Rows.Add(L.Nome_Lote, L.DataCompra.ToShortDateString, L.PrecoUnitarioDeCompra, L.QuantidadeInicial, L.Existencia, L.DataExpiracao.ToShortDateString, L.NumeroDaFactura)
            Total += CInt(L.Existencia)
        Next
        rodapeExistencia.Text = Total
    End Sub
End Class
