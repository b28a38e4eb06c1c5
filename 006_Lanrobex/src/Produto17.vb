' Reads and writes product rows in tb03Produtos through OleDb and turns each row into a Produto17
' whose sale-price fields are rebuilt from purchase price, margin, promotion discount and tax.
' Database methods each open a fresh OleDbConnection from the string given to the constructor and
' close it once their command has run. Text values mostly travel as positional '?' parameters
' added through ADICIONAR_PARAMETRO, while numbers, booleans and dates are written into the SQL
' text itself. The lookups by barcode or external code first resolve the internal CodigoProduto
' and then delegate to BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO. Current stock in the read methods is
' counted from LoteEstoqueSuper lots, while other methods read or write the stored EstoqueActual
' column directly.
Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' Acts both as the product record filled from a row and as the gateway that queries the table; an
''' instance built only to call methods carries nothing but its connection string.
''' </summary>
Public Class Produto17
    Public Property Codigo_Micro_Categoria As String
    Public Property Codigo_de_Barras As String
    Public Property Codigo_Manual As String
    Public Property Designacao As String
    ''' <summary>
    ''' Copied from DataExpiracao; a newly added product gets its registration date here, and
    ''' Existe_Expirados compares today against it.
    ''' </summary>
    Public Property DataExpiracao As Date
    Public Property Nome_Categoria As String
    Public Property Nome_Unidade As String
    Public Property Nome_Unidade_Abreviada As String
    ''' <summary>
    ''' Filled from CodigoUnidadeProduto, the product's own unit code, whatever the wholesale
    ''' wording of the name.
    ''' </summary>
    Public Property Codigo_Unidade_Grossista As String
    Public Property QuantidadeGrossista As Integer
    Public Property Comentario As String
    ''' <summary>
    ''' Position of the product in the list it came from, counted from 1; the single-product lookup
    ''' always sets 1.
    ''' </summary>
    Public Property Numero_de_Ordem As Integer
    Public Property CodigoProduto As String
    ''' <summary>
    ''' Quantity counted from the stock lots at read time, not the stored EstoqueActual column.
    ''' </summary>
    Public Property STOCK As Integer
    Public Property StockMinimo As Integer
    ''' <summary>
    ''' Filled from the LimitePreventivo column.
    ''' </summary>
    Public Property Stck_Alerta As Integer
    Public Property StockMaximo As Integer
    Public Property Met_Custeio As String
    Public Property Dias_Restantes As Integer
    ''' <summary>
    ''' True when today's date is on or after DataExpiracao, so a product whose expiry date is today
    ''' already counts.
    ''' </summary>
    Public Property Existe_Expirados As Boolean
    Public Property Este_produto_Expira As Boolean
    ''' <summary>
    ''' Filled from the CodigoCategoriaImpostoAGT column.
    ''' </summary>
    Public Property CodigoCategoriaImposto As String
    Public Property Criterio_do_preco As String
    Public Property Criterio_do_preco_CODIGO As String
    ''' <summary>
    ''' Holds the Excluido flag as the text 'True' or 'False', converted from the Boolean the reader
    ''' returns.
    ''' </summary>
    Public Property Foi_Excluido As String
    Public Property Auto_Actualizar_precos As Boolean
    Public Property Vale_IVA As Boolean
    ''' <summary>
    ''' Tax percentage read from TaxaDoImposto, e.g. 14 meaning 14%.
    ''' </summary>
    Public Property Taxa_do_IVA As Double
    Public Property Imposto_de_Consumo As Double
    Public Property Preco_de_Compra As Double
    ''' <summary>
    ''' Purchase price plus margin amount, not the stored PrecoDeVenda column.
    ''' </summary>
    Public Property Preco_de_Venda_sem_Desconto_Sem_Imposto As Double
    ''' <summary>
    ''' Promotion discount as an amount of money, whichever unit it was stored in.
    ''' </summary>
    Public Property Desconto_Comercial_de_Promocao As Double
    ''' <summary>
    ''' Promotion discount as a percentage of the stored sale price.
    ''' </summary>
    Public Property TaxaDesconto_de_Promocao As Double
    ''' <summary>
    ''' Upper-cased unit of the stored discount; '%' means a percentage and any other value is
    ''' treated as a money amount.
    ''' </summary>
    Public Property DescontoDePromocaoUnidade1 As String
    Public Property Preco_de_Venda_com_Desconto_Sem_Imposto As Double
    Public Property Preco_de_Venda_Com_Desconto_Com_Imposto As Double
    ''' <summary>
    ''' Margin amount added to the purchase price: Preco_de_Compra × Margem_de_Lucro / 100.
    ''' </summary>
    Public Property Valor_acrescentado As Double
    ''' <summary>
    ''' Margin percentage taken from the TaxaDeLucro column.
    ''' </summary>
    Public Property Margem_de_Lucro As Double
    Public Property NomeDoImposto As String
    Public Property TempoDeGarantia As Integer
    Public Property CaraterizacaoAduaneira As String
    Public Property NumeroOnu As String
    Public Property Data_Registo As Date
    Public Property Esta_em_promocao_Booleano As Boolean
    ''' <summary>
    ''' 'Sim' or 'Não' text form of Esta_em_promocao_Booleano, for display.
    ''' </summary>
    Public Property Esta_em_promocao_ptBR As String
    Public Property CodigoDoImposto As String
    Public Property CodigoDoImpostoAGT As String
    Public Property CodigoMotivo As String
    Public Property Nome_motivo As String
    ''' <summary>
    ''' Connection string every database method opens with; product objects created inside this
    ''' class receive the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a method runs.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Appends a positional OleDb parameter. OleDb ignores the '?' name and binds purely by order,
    ''' so callers must add parameters in exactly the order the placeholders appear in the SQL text,
    ''' SET clause first and WHERE clause last.
    ''' </summary>
    Private Shared Sub ADICIONAR_PARAMETRO(ByVal Command50 As OleDbCommand, ByVal Valor50 As Object)
        ' If(Valor50, "") returns Valor50 unless it is Nothing, so a Nothing argument is sent as
        ' empty text rather than as a database NULL.
        Command50.Parameters.AddWithValue("?", If(Valor50, ""))
    End Sub

    ''' <summary>
    ''' Counts stock from the lots kept by LoteEstoqueSuper, so the figure follows lot movements
    ''' rather than the stored EstoqueActual column that BUSCAR_ESTOQUE_ESTATICO reads.
    ''' </summary>
    Public Function BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES_SUPER_ARMAZEM(ByVal Codigo_pRODUTO50 As String) As Integer
        Dim LoteEstoque As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim Estoque As Integer = LoteEstoque.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_pRODUTO50)
        Return Estoque
    End Function

    ''' <summary>
    ''' Reads one product by internal code and derives its prices. Passing False for
    ''' UsarLimiteMaximo50 replaces the stored StockMaximo with 500000. The connection is closed in
    ''' the Finally block even when a read throws.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(ByVal Codigo_Produto50 As String, ByVal UsarLimiteMaximo50 As Boolean) As Produto17
        Dim LoteEstoque As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Try
        ' Sorting only decides which row is taken if several rows share the code; the first by
        ' Designacao is then used.
        Dim Query_de_Ordencao As String = " ORDER BY P.Designacao"
        ' The three tables are joined through the WHERE clause, so a product whose category or
        ' unit code has no matching row in those tables is not found at all.
        Dim Filtro_SEm_WHERE As String = " WHERE P.CodigoMicroCategoriaProduto = CP.CodigoMicroCategoriaProduto and P.CodigoUnidadeProduto = UP.CodigoUnidadeProduto"
        ' The only placeholder in the query, bound to Codigo_Produto50 below.
        Dim Filtro_parte_livre_usada_pelo_Utilizador As String = " and P.CodigoProduto = ?"
        Dim Filtro_retirado_da_Listagem_Grelha As String = Filtro_SEm_WHERE & Filtro_parte_livre_usada_pelo_Utilizador
        Dim Campos As String
        ' Column order here fixes the reader indexes used below: 0 CodigoMicroCategoriaProduto, 8
        ' PrecoDeVenda, 20 PrecoFixoDeCompra, 23 and 24 the discount and its unit, 34
        ' EstoqueActual, 39 DataExpiracao; inserting a column shifts every index after it.
        Dim Campo1 As String = "P.CodigoMicroCategoriaProduto, P.CodigoProduto, P.Designacao, P.CodigoUnidadeProduto,"
        Dim Campo3 As String = " P.QuantidadeGrossista, P.StockMinimo, P.StockMaximo, P.Comentario,"
        Dim Campo4 As String = " P.PrecoDeVenda, P.LimitePreventivo, P.CodigoDeBarras,"
        Dim Campo5 As String = " P.MetodoCusteio, P.CriterioDoPreco, P.CodigoCriterioDoPreco, P.ValeIVA, P.Excluido,"
        Dim Campo6 As String = " P.AutoActualizarPrecoCoEstoque, P.TaxaDeLucro, P.CaracterizacaoAduaneira, P.NumeroOnu,"
        Dim Campo10 As String = "P.PrecoFixoDeCompra, P.DataRegisto, P.EmPromocao, P.DescontoDePromocao, P.DescontoDePromocaoUnidade, P.CodigoDoImposto, P.CodigoDoImpostoAGT,"
        Dim Campo11 As String = "P.CodigoMotivo, P.TaxaDoImposto, P.DesignacaoDoMotivo, P.TempoDeGarantia, P.NomeDoImposto, P.CodigoCategoriaImpostoAGT,"
        Dim Campo13 As String = "P.CodigoProdutoExterno, "
        Dim Campo14 As String = "P.EstoqueActual,P.EssaCategoriaExpira, P.NomeDaCategoria,"
        Dim Campo15 As String = " P.NomeDaUnidade, P.ApelidoDaUnidade, P.DataExpiracao"
        Dim Campo16 As String = ""
        Dim Campo17 As String = ""
        ' Campo16 and Campo17 are empty, so the list ends at DataExpiracao with no trailing comma,
        ' giving 40 columns.
        Campos = Campo1 & Campo3 & Campo4 & Campo5 & Campo6 & Campo10 & Campo11 & Campo13 & Campo14 & Campo15 & Campo16 & Campo17
        Dim Tabelas As String = " tb03Produtos as P, tb03MicroCategoriaProdutos as CP, tb03UnidadeProdutos as UP "
        ' Resulting shape: SELECT <40 columns> FROM <three tables> WHERE <two join conditions> and
        ' P.CodigoProduto = ? ORDER BY P.Designacao.
        Dim Query As String = "SELECT " & Campos & " FROM" & Tabelas & "" & Filtro_retirado_da_Listagem_Grelha & "" & Query_de_Ordencao & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        ' Read's result is not tested, so when no row matches the code the first GetString below
        ' throws, and the exception reaches the caller after the Finally closes the connection.
        Reader.Read()
        ' A fresh instance receives the row; Me serves only as the query gateway and its own
        ' properties are left unchanged.
        Dim Produto As New Produto17(String_de_conexao_local80)
        Produto.Codigo_Micro_Categoria = Reader.GetString(0)
        Produto.CodigoProduto = Reader.GetString(1)
        Produto.Designacao = Reader.GetString(2)
        Produto.Codigo_Unidade_Grossista = Reader.GetString(3)
        Produto.QuantidadeGrossista = Reader.GetInt32(4)
        Produto.StockMinimo = Reader.GetInt32(5)
        Produto.StockMaximo = Reader.GetInt32(6)
        Produto.Comentario = Reader.GetString(7)
        ' Stored sale price rounded to 4 decimals; it is used only to convert the promotion
        ' discount between money and percentage, while the sale-price properties are rebuilt from
        ' purchase price and margin further down.
        Dim Preco_de_Venda As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.GetDouble(8), 4)
        Produto.Stck_Alerta = Reader.GetInt32(9)
        Produto.Codigo_de_Barras = Reader.GetString(10)
        Produto.Met_Custeio = Reader.GetString(11)
        Produto.Criterio_do_preco = Reader.GetString(12)
        Produto.Criterio_do_preco_CODIGO = Reader.GetString(13)
        Produto.Vale_IVA = Reader.GetBoolean(14)
        Produto.Foi_Excluido = Reader.GetBoolean(15)
        ' Item returns Object; assigning it to the Boolean property converts it at run time.
        Produto.Auto_Actualizar_precos = Reader.Item(16)
        Produto.Margem_de_Lucro = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.GetDouble(17), 4)
        Produto.CaraterizacaoAduaneira = Reader.GetString(18)
        Produto.NumeroOnu = Reader.GetString(19)
        Produto.Preco_de_Compra = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.GetDouble(20), 4)
        Produto.Data_Registo = Reader.Item(21)
        ' CBool accepts either a Boolean from the provider or a number, where 0 is False and
        ' anything else True.
        Produto.Esta_em_promocao_Booleano = CBool(Reader.Item(22))
        If Produto.Esta_em_promocao_Booleano = True Then
            Produto.Esta_em_promocao_ptBR = "Sim"
        Else
            Produto.Esta_em_promocao_ptBR = "Não"
        End If
        ' Stored discount value, meaning money or percent according to the unit read next.
        Dim Desconto_De_Promocao As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.Item(23), 4)
        ' UCase makes 'kz' and 'KZ' equal; only the exact text '%' is treated as a percentage
        ' below.
        Produto.DescontoDePromocaoUnidade1 = UCase(Reader.Item(24))

        ''Determinar o tipo do desconto: Se é percentual ou kwanza
        If Produto.DescontoDePromocaoUnidade1 <> "%" Then
            ' Money discount: the rate is the discount over the stored sale price, e.g. 10 off a
            ' stored price of 200 gives 10 / 200 × 100 = 5%.
            Produto.Desconto_Comercial_de_Promocao = Desconto_De_Promocao
            Produto.TaxaDesconto_de_Promocao = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Desconto_De_Promocao / Preco_de_Venda * 100, 4)
            ' A zero or negative stored price gives no meaningful rate, so after the division the
            ' rate is forced to 0.
            If Preco_de_Venda <= 0 Then
                Produto.TaxaDesconto_de_Promocao = 0
            End If
        Else
            ' Percentage discount: e.g. 10% of a stored price of 200 gives a money discount of 10
            ' × 200 / 100 = 20.
            Produto.TaxaDesconto_de_Promocao = Desconto_De_Promocao
            Produto.Desconto_Comercial_de_Promocao = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.TaxaDesconto_de_Promocao * Preco_de_Venda / 100, 4)
        End If

        ' Columns 25 to 33 are read through Item and rely on run-time conversion to each
        ' property's type.
        Produto.CodigoDoImposto = Reader.Item(25)
        Produto.CodigoDoImpostoAGT = Reader.Item(26)
        Produto.CodigoMotivo = Reader.Item(27)
        Produto.Taxa_do_IVA = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.Item(28), 4)
        Produto.Nome_motivo = Reader.Item(29)
        Produto.TempoDeGarantia = Reader.Item(30)
        Produto.NomeDoImposto = Reader.Item(31)
        Produto.CodigoCategoriaImposto = Reader.Item(32)
        Produto.Codigo_Manual = Reader.Item(33)
        ' Index 34 (EstoqueActual) is passed over; STOCK is counted from the lots through
        ' BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES_SUPER_ARMAZEM instead, which is one extra query made
        ' while this reader is still open.
        Produto.STOCK = Me.BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES_SUPER_ARMAZEM(Produto.CodigoProduto)
        Produto.Este_produto_Expira = Reader.GetBoolean(35)
        Produto.Nome_Categoria = Reader.GetString(36)
        Produto.Nome_Unidade = Reader.GetString(37)
        Produto.Nome_Unidade_Abreviada = Reader.GetString(38)
        Produto.DataExpiracao = Reader.Item(39)
        ' Uses >= so the expiry day itself counts as expired: an expiry date equal to today gives
        ' True, tomorrow gives False.
        Produto.Existe_Expirados = Now.Date >= Produto.DataExpiracao
        ''Preço_de_Venda_sem_Desconto_Sem_Imposto
        Produto.Valor_acrescentado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Compra * (Produto.Margem_de_Lucro / 100), 4)
        ' The price chain, each step rounded to 4 decimals: purchase 100 with a 25% margin adds 25
        ' for 125 before discount; a money discount of 20 leaves 105; tax at 14% adds 14.7, for a
        ' final price of 119.7 with tax.
        Produto.Preco_de_Venda_sem_Desconto_Sem_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Compra + Produto.Valor_acrescentado, 4)
        ''Preço_de_Venda_com_Desconto_Sem_Imposto
        Produto.Preco_de_Venda_com_Desconto_Sem_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Venda_sem_Desconto_Sem_Imposto - Produto.Desconto_Comercial_de_Promocao, 4)

        ''Desconto que o cliente está a beneficiar
        Dim Desconto_que_o_cliente_esta_a_beneficiar As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda - Produto.Preco_de_Venda_com_Desconto_Sem_Imposto, 4)

        ''imposto de Consumo
        Produto.Imposto_de_Consumo = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Venda_com_Desconto_Sem_Imposto * (Produto.Taxa_do_IVA / 100), 4)
        ''a Preço_de_Venda_Com_Desconto_Com_Imposto
        Produto.Preco_de_Venda_Com_Desconto_Com_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Venda_com_Desconto_Sem_Imposto + Produto.Imposto_de_Consumo, 4)

        ' The single lookup is always position 1.
        Produto.Numero_de_Ordem = 1
        ' When the caller passes False, the stored maximum is discarded and 500000 is used
        ' instead.
        If UsarLimiteMaximo50 = False Then
            Produto.StockMaximo = 500000
        End If
        Return Produto
        Finally
            ' Runs both after a normal return and after any exception from the reads above.
            Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns non-excluded products with the same derived prices as the single lookup, numbered 1,
    ''' 2, 3… in read order. The optional filter and ordering strings are inserted into the SQL text
    ''' as given, so they must be valid SQL over the alias P; a positive topDeprodutosNoMenu50 adds
    ''' TOP n.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS(ByVal UsarLimiteMaxio50 As Boolean, ByVal topDeprodutosNoMenu50 As Integer, Optional ByVal Filtro_SEM_where_sem_pre_espaco50 As String = "", Optional ByVal Ordenacao_Atributo_e_Ordem50 As String = "") As List(Of Produto17)
        Dim LoteEstoque As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim LoteEstoque1 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim top_de_produtos_noMenu As Integer
        ' Excluded products are always left out; a caller filter is joined after this condition
        ' with AND, e.g. 'P.EmPromocao = True' gives ' AND P.Excluido = False AND P.EmPromocao =
        ' True'.
        Dim Filtro_do_estado_do_produto As String = " AND P.Excluido = False"
        If Filtro_SEM_where_sem_pre_espaco50 <> "" Then
            Filtro_do_estado_do_produto = " AND P.Excluido = False AND " & Filtro_SEM_where_sem_pre_espaco50
        End If

        top_de_produtos_noMenu = topDeprodutosNoMenu50
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query_de_Ordencao As String = " ORDER BY P.Designacao"
        ' A non-empty ordering replaces the default sort by Designacao, e.g. 'P.DataRegisto DESC'
        ' gives ' ORDER BY P.DataRegisto DESC'.
        If Ordenacao_Atributo_e_Ordem50 <> "" Then
            Query_de_Ordencao = " ORDER BY " & Ordenacao_Atributo_e_Ordem50
        End If
        Dim Filtro_SEm_WHERE As String = " WHERE P.CodigoMicroCategoriaProduto = CP.CodigoMicroCategoriaProduto and P.CodigoUnidadeProduto = UP.CodigoUnidadeProduto"
        ' Kept empty here; all filtering comes from the joins and the excluded-state condition.
        Dim Filtro_parte_livre_usada_pelo_Utilizador As String = ""
        Dim Filtro_retirado_da_Listagem_Grelha As String = Filtro_SEm_WHERE & Filtro_parte_livre_usada_pelo_Utilizador & Filtro_do_estado_do_produto
        Dim Campos As String
        ' Same columns in the same order as the single lookup, so the reader indexes in the loop
        ' match those used there.
        Dim Campo1 As String = "P.CodigoMicroCategoriaProduto, P.CodigoProduto, P.Designacao, P.CodigoUnidadeProduto,"
        Dim Campo3 As String = " P.QuantidadeGrossista, P.StockMinimo, P.StockMaximo, P.Comentario,"
        Dim Campo4 As String = " P.PrecoDeVenda, P.LimitePreventivo, P.CodigoDeBarras,"
        Dim Campo5 As String = " P.MetodoCusteio, P.CriterioDoPreco, P.CodigoCriterioDoPreco, P.ValeIVA, P.Excluido,"
        Dim Campo6 As String = " P.AutoActualizarPrecoCoEstoque, P.TaxaDeLucro, P.CaracterizacaoAduaneira, P.NumeroOnu,"
        Dim Campo10 As String = "P.PrecoFixoDeCompra, P.DataRegisto, P.EmPromocao, P.DescontoDePromocao, P.DescontoDePromocaoUnidade, P.CodigoDoImposto, P.CodigoDoImpostoAGT,"
        Dim Campo11 As String = "P.CodigoMotivo, P.TaxaDoImposto, P.DesignacaoDoMotivo, P.TempoDeGarantia, P.NomeDoImposto, P.CodigoCategoriaImpostoAGT,"
        Dim Campo13 As String = "P.CodigoProdutoExterno, "
        Dim Campo14 As String = "P.EstoqueActual,P.EssaCategoriaExpira, P.NomeDaCategoria,"
        Dim Campo15 As String = " P.NomeDaUnidade, P.ApelidoDaUnidade, P.DataExpiracao"
        Dim Campo16 As String = ""
        Dim Campo17 As String = ""
        Campos = Campo1 & Campo3 & Campo4 & Campo5 & Campo6 & Campo10 & Campo11 & Campo13 & Campo14 & Campo15 & Campo16 & Campo17
        Dim Tabelas As String = " tb03Produtos as P, tb03MicroCategoriaProdutos as CP, tb03UnidadeProdutos as UP "
        ' TOP is added only for a positive count, e.g. 20 gives 'SELECT TOP 20
        ' P.CodigoMicroCategoriaProduto, …'; zero or a negative count returns every matching row.
        Dim Query As String = "SELECT " & If(top_de_produtos_noMenu > 0, "TOP " & top_de_produtos_noMenu & " ", "") & Campos & " FROM" & Tabelas & "" & Filtro_retirado_da_Listagem_Grelha & "" & Query_de_Ordencao & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        Dim Reader As OleDb.OleDbDataReader
        ' No parameters are added: every value in this query is already part of its text.
        Reader = Command.ExecuteReader()
        Dim Lista_de_produtos As New List(Of Produto17)
        ' Position counter, incremented once for each row added to the list.
        Dim Numeroordem As Integer = 0
        Do While Reader.Read()
            ' Each row becomes its own object carrying the same connection string.
            Dim Produto As New Produto17(String_de_conexao_local80)
            Produto.Codigo_Micro_Categoria = Reader.GetString(0)
            Produto.CodigoProduto = Reader.GetString(1)
            Produto.Designacao = Reader.GetString(2)
            Produto.Codigo_Unidade_Grossista = Reader.GetString(3)
            Produto.QuantidadeGrossista = Reader.GetInt32(4)
            Produto.StockMinimo = Reader.GetInt32(5)
            Produto.StockMaximo = Reader.GetInt32(6)
            Produto.Comentario = Reader.GetString(7)
            ' As in the single lookup, the stored price only converts the discount; the sale-price
            ' chain below starts from the purchase price.
            Dim Preco_de_Venda As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.GetDouble(8), 4)
            Produto.Stck_Alerta = Reader.GetInt32(9)
            Produto.Codigo_de_Barras = Reader.GetString(10)
            Produto.Met_Custeio = Reader.GetString(11)
            Produto.Criterio_do_preco = Reader.GetString(12)
            Produto.Criterio_do_preco_CODIGO = Reader.GetString(13)
            Produto.Vale_IVA = Reader.GetBoolean(14)
            Produto.Foi_Excluido = Reader.GetBoolean(15)
            Produto.Auto_Actualizar_precos = Reader.Item(16)
            Produto.Margem_de_Lucro = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.GetDouble(17), 4)
            Produto.CaraterizacaoAduaneira = Reader.GetString(18)
            Produto.NumeroOnu = Reader.GetString(19)
            Produto.Preco_de_Compra = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.GetDouble(20), 4)
            Produto.Data_Registo = Reader.Item(21)
            Produto.Esta_em_promocao_Booleano = CBool(Reader.Item(22))

            If Produto.Esta_em_promocao_Booleano = True Then
                Produto.Esta_em_promocao_ptBR = "Sim"
            Else
                Produto.Esta_em_promocao_ptBR = "Não"
            End If
            ' Money or percent value, decided by the unit column at index 24.
            Dim Desconto_De_Promocao As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.Item(23), 4)
            Produto.DescontoDePromocaoUnidade1 = UCase(Reader.Item(24))

            ''Determinar o tipo do desconto: Se é percentual ou kwanza
            If Produto.DescontoDePromocaoUnidade1 <> "%" Then
                ' Money discount; e.g. 15 off a stored price of 300 is a 5% rate.
                Produto.Desconto_Comercial_de_Promocao = Desconto_De_Promocao
                Produto.TaxaDesconto_de_Promocao = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Desconto_De_Promocao / Preco_de_Venda * 100, 4)
                ' Non-positive stored price: the rate is set to 0.
                If Preco_de_Venda <= 0 Then
                    Produto.TaxaDesconto_de_Promocao = 0
                End If
            Else
                ' Percentage discount; e.g. 5% of a stored price of 300 is a money discount of 15.
                Produto.TaxaDesconto_de_Promocao = Desconto_De_Promocao
                Produto.Desconto_Comercial_de_Promocao = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.TaxaDesconto_de_Promocao * Preco_de_Venda / 100, 4)
            End If

            ' Same run-time conversions from Item as in the single lookup.
            Produto.CodigoDoImposto = Reader.Item(25)
            Produto.CodigoDoImpostoAGT = Reader.Item(26)
            Produto.CodigoMotivo = Reader.Item(27)
            Produto.Taxa_do_IVA = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader.Item(28), 4)
            Produto.Nome_motivo = Reader.Item(29)
            Produto.TempoDeGarantia = Reader.Item(30)
            Produto.NomeDoImposto = Reader.Item(31)
            Produto.CodigoCategoriaImposto = Reader.Item(32)
            Produto.Codigo_Manual = Reader.Item(33)
            ' One LoteEstoqueSuper count per row, made while this reader is still open on the
            ' listing connection, so a long list means as many extra queries.
            Produto.STOCK = Me.BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES_SUPER_ARMAZEM(Produto.CodigoProduto)
            Produto.Este_produto_Expira = Reader.GetBoolean(35)
            Produto.Nome_Categoria = Reader.GetString(36)
            Produto.Nome_Unidade = Reader.GetString(37)
            Produto.Nome_Unidade_Abreviada = Reader.GetString(38)
            Produto.DataExpiracao = Reader.Item(39)
            ' Expired on or after the expiry date.
            Produto.Existe_Expirados = Now.Date >= Produto.DataExpiracao

            'Preço_de_Venda_sem_Desconto_Sem_Imposto

            Produto.Valor_acrescentado = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Compra * (Produto.Margem_de_Lucro / 100), 4)
            ' Purchase price plus margin amount, e.g. 80 with a 50% margin adds 40 for 120 before
            ' discount; discount and tax then follow as in the single lookup.
            Produto.Preco_de_Venda_sem_Desconto_Sem_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Compra + Produto.Valor_acrescentado, 4)

            'Preço_de_Venda_com_Desconto_Sem_Imposto
            Produto.Preco_de_Venda_com_Desconto_Sem_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Venda_sem_Desconto_Sem_Imposto - Produto.Desconto_Comercial_de_Promocao, 4)


            ''Desconto que o cliente está a beneficiar
            Dim Desconto_que_o_cliente_esta_a_beneficiar As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda - Produto.Preco_de_Venda_com_Desconto_Sem_Imposto, 4)

            ''imposto de Consumo
            Produto.Imposto_de_Consumo = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Venda_com_Desconto_Sem_Imposto * (Produto.Taxa_do_IVA / 100), 4)
            ''a Preço_de_Venda_Com_Desconto_Com_Imposto
            Produto.Preco_de_Venda_Com_Desconto_Com_Imposto = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Produto.Preco_de_Venda_com_Desconto_Sem_Imposto + Produto.Imposto_de_Consumo, 4)

            ' Counted after all fields are set, so positions run from 1 to the list length in the
            ' query's order.
            Numeroordem = Numeroordem + 1
            Produto.Numero_de_Ordem = Numeroordem
            ' False replaces the stored maximum with 500000, as in the single lookup.
            If UsarLimiteMaxio50 = False Then
                Produto.StockMaximo = 500000
            End If
            Lista_de_produtos.Add(Produto)
        Loop
        ' Closed only after every row has been read and added.
        Connection.Close()
        Return Lista_de_produtos
    End Function

    ''' <summary>
    ''' Resolves a barcode to the internal code, then loads the full product through
    ''' BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO, which opens a second connection while this one is
    ''' still open.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(ByVal Codigo_de_barras50 As String, ByVal UsarLimiteMaximo50 As Boolean) As Produto17
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' Excluded products are not filtered out; when several rows share the barcode, the first
        ' one the provider returns is used.
        Dim Query As String = "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoDeBarras = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_de_barras50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        ' With no matching barcode, GetString on the next line throws and this connection stays
        ' open.
        Reader.Read()
        Dim CodigoProduto As String = Reader.GetString(0)
        Dim Produto As New Produto17(String_de_conexao_local80)
        Produto = Me.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(CodigoProduto, UsarLimiteMaximo50)
        Connection.Close()
        Return Produto
    End Function

    ''' <summary>
    ''' Returns the stored EstoqueActual value; within this class it is written by ADICIONAR1 (as
    ''' 0), Actualiar and ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK, unlike the lot-based count of
    ''' BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES_SUPER_ARMAZEM.
    ''' </summary>
    Public Function BUSCAR_ESTOQUE_ESTATICO(ByVal Codigo_pRODUTO50 As String) As Integer
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT EstoqueActual FROM tb03Produtos WHERE cODIGOpRODUTO = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_pRODUTO50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        ' Item returns Object; assigning it to an Integer converts at run time.
        Dim Quantidade_do_produto As Integer = Reader.Item(0)
        Connection.Close()
        Return Quantidade_do_produto
    End Function

    ''' <summary>
    ''' Same two-step lookup as by barcode, but matching CodigoProdutoExterno, the column the
    ''' Codigo_Manual property is filled from.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(ByVal Codigo_Manual50 As String, ByVal UsarLimiteMaximo50 As Boolean) As Produto17
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoProdutoExterno = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Manual50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim CodigoProduto As String = Reader.GetString(0)
        Dim Produto As New Produto17(String_de_conexao_local80)
        Produto = Me.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(CodigoProduto, UsarLimiteMaximo50)
        Connection.Close()
        Return Produto
    End Function

    ''' <summary>
    ''' Inserts a new product and returns its generated internal code. Numeric, boolean and date
    ''' values are written into the SQL text, while text values go through 22 positional parameters
    ''' added in placeholder order. New rows start not excluded, with EstoqueActual 0 and an expiry
    ''' date equal to the registration date.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Codigo_Categoria_Imposto50 As String, ByVal Designacao50 As String, ByVal Preco_de_Venda50 As Double, ByVal CodigoCategoria50 As String, ByVal Codigo_Unidade_Produto50 As String, ByVal Quantidade_Grossista50 As Integer, ByVal StockMinimo50 As Integer, ByVal StockMaximo50 As Integer, ByVal Comentario50 As String, ByVal Limite_Preventivo50 As Integer, ByVal MetodoCusteio50 As String, ByVal Codigo_de_Barras_50 As String, ByVal Nome_Criterio_de_preco50 As String, ByVal Codigo_do_Criterio50 As String, ByVal Vale_IVA50 As Boolean, ByVal Auto_Actualizacao_de_Precos50 As Boolean, ByVal Taxa_de_Lucro50 As String, ByVal Caracterizacao_Aduaneira50 As String, ByVal Numero_Onu50 As String, ByVal Preco_Fixo_de_Compra50 As Double, ByVal EmPromocao50 As Boolean, ByVal DescontoDepromocao50 As Double, ByVal DescontoPromocionalUnidade50 As String, ByVal Taxa_do_Iva50 As Double, ByVal Codigo_Motivo50 As String, ByVal Nome_motivo50 As String, ByVal Codigo_do_Imposto50 As String, ByVal TempoDeGarantia50 As Integer, ByVal NomeDoImposto50 As String, ByVal Codigo_do_Imposto_AGT50 As String, ByVal CodigoManual50 As String, ByVal UsarLeitorEN50 As Boolean, ByVal EssaCategoria_Expira50 As Boolean, ByVal NomeCategoria50 As String, ByVal NomeUnidade50 As String, ByVal ApelidoUnidade50 As String) As String
        ' The next Numeracao value is fetched from Torvalor.Buscas before the insert and then
        ' written into the statement as a literal.
        Dim Numeracao_gerada As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03Produtos", "Numeracao")
        Dim CodigoProduto As String
        ' The internal code is built from that number by Torvalor.Converter, passing 4 as the
        ' length argument.
        CodigoProduto = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao_gerada, 4)
        Dim Codigo_de_Barras As String
        ' The given barcode is kept only when barcode reading is on and the text is not empty,
        ' 'NENHUM' or 'VAZIO' in any case; otherwise the internal code doubles as barcode. E.g.
        ' UsarLeitorEN50 False with '123' stores the internal code as barcode.
        If UsarLeitorEN50 = True And UCase(Codigo_de_Barras_50) <> "NENHUM" And UCase(Codigo_de_Barras_50) <> "VAZIO" And Codigo_de_Barras_50 <> "" Then
            Codigo_de_Barras = Codigo_de_Barras_50
        Else
            Codigo_de_Barras = CodigoProduto
        End If
        Dim CodigoManual As String = CodigoManual50
        ' 'NOVO' in any case makes the internal code the external code; any other value, empty
        ' included, is stored as given.
        If UCase(CodigoManual50) = "NOVO" Then
            CodigoManual = CodigoProduto
        End If

        ' Date without time; used both as registration date and as the initial expiry date.
        Dim DataDeRegisto As Date = Now.Date
        Dim StockNovo As Integer = 0
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Campos_nao_agregados As String
        ' Column order must line up one-to-one with the VALUES list built below, literal and
        ' placeholder alike.
        Dim Campo1 As String = "Numeracao, CodigoMicroCategoriaProduto, CodigoProduto, Designacao, CodigoUnidadeProduto,"
        Dim Campo3 As String = " QuantidadeGrossista, StockMinimo, StockMaximo, Comentario, PrecoDeVenda, LimitePreventivo,"
        Dim Campo4 As String = "CodigoDeBarras, MetodoCusteio,"
        Dim Campo5 As String = " CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, Excluido, AutoActualizarPrecoCoEstoque, "
        Dim Campo6 As String = "TaxaDeLucro, CaracterizacaoAduaneira, NumeroOnu, PrecoFixoDeCompra, DataRegisto, EmPromocao,"
        Dim Campo10 As String = " DescontoDePromocao, DescontoDePromocaoUnidade, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo,"
        Dim Campo11 As String = "TempoDeGarantia, NomeDoImposto, CodigoCategoriaImpostoAGT, CodigoProdutoExterno,"
        Dim Campo12 As String = "EstoqueActual, EssaCategoriaExpira, NomeDaCategoria, NomeDaUnidade, ApelidoDaUnidade, DataExpiracao"
        Campos_nao_agregados = Campo1 & Campo3 & Campo4 & Campo5 & Campo6 & Campo10 & Campo11 & Campo12

        ' Numeracao and CodigoProduto are literals; the ? here binds to CodigoCategoria50, the
        ' first parameter added below.
        Dim Valores1 As String = "" & Numeracao_gerada & ", ?, '" & CodigoProduto & "', "
        Dim Valores2 As String = "?, ?, " & Quantidade_Grossista50 & ","
        Dim Valores3 As String = StockMinimo50 & ", " & StockMaximo50 & ", "
        ' The sale price goes in as quoted text produced by VB's culture-dependent
        ' number-to-string conversion, so the decimal separator follows the regional settings.
        Dim Valores4 As String = " ?,'" & Preco_de_Venda50 & "', " & Limite_Preventivo50 & ","
        Dim Valores5 As String = "?, ?,"
        ' Booleans concatenate as True or False; Excluido is always False for a new row.
        Dim Valores6 As String = " ?, ?, " & Vale_IVA50 & ", False,"
        Dim Valores7 As String = "" & Auto_Actualizacao_de_Precos50 & ", ?, ?,"
        ' Purchase price and registration date are quoted text; a midnight Date converts to the
        ' current culture's short date.
        Dim Valores8 As String = "?, '" & Preco_Fixo_de_Compra50 & "', '" & DataDeRegisto & "', " & EmPromocao50 & ","
        Dim Valores9 As String = "'" & DescontoDepromocao50 & "', ?, ?, ?, ?,"
        Dim Valores10 As String = "'" & Taxa_do_Iva50 & "', ?, " & TempoDeGarantia50 & ","
        Dim Valores11 As String = "?, ?, ?,"
        ' EstoqueActual starts at 0 and DataExpiracao repeats the registration date.
        Dim Valores12 As String = "" & StockNovo & ", " & EssaCategoria_Expira50 & ", ?, ?, ?, '" & DataDeRegisto & "'"
        Dim Valores As String = Valores1 & Valores2 & Valores3 & Valores4 & Valores5 & Valores6 & Valores7 & Valores8 & Valores9 & Valores10 & Valores11 & Valores12
        ' 41 columns and 41 values, 22 of them placeholders.
        Dim Query As String = "INSERT INTO tb03Produtos (" & Campos_nao_agregados & ") VALUES (" & Valores & ")"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ' Parameter order follows the placeholders: category, name, unit, comment, barcode,
        ' costing method, price criterion name and code, margin, customs, UN number, discount
        ' unit, tax code, AGT code, reason code, reason name, tax name, tax category, external
        ' code, category name, unit name, unit abbreviation.
        ADICIONAR_PARAMETRO(Command, CodigoCategoria50)
        ADICIONAR_PARAMETRO(Command, Designacao50)
        ADICIONAR_PARAMETRO(Command, Codigo_Unidade_Produto50)
        ADICIONAR_PARAMETRO(Command, Comentario50)
        ADICIONAR_PARAMETRO(Command, Codigo_de_Barras)
        ADICIONAR_PARAMETRO(Command, MetodoCusteio50)
        ADICIONAR_PARAMETRO(Command, Nome_Criterio_de_preco50)
        ADICIONAR_PARAMETRO(Command, Codigo_do_Criterio50)
        ADICIONAR_PARAMETRO(Command, Taxa_de_Lucro50)
        ADICIONAR_PARAMETRO(Command, Caracterizacao_Aduaneira50)
        ADICIONAR_PARAMETRO(Command, Numero_Onu50)
        ADICIONAR_PARAMETRO(Command, DescontoPromocionalUnidade50)
        ADICIONAR_PARAMETRO(Command, Codigo_do_Imposto50)
        ADICIONAR_PARAMETRO(Command, Codigo_do_Imposto_AGT50)
        ADICIONAR_PARAMETRO(Command, Codigo_Motivo50)
        ADICIONAR_PARAMETRO(Command, Nome_motivo50)
        ADICIONAR_PARAMETRO(Command, NomeDoImposto50)
        ADICIONAR_PARAMETRO(Command, Codigo_Categoria_Imposto50)
        ADICIONAR_PARAMETRO(Command, CodigoManual)
        ADICIONAR_PARAMETRO(Command, NomeCategoria50)
        ADICIONAR_PARAMETRO(Command, NomeUnidade50)
        ADICIONAR_PARAMETRO(Command, ApelidoUnidade50)
        Dim Reader As OleDb.OleDbDataReader
        ' ExecuteReader runs the INSERT; no rows are read from it.
        Reader = Command.ExecuteReader()
        Connection.Close()
        ' Returns the generated internal code, which ADICIONAR_IMPORTADO1 uses to attach stock.
        Return CodigoProduto
    End Function
    ''' <summary>
    ''' Creates a product from imported data with fixed defaults, then, when the quantity is
    ''' positive, opens a stock lot for it through LoteEstoqueSuper. Returns the new internal code,
    ''' or 'Vazio' when ADICIONAR1 returns that text.
    ''' </summary>
    Public Function ADICIONAR_IMPORTADO1(ByVal CodigoCategoria80 As String, ByVal BarCode50 As String, ByVal Designacao80 As String, ByVal Preco_Fixo_de_Compra50 As Double, ByVal ML80 As Double, ByVal Preco_de_Venda80 As String, ByVal Quantidade50 As Integer, ByVal DataExp50 As Date, ByVal User50 As String, ByVal UsuarioMesmo50 As String, ByVal UsarLeitor50 As Boolean, ByVal Cod_Imposto88 As String, ByVal Codigo_ImpostoAGT80 As String, ByVal Codigo_cat_ImpostoAGT80 As String, ByVal Nome_Imposto80 As String, ByVal Codigo_Motivo80 As String, ByVal Motivo88 As String, ByVal Taxa_Iva80 As Double, ByVal NomeCategoria50 As String, ByVal EssaCategoriaExpira50 As Boolean)
        ' A separate instance on the same connection string performs the insert.
        Dim Produto As New Produto17(String_de_conexao_local80)
        Dim LoteEstoque As New LoteEstoqueSuper(String_de_conexao_local80)
        ' Defaults for imported products: unit code '0', wholesale quantity 1, no stock limits,
        ' comment 'Importado', FIFO costing, VAT applies, no price criterion, no promotion, no
        ' warranty and unit 'Un'.
        Dim Codigo_Unidade_Produto50 As String = "0"
        Dim Quantidade_Grossista50 As Integer = 1
        Dim StockMaximo50 As Integer = 0
        Dim StockMinimo50 As Integer = 0
        Dim Comentario50 As String = "Importado"
        Dim Limite_Preventivo50 As Integer = 0
        Dim MetodoCusteio50 As String = "FIFO"
        Dim Vale_IVA50 As String = CStr(True)
        Dim Nome_Criterio_de_preco50 As String = "Vazio"
        Dim Codigo_do_Criterio50 As String = "Vazio"
        Dim Auto_Actualizacao_de_Precos50 As Boolean = False
        Dim TempoDeGarantia50 As Integer = 0
        Dim EmPromocao50 As Boolean = False
        Dim DescontoDepromocao50 As Double = 0
        Dim DescontoPromocionalUnidade50 As String = "KZ"
        Dim Caracterizacao_Aduaneira50 As String = ""
        Dim Numero_Onu50 As String = ""
        Dim CodigoManual50 As String = ""
        ' A real barcode also becomes the external code; 'NENHUM' or 'VAZIO' in any case leaves it
        ' empty, and an empty barcode yields an empty external code as well.
        If UCase(BarCode50) <> "NENHUM" And UCase(BarCode50) <> "VAZIO" Then
            CodigoManual50 = BarCode50
        End If
        Dim NomeUnidade50 As String = "Un"
        Dim ApelidoUnidade50 As String = "Un"
        Dim DataDeRegisto As Date = Now.Date
        ' Preco_de_Venda80 is text and CDbl throws if it is not numeric; the margin ML80 is passed
        ' as text. Inside ADICIONAR1, UsarLeitor50 decides whether BarCode50 is kept or replaced
        ' by the internal code.
        Dim CodigoProduto30 As String = Produto.ADICIONAR1(Codigo_cat_ImpostoAGT80, Designacao80, CDbl(Preco_de_Venda80), CodigoCategoria80, Codigo_Unidade_Produto50, Quantidade_Grossista50, StockMinimo50, StockMaximo50, Comentario50, Limite_Preventivo50, MetodoCusteio50, BarCode50, Nome_Criterio_de_preco50, Codigo_do_Criterio50, CBool(Vale_IVA50), Auto_Actualizacao_de_Precos50, CStr(ML80), Caracterizacao_Aduaneira50, Numero_Onu50, Preco_Fixo_de_Compra50, EmPromocao50, DescontoDepromocao50, DescontoPromocionalUnidade50, Taxa_Iva80, Codigo_Motivo80, Motivo88, Cod_Imposto88, TempoDeGarantia50, Nome_Imposto80, Codigo_ImpostoAGT80, CodigoManual50, UsarLeitor50, EssaCategoriaExpira50, NomeCategoria50, NomeUnidade50, ApelidoUnidade50)
        If CodigoProduto30 <> "Vazio" Then
            Dim Numero_do_documento As String = "0"
            Dim DataDocumento As Date = Now.Date
            Dim DataRegisto As Date = Now.Date
            Dim PrecoCompra As Double = Preco_Fixo_de_Compra50
            Dim Descricao As String = "Durante a importação"
            Dim QuantidadeDocumento As Integer = Quantidade50
            Dim QuantidadeFolha As Integer = 1
            ' Fixed to 'UN', so the unit test below always leaves QuantidadeFolha at 1 and the lot
            ' quantity equals Quantidade50.
            Dim UnidadeDocumento As String = "UN"

            If UnidadeDocumento = "UN" Or UnidadeDocumento = "UNIDADE" Or UnidadeDocumento = "UNIDADES" Then
                QuantidadeFolha = 1
            End If
            Dim QuantidadeExistente As Integer = QuantidadeDocumento * QuantidadeFolha

            ' Total cost of the lot, e.g. 12 units at 50 each gives 600.
            Dim CustoTotalLiquido As Double = PrecoCompra * QuantidadeExistente
            Dim CustosGerais As Double = 0
            Dim CustosDeArmazem As Double = 0
            Dim Usuario As String = User50
            Dim Operador As String = "SN"

            ' A zero or negative quantity creates the product without any stock lot.
            If QuantidadeExistente > 0 Then
                ' The lot carries the imported expiry date DataExp50, while the product row keeps
                ' the registration date that ADICIONAR1 set as its expiry.
                Dim Mensagem_criacao As String = LoteEstoque.INSERIR_PRODUTO_NO_ESTOQUE11(CodigoProduto30, Numero_do_documento, PrecoCompra, DataExp50, DataDocumento, DataRegisto, Descricao, Usuario, QuantidadeExistente, CustoTotalLiquido, CustosGerais, CustosDeArmazem, Operador)
            End If
            Return CodigoProduto30
        Else
            Return "Vazio"
        End If
    End Function

    ''' <summary>
    ''' Overwrites every editable column of one product, identified by CodigoProduto50, and returns
    ''' True only when exactly one row changed. EstoqueActual is set to StockActual50 as given,
    ''' while Numeracao, DataRegisto, Excluido and DataExpiracao are left as they are.
    ''' </summary>
    Public Function Actualiar(ByVal Codigo_categoria_Imposto50 As String, ByVal CodigoCategoria50 As String, ByVal CodigoProduto50 As String, ByVal Designacao50 As String, ByVal Codigo_Unidade50 As String, ByVal QuantidadeGrossista50 As Integer, ByVal StockMinimo50 As Integer, ByVal StockMaximo50 As Integer, ByVal Comentario50 As String, ByVal Preco_de_Venda50 As Double, ByVal LimitePreventivo50 As Integer, ByVal Codigo_de_Barras50 As String, ByVal MetodoCusteio50 As String, ByVal Nome_Criterio_de_preco50 As String, ByVal Codigo_Criterio_Preco50 As String, ByVal Vale_IVA50 As String, ByVal Auto_Actualizacao_de_Precos50 As Boolean, ByVal Taxa50 As Double, ByVal Caracterizacao_Aduaneira50 As String, ByVal Numero_Onu50 As String, ByVal Preco_Fixo_de_Compra50 As String, ByVal EmPromocao50 As Boolean, ByVal DescontoDePromocao50 As Double, ByVal DescontoPromocionalUnidade50 As String, ByVal Taxa_do_Iva50 As Double, ByVal Codigo_Motivo50 As String, ByVal Nome_motivo50 As String, ByVal Codigo_do_Imposto50 As String, ByVal TempoDeGarantia50 As Integer, ByVal NomeDoImposto50 As String, ByVal Codigo_do_Imposto_AGT50 As String, ByVal CodigoManual50 As String, ByVal StockActual50 As Integer, ByVal Expira50 As Boolean, ByVal Nomecategoria50 As String, ByVal NomeUnidade50 As String, ByVal ApelidoUnidade50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' Text columns use placeholders; integers, booleans and decimal values are written into
        ' the text, the decimals as quoted strings.
        Dim Campo2 As String = "CodigoMicroCategoriaProduto = ?, Designacao = ?,"
        Dim Campo3 As String = "CodigoUnidadeProduto = ?, QuantidadeGrossista = " & QuantidadeGrossista50 & ","
        Dim Campo4 As String = "StockMinimo = " & StockMinimo50 & ", StockMaximo = " & StockMaximo50 & ",Comentario = ?,"
        ' Prices and rates are concatenated through VB's culture-dependent conversion, e.g. 1250.5
        ' becomes '1250.5' or '1250,5' depending on the regional settings.
        Dim Campo5 As String = "PrecoDeVenda = '" & Preco_de_Venda50 & "', LimitePreventivo = " & LimitePreventivo50 & ","
        Dim Campo6 As String = "CodigoDeBarras = ?, MetodoCusteio = ?,"
        Dim Campo7 As String = "CriterioDoPreco = ?,"
        Dim Campo8 As String = " CodigoCriterioDoPreco = ?,"
        Dim Campo9 As String = "ValeIVA = ?, AutoActualizarPrecoCoEstoque = " & Auto_Actualizacao_de_Precos50 & ","
        Dim Campo10 As String = "TaxaDeLucro = '" & Taxa50 & "', CaracterizacaoAduaneira = ?,"
        ' PrecoFixoDeCompra takes a placeholder here, bound to the text Preco_Fixo_de_Compra50,
        ' unlike the other prices.
        Dim Campo11 As String = "NumeroOnu = ?, PrecoFixoDeCompra = ?, EmPromocao = " & EmPromocao50 & ","
        Dim Campo12 As String = "DescontoDePromocao = '" & DescontoDePromocao50 & "', DescontoDePromocaoUnidade = ?, CodigoDoImposto = ?, CodigoDoImpostoAGT = ?, CodigoMotivo = ?,"
        Dim Campo13 As String = "TaxaDoImposto = '" & Taxa_do_Iva50 & "', DesignacaoDoMotivo = ?,"
        Dim Campo14 As String = "TempoDeGarantia = " & TempoDeGarantia50 & ", NomeDoImposto = ?,"
        Dim Campo15 As String = "CodigoCategoriaImpostoAGT = ?, CodigoProdutoExterno = ?,"
        Dim Campo16 As String = "EstoqueActual = " & StockActual50 & ","
        Dim Campo17 As String = "EssaCategoriaExpira = " & Expira50 & ", NomeDaCategoria = ?,"
        Dim Campo18 As String = "NomeDaUnidade = ?, ApelidoDaUnidade = ?"

        Dim Next_Field As String = ""
        Dim Campos As String = Campo2 & Campo3 & Campo4 & Campo5 & Campo6 & Campo7 & Campo8 & Campo9 & Campo10 & Campo11 & Campo12 & Campo13 & Campo14 & Campo15 & Campo16 & Campo17 & Campo18 & Next_Field
        ' The WHERE placeholder comes last, so CodigoProduto50 must be the last parameter added.
        Dim Filtro As String = " WHERE CodigoProduto = ?"
        Dim Query As String = "UPDATE tb03Produtos SET " & Campos & "" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ' 24 parameters in the order the placeholders appear in SET and then WHERE.
        ADICIONAR_PARAMETRO(Command, CodigoCategoria50)
        ADICIONAR_PARAMETRO(Command, Designacao50)
        ADICIONAR_PARAMETRO(Command, Codigo_Unidade50)
        ADICIONAR_PARAMETRO(Command, Comentario50)
        ADICIONAR_PARAMETRO(Command, Codigo_de_Barras50)
        ADICIONAR_PARAMETRO(Command, MetodoCusteio50)
        ADICIONAR_PARAMETRO(Command, Nome_Criterio_de_preco50)
        ADICIONAR_PARAMETRO(Command, Codigo_Criterio_Preco50)
        ' Vale_IVA50 arrives as text; CBool turns 'True' or 'False' into a Boolean and throws on
        ' other text.
        ADICIONAR_PARAMETRO(Command, CBool(Vale_IVA50))
        ADICIONAR_PARAMETRO(Command, Caracterizacao_Aduaneira50)
        ADICIONAR_PARAMETRO(Command, Numero_Onu50)
        ADICIONAR_PARAMETRO(Command, Preco_Fixo_de_Compra50)
        ADICIONAR_PARAMETRO(Command, DescontoPromocionalUnidade50)
        ADICIONAR_PARAMETRO(Command, Codigo_do_Imposto50)
        ADICIONAR_PARAMETRO(Command, Codigo_do_Imposto_AGT50)
        ADICIONAR_PARAMETRO(Command, Codigo_Motivo50)
        ADICIONAR_PARAMETRO(Command, Nome_motivo50)
        ADICIONAR_PARAMETRO(Command, NomeDoImposto50)
        ADICIONAR_PARAMETRO(Command, Codigo_categoria_Imposto50)
        ADICIONAR_PARAMETRO(Command, CodigoManual50)
        ADICIONAR_PARAMETRO(Command, Nomecategoria50)
        ADICIONAR_PARAMETRO(Command, NomeUnidade50)
        ADICIONAR_PARAMETRO(Command, ApelidoUnidade50)
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        ' RecordsAffected is the number of rows the UPDATE changed; it is stored as text and
        ' compared with 1 through VB's conversion.
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        ' Zero rows (an unknown code) or more than one both give False.
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Rewrites only the price and cost columns of one product, each rounded to 4 decimals first,
    ''' and returns True when exactly one row changed. Only the product code is a parameter.
    ''' </summary>
    Public Function ACTUALIZAR_SO_PRECOS_DE_COMPRA_E_DE_VENDA_e_a_taxa(ByVal CodigoProduto50 As String, ByVal Preco_de_Compra50 As Double, ByVal CustosGerais50 As Double, ByVal CustosDeArmazem50 As Double, ByVal Preco_de_Venda50 As Double, ByVal Taxa50 As Double) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' Each value is rounded by DEFINIR_PRECISAO_DECIMAL and then quoted into the text with the
        ' culture-dependent number conversion.
        Dim campo4 As String = "PrecoDeVenda = '" & Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda50, 4) & "', TaxaDeLucro = '" & Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Taxa50, 4) & "', PrecoFixoDeCompra = '" & Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Compra50, 4) & "',"
        ' Within this class, the two unit-cost columns are written only here.
        Dim campo5 As String = "CustoUnitarioEncargosGerais = '" & Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CustosGerais50, 4) & "', CustoUnitarioDeArmazem = '" & Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CustosDeArmazem50, 4) & "'"
        Dim Next_Field As String = ""
        Dim Next_Field1 As String = ""
        Dim Campos As String = campo4 & campo5 & Next_Field & Next_Field1
        Dim Filtro As String = " WHERE CodigoProduto = ?"
        Dim Query As String = "UPDATE tb03Produtos SET " & Campos & "" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets the product's expiry date and stored stock together; the date is quoted into the SQL
    ''' text in the current culture's format, the stock as a plain integer. True when exactly one
    ''' row changed.
    ''' </summary>
    Public Function ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK(ByVal CodigoProduto50 As String, ByVal Data50 As Date, ByVal Stock50 As Integer) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' A Date with a non-midnight time converts with its time part, so the stored text then
        ' includes the time.
        Dim campo As String = "DataExpiracao = '" & Data50 & "',EstoqueActual = " & Stock50 & ""
        Dim Filtro As String = " WHERE CodigoProduto = ?"
        Dim Query As String = "UPDATE tb03Produtos SET " & campo & "" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same update as the method above without touching EstoqueActual.
    ''' </summary>
    Public Function ACTUALIZAR_DATA_DE_EXPIRACAO(ByVal CodigoProduto50 As String, ByVal Data50 As Date) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim campo As String = "DataExpiracao = '" & Data50 & "'"
        Dim Filtro As String = " WHERE CodigoProduto = ?"
        Dim Query As String = "UPDATE tb03Produtos SET " & campo & "" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Turns the promotion on or off and stores its discount and unit; readers treat the unit '%'
    ''' as a percentage and any other unit as a money amount. Returns True when exactly one row
    ''' changed.
    ''' </summary>
    Public Function COLOCAR_NO_ESTADO_DE_PROMOCAO(ByVal CodigoProduto50 As String, ByVal Colocar_em_promocao50 As Boolean, ByVal DescontoDePromocao50 As String, ByVal DescontoPromocionalUnidade50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' DescontoDePromocao50 is text; CDbl throws on non-numeric input, and the value is rounded
        ' to 4 decimals. The discount is stored even when the promotion is being switched off.
        Dim campo4 As String = "EmPromocao = " & Colocar_em_promocao50 & ", DescontoDePromocao = '" & Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(DescontoDePromocao50), 4) & "', DescontoDePromocaoUnidade = ?"
        Dim Query As String = "UPDATE tb03Produtos SET " & campo4 & " WHERE CodigoProduto = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ' Unit first, product code second, matching the two placeholders.
        ADICIONAR_PARAMETRO(Command, DescontoPromocionalUnidade50)
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Soft delete: marks the product as excluded, so every query filtered on Excluido = False
    ''' drops it, and replaces its comment with who excluded it, when and why. Returns True when
    ''' exactly one row changed.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM12(ByVal CodigoProduto50 As String, ByVal MotivoDaExclusao50 As String, ByVal Username80 As String, ByVal NomeCompleto50 As String, ByVal Genero50 As String) As Boolean
        Dim Prefixo As String = "pelo Senhor"
        ' Only a gender text starting with F or f selects the feminine form; anything else, empty
        ' included, keeps 'pelo Senhor'.
        If UCase(Left(Genero50, 1)) = "F" Then
            Prefixo = "pela Senhora"
        End If
        ' Now is written with date and time in the current culture's format; the full text reads
        ' 'Foi excluído pela Senhora <name> [Username: <user>], na data [<now>]. Pela segunte
        ' razão: <reason>.'
        Dim ComentarioExclusao As String = "Foi excluído " & Prefixo & " " & NomeCompleto50 & " [Username: " & Username80 & "], na data [" & Now & "]. "
        Dim ComentarioDoMotivo As String = "Pela segunte razão: " & MotivoDaExclusao50 & "."
        Dim ComentarioFinal As String = ComentarioExclusao & ComentarioDoMotivo
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' The previous Comentario is overwritten, not appended to.
        Dim Campos As String = "Excluido = True, Comentario = ?"
        Dim Filtro As String = " WHERE CodigoProduto = ?"
        Dim Query As String = "UPDATE tb03Produtos SET " & Campos & "" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, ComentarioFinal)
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Removes the product row itself by internal code; True when exactly one row was deleted.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal CodigoProduto50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "DELETE FROM tb03Produtos WHERE CodigoProduto = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Marks every product with exactly this name as excluded, without writing a comment; when two
    ''' products share the name both are marked, yet the method returns False because more than one
    ''' row changed.
    ''' </summary>
    Public Function EXCLUIR_POR_DESIGANACAO_PARA_RECICLAGEM(ByVal Nome50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "UPDATE tb03Produtos SET Excluido = True WHERE Designacao = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Nome50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Deletes every row with this name; the result is True only when exactly one row went, so zero
    ''' or several deletions both give False.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_DESIGANACAO(ByVal Nome50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "DELETE FROM tb03Produtos WHERE Designacao = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Nome50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Numero_De_registos As String = Reader.RecordsAffected
        Connection.Close()
        If Numero_De_registos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Subtracts the quantity from EstoqueVirtual inside the database expression, so the new value
    ''' is computed from the stored one at update time; a negative quantity raises it. A message box
    ''' is shown after the statement runs, whether or not any row matched.
    ''' </summary>
    Public Sub REDUZIR_ESTOQUE_VIRTUAL(ByVal CodigoProduto50 As String, ByVal Quantidade50 As Integer)
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        ' The Integer is concatenated into the expression, e.g. 3 gives 'EstoqueVirtual =
        ' EstoqueVirtual - 3'.
        Dim campos As String = "EstoqueVirtual = EstoqueVirtual - " & Quantidade50 & ""
        Dim Query As String = "UPDATE tb03Produtos SET " & campos & " WHERE CodigoProduto = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        MessageBox.Show("Produto actualizado")
        Connection.Close()
    End Sub

    ''' <summary>
    ''' Returns the internal code of a product whose name matches exactly; excluded products are
    ''' included, and with duplicate names the first row the provider returns wins. Throws when the
    ''' name is not found, since Read's result is not tested.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(ByVal Nome_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT CodigoProduto FROM tb03Produtos WHERE Designacao = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Nome_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim CodigoProduto As String = Reader.GetString(0)
        Connection.Close()
        Return CodigoProduto
    End Function

    ''' <summary>
    ''' Matches CodigoDeBarras and returns only the code, whereas
    ''' BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS loads the whole product.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_PRODUTO_por_CODIGO_DE_BARRAS(ByVal Codigo_de_Barras50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoDeBarras = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_de_Barras50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim CodigoProduto As String = Reader.GetString(0)
        Connection.Close()
        Return CodigoProduto
    End Function

    ''' <summary>
    ''' True when at least one row, excluded ones included, already uses this external code.
    ''' </summary>
    Public Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(ByVal Codigo_Manual50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE CodigoProdutoExterno = ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Manual50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        ' COUNT always yields one row, so Read succeeds even for an unused code and the value is
        ' then 0.
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        If Ja_Existe > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Counts other products with this barcode, leaving out CodigoProduto50 itself, so a product
    ''' being edited does not clash with its own barcode.
    ''' </summary>
    Public Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String) As Boolean
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE CodigoDeBarras = ? AND CodigoProduto <> ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_de_Barras50)
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        If Ja_Existe > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Declared As String, so the Boolean result reaches the caller as the text 'True' or 'False'.
    ''' Counts other products with the same name, excluded ones included.
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(ByVal CodigoProduto50 As String, ByVal Nome50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE Designacao = ? AND CodigoProduto <> ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Nome50)
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        Return Ja_Existe > 0
    End Function

    ''' <summary>
    ''' Same check on the external code, again returning 'True' or 'False' as text.
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_EXTERNO_Alem_deste(ByVal CodigoProduto50 As String, ByVal CodigoExterno50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE CodigoProdutoExterno = ? AND CodigoProduto <> ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoExterno50)
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        Return Ja_Existe > 0
    End Function


    ''' <summary>
    ''' Unlike the 'Alem_deste' checks, no product is left out of the count; returns 'True' or
    ''' 'False' as text.
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_nome_Realmente1(ByVal Nome_do_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE Designacao = ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Nome_do_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        Return Ja_Existe > 0
    End Function
    ''' <summary>
    ''' Returns 'True' as text when no row in tb03DetalheVendaMercadorias refers to the product,
    ''' i.e. it has zero sale lines.
    ''' </summary>
    Public Function ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(ByVal Codigo_do_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03DetalheVendaMercadorias WHERE CodigoProduto = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_do_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        Return Ja_Existe < 1
    End Function

    ''' <summary>
    ''' 'True' as text when no product, excluded ones included, uses this unit code.
    ''' </summary>
    Public Function ESTA_UNIDADE_DE_PRODUTO_PODE_SER_ELIMINADA(ByVal Codigo_Unidade50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE CodigoUnidadeProduto = ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Unidade50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        Return Ja_Existe <= 0
    End Function

    ''' <summary>
    ''' 'True' as text when no product holds this value in CodigoCategoriaProduto, a column distinct
    ''' from the CodigoMicroCategoriaProduto used by the reads and writes above.
    ''' </summary>
    Public Function ESTA_CATEGORIA_DE_PRODUTO_PODE_SER_ELIMINADA(ByVal Codigo_Categoria50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CampoFinalQueAgrega As String = " WHERE CodigoCategoriaProduto = ?"
        Dim Query As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & CampoFinalQueAgrega & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Categoria50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Ja_Existe As Integer = Reader.GetInt32(0)
        Connection.Close()
        Return Ja_Existe <= 0
    End Function

    ''' <summary>
    ''' Same query and behaviour as BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome, including the exception
    ''' when no row matches.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_PRODUTO(ByVal Nome_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT CodigoProduto FROM tb03Produtos WHERE Designacao = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Nome_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim CodigoProduto As String = Reader.GetString(0)
        Connection.Close()
        Return CodigoProduto
    End Function

    ''' <summary>
    ''' Counts only products not marked as excluded; soft-deleted rows are left out of the total.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_TEM() As Integer
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim CamposComAgragacao As String
        CamposComAgragacao = "COUNT(CodigoProduto) FROM tb03Produtos WHERE Excluido = False"
        Dim Query As String = "SELECT " & CamposComAgragacao & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Quantos_produtos_temos As Integer = Reader.Item(0)
        Connection.Close()
        Return Quantos_produtos_temos
    End Function

    ''' <summary>
    ''' Computes the current unit sale price from the stored PrecoDeVenda, promotion discount and
    ''' tax, with or without tax according to Com_Imposto50. It starts from the stored sale price
    ''' rather than purchase price plus margin, and it applies the discount whether or not
    ''' EmPromocao is set.
    ''' </summary>
    Public Function BUSCAR_PRECO_DE_VENDA_DE_UM_PRODUTO(ByVal CodigoProduto50 As String, ByVal Com_Imposto50 As Boolean) As Double
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT PrecoDeVenda, DescontoDePromocao, DescontoDePromocaoUnidade, TaxaDoImposto FROM tb03Produtos WHERE CodigoProduto = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, CodigoProduto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()

        Dim PrecoDeVenda As Double = Reader.GetDouble(0)
        Dim DescontoDePromocao As Double = Reader.GetDouble(1)
        Dim DescontoDePromocaoUnidade As String = Reader.Item(2)
        Dim TaxaDoImposto As Double = Reader.GetDouble(3)
        Dim VALORDescontoKZ As Double = 0

        ' 'KZ' matches in any case, '%' only exactly; any other unit shows a message box and means
        ' no discount. E.g. price 200 with 10%: discount 20, net 180; tax at 14% adds 25.2 for
        ' 205.2 with tax.
        If UCase(DescontoDePromocaoUnidade) = "KZ" Then
            VALORDescontoKZ = DescontoDePromocao
        ElseIf DescontoDePromocaoUnidade = "%" Then
            VALORDescontoKZ = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(DescontoDePromocao * PrecoDeVenda / 100, 4)
        Else
            MessageBox.Show("Unidade inválida")
            VALORDescontoKZ = 0
        End If
        ' Closed before the arithmetic, since every value needed is already in local variables.
        Connection.Close()
        ' The net price is not rounded here; the final rounding of the returned value covers both
        ' choices.
        Dim Preco_de_Venda_sem_iva As Double = PrecoDeVenda - VALORDescontoKZ
        Dim Imposto As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda_sem_iva * (TaxaDoImposto / 100), 4)
        Dim Precoo_de_Venda_com_Iva As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda_sem_iva + Imposto, 4)
        Dim A_VERDADEIRA_RESPOSTA As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(If(Com_Imposto50, Precoo_de_Venda_com_Iva, Preco_de_Venda_sem_iva), 4)
        Return A_VERDADEIRA_RESPOSTA
    End Function

    ''' <summary>
    ''' Returns the name of the product whose CodigoDeBarras equals Codigo_Produto50; throws when
    ''' none exists.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_PRODUTO_POR_BARCODE(ByVal Codigo_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Filtro As String = " WHERE CodigoDeBarras = ?"
        Dim Query As String = "SELECT Designacao FROM tb03Produtos" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Nome As String = Reader.GetString(0)
        Connection.Close()
        Return Nome
    End Function

    ''' <summary>
    ''' Returns the name for an internal code; throws when the code is unknown.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO(ByVal Codigo_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Filtro As String = " WHERE CodigoProduto = ?"
        Dim Query As String = "SELECT Designacao FROM tb03Produtos" & Filtro & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim Nome As String = Reader.GetString(0)
        Connection.Close()
        Return Nome
    End Function

    ''' <summary>
    ''' Returns the stored costing method text, e.g. 'FIFO' for products created by
    ''' ADICIONAR_IMPORTADO1; throws when the code is unknown.
    ''' </summary>
    Public Function BUSCAR_METODO_DE_CUSTEIO(ByVal Codigo_Produto50 As String) As String
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT MetodoCusteio FROM tb03Produtos WHERE CodigoProduto = ?"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        ADICIONAR_PARAMETRO(Command, Codigo_Produto50)
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Reader.Read()
        Dim MetodoCusteio As String = Reader.GetString(0)
        Connection.Close()
        Return MetodoCusteio
    End Function

    ''' <summary>
    ''' Returns distinct names of non-excluded products in alphabetical order; with
    ''' Esconder_que_nao_tem_stock50 True, only those whose stored EstoqueActual is above 0, not the
    ''' lot-based stock.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DOS_PRODUTOS(ByVal Esconder_que_nao_tem_stock50 As Boolean) As List(Of String)
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand
        Dim CamposComAgragacao As String
        Dim CampoFinalQueAgrega As String = ""
        If Esconder_que_nao_tem_stock50 = True Then
            CampoFinalQueAgrega = " AND EstoqueActual > 0"
        End If
        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()

        ' With the flag on this reads ' where Excluido = False AND EstoqueActual > 0 Order By
        ' Designacao'.
        Dim Filtro As String = " where Excluido = False" & CampoFinalQueAgrega & " Order By Designacao"
        CamposComAgragacao = "DISTINCT Designacao FROM tb03Produtos" & Filtro & ""
        Dim Query As String = "SELECT " & CamposComAgragacao & ""
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Lista_de_nomes_produtos As New List(Of String)
        Dim Numeor As Integer = 1

        Do While Reader.Read()
            Dim NomeProduto As String = Reader.GetString(0)
            Lista_de_nomes_produtos.Add(NomeProduto)
        Loop
        Connection.Close()
        Return Lista_de_nomes_produtos
    End Function
    ''' <summary>
    ''' Walks every non-excluded product in name order and keeps those that ProdutoVencimento
    ''' reports as expired for the given alert time, making one expiry lookup per product while the
    ''' product reader stays open.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DOS_PRODUTOS_EXPIRADOS(ByVal TempoDeAlertaVencimento50 As Integer) As List(Of String)
        Dim ProdutoVencimento As New ProdutoVencimento(String_de_conexao_local80)

        Dim Connection1 As New OleDbConnection
        Dim Command1 As New OleDbCommand
        Connection1.ConnectionString = String_de_conexao_local80
        Connection1.Open()
        Dim Query1 As String = "SELECT CodigoProduto, Designacao FROM tb03Produtos WHERE Excluido = False order by Designacao"
        Command1.CommandText = Query1
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connection1
        Dim Reader1 As OleDb.OleDbDataReader
        Reader1 = Command1.ExecuteReader()
        Dim Lista_de_nomes_produtos_expirados As New List(Of String)
        Dim Numeor1 As Integer = 1

        Do While Reader1.Read()
            Dim CodigoProduto As String = Reader1.GetString(0)
            Dim NomeProduto As String = Reader1.GetString(1)
            Dim ProdutoVencimento1 As New ProdutoVencimento(String_de_conexao_local80)
            ' The instance created on the line above is replaced by the object the lookup returns.
            ProdutoVencimento1 = ProdutoVencimento.BUSCAR_DETALHES_DE_EXPIRACAO(CodigoProduto, TempoDeAlertaVencimento50)
            If ProdutoVencimento1.Esta_expirado = True Then
                Lista_de_nomes_produtos_expirados.Add(NomeProduto)
            End If
        Loop
        Connection1.Close()
        Return Lista_de_nomes_produtos_expirados
    End Function
    ''' <summary>
    ''' Internal codes of non-excluded products, listed in name order rather than code order.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DOS_PRODUTOS() As List(Of String)
        Dim Connection As New OleDbConnection
        Dim Command As New OleDbCommand

        Connection.ConnectionString = String_de_conexao_local80
        Connection.Open()
        Dim Query As String = "SELECT CodigoProduto FROM tb03Produtos WHERE Excluido = False order by Designacao"
        Command.CommandText = Query
        Command.CommandType = CommandType.Text
        Command.Connection = Connection
        Dim Reader As OleDb.OleDbDataReader
        Reader = Command.ExecuteReader()
        Dim Lista_de_ids_produtos As New List(Of String)
        Dim Numeor As Integer = 1

        Do While Reader.Read()
            Dim IDProduto As String = Reader.GetString(0)
            Lista_de_ids_produtos.Add(IDProduto)
        Loop
        Connection.Close()
        Return Lista_de_ids_produtos
    End Function
    ''' <summary>
    ''' Maps a criterion name to its short code after upper-casing, so 'preço máximo', 'Preco
    ''' Maximo' and 'PREÇO MÁXIMO' all give 'Max'. Only the listed spellings match; every other
    ''' text, such as 'Preco Estatico', returns 'Med'.
    ''' </summary>
    Public Shared Function CONVERTER_NOME_DO_CRTERIO_EM_CODIGO_DO_CRITERIO(ByVal Nome_do_Criterio50 As String) As String
        Select Case UCase(Nome_do_Criterio50)
            Case "PREÇO MÁXIMO", "PRECO MAXIMO"
                Return "Max"
            Case "PREÇO MÍNIMO", "PRECO MINIMO"
                Return "Min"
            Case "PREÇO MÉDIO", "PREÇO MÉDIO"
                Return "Med"
            Case "PREÇO ESTÁTICO", "PREÇO ARBITRÁRIO"
                Return "Est"
            Case Else
                Return "Med"
        End Select
    End Function
    ''' <summary>
    ''' Reverse mapping after upper-casing, accepting short and full forms with or without accents;
    ''' e.g. 'max' gives 'Preço Máximo' and 'med' gives 'Préço Médio', while an unknown code gives
    ''' 'Médio'.
    ''' </summary>
    Public Shared Function CONVERTER_CODIGO_DO_CRTERIO_EM_NOME_DO_CRITERIO(ByVal Codigo_do_Criterio50 As String) As String
        Select Case UCase(Codigo_do_Criterio50)
            Case "MAX", "MÁX", "MAXIMO", "MÁXIMO"
                Return "Preço Máximo"
            Case "MIN", "MÍN", "MINIMO", "MÍNIMO"
                Return "Preço Mínimo"
            Case "MED", "MÉD", "MÉDIO", "MEDIO"
                Return "Préço Médio"
            Case "EST", "ESTÁTICO", "ESTATICO"
                Return "Preço Estático"
            Case Else
                Return "Médio"
        End Select
    End Function
End Class
