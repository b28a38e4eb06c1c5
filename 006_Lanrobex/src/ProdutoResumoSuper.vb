' Turns rows of tb03Produtos into ProdutoResumoSuper objects and derives each product's promotion
' discount, net price, tax and final price. The class is both the row type and the loader: an
' instance built with a connection string calls LISTAR_TODOS_PRODUTOS, which opens its own OleDb
' connection, runs one SELECT and returns a new list of fresh instances carrying that same
' connection string. Prices build in a fixed chain: purchase price plus margin, minus the
' promotion discount, plus IVA, with every step passed through Converter.DEFINIR_PRECISAO_DECIMAL
' at 4.
Imports Torvalor

Public Class ProdutoResumoSuper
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
    ''' <summary>
    ''' Holds the discount unit in upper case: "%" means the stored discount is a percentage, and
    ''' any other value means it is an absolute amount per unit.
    ''' </summary>
    Public Property DescontoDePromocaoUnidade1 As String
    Public Property Preco_de_Venda_com_Desconto_Sem_Imposto As Double
    Public Property Preco_de_Venda_Com_Desconto_Com_Imposto As Double

    Public Property Valor_acrescentado As Double
    Public Property Margem_de_Lucro As Double
    Public Property Esta_em_promocao_Booleano As Boolean
    Public Property Esta_em_promocao_ptBR As String
    ''' <summary>
    ''' Set only by the constructor and passed on to every product the loader creates, so each
    ''' result can run queries against the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Rows with Excluido = True are always left out, and results are sorted by Designacao. A
    ''' topDeprodutosNoMenu50 of 0 or less returns all rows. When UsarLimiteMaxio50 is False, every
    ''' returned StockMaximo is replaced by 500000. The connection is opened before the Try block,
    ''' so a failure in Open is thrown straight to the caller.
    ''' </summary>
    Function LISTAR_TODOS_PRODUTOS(ByVal UsarLimiteMaxio50 As Boolean, ByVal topDeprodutosNoMenu50 As Integer, Optional ByVal Filtro_SEM_where_sem_pre_espaco50 As String = "", Optional Ordenacao_Atributo_e_Ordem50 As String = "") As List(Of ProdutoResumoSuper)
        Dim LoteEstoqueSuper As New LoteEstoqueSuper(Me.String_de_conexao_local80)
        Dim LoteEstoque2Super As New LoteEstoqueSuper(Me.String_de_conexao_local80)

        Dim topDeprodutosNoMenu51 As Integer
        topDeprodutosNoMenu51 = topDeprodutosNoMenu50

        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = Me.String_de_conexao_local80
        cnn.Open()
        Try
        Dim ordenarPor As String = " ORDER BY Designacao"
        Dim ASTABELAS_3_CONCATENADAS As String

        Dim CONDICAO As String = " WHERE Excluido = False"
        ' The caller's filter is appended after " AND " exactly as given, so it must be a bare
        ' condition with no WHERE keyword; an empty filter keeps only the Excluido test.
        If Filtro_SEM_where_sem_pre_espaco50 <> "" Then
            CONDICAO = " WHERE Excluido = False AND " & Filtro_SEM_where_sem_pre_espaco50
        End If

        ' The reader below reads these columns by position (0 to 19), so adding, removing or
        ' reordering a name here moves every index that follows it.
        Dim ATRIBUTOS_PARTE_1 As String = "CodigoProduto, Designacao, CodigoUnidadeProduto,"
        Dim ATRIBUTOS_PARTE_2 As String = " QuantidadeGrossista, StockMinimo, StockMaximo,"
        Dim ATRIBUTOS_PARTE_3 As String = "PrecoDeVenda, MetodoCusteio, ValeIVA,"
        Dim ATRIBUTOS_PARTE_4 As String = "TaxaDeLucro,PrecoFixoDeCompra, EmPromocao, DescontoDePromocao, DescontoDePromocaoUnidade,"
        Dim ATRIBUTOS_PARTE_5 As String = "TaxaDoImposto,CodigoProdutoExterno, EstoqueActual, EssaCategoriaExpira,"
        Dim ATRIBUTOS_PARTE_6 As String = "ApelidoDaUnidade, DataExpiracao"

        Dim PARTE_1_DA_CONSULTA As String = ATRIBUTOS_PARTE_1 & ATRIBUTOS_PARTE_2 & ATRIBUTOS_PARTE_3 & ATRIBUTOS_PARTE_4 & ATRIBUTOS_PARTE_5 & ATRIBUTOS_PARTE_6
        Dim PARTE_2_DA_CONSULTA As String = " tb03Produtos"

        ' TOP appears only for a positive count; with 20 the text starts "SELECT TOP 20
        ' CodigoProduto, ...".
        ASTABELAS_3_CONCATENADAS = "SELECT " & If(topDeprodutosNoMenu51 > 0, "TOP " & topDeprodutosNoMenu51 & " ", "") & _
                            PARTE_1_DA_CONSULTA & _
                            " FROM" & PARTE_2_DA_CONSULTA & _
                            "" & CONDICAO & _
                            "" & ordenarPor & _
                            ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        Dim TabelaDeDadosTemp As OleDb.OleDbDataReader
        TabelaDeDadosTemp = cmd.ExecuteReader
        Dim Lista_de_produtosBraco As List(Of ProdutoResumoSuper)
        Lista_de_produtosBraco = New List(Of ProdutoResumoSuper)
        Dim Unidade_de_tempo As String
        Dim data_de_validade As DateTime

        Dim Desconto_de_promocao As Double

        Dim IVA_Calculado As Double
        Dim taxa_de_desconto_de_promocao As Double
        Dim preco_de_venda_calculado As Double

        Dim mes_calculado As Integer

        Dim Contador As Integer = 0

        ' The loop runs to the last row, so the whole result is in the list before the connection
        ' is closed in Finally.
        While TabelaDeDadosTemp.Read = True
            Dim NOVO_PRODUTO As New ProdutoResumoSuper(Me.String_de_conexao_local80)

            NOVO_PRODUTO.CodigoProduto = TabelaDeDadosTemp(0)
            NOVO_PRODUTO.Designacao = TabelaDeDadosTemp(1)
            NOVO_PRODUTO.Codigo_Unidade_Grossista = TabelaDeDadosTemp(2)


            NOVO_PRODUTO.QuantidadeGrossista = TabelaDeDadosTemp(3)
            NOVO_PRODUTO.StockMinimo = TabelaDeDadosTemp(4)
            NOVO_PRODUTO.StockMaximo = TabelaDeDadosTemp(5)
            ' The stored PrecoDeVenda is not the returned sale price; it is only the base used to
            ' convert the promotion discount between an amount and a rate.
            Dim preco_de_venda_equivalente_ultima_semana As Double = Converter.DEFINIR_PRECISAO_DECIMAL(TabelaDeDadosTemp(6), 4)

            NOVO_PRODUTO.Met_Custeio = TabelaDeDadosTemp(7)
            NOVO_PRODUTO.Vale_IVA = TabelaDeDadosTemp(8)
            NOVO_PRODUTO.Margem_de_Lucro = Converter.DEFINIR_PRECISAO_DECIMAL(TabelaDeDadosTemp(9), 4)

            NOVO_PRODUTO.Preco_de_Compra = Converter.DEFINIR_PRECISAO_DECIMAL(TabelaDeDadosTemp(10), 4)

            NOVO_PRODUTO.Esta_em_promocao_Booleano = TabelaDeDadosTemp(11)
            If NOVO_PRODUTO.Esta_em_promocao_Booleano = True Then
                NOVO_PRODUTO.Esta_em_promocao_ptBR = "Sim"
            Else
                NOVO_PRODUTO.Esta_em_promocao_ptBR = "Não"

            End If

            Dim DESONTO_DE_PROMOCAO_Unidade1 As Double = Converter.DEFINIR_PRECISAO_DECIMAL(TabelaDeDadosTemp(12), 4)

            NOVO_PRODUTO.DescontoDePromocaoUnidade1 = UCase(TabelaDeDadosTemp(13))


            ' Example for an amount: with a discount of 6 and a stored price of 120, the rate is
            ' 6*100/120 = 5. Example for "%": with a rate of 10 and a price of 120, the amount is
            ' 10*120/100 = 12.
            If NOVO_PRODUTO.DescontoDePromocaoUnidade1 <> "%" Then

                NOVO_PRODUTO.Desconto_Comercial_de_Promocao = DESONTO_DE_PROMOCAO_Unidade1
                NOVO_PRODUTO.TaxaDesconto_de_Promocao = Converter.DEFINIR_PRECISAO_DECIMAL(DESONTO_DE_PROMOCAO_Unidade1 * 100 /
                                                                                           preco_de_venda_equivalente_ultima_semana, 4)
                ' A stored price of 0 or less forces the rate to 0, replacing whatever the
                ' division produced.
                If preco_de_venda_equivalente_ultima_semana <= 0 Then NOVO_PRODUTO.TaxaDesconto_de_Promocao = 0.0

            Else
                NOVO_PRODUTO.TaxaDesconto_de_Promocao = DESONTO_DE_PROMOCAO_Unidade1
                NOVO_PRODUTO.Desconto_Comercial_de_Promocao = Converter.DEFINIR_PRECISAO_DECIMAL(
            NOVO_PRODUTO.TaxaDesconto_de_Promocao * preco_de_venda_equivalente_ultima_semana / 100, 4)
            End If

            NOVO_PRODUTO.Taxa_do_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(TabelaDeDadosTemp(14), 4)
            NOVO_PRODUTO.Codigo_Manual = TabelaDeDadosTemp(15)
            NOVO_PRODUTO.STOCK = TabelaDeDadosTemp(16)
            ' GetBoolean and GetString are typed reads, so a column 17 or 18 that is not of that
            ' type, or is DBNull, makes the read throw.
            NOVO_PRODUTO.Este_produto_Expira = TabelaDeDadosTemp.GetBoolean(17)

            NOVO_PRODUTO.Nome_Unidade_Abreviada = TabelaDeDadosTemp.GetString(18)
            data_de_validade = TabelaDeDadosTemp(19)

            ' The comparison is inclusive: a product whose DataExpiracao is today is already
            ' flagged as having expired stock.
            NOVO_PRODUTO.Existe_Expirados = Now.Date >= data_de_validade

            ' Example, leaving aside any adjustment made by Converter: cost 100 and margin 25 give
            ' an added value of 25 and a price of 125. A discount of 12 gives 113, IVA at 14 gives
            ' 15.82, and the final price is 128.82.
            NOVO_PRODUTO.Valor_acrescentado = Converter.DEFINIR_PRECISAO_DECIMAL(NOVO_PRODUTO.Preco_de_Compra * (
        NOVO_PRODUTO.Margem_de_Lucro / 100), 4)

            NOVO_PRODUTO.Preco_de_Venda_sem_Desconto_Sem_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(NOVO_PRODUTO.Preco_de_Compra +
                                                                                                       NOVO_PRODUTO.Valor_acrescentado, 4)
            NOVO_PRODUTO.Preco_de_Venda_com_Desconto_Sem_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(
            NOVO_PRODUTO.Preco_de_Venda_sem_Desconto_Sem_Imposto - NOVO_PRODUTO.Desconto_Comercial_de_Promocao, 4)

            Desconto_de_promocao = Converter.DEFINIR_PRECISAO_DECIMAL(preco_de_venda_equivalente_ultima_semana -
                                                                      NOVO_PRODUTO.Preco_de_Venda_com_Desconto_Sem_Imposto, 4)


            NOVO_PRODUTO.Imposto_de_Consumo = Converter.DEFINIR_PRECISAO_DECIMAL(
            NOVO_PRODUTO.Preco_de_Venda_com_Desconto_Sem_Imposto * (NOVO_PRODUTO.Taxa_do_IVA / 100), 4)

            NOVO_PRODUTO.Preco_de_Venda_Com_Desconto_Com_Imposto =
        Converter.DEFINIR_PRECISAO_DECIMAL(NOVO_PRODUTO.Preco_de_Venda_com_Desconto_Sem_Imposto + NOVO_PRODUTO.Imposto_de_Consumo, 4)


            ' Numero_de_Ordem is a 1-based position in the Designacao order of this result, not a
            ' stored key.
            Contador += 1
            NOVO_PRODUTO.Numero_de_Ordem = Contador

            ' This happens after all calculations and only changes the value handed back; the
            ' database is not updated.
            If UsarLimiteMaxio50 = False Then
                NOVO_PRODUTO.StockMaximo = 500000 'preciso definir algum limite

            End If

            Lista_de_produtosBraco.Add(NOVO_PRODUTO)

        End While
        Return Lista_de_produtosBraco
        Finally
            cnn.Close()
        End Try


    End Function

End Class
