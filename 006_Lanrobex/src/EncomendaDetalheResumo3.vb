' Produces one summary row per product that appears in order detail lines. listar runs a single
' grouped query that totals the ordered quantity of each product code, then asks a Produto lookup
' for that code's designation, stock and discounted price with tax. The class is both the row type
' and the list builder. The constructor only stores the connection string, which listar passes to
' every Produto it creates, so an instance must be built with a usable string before listar is
' called.
Imports System.Data.OleDb


Public Class EncomendaDetalheResumo3
    Public Property Nome_Produto As String
    Public Property Codigo_Produto_Prod As String
    Public Property Preco_de_venda As Double
    Public Property Qtd_necessaria As Integer
    Public Property Qtd_Disponivel As Integer
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function listar(UsarLimiteMaximoNoProduto50 As Boolean) As List(Of EncomendaDetalheResumo3)
        Dim registo As OleDbDataReader
        Dim conexao As New OleDbConnection
        Dim comando As New OleDbCommand
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        'CAMPOS
        Dim campos As String

        campos = "D.CodigoProduto, sum(D.Quantidade)"
        Dim campos2 As String
        campos2 = ""
        Dim nome_campos As String
        nome_campos = campos & campos2

        Dim condicoes As String
        Dim condicao As String
        condicoes = " WHERE D.CodigoProduto = P.CodigoProduto"
        Dim condicao2 As String
        condicao2 = ""
        condicao = condicoes & condicao2

        Dim tabelas As String = "tb03DetalheEncomendas as D, tb03Produtos as P"

        Dim sql As String
        ' The join on CodigoProduto drops detail lines whose product is absent from tb03Produtos;
        ' for example, detail lines of 3 and 5 units of one code collapse into a single row
        ' holding 8.
        sql = "SELECT " & nome_campos & " FROM " & tabelas & "" & condicao & " GROUP BY D.CodigoProduto"
        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        registo = comando.ExecuteReader()

        Dim lista As List(Of EncomendaDetalheResumo3)
        lista = New List(Of EncomendaDetalheResumo3)

        Dim objeto_produto As Produto
        ' One Produto serves as the lookup helper for every row read.
        objeto_produto = New Produto(String_de_conexao_local80)

        While (registo.Read())

            'instaciar a encomenda
            Dim encomendadetalhe As EncomendaDetalheResumo3
            encomendadetalhe = New EncomendaDetalheResumo3(String_de_conexao_local80)
            encomendadetalhe.Codigo_Produto_Prod = registo.Item(0)
            Dim Quantidade_Necessaria As Object
            ' This is kept as Object because the SUM type comes from the provider. The assignment
            ' below converts it through late binding.
            Quantidade_Necessaria = registo.Item(1)
            Dim produto_encontrado As Produto
            produto_encontrado = New Produto(String_de_conexao_local80)
            ' The limit flag is passed through unchanged, so whatever it alters happens inside
            ' this lookup, which runs once per grouped product.
            produto_encontrado = objeto_produto.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(encomendadetalhe.Codigo_Produto_Prod, UsarLimiteMaximoNoProduto50)
            encomendadetalhe.Nome_Produto = produto_encontrado.Designacao
            ' This holds the ordered total; produto_encontrado.STOCK
            ' goes to Qtd_Disponivel instead.
            encomendadetalhe.Qtd_necessaria = Quantidade_Necessaria
            encomendadetalhe.Qtd_Disponivel = produto_encontrado.STOCK
            encomendadetalhe.Preco_de_venda = produto_encontrado.Preco_de_Venda_Com_Desconto_Com_Imposto
            lista.Add(encomendadetalhe)

        End While
        ' The list is returned only after the whole reader has been consumed and the connection
        ' closed.
        conexao.Close()
        Return lista
    End Function

End Class
