' Reads, creates, updates and removes rows of tb03Produtos through OleDb, and the class is also
' the product record that those reads fill. Each database method opens a new OleDbConnection from
' the connection string given to the constructor, runs its command with positional ? parameters,
' and closes the connection when done. The barcode and manual-code lookups first fetch a product
' code and then hand it to BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO. The two full readers map columns
' by fixed index and build the sale-price chain: added value, promotion discount, net price, tax
' and final price. Removal either sets the Excluido flag, which the listings filter out, or issues
' a real DELETE.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor
Public Class Produto

#Region "ATRIBUTOS"

    ''' <summary>
    ''' These public properties are the record that BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO and
    ''' LISTAR_TODOS_PRODUTOS fill from a row. The write methods take their values as parameters
    ''' instead, so changing a property on an instance never changes the database by itself.
    ''' </summary>
    Public Property Codigo_Micro_Categoria As String
    Public Property Codigo_de_Barras As String
    Public Property Codigo_Manual As String
    Public Property Designacao As String
    Public Property DataExpiracao As Date
    ''' <summary>
    ''' Nome_Categoria, Nome_Unidade and Nome_Unidade_Abreviada are read from the product row's own
    ''' NomeDaCategoria, NomeDaUnidade and ApelidoDaUnidade columns. They do not come from the
    ''' joined category and unit tables, so they keep whatever names were written with the product.
    ''' </summary>
    Public Property Nome_Categoria As String
    Public Property Nome_Unidade As String
    Public Property Nome_Unidade_Abreviada As String
    ''' <summary>
    ''' Filled from the product's CodigoUnidadeProduto column, the same column the readers join
    ''' against tb03UnidadeProdutos.
    ''' </summary>
    Public Property Codigo_Unidade_Grossista As String
    Public Property QuantidadeGrossista As Integer
    Public Property Comentario As String
    ''' <summary>
    ''' Position of the product in a result: always 1 for a single lookup, and in
    ''' LISTAR_TODOS_PRODUTOS the 1-based place of the row in the ORDER BY sequence.
    ''' </summary>
    Public Property Numero_de_Ordem As Integer
    Public Property CodigoProduto As String
    Public Property STOCK As Integer
    Public Property StockMinimo As Integer
    ''' <summary>
    ''' Filled from the LimitePreventivo column, which the write methods store from their
    ''' Limite_Preventivo / LimitePreventivo parameters.
    ''' </summary>
    Public Property Stck_Alerta As Integer
    Public Property StockMaximo As Integer
    Public Property Met_Custeio As String
    Public Property Dias_Restantes As Integer
    ''' <summary>
    ''' Set by the readers to True when today's date is on or after DataExpiracao, so a product
    ''' whose expiry date is today already counts as expired.
    ''' </summary>
    Public Property Existe_Expirados As Boolean
    Public Property Este_produto_Expira As Boolean
    Public Property CodigoCategoriaImposto As String
    Public Property Criterio_do_preco As String
    ''' <summary>
    ''' Criterio_do_preco holds the criterion name and this property its code. The shared CONVERTER_
    ''' functions in the TOOLS region map between the two forms.
    ''' </summary>
    Public Property Criterio_do_preco_CODIGO As String
    Public Property Foi_Excluido As String
    Public Property Auto_Actualizar_precos As Boolean
    Public Property Vale_IVA As Boolean
    Public Property Taxa_do_IVA As Double
    ''' <summary>
    ''' Tax amount per unit rather than a rate: the discounted price without tax multiplied by
    ''' Taxa_do_IVA / 100.
    ''' </summary>
    Public Property Imposto_de_Consumo As Double
    Public Property Preco_de_Compra As Double
    ''' <summary>
    ''' Rebuilt on every read as Preco_de_Compra plus Valor_acrescentado. The stored PrecoDeVenda
    ''' column is only used by the readers to convert the promotion discount between an amount and a
    ''' percentage.
    ''' </summary>
    Public Property Preco_de_Venda_sem_Desconto_Sem_Imposto As Double
    ''' <summary>
    ''' The promotion discount expressed both as an amount (this property) and as a percentage of
    ''' the stored sale price (the next one). The readers derive whichever form was not stored from
    ''' the other.
    ''' </summary>
    Public Property Desconto_Comercial_de_Promocao As Double
    Public Property TaxaDesconto_de_Promocao As Double
    ''' <summary>
    ''' Upper-cased promotion unit as stored. "%" means the stored discount is a percentage; the
    ''' readers treat any other value, including an empty one, as an amount.
    ''' </summary>
    Public Property DescontoDePromocaoUnidade1 As String
    Public Property Preco_de_Venda_com_Desconto_Sem_Imposto As Double
    Public Property Preco_de_Venda_Com_Desconto_Com_Imposto As Double
    Public Property Valor_acrescentado As Double
    Public Property Margem_de_Lucro As Double
    Public Property NomeDoImposto As String
    Public Property TempoDeGarantia As Integer
    Public Property CaraterizacaoAduaneira As String
    Public Property NumeroOnu As String
    Public Property Data_Registo As Date
    Public Property Esta_em_promocao_Booleano As Boolean
    ''' <summary>
    ''' "Sim" or "Não" text that mirrors Esta_em_promocao_Booleano, set by the readers for display.
    ''' </summary>
    Public Property Esta_em_promocao_ptBR As String
    Public Property CodigoDoImposto As String
    Public Property CodigoDoImpostoAGT As String
    Public Property CodigoMotivo As String
    Public Property Nome_motivo As String
    ''' <summary>
    ''' Connection string passed to the constructor. Each database method opens its own connection
    ''' from it, and every Produto built by a reader receives the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The IPU and Retencao pairs carry the same withholding data. The readers load
    ''' PossuiRetencaoNaFonte, CodigoTipoRetencao and TaxaRetencaoNaFonte into the IPU properties,
    ''' then derive TaxaRetencao and PossuiRetencao from them.
    ''' </summary>
    Public Property CodigoIPU As String
    Public Property TaxaIPU As Double
    Public Property PossuiIPU As Boolean
    Public Property TaxaRetencao As Double
    Public Property PossuiRetencao As Boolean

#End Region

    ''' <summary>
    ''' Only stores the connection string. No connection is opened until one of the methods runs,
    ''' and each method opens and closes its own.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#Region "BUSCAS"
    ''' <summary>
    ''' Loads one product by its code and computes the derived prices. There is no Excluido clause
    ''' here, so soft-deleted products are found too. With UsarLimiteMaximo50 False, StockMaximo is
    ''' replaced by 500000 on the returned object only. Read's result is not checked: when no row
    ''' matches, the first Get call throws, and the Finally block still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(ByVal Codigo_Produto50 As String, ByVal UsarLimiteMaximo50 As Boolean) As Produto
        Dim LoteDeEstoque As New LoteEstoque(String_de_conexao_local80)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Explicacao, AtributosNecessarios, TabelasNecessarias, Restricoes, ComandoSQL As String, Leitor As OleDbDataReader

        Dim Ordenacao As String = " ORDER BY P.Designacao"
        ' The WHERE also acts as the join. A product only comes back if its micro-category and
        ' unit codes both exist in tb03MicroCategoriaProdutos and tb03UnidadeProdutos, so a
        ' product with a dangling category or unit code is not found even when its own code is
        ' right.
        Restricoes = " WHERE P.CodigoMicroCategoriaProduto = CP.CodigoMicroCategoriaProduto and P.CodigoUnidadeProduto = UP.CodigoUnidadeProduto"
        Dim Restricoes2 As String = " and P.CodigoProduto = ?"
        Restricoes = Restricoes + Restricoes2

        ' The select list gives 40 columns read by index (0 to 39, ending with DataExpiracao),
        ' then four module and withholding columns read by name. The Get calls below use fixed
        ' indexes, so inserting a column anywhere before DataExpiracao shifts every later index.
        Dim Atributos00 As String = "P.CodigoMicroCategoriaProduto, P.CodigoProduto, P.Designacao, P.CodigoUnidadeProduto,"
        Dim Atributos01 As String = " P.QuantidadeGrossista, P.StockMinimo, P.StockMaximo, P.Comentario,"
        Dim Atributos02 As String = " P.PrecoDeVenda, P.LimitePreventivo, P.CodigoDeBarras,"
        Dim Atributos03 As String = " P.MetodoCusteio, P.CriterioDoPreco, P.CodigoCriterioDoPreco, P.ValeIVA, P.Excluido,"
        Dim Atributos04 As String = " P.AutoActualizarPrecoCoEstoque, P.TaxaDeLucro, P.CaracterizacaoAduaneira, P.NumeroOnu,"
        Dim Atributos05 As String = "P.PrecoFixoDeCompra, P.DataRegisto, P.EmPromocao, P.DescontoDePromocao, P.DescontoDePromocaoUnidade, P.CodigoDoImposto, P.CodigoDoImpostoAGT,"
        Dim Atributos06 As String = "P.CodigoMotivo, P.TaxaDoImposto, P.DesignacaoDoMotivo, P.TempoDeGarantia, P.NomeDoImposto, P.CodigoCategoriaImpostoAGT,"
        Dim Atributos07 As String = "P.CodigoProdutoExterno,"
        Dim Atributos08 As String = "P.EstoqueActual,P.EssaCategoriaExpira, P.NomeDaCategoria,"
        Dim Atributos09 As String = " P.NomeDaUnidade, P.ApelidoDaUnidade, P.DataExpiracao,"
        Dim Atributos10 As String = "P.CodigoModulo, P.PossuiRetencaoNaFonte, P.CodigoTipoRetencao, P.TaxaRetencaoNaFonte"
        Dim Atributos11 As String = ""
        AtributosNecessarios = Atributos00 + Atributos01 + Atributos02 + Atributos03 + Atributos04 + Atributos05 + Atributos06 + Atributos07 + Atributos08 + Atributos09 + Atributos10 + Atributos11

        TabelasNecessarias = " tb03Produtos as P, tb03MicroCategoriaProdutos as CP, tb03UnidadeProdutos as UP "

        ' Only fixed text is concatenated into this SQL; the product code reaches the query
        ' through the bound parameter.
        ComandoSQL = "SELECT " + AtributosNecessarios + " FROM" + TabelasNecessarias + "" + Restricoes + "" + Ordenacao + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds ? placeholders by position, not by name. If(…, "") turns a Nothing code into
        ' an empty string so the parameter always carries a value.
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Try
        Leitor = Comando.ExecuteReader()
        ' Only the first row is used; the code is expected to identify one product.
        Leitor.Read()

        Dim Produto1 As New Produto(String_de_conexao_local80)
        Produto1.Codigo_Micro_Categoria = Leitor.GetString(0)
        Produto1.CodigoProduto = Leitor.GetString(1)
        Produto1.Designacao = Leitor.GetString(2)
        Produto1.Codigo_Unidade_Grossista = Leitor.GetString(3)
        Produto1.QuantidadeGrossista = Leitor.GetInt32(4)
        Produto1.StockMinimo = Leitor.GetInt32(5)
        Produto1.StockMaximo = Leitor.GetInt32(6)
        Produto1.Comentario = Leitor.GetString(7)
        ' The stored PrecoDeVenda is kept only in this local. It is the base for converting the
        ' promotion discount between amount and percentage, and it is not copied into any
        ' property.
        Dim PrecoDeVenda1 As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor.GetDouble(8), 4)
        Produto1.Stck_Alerta = Leitor.GetInt32(9)
        Produto1.Codigo_de_Barras = Leitor.GetString(10)
        Produto1.Met_Custeio = Leitor.GetString(11)
        Produto1.Criterio_do_preco = Leitor.GetString(12)
        Produto1.Criterio_do_preco_CODIGO = Leitor.GetString(13)
        Produto1.Vale_IVA = Leitor.GetBoolean(14)
        Produto1.Foi_Excluido = Leitor.GetBoolean(15)
        ' Several columns from here on are read through the default indexer and converted
        ' implicitly to the property type. A DBNull in one of them raises a cast exception,
        ' whereas the withholding columns further down are checked with IsDBNull first.
        Produto1.Auto_Actualizar_precos = Leitor(16)
        Produto1.Margem_de_Lucro = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor.GetDouble(17), 4)
        Produto1.CaraterizacaoAduaneira = Leitor.GetString(18)
        Produto1.NumeroOnu = Leitor.GetString(19)
        Produto1.Preco_de_Compra = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor.GetDouble(20), 4)
        Produto1.Data_Registo = Leitor(21)
        Produto1.Esta_em_promocao_Booleano = Leitor(22)
        If Produto1.Esta_em_promocao_Booleano Then
            Produto1.Esta_em_promocao_ptBR = "Sim"
        Else
            Produto1.Esta_em_promocao_ptBR = "Não"
        End If
        ' Worked case with a stored sale price of 120: unit "KZ" and discount 10 give an amount of
        ' 10 and a rate of 10*100/120, about 8.3333. Unit "%" and discount 10 give a rate of 10
        ' and an amount of 10*120/100 = 12.
        Dim DescontoDePromocao1 As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor(23), 4)
        Produto1.DescontoDePromocaoUnidade1 = UCase(Leitor(24))
        If Produto1.DescontoDePromocaoUnidade1 <> "%" Then
            Produto1.Desconto_Comercial_de_Promocao = DescontoDePromocao1
            ' The Double division does not throw on a zero price. The next line overwrites the
            ' rate with 0 for any non-positive stored price.
            Produto1.TaxaDesconto_de_Promocao = Converter.DEFINIR_PRECISAO_DECIMAL(DescontoDePromocao1 * 100 / PrecoDeVenda1, 4)
            If PrecoDeVenda1 <= 0 Then Produto1.TaxaDesconto_de_Promocao = 0
        Else
            Produto1.TaxaDesconto_de_Promocao = DescontoDePromocao1
            Produto1.Desconto_Comercial_de_Promocao = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.TaxaDesconto_de_Promocao * PrecoDeVenda1 / 100, 4)
        End If
        Produto1.CodigoDoImposto = Leitor(25)
        Produto1.CodigoDoImpostoAGT = Leitor(26)
        Produto1.CodigoMotivo = Leitor(27)
        Produto1.Taxa_do_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor(28), 4)
        Produto1.Nome_motivo = Leitor(29)
        Produto1.TempoDeGarantia = Leitor(30)
        Produto1.NomeDoImposto = Leitor(31)
        Produto1.CodigoCategoriaImposto = Leitor(32)
        Produto1.Codigo_Manual = Leitor(33)
        Produto1.STOCK = Leitor(34)
        Produto1.Este_produto_Expira = Leitor.GetBoolean(35)
        Produto1.Nome_Categoria = Leitor.GetString(36)
        Produto1.Nome_Unidade = Leitor.GetString(37)
        Produto1.Nome_Unidade_Abreviada = Leitor.GetString(38)
        Produto1.DataExpiracao = Leitor(39)

        ' Null values fall back to "VD" for the module, False for the withholding flag, "Padrao"
        ' for the withholding type and 0 for its rate. These columns are looked up by name, so
        ' their position in the select list does not matter.
        Dim CodigoModulo09 = If(IsDBNull(Leitor.Item("CodigoModulo")), "VD", Leitor.Item("CodigoModulo").ToString())
        ' lEITOR DE (PosuiRetencaoNaFonte) QUE A PARTIR DEESTE ATRIBUTO QUE BUSCAVA ANTE O PosudeRetencao, MAS AGORA BUSCAMOS DIRECTAMENTE Porque o seu equivalente tb_02 foi desprezado
        Produto1.PossuiIPU = If(IsDBNull(Leitor.Item("PossuiRetencaoNaFonte")), False, Leitor.Item("PossuiRetencaoNaFonte").ToString())
        Produto1.CodigoIPU = If(IsDBNull(Leitor.Item("CodigoTipoRetencao")), "Padrao", Leitor.Item("CodigoTipoRetencao").ToString())
        Produto1.TaxaIPU = If(IsDBNull(Leitor.Item("TaxaRetencaoNaFonte")), 0, Leitor.Item("TaxaRetencaoNaFonte").ToString())

        ' Here PossuiRetencao copies the stored flag. LISTAR_TODOS_PRODUTOS instead derives it
        ' from whether the rate is non-zero.
        Produto1.PossuiRetencao = Produto1.PossuiIPU
        Produto1.TaxaRetencao = Produto1.TaxaIPU


        ' Now.Date drops the time of day. With an expiry on the current date the result is True;
        ' with an expiry tomorrow it is False.
        Produto1.Existe_Expirados = DateAndTime.Now.Date >= Produto1.DataExpiracao
        ' Worked chain: a purchase price of 100 and a margin of 20 give an added value of 20 and a
        ' price without discount of 120. A discount of 10 leaves 110; a tax rate of 14 adds 15.4,
        ' for a final price of 125.4. Each step passes through DEFINIR_PRECISAO_DECIMAL with 4
        ' before the next one uses it.
        Produto1.Valor_acrescentado = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Compra * (Produto1.Margem_de_Lucro / 100), 4)
        Produto1.Preco_de_Venda_sem_Desconto_Sem_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Compra + Produto1.Valor_acrescentado, 4)

        Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Venda_sem_Desconto_Sem_Imposto - Produto1.Desconto_Comercial_de_Promocao, 4)
        Dim DiferencaDePrecos As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoDeVenda1 - Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto, 4)

        ' Tax is charged on the discounted price, so a promotion lowers both the net price and the
        ' tax amount.
        Produto1.Imposto_de_Consumo = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto * (Produto1.Taxa_do_IVA / 100), 4)
        Produto1.Preco_de_Venda_Com_Desconto_Com_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto + Produto1.Imposto_de_Consumo, 4)
        Produto1.Numero_de_Ordem = 1

        ' The 500000 value only lives in the returned object; the stored StockMaximo column is not
        ' changed.
        If UsarLimiteMaximo50 = False Then Produto1.StockMaximo = 500000

        Return Produto1
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists non-excluded products with the same column mapping and price chain as the
    ''' single-product reader. topDeprodutosNoMenu50 above 0 adds TOP n. The filter text is appended
    ''' after AND, and the ordering text replaces the default name ordering. Returns an empty list
    ''' when nothing matches.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS(ByVal UsarLimiteMaxio50 As Boolean, ByVal topDeprodutosNoMenu50 As Integer, Optional ByVal Filtro_SEM_where_sem_pre_espaco50 As String = "", Optional ByVal Ordenacao_Atributo_e_Ordem50 As String = "") As List(Of Produto)
        Dim LoteDeEstoque As New LoteEstoque(String_de_conexao_local80)
        Dim LoteDeEstoque1 As New LoteEstoque(String_de_conexao_local80)
        Dim Restricoes4 As String = " AND P.Excluido = False"
        ' The filter is concatenated as raw SQL text, not bound as a parameter. It must be a
        ' complete condition over the aliases P, CP or UP, without WHERE and without a leading
        ' space. For example, "P.EstoqueActual > 0" produces " AND P.Excluido = False AND
        ' P.EstoqueActual > 0".
        If Filtro_SEM_where_sem_pre_espaco50 <> "" Then Restricoes4 = " AND P.Excluido = False AND " + Filtro_SEM_where_sem_pre_espaco50
        Dim topDeprodutosNoMenu As Integer = topDeprodutosNoMenu50
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Explicacao, AtributosNecessarios, TabelasNecessarias, Restricoes, ComandoSQL As String, Leitor As OleDbDataReader

        Dim Ordenacao As String = " ORDER BY P.Designacao"
        ' The caller's text follows ORDER BY as given, such as "P.CodigoProduto DESC". An empty
        ' string keeps ordering by P.Designacao.
        If Ordenacao_Atributo_e_Ordem50 <> "" Then Ordenacao = " ORDER BY " + Ordenacao_Atributo_e_Ordem50
        Dim Restricoes1 As String = " WHERE P.CodigoMicroCategoriaProduto = CP.CodigoMicroCategoriaProduto and P.CodigoUnidadeProduto = UP.CodigoUnidadeProduto"
        Dim Restricoes2 As String = ""
        Restricoes = Restricoes1 + Restricoes2 + Restricoes4

        Dim Atributos00 As String = "P.CodigoMicroCategoriaProduto, P.CodigoProduto, P.Designacao, P.CodigoUnidadeProduto,"
        Dim Atributos01 As String = " P.QuantidadeGrossista, P.StockMinimo, P.StockMaximo, P.Comentario,"
        Dim Atributos02 As String = " P.PrecoDeVenda, P.LimitePreventivo, P.CodigoDeBarras,"
        Dim Atributos03 As String = " P.MetodoCusteio, P.CriterioDoPreco, P.CodigoCriterioDoPreco, P.ValeIVA, P.Excluido,"
        Dim Atributos04 As String = " P.AutoActualizarPrecoCoEstoque, P.TaxaDeLucro, P.CaracterizacaoAduaneira, P.NumeroOnu,"
        Dim Atributos05 As String = "P.PrecoFixoDeCompra, P.DataRegisto, P.EmPromocao, P.DescontoDePromocao, P.DescontoDePromocaoUnidade, P.CodigoDoImposto, P.CodigoDoImpostoAGT,"
        Dim Atributos06 As String = "P.CodigoMotivo, P.TaxaDoImposto, P.DesignacaoDoMotivo, P.TempoDeGarantia, P.NomeDoImposto, P.CodigoCategoriaImpostoAGT,"

        Dim Atributos07 As String = "P.CodigoProdutoExterno, "
        Dim Atributos08 As String = "P.EstoqueActual, P.EssaCategoriaExpira, P.NomeDaCategoria,"
        Dim Atributos09 As String = " P.NomeDaUnidade, P.ApelidoDaUnidade, P.DataExpiracao, "
        ' Indexes 0 to 39 line up with the list in BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO, so any
        ' column change has to be made in both methods. The remaining columns are read by name.
        Dim Atributos10 As String = "P.CodigoModulo, P.PossuiRetencaoNaFonte, P.CodigoTipoRetencao, P.TaxaRetencaoNaFonte, P.PossuiRetencaoNaFonte"
        Dim Atributos11 As String = ""
        AtributosNecessarios = Atributos00 + Atributos01 + Atributos02 + Atributos03 + Atributos04 + Atributos05 + Atributos06 + Atributos07 + Atributos08 + Atributos09 + Atributos10 + Atributos11
        TabelasNecessarias = " tb03Produtos as P, tb03MicroCategoriaProdutos as CP, tb03UnidadeProdutos as UP "

        ' Example: topDeprodutosNoMenu50 = 5 produces "SELECT TOP 5 P.CodigoMicroCategoriaProduto,
        ' ...". A value of 0 or below omits TOP and returns every matching row.
        ComandoSQL = "SELECT " + If(topDeprodutosNoMenu > 0, "TOP " + CStr(topDeprodutosNoMenu) + " ", "") + AtributosNecessarios + " FROM" + TabelasNecessarias + "" + Restricoes + "" + Ordenacao + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' No parameters are bound in this method; every value in the filter and the ordering
        ' arrives inside the SQL text.
        Leitor = Comando.ExecuteReader()


        Dim ListaDeProdutos As New List(Of Produto)
        Dim Numero As Integer = 0
        ' Each row becomes a new Produto carrying the same connection string. The field mapping
        ' and the price chain repeat the single-product reader step for step.
        While Leitor.Read()

            Dim Produto1 As New Produto(String_de_conexao_local80)
            Produto1.Codigo_Micro_Categoria = Leitor.GetString(0)
            Produto1.CodigoProduto = Leitor.GetString(1)
            Produto1.Designacao = Leitor.GetString(2)
            Produto1.Codigo_Unidade_Grossista = Leitor.GetString(3)
            Produto1.QuantidadeGrossista = Leitor.GetInt32(4)
            Produto1.StockMinimo = Leitor.GetInt32(5)
            Produto1.StockMaximo = Leitor.GetInt32(6)
            Produto1.Comentario = Leitor.GetString(7)
            Dim PrecoDeVenda1 As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor.GetDouble(8), 4)
            Produto1.Stck_Alerta = Leitor.GetInt32(9)
            Produto1.Codigo_de_Barras = Leitor.GetString(10)
            Produto1.Met_Custeio = Leitor.GetString(11)
            Produto1.Criterio_do_preco = Leitor.GetString(12)
            Produto1.Criterio_do_preco_CODIGO = Leitor.GetString(13)
            Produto1.Vale_IVA = Leitor.GetBoolean(14)
            Produto1.Foi_Excluido = Leitor.GetBoolean(15)
            Produto1.Auto_Actualizar_precos = Leitor(16)
            Produto1.Margem_de_Lucro = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor.GetDouble(17), 4)
            Produto1.CaraterizacaoAduaneira = Leitor.GetString(18)
            Produto1.NumeroOnu = Leitor.GetString(19)
            Produto1.Preco_de_Compra = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor.GetDouble(20), 4)
            Produto1.Data_Registo = Leitor(21)
            Produto1.Esta_em_promocao_Booleano = Leitor(22)
            If Produto1.Esta_em_promocao_Booleano Then
                Produto1.Esta_em_promocao_ptBR = "Sim"
            Else
                Produto1.Esta_em_promocao_ptBR = "Não"
            End If

            Dim DescontoDePromocao1 As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor(23), 4)
            Produto1.DescontoDePromocaoUnidade1 = UCase(Leitor(24))
            If Produto1.DescontoDePromocaoUnidade1 <> "%" Then
                Produto1.Desconto_Comercial_de_Promocao = DescontoDePromocao1
                Produto1.TaxaDesconto_de_Promocao = Converter.DEFINIR_PRECISAO_DECIMAL(DescontoDePromocao1 * 100 / PrecoDeVenda1, 4)
                If PrecoDeVenda1 <= 0 Then Produto1.TaxaDesconto_de_Promocao = 0
            Else
                Produto1.TaxaDesconto_de_Promocao = DescontoDePromocao1
                Produto1.Desconto_Comercial_de_Promocao = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.TaxaDesconto_de_Promocao * PrecoDeVenda1 / 100, 4)
            End If

            Produto1.CodigoDoImposto = Leitor(25)
            Produto1.CodigoDoImpostoAGT = Leitor(26)
            Produto1.CodigoMotivo = Leitor(27)
            Produto1.Taxa_do_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(Leitor(28), 4)
            Produto1.Nome_motivo = Leitor(29)
            Produto1.TempoDeGarantia = Leitor(30)

            Produto1.NomeDoImposto = Leitor(31)
            Produto1.CodigoCategoriaImposto = Leitor(32)
            Produto1.Codigo_Manual = Leitor(33)
            Produto1.STOCK = Leitor(34)
            Produto1.Este_produto_Expira = Leitor.GetBoolean(35)
            Produto1.Nome_Categoria = Leitor.GetString(36)
            Produto1.Nome_Unidade = Leitor.GetString(37)
            Produto1.Nome_Unidade_Abreviada = Leitor.GetString(38)
            Produto1.DataExpiracao = Leitor(39)


            Dim CodigoModulo09 = If(IsDBNull(Leitor.Item("CodigoModulo")), "VD", Leitor.Item("CodigoModulo").ToString())
            ' lEITOR DE (PosuiRetencaoNaFonte) QUE A PARTIR DEESTE ATRIBUTO QUE BUSCAVA ANTE O PosudeRetencao, MAS AGORA BUSCAMOS DIRECTAMENTE Porque o seu equivalente tb_02 foi desprezado
            Produto1.PossuiIPU = If(IsDBNull(Leitor.Item("PossuiRetencaoNaFonte")), False, Leitor.Item("PossuiRetencaoNaFonte").ToString())
            Produto1.CodigoIPU = If(IsDBNull(Leitor.Item("CodigoTipoRetencao")), "Padrao", Leitor.Item("CodigoTipoRetencao").ToString())
            Produto1.TaxaIPU = If(IsDBNull(Leitor.Item("TaxaRetencaoNaFonte")), 0, Leitor.Item("TaxaRetencaoNaFonte").ToString())

            Produto1.TaxaRetencao = Produto1.TaxaIPU
            ' PossuiRetencao is True exactly when the withholding rate is non-zero, whatever the
            ' stored PossuiRetencaoNaFonte flag says.
            Produto1.PossuiRetencao = Produto1.TaxaIPU <> 0

            Produto1.Existe_Expirados = DateAndTime.Now.Date >= Produto1.DataExpiracao
            Produto1.Valor_acrescentado = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Compra * (Produto1.Margem_de_Lucro / 100), 4)
            Produto1.Preco_de_Venda_sem_Desconto_Sem_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Compra + Produto1.Valor_acrescentado, 4)
            Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Venda_sem_Desconto_Sem_Imposto - Produto1.Desconto_Comercial_de_Promocao, 4)
            Dim DiferencaDePrecos As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoDeVenda1 - Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto, 4)
            Produto1.Imposto_de_Consumo = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto * (Produto1.Taxa_do_IVA / 100), 4)
            Produto1.Preco_de_Venda_Com_Desconto_Com_Imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Produto1.Preco_de_Venda_com_Desconto_Sem_Imposto + Produto1.Imposto_de_Consumo, 4)

            ' Numero counts rows as they are read, so Numero_de_Ordem runs 1, 2, 3… in the ORDER
            ' BY sequence after TOP has been applied.
            Numero = Numero + 1
            Produto1.Numero_de_Ordem = Numero


            ' As in the single reader, the 500000 value only changes the objects in the returned
            ' list.
            If UsarLimiteMaxio50 = False Then Produto1.StockMaximo = 500000

            ListaDeProdutos.Add(Produto1)


        End While
        Conexao.Close()
        Return ListaDeProdutos
    End Function
    ''' <summary>
    ''' Two-step lookup: fetches the product code from the first row returned for the barcode, then
    ''' delegates to BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO. The delegate opens a second connection
    ''' while this one is still open. An unknown barcode makes GetString throw before the delegate
    ''' runs.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(ByVal Codigo_de_barras50 As String, ByVal UsarLimiteMaximo50 As Boolean) As Produto
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoDeBarras = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_de_barras50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Codigo_de_Produto As String
        Codigo_de_Produto = Leitor.GetString(0)
        Dim Produto1 As New Produto(String_de_conexao_local80)
        ' This connection closes only after the delegate has returned the full record.
        Produto1 = BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_de_Produto, UsarLimiteMaximo50)
        Conexao.Close()
        Return Produto1
    End Function
    ''' <summary>
    ''' Returns the stored EstoqueActual for a product code as an Integer. A code with no row makes
    ''' Leitor(0) throw, and a null stock fails the implicit conversion to Integer.
    ''' </summary>
    Public Function BUSCAR_ESTOQUE_ESTATICO(ByVal Codigo_pRODUTO50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT EstoqueActual FROM tb03Produtos WHERE cODIGOpRODUTO = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_pRODUTO50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Stock As Integer = Leitor(0)
        Conexao.Close()
        Return Stock
    End Function

    ''' <summary>
    ''' Same two-step path as the barcode lookup, keyed on CodigoProdutoExterno, the column that the
    ''' readers load into Codigo_Manual.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(ByVal Codigo_Manual50 As String, ByVal UsarLimiteMaximo50 As Boolean) As Produto
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoProdutoExterno = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Manual50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Codigo_de_Produto As String
        Codigo_de_Produto = Leitor.GetString(0)
        Dim Produto1 As New Produto(String_de_conexao_local80)
        Produto1 = BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_de_Produto, UsarLimiteMaximo50)
        Conexao.Close()
        Return Produto1
    End Function
    ''' <summary>
    ''' Returns the code of the first row whose Designacao matches the name as the database compares
    ''' text. When several products share the name, only one code comes back.
    ''' BUSCAR_CODIGO_DE_UM_PRODUTO runs the same query.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(ByVal Nome_Produto50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT CodigoProduto FROM tb03Produtos WHERE Designacao = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome_Produto50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Produto1 As String
        Produto1 = Leitor.GetString(0)
        Conexao.Close()
        Return Produto1
    End Function

    ''' <summary>
    ''' Code-only variant of the barcode lookup: it returns the product code without loading the
    ''' full record, and throws when the barcode is unknown.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_PRODUTO_por_CODIGO_DE_BARRAS(ByVal Codigo_de_Barras50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoDeBarras = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_de_Barras50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Codigo_de_Produto As String
        Codigo_de_Produto = Leitor.GetString(0)

        Conexao.Close()
        Return Codigo_de_Produto
    End Function
    ''' <summary>
    ''' True when at least one product, soft-deleted or not, already uses this manual code.
    ''' </summary>
    Public Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(ByVal Codigo_Manual50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE CodigoProdutoExterno = ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Manual50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Resultado > 0
    End Function

    ''' <summary>
    ''' Uniqueness check for edits: it counts other products with the barcode and leaves out the
    ''' product being edited, so keeping a product's own barcode returns False. The parameters are
    ''' bound in SQL order, barcode first and then the code, which is the reverse of the method's
    ''' signature.
    ''' </summary>
    Public Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE CodigoDeBarras = ? AND CodigoProduto <> ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_de_Barras50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Resultado > 0

    End Function
    ''' <summary>
    ''' Same edit check for names. The Boolean result is converted to the declared String return
    ''' type, so callers receive "True" or "False".
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(ByVal CodigoProduto50 As String, ByVal Nome50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE Designacao = ? AND CodigoProduto <> ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Resultado > 0
    End Function
    ''' <summary>
    ''' Same edit check for the manual code column CodigoProdutoExterno. This one returns a real
    ''' Boolean.
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_EXTERNO_Alem_deste(ByVal CodigoProduto50 As String, ByVal CodigoExterno50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE CodigoProdutoExterno = ? AND CodigoProduto <> ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoExterno50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Resultado > 0
    End Function
    ''' <summary>
    ''' Counts products using this unit code; soft-deleted ones are included.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_TEM_ESTA_UNIDADE_A_GROSSO(ByVal CodigoUnidade50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE CodigoUnidadeProduto = ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoUnidade50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Plain existence test on the name, with no product left out. It suits new products; for
    ''' edits, JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste skips the product being changed.
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_nome_Realmente00(ByVal Nome_do_Produto50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE Designacao = ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome_do_Produto50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Resultado > 0
    End Function
    ''' <summary>
    ''' Looks in the sale detail table tb03DetalheVendaMercadorias. It answers True, returned as the
    ''' text "True" because of the String return type, when no sale line references the code.
    ''' </summary>
    Public Function ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(Codigo_do_Produto50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03DetalheVendaMercadorias WHERE CodigoProduto = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Produto50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Not Resultado > 0
    End Function

    ''' <summary>
    ''' A unit counts as removable only when no product row references it, soft-deleted rows
    ''' included. The answer is returned as the text "True" or "False".
    ''' </summary>
    Public Function ESTA_UNIDADE_DE_PRODUTO_PODE_SER_ELIMINADA(Codigo_Unidade50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Restricoes As String = " WHERE CodigoUnidadeProduto = ?"

        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Unidade50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Not Resultado > 0
    End Function

    ''' <summary>
    ''' Same rule for categories, matched on the CodigoCategoriaProduto column rather than the
    ''' micro-category column that the readers join on.
    ''' </summary>
    Public Function ESTA_CATEGORIA_DE_PRODUTO_PODE_SER_ELIMINADA(Codigo_Categoria50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Restricoes As String = " WHERE CodigoCategoriaProduto = ?"
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Not Resultado > 0
    End Function
    ''' <summary>
    ''' Runs the same query as BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome: the first matching code is
    ''' returned, and an unknown name throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_PRODUTO(ByVal Nome_Produto50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT CodigoProduto FROM tb03Produtos WHERE Designacao = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome_Produto50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Produto1 As String
        Produto1 = Leitor.GetString(0)
        Conexao.Close()
        Return Produto1
    End Function
    ''' <summary>
    ''' With IncluindoExcluidos50 True the WHERE is dropped and soft-deleted rows count too.
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_PRODUTOS calls it in that form.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_TEM(ByVal IncluindoExcluidos50 As Boolean) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " WHERE Excluido = False"
        If IncluindoExcluidos50 = True Then Restricoes = ""
        Dim ComandoSQL As String = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Resultado As Integer = Leitor(0)
        Conexao.Close()
        Return Resultado
    End Function
    ''' <summary>
    ''' Computes a price straight from the stored PrecoDeVenda, unlike the readers, which rebuild it
    ''' from purchase price and margin. Example: price 200, unit "%" and discount 10 give a discount
    ''' of 20 and 180 before tax. A tax rate of 14 adds 25.2, so the method returns 205.2 with tax
    ''' and 180 without.
    ''' </summary>
    Public Function BUSCAR_PRECO_DE_VENDA_DE_UM_PRODUTO(ByVal CodigoProduto50 As String, ByVal Com_Imposto50 As Boolean) As Double
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String
        ComandoSQL = "SELECT PrecoDeVenda, DescontoDePromocao, DescontoDePromocaoUnidade, TaxaDoImposto FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()

        Dim PrecoDeVenda As Double = Leitor.GetDouble(0)
        Dim DescontoDePromocao1 As Double = Leitor.GetDouble(1)
        Dim DescontoDePromocaoUnidade1 As String = Leitor(2)
        Dim Taxa As Double = Leitor.GetDouble(3)
        Dim Desconto_de_promocao As Double = 0
        ' Only "KZ" in any case and exactly "%" are recognized. Any other unit shows "Unidade
        ' inválida" and prices the product with no discount; the message box appears while the
        ' connection is still open.
        If UCase(DescontoDePromocaoUnidade1) = "KZ" Then
            Desconto_de_promocao = DescontoDePromocao1
        ElseIf DescontoDePromocaoUnidade1 = "%" Then
            Desconto_de_promocao = Converter.DEFINIR_PRECISAO_DECIMAL(DescontoDePromocao1 * PrecoDeVenda / 100, 4)
        Else
            MessageBox.Show("Unidade inválida")
            Desconto_de_promocao = 0
        End If
        Conexao.Close()
        ' Despite its name, PrecoSemDesconto holds the price after the discount has been taken
        ' off, and the tax is charged on it.
        Dim PrecoSemDesconto As Double = PrecoDeVenda - Desconto_de_promocao
        Dim Imposto_de_Consumo As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoSemDesconto * (Taxa / 100), 4)
        Dim PrecoTotal As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoSemDesconto + Imposto_de_Consumo, 4)
        Dim PrecoTotalSemImposto As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoSemDesconto, 4)
        If Com_Imposto50 Then Return PrecoTotal
        Return PrecoTotalSemImposto
    End Function

    ''' <summary>
    ''' The one value is bound to both ? placeholders, because positional binding needs a parameter
    ''' per placeholder. A string therefore matches either a product code or a barcode; if it hits
    ''' different products, the first row returned wins.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(ByVal Codigo_Produto50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Explicacao, Restrincoes, ComandoSQL As String, Leitor As OleDbDataReader
        Restrincoes = " WHERE CodigoProduto = ? or CodigoDeBarras = ?"
        ComandoSQL = "SELECT Designacao FROM tb03Produtos" + Restrincoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Nome As String
        Nome = Leitor.GetString(0)
        Conexao.Close()
        Return Nome
    End Function
    ''' <summary>
    ''' Returns the stored MetodoCusteio text for the code; an unknown code throws at GetString.
    ''' </summary>
    Public Function BUSCAR_METODO_DE_CUSTEIO(ByVal Codigo_Produto50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String, Leitor As OleDbDataReader
        ComandoSQL = "SELECT MetodoCusteio FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Leitor = Comando.ExecuteReader()
        Leitor.Read()
        Dim Metodo As String
        Metodo = Leitor.GetString(0)
        Conexao.Close()
        Return Metodo
    End Function

    ''' <summary>
    ''' DISTINCT gives each name once even when several active products share it. With
    ''' Esconder_que_nao_tem_stock50 True, only products with EstoqueActual above 0 are listed,
    ''' still in name order.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DOS_PRODUTOS(ByVal Esconder_que_nao_tem_stock50 As Boolean) As List(Of String)
        Dim FiltroStock As String = ""
        If Esconder_que_nao_tem_stock50 = True Then FiltroStock = " AND EstoqueActual > 0"
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Restricoes As String = " where Excluido = False" + FiltroStock + " Order By Designacao"
        Dim ComandoSQL As String = "SELECT DISTINCT Designacao FROM tb03Produtos" + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        Dim Ordem As Integer = 1
        While Leitor.Read
            Dim Nome As String = Leitor.GetString(0)
            Lista.Add(Nome)
        End While
        Conexao.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Walks every active product in name order and calls
    ''' ProdutoVencimento.BUSCAR_DETALHES_DE_EXPIRACAO for each one, so it performs one extra lookup
    ''' per product while this reader stays open. Only names whose result has Esta_expirado set are
    ''' kept, with TempoDeAlertaVencimento50 passed through unchanged.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DOS_PRODUTOS_EXPIRADOS(ByVal TempoDeAlertaVencimento50 As Integer) As List(Of String)
        Dim ProdutoVencimento As New ProdutoVencimento(String_de_conexao_local80)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String = "SELECT CodigoProduto, Designacao FROM tb03Produtos WHERE Excluido = False order by Designacao"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        Dim Ordem As Integer = 1
        While Leitor.Read
            Dim Codigo As String = Leitor.GetString(0)
            Dim Nome As String = Leitor.GetString(1)

            Dim Produto3 As New ProdutoVencimento(String_de_conexao_local80)
            Produto3 = ProdutoVencimento.BUSCAR_DETALHES_DE_EXPIRACAO(Codigo, TempoDeAlertaVencimento50)
            If Produto3.Esta_expirado Then
                Lista.Add(Nome)
            End If

        End While
        Conexao.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Codes of active products, ordered by product name rather than by code.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DOS_PRODUTOS() As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ComandoSQL As String = "SELECT CodigoProduto FROM tb03Produtos WHERE Excluido = False order by Designacao"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of String)
        Dim Ordem As Integer = 1
        While Leitor.Read
            Dim Codigo As String = Leitor.GetString(0)
            Lista.Add(Codigo)
        End While
        Conexao.Close()
        Return Lista
    End Function

#End Region

#Region "TOOLS"
    ''' <summary>
    ''' Maps a criterion name in any case to "Max", "Min", "Med" or "Est". Maximum and minimum are
    ''' matched with or without accents; "Preço estático" and "Preço arbitrário" both give "Est".
    ''' Any unrecognized name falls back to "Med". Example: "preco minimo" upper-cases to "PRECO
    ''' MINIMO" and returns "Min".
    ''' </summary>
    Public Shared Function CONVERTER_NOME_DO_CRTERIO_EM_CODIGO_DO_CRITERIO(ByVal Nome_do_Criterio50 As String) As String
        Dim Criterio As String = UCase(Nome_do_Criterio50)
        If Criterio = "PREÇO MÁXIMO" Or Criterio = "PRECO MAXIMO" Then
            Return "Max"
        ElseIf Criterio = "PREÇO MÍNIMO" Or Criterio = "PRECO MINIMO" Then
            Return "Min"
        ElseIf Criterio = "PREÇO MÉDIO" Or Criterio = "PREÇO MÉDIO" Then
            Return "Med"
        ElseIf Criterio = "PREÇO ESTÁTICO" Or Criterio = "PREÇO ARBITRÁRIO" Then
            Return "Est"
        Else
            Return "Med"
        End If
    End Function
    ''' <summary>
    ''' Reverse mapping that accepts short codes or full words, with or without accents, in any
    ''' case. For example, "máx" upper-cases to "MÁX" and gives "Preço Máximo". Unrecognized input
    ''' returns "Médio".
    ''' </summary>
    Public Shared Function CONVERTER_CODIGO_DO_CRTERIO_EM_NOME_DO_CRITERIO(ByVal Codigo_do_Criterio50 As String) As String
        Dim Criterio As String = UCase(Codigo_do_Criterio50)
        If Criterio = "MAX" Or Criterio = "MÁX" Or Criterio = "MAXIMO" Or Criterio = "MÁXIMO" Then
            Return "Preço Máximo"
        ElseIf Criterio = "MIN" Or Criterio = "MÍN" Or Criterio = "MINIMO" Or Criterio = "MÍNIMO" Then
            Return "Preço Mínimo"
        ElseIf Criterio = "MED" Or Criterio = "MÉD" Or Criterio = "MÉDIO" Or Criterio = "MEDIO" Then
            Return "Préço Médio"
        ElseIf Criterio = "EST" Or Criterio = "ESTÁTICO" Or Criterio = "ESTATICO" Then
            Return "Preço Estático"
        Else
            Return "Médio"
        End If
    End Function

#End Region
#Region "ACTIONS"
    ''' <summary>
    ''' Inserts a new product and returns its generated code. New rows start with EstoqueActual 0,
    ''' Excluido False, EhServico False, module "VD" and no withholding. Text values travel as ?
    ''' parameters, while numbers, Booleans and dates are spliced into the SQL through CStr, which
    ''' formats them with the current culture.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Codigo_Categoria_Imposto50 As String, ByVal Designacao50 As String, Preco_de_Venda50 As Double, ByVal CodigoCategoria50 As String, ByVal Codigo_Unidade_Produto50 As String, ByVal Quantidade_Grossista50 As Integer, ByVal StockMinimo50 As Integer, ByVal StockMaximo50 As Integer, ByVal Comentario50 As String, ByVal Limite_Preventivo50 As Integer, ByVal MetodoCusteio50 As String, ByVal Codigo_de_Barras_50 As String, ByVal Nome_Criterio_de_preco50 As String, ByVal Codigo_do_Criterio50 As String, ByVal Vale_IVA50 As Boolean, ByVal Auto_Actualizacao_de_Precos50 As Boolean, ByVal Taxa_de_Lucro50 As String, ByVal Caracterizacao_Aduaneira50 As String, ByVal Numero_Onu50 As String, ByVal Preco_Fixo_de_Compra50 As Double, ByVal EmPromocao50 As Boolean, ByVal DescontoDepromocao50 As Double, ByVal DescontoPromocionalUnidade50 As String, ByVal Taxa_do_Iva50 As Double, ByVal Codigo_Motivo50 As String, ByVal Nome_motivo50 As String, ByVal Codigo_do_Imposto50 As String, ByVal TempoDeGarantia50 As Integer, ByVal NomeDoImposto50 As String, ByVal Codigo_do_Imposto_AGT50 As String, ByVal CodigoManual50 As String, ByVal UsarLeitorEN50 As Boolean, ByVal EssaCategoria_Expira50 As Boolean, ByVal NomeCategoria50 As String, ByVal NomeUnidade50 As String, ByVal ApelidoUnidade50 As String, ByVal DataExpiracao50 As Date) As String

        ' The number from Torvalor.Buscas is stored in the Numeracao column and also turned into
        ' the product code on the next line, so both come from the same value.
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03Produtos", "Numeracao")
        Dim CodigoProduto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 4)
        Dim CodigoDeBarras As String 'barcode
        ' The caller's barcode is kept only when UsarLeitorEN50 is True and the value is not
        ' empty, "NENHUM" or "VAZIO" in any case. Otherwise the product code doubles as the
        ' barcode; for example, reader off with "789123" still yields the product code.
        If UsarLeitorEN50 = True And UCase(Codigo_de_Barras_50) <> "NENHUM" And UCase(Codigo_de_Barras_50) <> "VAZIO" And Codigo_de_Barras_50 <> "" Then
            CodigoDeBarras = Codigo_de_Barras_50
        Else
            CodigoDeBarras = CodigoProduto
        End If
        Dim Explicacao, Colunas, Valores, ComandoSQL As String

        Dim CodigoManual As String = CodigoManual50
        ' The manual code becomes the product code when the caller passes "NOVO" in any case, or
        ' whenever the barcode fell back to the product code. A product without its own barcode
        ' therefore uses one value for all three identifiers.
        If UCase(CodigoManual50) = "NOVO" Or CodigoDeBarras = CodigoProduto Then CodigoManual = CodigoProduto


        Dim DataRegisto As Date = DateAndTime.Now.Date
        Dim QuantidadeActual As Integer = 0
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' These two literals fill the withholding columns: "Padrao" goes to CodigoTipoRetencao and
        ' CodigoTipoRetencaoAGT, and "Sem retenção" goes to NomeRetencaoNaFonte and
        ' DescricaoRetencaoAGT. PossuiRetencaoNaFonte is False and TaxaRetencaoNaFonte is '0'.
        Dim PossuiIPU As String = "Sem retenção"
        Dim MetodoPagamento As String = "Padrao"

        ' The 49 columns must line up one-to-one with the Valores list below; 23 of them receive ?
        ' placeholders and the rest literal text.
        Colunas = "Numeracao, CodigoMicroCategoriaProduto, CodigoProduto, Designacao, CodigoUnidadeProduto," _
                                   + " QuantidadeGrossista, StockMinimo, StockMaximo, Comentario, PrecoDeVenda, LimitePreventivo," _
                                   + "CodigoDeBarras, MetodoCusteio," _
                                   + " CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, Excluido, AutoActualizarPrecoCoEstoque, " _
                                   + "TaxaDeLucro, CaracterizacaoAduaneira, NumeroOnu, PrecoFixoDeCompra, DataRegisto, EmPromocao," _
                                   + " DescontoDePromocao, DescontoDePromocaoUnidade, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo," _
                                   + "TempoDeGarantia, NomeDoImposto, CodigoCategoriaImpostoAGT, CodigoProdutoExterno," _
                                    + "EstoqueActual, EssaCategoriaExpira, NomeDaCategoria, NomeDaUnidade, ApelidoDaUnidade, DataExpiracao," _
                                    + "EhServico, CodigoModulo, CodigoTipoRetencao, PossuiRetencaoNaFonte, TaxaRetencaoNaFonte, NomeRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT"

        ' Literal values and ? placeholders interleave. The placeholders are filled strictly left
        ' to right by the parameters below, so moving a column in either list means moving its
        ' parameter too.
        Valores = "" + CStr(Numeracao) + ", ?, ?, " _
        + "?, ?, " + CStr(Quantidade_Grossista50) + "," _
        + "" + CStr(StockMinimo50) + ", " + CStr(StockMaximo50) + ", " _
        + " ?,'" + CStr(Preco_de_Venda50) + "', " + CStr(Limite_Preventivo50) + "," _
        + "?, ?," _
        + " ?, ?, " + CStr(Vale_IVA50) + ", False," _
        + "" + CStr(Auto_Actualizacao_de_Precos50) + ", ?, ?," _
        + "?, '" + CStr(Preco_Fixo_de_Compra50) + "', '" + CStr(DataRegisto) + "', " + CStr(EmPromocao50) + "," _
        + "'" + CStr(DescontoDepromocao50) + "', ?, ?" _
        + ", ?" _
        + ", ?," _
        + "'" + CStr(Taxa_do_Iva50) + "', ?, " + CStr(TempoDeGarantia50) + "," _
        + "?, ?, ?," _
        + "" + CStr(QuantidadeActual) + ", " + CStr(EssaCategoria_Expira50) + ", ?, ?, ?, '" + CStr(DataExpiracao50) + "'," _
        + "False, 'VD', '" + MetodoPagamento + "', False, '0', '" + PossuiIPU + "', '" + MetodoPagamento + "', '" + PossuiIPU + "'"

        ComandoSQL = "INSERT INTO tb03Produtos (" + Colunas + ") VALUES (" + Valores + ")"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Parameter order mirrors the placeholders: category, code, name, unit, comment, barcode,
        ' costing method, criterion name and code, profit rate, customs data, UN number, promotion
        ' unit, tax codes, reason, tax name, tax category, manual code, then category name, unit
        ' name and unit short name.
        Comando.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto, ""))
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Unidade_Produto50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoDeBarras, ""))
        Comando.Parameters.AddWithValue("?", If(MetodoCusteio50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_Criterio_de_preco50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Criterio50, ""))
        Comando.Parameters.AddWithValue("?", If(Taxa_de_Lucro50, ""))
        Comando.Parameters.AddWithValue("?", If(Caracterizacao_Aduaneira50, ""))
        Comando.Parameters.AddWithValue("?", If(Numero_Onu50, ""))
        Comando.Parameters.AddWithValue("?", If(DescontoPromocionalUnidade50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Imposto50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Imposto_AGT50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Motivo50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_motivo50, ""))
        Comando.Parameters.AddWithValue("?", If(NomeDoImposto50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Categoria_Imposto50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoManual, ""))
        Comando.Parameters.AddWithValue("?", If(NomeCategoria50, ""))
        Comando.Parameters.AddWithValue("?", If(NomeUnidade50, ""))
        Comando.Parameters.AddWithValue("?", If(ApelidoUnidade50, ""))
        ' The INSERT runs through ExecuteReader and its result is not inspected. A failing insert
        ' surfaces only as an exception; otherwise the generated code is returned.
        Dim Leitor1 As OleDbDataReader = Comando.ExecuteReader()
        Conexao.Close()
        Return CodigoProduto
    End Function

    Public Function ADICIONAR_IMPORTADO1(ByVal CodigoCategoria80 As String, ByVal BarCode50 As String, ByVal Designacao80 As String, ByVal Preco_Fixo_de_Compra50 As Double, ByVal ML80 As Double, ByVal Preco_de_Venda80 As String, ByVal Quantidade50 As Integer, ByVal DataExp50 As Date, ByVal User50 As String, ByVal UsuarioMesmo50 As String, ByVal UsarLeitor50 As Boolean, ByVal Cod_Imposto88 As String, ByVal Codigo_ImpostoAGT80 As String, ByVal Codigo_cat_ImpostoAGT80 As String, ByVal Nome_Imposto80 As String, ByVal Codigo_Motivo80 As String, ByVal Motivo88 As String, ByVal Taxa_Iva80 As Double, ByVal NomeCategoria50 As String, ByVal EssaCategoriaExpira50 As Boolean) As Object
        MessageBox.Show("Opção não disponível!")
    End Function

    ''' <summary>
    ''' Overwrites most editable columns of one product by code and returns True only when exactly
    ''' one row changed, so an unknown code gives False. EstoqueActual is set from StockActual50 and
    ''' CodigoModulo is forced to 'VD'. Excluido, Numeracao, DataRegisto, DataExpiracao and the
    ''' withholding columns keep their values.
    ''' </summary>
    Public Function Actualiar(ByVal Codigo_categoria_Imposto50 As String, ByVal CodigoCategoria50 As String, ByVal CodigoProduto50 As String, ByVal Designacao50 As String, ByVal Codigo_Unidade50 As String, ByVal QuantidadeGrossista50 As Integer, ByVal StockMinimo50 As Integer, ByVal StockMaximo50 As Integer, ByVal Comentario50 As String, ByVal Preco_de_Venda50 As Double, ByVal LimitePreventivo50 As Integer, ByVal Codigo_de_Barras50 As String, ByVal MetodoCusteio50 As String, ByVal Nome_Criterio_de_preco50 As String, Codigo_Criterio_Preco50 As String, ByVal Vale_IVA50 As String, ByVal Auto_Actualizacao_de_Precos50 As Boolean, ByVal Taxa50 As Double, ByVal Caracterizacao_Aduaneira50 As String, ByVal Numero_Onu50 As String, ByVal Preco_Fixo_de_Compra50 As String, ByVal EmPromocao50 As Boolean, ByVal DescontoDePromocao50 As Double, ByVal DescontoPromocionalUnidade50 As String, ByVal Taxa_do_Iva50 As Double, ByVal Codigo_Motivo50 As String, ByVal Nome_motivo50 As String, ByVal Codigo_do_Imposto50 As String, ByVal TempoDeGarantia50 As Integer, ByVal NomeDoImposto50 As String, ByVal Codigo_do_Imposto_AGT50 As String, ByVal CodigoManual50 As String, StockActual50 As Integer, ByVal Expira50 As Boolean, ByVal Nomecategoria50 As String, ByVal NomeUnidade50 As String, ByVal ApelidoUnidade50 As String) As Boolean

        Dim Explicacao, Valores1, Valores2, Valores3, Valores4, ComandoSQL As String
        Dim Valores5, Valores6, Valores7, Valores8, Valores9, Valores10, Valores11, Valores12, Valores13, Valores14, Valores15, Valores16 As String


        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim rowsAffected As Integer


        ' The SET clause is built from pieces in column order, with 22 ? placeholders before the
        ' one in WHERE. The parameters below follow that order, and the product code is bound last
        ' for the WHERE.
        Valores1 = "CodigoMicroCategoriaProduto = ?, Designacao = ?,"
        Valores2 = "CodigoUnidadeProduto = ?, QuantidadeGrossista = " + CStr(QuantidadeGrossista50) + ","
        Valores3 = "StockMinimo = " + CStr(StockMinimo50) + ", StockMaximo = " + CStr(StockMaximo50) + ",Comentario = ?,"
        Valores4 = "PrecoDeVenda = '" + CStr(Preco_de_Venda50) + "', LimitePreventivo = " + CStr(LimitePreventivo50) + ","
        Valores5 = "CodigoDeBarras = ?, MetodoCusteio = ?,"
        Valores6 = "CriterioDoPreco = ?,"
        Valores7 = " CodigoCriterioDoPreco = ?,"
        Valores8 = "ValeIVA = " + CStr(Vale_IVA50) + ", AutoActualizarPrecoCoEstoque = " + CStr(Auto_Actualizacao_de_Precos50) + ","
        Valores9 = "TaxaDeLucro = '" + CStr(Taxa50) + "', CaracterizacaoAduaneira = ?,"
        Valores10 = "NumeroOnu = ?, PrecoFixoDeCompra = ?, EmPromocao = " + CStr(EmPromocao50) + ","
        Valores11 = "DescontoDePromocao = '" + CStr(DescontoDePromocao50) + "', DescontoDePromocaoUnidade = ?, CodigoDoImposto = ?, CodigoDoImpostoAGT = ?, CodigoMotivo = ?,"
        Valores12 = "TaxaDoImposto = '" + CStr(Taxa_do_Iva50) + "', DesignacaoDoMotivo = ?,"
        Valores13 = "TempoDeGarantia = " + CStr(TempoDeGarantia50) + ", NomeDoImposto = ?,"
        Valores14 = "CodigoCategoriaImpostoAGT = ?, CodigoProdutoExterno = ?,"
        Valores15 = "EstoqueActual = '" + CStr(StockActual50) + "',"
        Valores16 = "EssaCategoriaExpira = " + CStr(Expira50) + ", NomeDaCategoria = ?,"
        Dim Valores17 As String = "NomeDaUnidade = ?, ApelidoDaUnidade = ?,"
        Dim Valores18 As String = "CodigoModulo = 'VD'"
        Dim Valores_actualizados As String = Valores1 + Valores2 + Valores3 + Valores4 + Valores5 + Valores6 _
    + Valores7 + Valores8 + Valores9 + Valores10 + Valores11 + Valores12 + Valores13 + Valores14 + Valores15 + Valores16 + Valores17 + Valores18
        Dim Restricoes As String = " WHERE CodigoProduto = ?"
        ComandoSQL = "UPDATE tb03Produtos SET " + Valores_actualizados + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Unidade50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_de_Barras50, ""))
        Comando.Parameters.AddWithValue("?", If(MetodoCusteio50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_Criterio_de_preco50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Criterio_Preco50, ""))
        Comando.Parameters.AddWithValue("?", If(Caracterizacao_Aduaneira50, ""))
        Comando.Parameters.AddWithValue("?", If(Numero_Onu50, ""))
        Comando.Parameters.AddWithValue("?", If(Preco_Fixo_de_Compra50, ""))
        Comando.Parameters.AddWithValue("?", If(DescontoPromocionalUnidade50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Imposto50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Imposto_AGT50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Motivo50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_motivo50, ""))
        Comando.Parameters.AddWithValue("?", If(NomeDoImposto50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_categoria_Imposto50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoManual50, ""))
        Comando.Parameters.AddWithValue("?", If(Nomecategoria50, ""))
        Comando.Parameters.AddWithValue("?", If(NomeUnidade50, ""))
        Comando.Parameters.AddWithValue("?", If(ApelidoUnidade50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Leitor = Comando.ExecuteReader()
        ' For an UPDATE, the reader's RecordsAffected gives the number of rows changed, which
        ' drives the True/False result.
        rowsAffected = Leitor.RecordsAffected
        Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False 'Verificando se somente uma linha foi afectada
    End Function
    ''' <summary>
    ''' Updates only the price columns of one product: sale price, profit rate, fixed purchase
    ''' price, general and warehouse unit costs, and the adjustment discount. All of these are
    ''' passed through DEFINIR_PRECISAO_DECIMAL with 4 except DescontoDeJustes50, which is written
    ''' as given. The code is the only bound parameter, and True means exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_SO_PRECOS_DE_COMPRA_E_DE_VENDA_e_a_taxa(ByVal CodigoProduto50 As String, ByVal Preco_de_Compra50 As Double, ByVal CustosGerais50 As Double, ByVal CustosDeArmazem50 As Double, ByVal Preco_de_Venda50 As Double, ByVal Taxa50 As Double, ByVal DescontoDeJustes50 As Double) As Boolean
        Dim Explicacao, Valores1, Valores2, Valores3, Valores4, ComandoSQL As String
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Valores1 = "PrecoDeVenda = '" + CStr(Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda50, 4)) + "', TaxaDeLucro = '" + CStr(Converter.DEFINIR_PRECISAO_DECIMAL(Taxa50, 4)) + "', PrecoFixoDeCompra = '" + CStr(Converter.DEFINIR_PRECISAO_DECIMAL(Preco_de_Compra50, 4)) + "',"
        Valores2 = "CustoUnitarioEncargosGerais = '" + CStr(Converter.DEFINIR_PRECISAO_DECIMAL(CustosGerais50, 4)) + "', CustoUnitarioDeArmazem = '" + CStr(Converter.DEFINIR_PRECISAO_DECIMAL(CustosDeArmazem50, 4)) + "',"
        Valores3 = "DescontodeAjustes = '" + CStr(DescontoDeJustes50) + "'"
        Valores4 = ""
        Dim Valores As String = Valores1 + Valores2 + Valores3 + Valores4
        Dim Restricoes As String = " WHERE CodigoProduto = ?"
        ComandoSQL = "UPDATE tb03Produtos SET " + Valores + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Leitor = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected
        Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False 'Verificando se somente uma linha foi afectada
    End Function
    ''' <summary>
    ''' Sets the expiry date and the stock in one statement. The stock is overwritten with Stock50,
    ''' not added to it; the result is True only for exactly one matching row.
    ''' </summary>
    Public Function ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK(ByVal CodigoProduto50 As String, ByVal Data50 As Date, ByVal Stock50 As Integer) As Boolean
        Dim Explicacao, Conexao, Valores, ComandoSQL As String

        Dim Conexao1 = New OleDbConnection : Dim Comando As OleDbCommand = New OleDbCommand
        Conexao1.ConnectionString = String_de_conexao_local80 : Conexao1.Open()
        Dim Valores1 As String = "DataExpiracao = '" + CStr(Data50) + "',EstoqueActual = " + CStr(Stock50) + ""
        Dim Restricoes As String = " WHERE CodigoProduto = ?"
        ComandoSQL = "UPDATE tb03Produtos SET " + Valores1 + "" + Restricoes + ""
        Comando.CommandText = ComandoSQL : Comando.CommandType = CommandType.Text : Comando.Connection = Conexao1 : Comando.Parameters.AddWithValue("?", If(CodigoProduto50, "")) : Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected : Conexao1.Close()
        If rowsAffected = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Turns the promotion flag on or off and stores the discount and its unit. The readers apply
    ''' the stored discount whether or not EmPromocao is True, so the prices they compute depend
    ''' only on the discount and unit written here.
    ''' </summary>
    Public Function COLOCAR_NO_ESTADO_DE_PROMOCAO(ByVal CodigoProduto50 As String, ByVal Colocar_em_promocao50 As Boolean, ByVal DescontoDePromocao50 As String, ByVal DescontoPromocionalUnidade50 As String) As Boolean
        Dim Explicacao, Valores, ComandoSQL As String
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Valores1 As String = "EmPromocao = " + CStr(Colocar_em_promocao50) + ", DescontoDePromocao = '" + CStr(Converter.DEFINIR_PRECISAO_DECIMAL(DescontoDePromocao50, 4)) + "', DescontoDePromocaoUnidade = ?"
        Dim Restricoes As String = " WHERE CodigoProduto = ?"
        ComandoSQL = "UPDATE tb03Produtos SET " + Valores1 + Restricoes + ""
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(DescontoPromocionalUnidade50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Leitor = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected
        Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Soft delete: sets Excluido and replaces the Comentario column with an audit sentence naming
    ''' the user, the time and the reason. Afterwards the listings skip the product, while the
    ''' single-product readers still find it.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM12(ByVal CodigoProduto50 As String, ByVal MotivoDaExclusao50 As String, ByVal Username80 As String, ByVal NomeCompleto50 As String, ByVal Genero50 As String) As Boolean
        Dim Explicacao, Valores, ComandoSQL As String
        Dim Valores1 As String
        Dim Respeito1 As String = "pelo Senhor"
        ' Only the first letter of Genero50 counts: any value starting with "F" or "f" gives "pela
        ' Senhora", and every other value, including an empty one, gives "pelo Senhor".
        If UCase(Microsoft.VisualBasic.Left(Genero50, 1)) = "F" Then Respeito1 = "pela Senhora"
        Dim Comentario1 As String = "Foi excluído " + Respeito1 + " " + NomeCompleto50 + " [Username: " + Username80 + "], na data [" + Now.ToString() + "]. "
        Dim Comentario2 As String = "Pela segunte razão: " + MotivoDaExclusao50 + "."
        Dim Comentario As String = Comentario1 + Comentario2
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Valores1 = "Excluido = True, Comentario = ?"
        Dim Restricoes As String = " WHERE CodigoProduto = ?"
        ComandoSQL = "UPDATE tb03Produtos SET " + Valores1 + "" + Restricoes + ""
        Comando.CommandText = ComandoSQL : Comando.CommandType = CommandType.Text : Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Comentario, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Leitor = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected : Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Hard delete by code; True when exactly one row was removed. Rows in other tables that
    ''' reference the code are not touched by this method.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal CodigoProduto50 As String) As Boolean
        Dim Explicacao, ComandoSQL As String
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ComandoSQL = "DELETE FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Leitor = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected
        Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Counts every row, soft-deleted ones included, before deleting the whole table, and returns
    ''' True when the deleted count matches. An empty table gives 0 = 0 and True. Rows added between
    ''' the count and the delete make the result False.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS_PRODUTOS() As Boolean
        Dim Explicacao, ComandoSQL As String, Leitor As OleDbDataReader, rowsAffected As Integer
        Dim QuantosProdutosTem As Integer = QUANTOS_PRODUTOS_TEM(True)
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ComandoSQL = "DELETE FROM tb03Produtos"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Leitor = Comando.ExecuteReader()
        rowsAffected = Leitor.RecordsAffected

        Conexao.Close()
        If rowsAffected = QuantosProdutosTem Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Flags every product with this exact name as excluded, leaving Comentario unchanged. When
    ''' several rows share the name, all are flagged but the method returns False, since it expects
    ''' exactly one.
    ''' </summary>
    Public Function EXCLUIR_POR_DESIGANACAO_PARA_RECICLAGEM(ByVal Nome50 As String) As Boolean
        Dim Explicacao, ComandoSQL As String
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ComandoSQL = "UPDATE tb03Produtos SET Excluido = True WHERE Designacao = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome50, ""))
        Leitor = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected
        Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Deletes every product with this exact name. As with the soft variant, the result is True
    ''' only when exactly one row was removed.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_DESIGANACAO(ByVal Nome50 As String) As Boolean
        Dim Explicacao, ComandoSQL As String
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ComandoSQL = "DELETE FROM tb03Produtos WHERE Designacao = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Nome50, ""))
        Leitor = Comando.ExecuteReader()
        Dim rowsAffected As Integer = Leitor.RecordsAffected
        Conexao.Close()
        If rowsAffected = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' The subtraction runs inside SQL, so the database computes the new EstoqueVirtual from the
    ''' current stored value; a negative quantity raises it. "Produto actualizado" is shown after
    ''' the statement runs, whether or not the code matched a row.
    ''' </summary>
    Public Sub REDUZIR_ESTOQUE_VIRTUAL(ByVal CodigoProduto50 As String, ByVal Quantidade50 As Integer)
        Dim Explicacao, Atributos, ComandoSQL As String, Leitor As OleDbDataReader
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Atributos = "EstoqueVirtual = EstoqueVirtual - " + CStr(Quantidade50) + ""
        ComandoSQL = "UPDATE tb03Produtos SET " + Atributos + " WHERE CodigoProduto = ?"
        Comando.CommandText = ComandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Leitor = Comando.ExecuteReader()
        MessageBox.Show("Produto actualizado")
        Conexao.Close()
    End Sub
#End Region

#Region "VERIFICAÇÕES"

#End Region

End Class
