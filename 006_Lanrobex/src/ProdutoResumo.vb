''' <summary>
''' Holds one product's summary and builds a list of such summaries from the tb03Produtos table.
''' LISTAR_TODOS_PRODUTOS opens an OleDb connection with the string given to the constructor. It
''' selects products not marked Excluido, ordered by Designacao, optionally capped with TOP n and
''' narrowed by an extra filter. Each row's columns are copied into a new ProdutoResumo, which then
''' gets its promotion discount, sale price without and with discount, consumption tax and final
''' price. Those prices are derived from purchase cost and profit margin, but the promotion discount
''' is measured against the stored PrecoDeVenda column; rows are numbered 1, 2, 3… in read order.
''' </summary>
Public Class ProdutoResumo

    Public Property Codigo_Manual As String
    Public Property Designacao As String
    Public Property Nome_Unidade_Abreviada As String
    Public Property Codigo_Unidade_Grossista As String
    Public Property QuantidadeGrossista As Integer
    Public Property Numero_de_Ordem As Integer
    Public Property CodigoProduto As String
    Public Property STOCK As Integer
    Public Property StockMinimo As Integer
    Public Property StockMaximo As Integer
    Public Property Met_Custeio As String
    Public Property Dias_Restantes As Integer
    Public Property Existe_Expirados As Boolean
    Public Property Este_produto_Expira As Boolean
    Public Property Vale_IVA As Boolean
    Public Property Taxa_do_IVA As Double
    Public Property Imposto_de_Consumo As Double
    Public Property Preco_de_Compra As Double
    Public Property Preco_de_Venda_sem_Desconto_Sem_Imposto As Double
    Public Property Desconto_Comercial_de_Promocao As Double
    Public Property TaxaDesconto_de_Promocao As Double
    Public Property DescontoDePromocaoUnidade1 As String
    Public Property Preco_de_Venda_com_Desconto_Sem_Imposto As Double
    Public Property Preco_de_Venda_Com_Desconto_Com_Imposto As Double
    Public Property Valor_acrescentado As Double
    Public Property Margem_de_Lucro As Double
    Public Property Esta_em_promocao_Booleano As Boolean
    Public Property Esta_em_promocao_ptBR As String

    ' Variaveis locais 

    Private Property String_de_conexao_local80 As String

    ' -----------------------------------------------
    Public Sub New(ByVal String_de_conexao_local50 As String)
        ' Kept so that each ProdutoResumo created while listing can be given the same connection
        ' string.
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    'FUNCOES´----------------------------------------------------------

    '######################################################################################
    Public Function LISTAR_TODOS_PRODUTOS(ByVal UsarLimiteMaxio50 As Boolean, ByVal topDeprodutosNoMenu50 As Integer, Optional ByVal Filtro_SEM_where_sem_pre_espaco50 As String = "", Optional ByVal Ordenacao_Atributo_e_Ordem50 As String = "") As Generic.List(Of ProdutoResumo)


        '-----------------------------------------------------instancias

        Dim sLoteEstoquesimples As New Lanrobex.LoteEstoque(Me.String_de_conexao_local80)
        Dim sLoteEstoque2forLOTE As New Lanrobex.LoteEstoque(Me.String_de_conexao_local80)

        '-----------------------------------------------------Variaveis locais
        Dim top As Integer = topDeprodutosNoMenu50
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        ' The connection stays open until the Finally block closes it together with the reader.
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()

        '3parte----------------------------------------------------SQL

        Dim sql_ As String
        ' Soft-deleted products are filtered out in every query, with or without an extra filter.
        Dim condicao_Excluido As String = " WHERE Excluido = False"
        ' The sort order is fixed to Designacao in every case.
        Dim Ordenacao As String = " ORDER BY Designacao"


        ' The filter text is inserted verbatim after AND, so it must be a bare condition with no
        ' WHERE and no leading space, e.g. "EmPromocao = True".
        If Filtro_SEM_where_sem_pre_espaco50 <> "" Then
            condicao_Excluido = " WHERE Excluido = False AND " & Filtro_SEM_where_sem_pre_espaco50 & ""
        End If

        ' The reader below reads columns by position (0 to 19) in exactly this order, so adding,
        ' removing or reordering a field here shifts every index used in the loop.
        Dim campos1 As String = "CodigoProduto, Designacao, CodigoUnidadeProduto,"

        Dim campos2 As String = " QuantidadeGrossista, StockMinimo, StockMaximo,"

        Dim campos3 As String = "PrecoDeVenda, MetodoCusteio, ValeIVA,"

        Dim campos4 As String = "TaxaDeLucro,PrecoFixoDeCompra, EmPromocao, DescontoDePromocao, DescontoDePromocaoUnidade,"

        Dim campos5 As String = "TaxaDoImposto,CodigoProdutoExterno, EstoqueActual, EssaCategoriaExpira,"

        Dim campos6 As String = "ApelidoDaUnidade, DataExpiracao"



        ' Concatenation relies on each piece ending in a comma except campos6.
        Dim campos_lista As String = campos1 + campos2 + campos3 + campos4 + campos5 + campos6
        ' The leading space matters because "FROM" is written with no trailing space; with top 10
        ' the query becomes "SELECT TOP 10 CodigoProduto, … FROM tb03Produtos WHERE Excluido =
        ' False ORDER BY Designacao", and with top 0 or less the TOP clause is omitted.
        Dim tabela As String = " tb03Produtos"

        '-----------------------------------------------------4parte
        sql_ = "SELECT " & If(top > 0, "TOP " & top & " ", "") & campos_lista & " FROM" & tabela & "" & condicao_Excluido & "" & Ordenacao & ""

        'Lista de resutados
        comando.CommandText = sql_
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Dim Lista_de_Resultado As OleDb.OleDbDataReader
        Lista_de_Resultado = comando.ExecuteReader
        Dim Lista As New Generic.List(Of ProdutoResumo)

        ' Counter shared across rows; it is incremented before assignment, so the first product
        ' gets 1.
        Dim Numero_de_Ordem As Integer = 0      '###################################

        ' The Finally closes reader and connection even if a row conversion throws part way
        ' through, in which case no list is returned.
        Try
        While Lista_de_Resultado.Read

            Dim ProdSelecionadoParaCobrancaResumo As New ProdutoResumo(Me.String_de_conexao_local80)

            '----instaciando
            ProdSelecionadoParaCobrancaResumo.CodigoProduto = Lista_de_Resultado(0)
            ProdSelecionadoParaCobrancaResumo.Designacao = Lista_de_Resultado(1)
            ProdSelecionadoParaCobrancaResumo.Codigo_Unidade_Grossista = Lista_de_Resultado(2)
            ProdSelecionadoParaCobrancaResumo.QuantidadeGrossista = Lista_de_Resultado(3)
            ProdSelecionadoParaCobrancaResumo.StockMinimo = Lista_de_Resultado(4)
            ProdSelecionadoParaCobrancaResumo.StockMaximo = Lista_de_Resultado(5)
            ' Stored sale price, used only as the base for converting the promotion discount
            ' between amount and percentage.
            Dim Preco_de_Venda_Produto As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Lista_de_Resultado(6), 4)
            ProdSelecionadoParaCobrancaResumo.Met_Custeio = Lista_de_Resultado(7)
            ProdSelecionadoParaCobrancaResumo.Vale_IVA = Lista_de_Resultado(8)
            ProdSelecionadoParaCobrancaResumo.Margem_de_Lucro = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Lista_de_Resultado(9), 4)
            ProdSelecionadoParaCobrancaResumo.Preco_de_Compra = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Lista_de_Resultado(10), 4)


            ProdSelecionadoParaCobrancaResumo.Esta_em_promocao_Booleano = Lista_de_Resultado(11)
            If ProdSelecionadoParaCobrancaResumo.Esta_em_promocao_Booleano = True Then
                ProdSelecionadoParaCobrancaResumo.Esta_em_promocao_ptBR = "Sim"
            Else
                ProdSelecionadoParaCobrancaResumo.Esta_em_promocao_ptBR = "Não"
            End If
            Dim Desconto_Comercial_de_Promocao_campo As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Lista_de_Resultado(12), 4)
            ' The unit decides how column 12 is read: "%" means it is a rate, anything else means
            ' it is an amount.
            ProdSelecionadoParaCobrancaResumo.DescontoDePromocaoUnidade1 = UCase(Lista_de_Resultado(13))
            If ProdSelecionadoParaCobrancaResumo.DescontoDePromocaoUnidade1 <> "%" Then
                ProdSelecionadoParaCobrancaResumo.Desconto_Comercial_de_Promocao = Desconto_Comercial_de_Promocao_campo
                ' Amount case: discount 20 on a stored price of 200 gives a rate of 20 × 100 / 200
                ' = 10.
                ProdSelecionadoParaCobrancaResumo.TaxaDesconto_de_Promocao = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Desconto_Comercial_de_Promocao_campo * 100 / (Preco_de_Venda_Produto), 4)
                ' With a zero or negative stored price the rate just computed is overridden with
                ' 0.
                If Preco_de_Venda_Produto <= 0 Then
                    ProdSelecionadoParaCobrancaResumo.TaxaDesconto_de_Promocao = 0
                End If
            Else
                ProdSelecionadoParaCobrancaResumo.TaxaDesconto_de_Promocao = Desconto_Comercial_de_Promocao_campo
                ' Percentage case: rate 10 on a stored price of 200 gives a discount amount of 10
                ' × 200 / 100 = 20.
                ProdSelecionadoParaCobrancaResumo.Desconto_Comercial_de_Promocao = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL((ProdSelecionadoParaCobrancaResumo.TaxaDesconto_de_Promocao * Preco_de_Venda_Produto) / 100, 4)
            End If

            ProdSelecionadoParaCobrancaResumo.Taxa_do_IVA = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Lista_de_Resultado(14), 4)
            ProdSelecionadoParaCobrancaResumo.Codigo_Manual = Lista_de_Resultado(15)


            ProdSelecionadoParaCobrancaResumo.STOCK = Lista_de_Resultado(16)
            ' GetBoolean and GetString require the column to hold that type; a null there raises
            ' an exception.
            ProdSelecionadoParaCobrancaResumo.Este_produto_Expira = Lista_de_Resultado.GetBoolean(17)

            ProdSelecionadoParaCobrancaResumo.Nome_Unidade_Abreviada = Lista_de_Resultado.GetString(18)

            Dim Data_de_EXPIRACAO_campo As Date = Lista_de_Resultado(19)
            ' A product whose expiry date is today already counts as expired.
            ProdSelecionadoParaCobrancaResumo.Existe_Expirados = Now.Date >= Data_de_EXPIRACAO_campo

            ' The price chain starts from cost: cost 100 with margin 25 gives an added value of 25
            ' and a pre-discount price of 125.
            ProdSelecionadoParaCobrancaResumo.Valor_acrescentado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ProdSelecionadoParaCobrancaResumo.Preco_de_Compra * (ProdSelecionadoParaCobrancaResumo.Margem_de_Lucro / 100), 4)
            ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_sem_Desconto_Sem_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ProdSelecionadoParaCobrancaResumo.Preco_de_Compra + ProdSelecionadoParaCobrancaResumo.Valor_acrescentado, 4)

            ' Continuing the example, a discount of 20 gives 105; the discount amount was computed
            ' against the stored price, not this derived one.
            ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_com_Desconto_Sem_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_sem_Desconto_Sem_Imposto - ProdSelecionadoParaCobrancaResumo.Desconto_Comercial_de_Promocao, 4)
            Dim Desconto_de_Produto_Com_preco_de_venda_campo As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda_Produto - (ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_com_Desconto_Sem_Imposto), 4)

            ProdSelecionadoParaCobrancaResumo.Imposto_de_Consumo = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_com_Desconto_Sem_Imposto * (ProdSelecionadoParaCobrancaResumo.Taxa_do_IVA / 100), 4)


            ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_Com_Desconto_Com_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ProdSelecionadoParaCobrancaResumo.Preco_de_Venda_com_Desconto_Sem_Imposto + ProdSelecionadoParaCobrancaResumo.Imposto_de_Consumo, 4)

            Numero_de_Ordem = Numero_de_Ordem + 1
            ProdSelecionadoParaCobrancaResumo.Numero_de_Ordem = Numero_de_Ordem
            ' When no maximum limit is wanted, the stock maximum read from column 5 is replaced by
            ' 500000.
            If Not UsarLimiteMaxio50 Then
                ProdSelecionadoParaCobrancaResumo.StockMaximo = 500000
            End If
            '-----add
            Lista.Add(ProdSelecionadoParaCobrancaResumo)
        End While
        Finally
            Lista_de_Resultado.Close()
            conexao.Close()
        End Try
        Return Lista
    End Function

End Class
