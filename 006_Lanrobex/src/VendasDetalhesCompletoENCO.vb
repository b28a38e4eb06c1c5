' Writes one line of a sale's detail. ADICIONAR_DETALHES_DE_UMA_VENDA1 inserts an order product
' into tb03DetalheVendaMercadorias under the given sale code. It then hands each of that product's
' lots to ItemDetalheCompletoENCO under a new item code, and returns True once every lot has been
' passed on.
Imports Torvalor.Buscas

Public Class VendasDetalhesCompletoENCO
    Public Property Numeracao As Integer
    Public Property CodigoItem As String
    Public Property CodigoVenda As String
    Public Property CodigoProduto As String
    Public Property Preco_Unitario As Double
    Public Property Quantidade As Integer
    Public Property Quantidade_eFECTIVADA As Integer
    Public Property CMV As Double
    Public Property Imposto As Double

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub
#Region "SCRIPT"
    'tb03DetalheVendaMercadorias
    'Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto, 
    'PrecoUnitario, Quantidade, CMV, 
    'ImpostoDeConsumo
#End Region


    Public Function ADICIONAR_DETALHES_DE_UMA_VENDA1(ByVal Codigo_Venda50 As String, ByVal Detalhe_Encomenda50 As EncomendaDetalhesCompleto) As Boolean
        Dim Item As New EncomendaDetalhesCompleto(String_de_conexao_local80)
        Item = Detalhe_Encomenda50
        Dim Sql30, Aemenda1, Codigo_De_Venda As String
        Dim Numeracao As Integer

        ' The item code is the new number prefixed with "It00" (57 gives "It0057"). This item
        ' code, not the sale code, keys the lot rows.
        Numeracao = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03DetalheVendaMercadorias", "Numeracao")
        Codigo_De_Venda = "It00" & Numeracao
        Dim Conecta10 As New OleDb.OleDbConnection
        Dim Comando10 As New OleDb.OleDbCommand
        Conecta10.ConnectionString = String_de_conexao_local80
        Conecta10.Open()
        Sql30 = "Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo"


        Dim Colunas As String
        Colunas = "?, ?, ?, ?, ?, ?, ?, ?"
        Aemenda1 = "INSERT INTO tb03DetalheVendaMercadorias (" & Sql30 & ") VALUES (" & Colunas & ")"
        Comando10.CommandText = Aemenda1
        Dim DadosB1 As New ItemDetalheCompletoENCO(String_de_conexao_local80)
        Comando10.CommandType = CommandType.Text
        Comando10.Connection = Conecta10
        ' The parameters are bound by position, so their order must match Sql30 column for column.
        Comando10.Parameters.AddWithValue("@Numeracao", Numeracao)
        Comando10.Parameters.AddWithValue("@CodigoItemVenda", Codigo_De_Venda)
        Comando10.Parameters.AddWithValue("@CodigoVenda", If(Codigo_Venda50, ""))
        Comando10.Parameters.AddWithValue("@CodigoProduto", If(Item.CodigoProduto, ""))
        Comando10.Parameters.AddWithValue("@PrecoUnitario", Item.Preco_Unitario)
        Comando10.Parameters.AddWithValue("@Quantidade", Item.Quantidade)
        Comando10.Parameters.AddWithValue("@CMV", Item.CMV)
        Comando10.Parameters.AddWithValue("@ImpostoDeConsumo", Item.Imposto)
        Dim Executor5 As OleDb.OleDbDataReader
        ' Finally closes the connection even if the insert throws. The exception then propagates
        ' and no lot rows are written.
        Try
            Executor5 = Comando10.ExecuteReader
            Executor5.Close()
        Finally
            Conecta10.Close()
        End Try

        Dim Quantidade_Fornecimentos, Lista_de_itens As Integer
        ' The lot count is read before the loop. Each lot passes its lot code, quantity and
        ' purchase price, and the counter grows once per lot.
        Quantidade_Fornecimentos = Item.Lista_de_Loteamento.Count
        Lista_de_itens = 0

        For Each x In Item.Lista_de_Loteamento
            DadosB1.ADICIONAR_UM_ITEM(Codigo_De_Venda, x.Codigo_Lote, x.Quantidade, x.Preco_Compra)
            Lista_de_itens = Lista_de_itens + 1
        Next


        If Quantidade_Fornecimentos = Lista_de_itens Then
            Return True

        Else
            Return False
        End If
    End Function


End Class
