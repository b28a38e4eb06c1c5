''' <summary>
''' One row of the best-selling products or services report (F02RelatorioRankingProd): 006's
''' ranking, of products or of services as the report asks.
''' </summary>
Public Class RankingProdutosVendidosR
    Inherits Lanrobex.RankingProdutosVendidos

    Public Sub New()
        MyBase.New("")
    End Sub

    Public Sub New(ByVal String_de_conexao_local50 As String)
        MyBase.New(String_de_conexao_local50)
    End Sub

    ''' <summary>
    ''' Products when the kind reads "Produto" (any case), services otherwise; the top Num_registos50
    ''' (all when 0 or less) between the two dates, in the order given (ASC or DESC).
    ''' </summary>
    Public Function LISTAR_SO_VENDEDORES(ByVal Produto_ou_Servico50 As String, ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Mostrar_C_Final50 As Boolean, ByVal Num_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String) As List(Of RankingProdutosVendidosR)
        If UCase(Produto_ou_Servico50) = "PRODUTO" Then
            Return COPIAR_LINHAS(Of Lanrobex.RankingProdutosVendidos, RankingProdutosVendidosR)(LISTAR_PRODUTOS_MAIS_VENDIDOS(Mostrar_C_Final50, Num_registos50, Ordenacao_ASC_ou_DESC50, DataI50, DataF50))
        End If
        Return COPIAR_LINHAS(Of Lanrobex.RankingProdutosVendidos, RankingProdutosVendidosR)(LISTAR_SERVICOS_MAIS_VENDIDOS(Mostrar_C_Final50, Num_registos50, Ordenacao_ASC_ou_DESC50, DataI50, DataF50))
    End Function
End Class
