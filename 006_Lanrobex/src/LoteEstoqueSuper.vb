' Reads and writes product batch rows in tb03LoteProdutosSUPER through OleDb. Each method opens
' its own connection from the connection string given to the constructor and closes it before
' returning. Readers copy columns by position into new LoteEstoqueSuper instances. Writers pass
' values through positional "?" parameters, so the parameter order must match the SQL text. After
' a batch is inserted, or after one is updated with exactly one row affected,
' ACTUALIZAR_ESTATISTICA23 refreshes the product's expiry date. It uses EXISTE_LOTE_NAO_VAZIO and
' BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO to find the earliest expiry among batches that still
' hold stock. The transfer and import methods read one source batch and give its data to
' LoteEstoque17 to record a new entry dated today.
Imports System.Data.OleDb
Imports Torvalor.Produtos
Imports Torvalor.Fornecedor


''' <summary>
''' One instance works as both a batch record and a gateway to the database. The query methods build
''' and return new instances, each given the same connection string, and never fill the fields of
''' Me.
''' </summary>
Public Class LoteEstoqueSuper

#Region "DECLARACAO DE VARIAVEIS"
    ''' <summary>
    ''' Holds CodigoLote (column 0) in every reader of this class.
    ''' </summary>
    Public Property Id_Lote As String
    Public Property Nome_Lote As String
    ''' <summary>
    ''' Filled only by LISTAR_TODOS_LOTES_ORIGINAIS and BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO1, from
    ''' QuantidadeInicial. The full-row readers use QuantidadeInicial instead.
    ''' </summary>
    Public Property Existencia_Inicial As Integer

    ''' <summary>
    ''' Filled only by the two five-column readers, from the Existencia column. The full-row readers
    ''' keep that column as text in Existencia.
    ''' </summary>
    Public Property Existencia_Actual As Integer
    Public Property Data_Compra As Date

    Public Property CodigoProduto As String

    Public Property PrecoUnitarioDeCompra As Double
    Public Property DataExpiracao As Date

    Public Property UsernameRegisto As String
    ''' <summary>
    ''' Set by the full-row readers from column 5. VB converts the database value implicitly, so a
    ''' non-numeric or null value throws.
    ''' </summary>
    Public Property QuantidadeInicial As Integer

    ''' <summary>
    ''' Kept as text even though the SQL compares Existencia &gt; 0 as a number. Convert it before
    ''' doing arithmetic.
    ''' </summary>
    Public Property Existencia As String
    Public Property Historico As String
    Public Property DataRegisto As String
    ''' <summary>
    ''' INSERIR_PRODUTO_NO_ESTOQUE11 writes 'Não' into this column for every batch it creates.
    ''' </summary>
    Public Property LotePadrao As String
    Public Property CodigoFornecedor As String
    Public Property NomeFornecedor As String
    Public Property NomeProduto As String

    Public Property DataCompra As Date
    Public Property PrecoTotalCompra As Double
    Public Property CustoAdicionalTotal As Double
    Public Property CustoAdicionalUnitario As Double
    Public Property NumeroDaFactura As String
    Public Property CustosGeraisTotal As Double
    ''' <summary>
    ''' Read from the CustosDeArmazemTotal column. Both writers in this class set that column: the
    ''' insert sets '0' and the full update sets Custo_de_armazem80.
    ''' </summary>
    Public Property CustoDeArmazemTotal As Double
    ''' <summary>
    ''' Each instance this class creates receives this same value, so every helper object talks to
    ''' the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


#End Region
    ''' <summary>
    ''' Only stores the connection string. Nothing is opened until a method runs.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Reads batch IdLote50, then asks LoteEstoque17.INSERIR_PRODUTO_NO_ESTOQUE11 to record
    ''' Quantidade50 units. It passes the batch's product, supplier, expiry, unit price and invoice
    ''' number, today's date and zero extra costs. This method does not change the source batch's
    ''' Existencia. The result is True or False, following what the insertion call reports.
    ''' </summary>
    Public Function TRANSFERIR_PRODUTOS_DE_UM_LOTE(ByVal IdLote50 As String, ByVal Quantidade50 As Integer, ByVal Username50 As String) As Boolean

        Dim Lote50 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim LoteACopiar50 As New LoteEstoqueSuper(String_de_conexao_local80)

        ' The object created on the line above is replaced here by the lookup result. If no batch
        ' has this code, the lookup throws instead of returning Nothing.
        LoteACopiar50 = Lote50.BUSCAR_UM_LOTE_POR_CODIGO_LOTE1(IdLote50)

        Dim PRODUTO50 As String = LoteACopiar50.CodigoProduto
        Dim FORNECEDOR50 As String = LoteACopiar50.CodigoFornecedor
        Dim DATA_DE_EXPIRACAO50 As Date = LoteACopiar50.DataExpiracao
        ' Now.Date drops the time of day. The same value is passed below as both the purchase date
        ' and the register date.
        Dim DATA_DE_COMPRA50 As Date = Now.Date


        Dim COMENTARIO50 As String = "Sem comentário"
        Dim QUANTIDADE_VENDIDA50 As Integer = Quantidade50
        Dim m As Integer = 1

        Dim UNIDADE20 As String = "Unidade"

        If UNIDADE20 = "UN" Or UNIDADE20 = "UNIDADE" Or UNIDADE20 = "UNIDADES" Then
            m = 1

        End If

        ' m stays 1, so the quantity passed on equals Quantidade50. For example, 12 requested
        ' gives 12 inserted.
        Dim QUANTIDADE_A_INSERIR50 As Integer = (QUANTIDADE_VENDIDA50 * m)
        ' The new entry keeps the source batch's unit purchase price. PRECO_DE_COMPRA50 carries
        ' that same unit value into the price-total argument position.
        Dim PRECO_DE_COMPRA_UNITARIO80 As Double = LoteACopiar50.PrecoUnitarioDeCompra

        Dim PRECO_DE_COMPRA50 As Double = PRECO_DE_COMPRA_UNITARIO80
        Dim CUSTO_ADICIONAL_TOTAL50 As Double = 0
        Dim CUSTO_ADICIONAL_UNITARIO50 As Double = 0
        Dim CUSTO_DE_ARMAZEM_UNITARIO50 As Double = 0
        'i dizer que nao tem custo de armazem


        Dim LoteEstoque50 As New LoteEstoque17(String_de_conexao_local80)
        ' The arguments are positional, so their order must match the signature of
        ' LoteEstoque17.INSERIR_PRODUTO_NO_ESTOQUE11. DATA_DE_COMPRA50 fills two consecutive date
        ' slots.
        Dim ResultadoDaInsercao50 As String = LoteEstoque50.INSERIR_PRODUTO_NO_ESTOQUE11(PRODUTO50,
                                                                           FORNECEDOR50,
                                                                           PRECO_DE_COMPRA_UNITARIO80,
                                                                           DATA_DE_EXPIRACAO50,
                                                                           DATA_DE_COMPRA50,
                                                                           DATA_DE_COMPRA50,
                                                                           COMENTARIO50,
                                                                           Username50,
                                                                           QUANTIDADE_A_INSERIR50,
                                                                           PRECO_DE_COMPRA50,
                                                                           CUSTO_ADICIONAL_TOTAL50,
                                                                           CUSTO_ADICIONAL_UNITARIO50,
                                                                           LoteACopiar50.NumeroDaFactura)


        If ResultadoDaInsercao50 = True Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Builds exactly the same entry as TRANSFERIR_PRODUTOS_DE_UM_LOTE from batch IdLote50. The
    ''' only difference is that the lookup runs on Me instead of a separate instance, which gives
    ''' the same result because both hold the same connection string.
    ''' </summary>
    Public Function IMPORTAR_QUANTIDADES_PARA_ARMAZEM2(ByVal IdLote50 As String, ByVal Quantidade50 As Integer, ByVal Username50 As String) As Boolean
        Dim LoteACopiar50 As New LoteEstoqueSuper(String_de_conexao_local80)
        ' Throws if no row has this batch code, so the steps below always have a filled source
        ' batch to work with.
        LoteACopiar50 = BUSCAR_UM_LOTE_POR_CODIGO_LOTE1(IdLote50)

        Dim PRODUTO50 As String = LoteACopiar50.CodigoProduto
        Dim FORNECEDOR50 As String = LoteACopiar50.CodigoFornecedor
        Dim DATA_DE_EXPIRACAO50 As Date = LoteACopiar50.DataExpiracao
        Dim DATA_DE_COMPRA50 As Date = Now.Date


        Dim COMENTARIO50 As String = "Sem comentário"
        Dim QUANTIDADE_VENDIDA50 As Integer = Quantidade50
        Dim m As Integer = 1

        Dim UNIDADE20 As String = "Unidade"

        If UNIDADE20 = "UN" Or UNIDADE20 = "UNIDADE" Or UNIDADE20 = "UNIDADES" Then
            m = 1

        End If

        Dim QUANTIDADE_A_INSERIR50 As Integer = (QUANTIDADE_VENDIDA50 * m)
        Dim PRECO_DE_COMPRA_UNITARIO80 As Double = LoteACopiar50.PrecoUnitarioDeCompra

        Dim PRECO_DE_COMPRA50 As Double = PRECO_DE_COMPRA_UNITARIO80
        Dim CUSTO_ADICIONAL_TOTAL50 As Double = 0
        Dim CUSTO_ADICIONAL_UNITARIO50 As Double = 0
        Dim CUSTO_DE_ARMAZEM_UNITARIO50 As Double = 0
        'i dizer que nao tem custo de armazem


        Dim LoteEstoque50 As New LoteEstoque17(String_de_conexao_local80)
        Dim ResultadoDaInsercao50 As String = LoteEstoque50.INSERIR_PRODUTO_NO_ESTOQUE11(PRODUTO50,
                                                                           FORNECEDOR50,
                                                                           PRECO_DE_COMPRA_UNITARIO80,
                                                                           DATA_DE_EXPIRACAO50,
                                                                           DATA_DE_COMPRA50,
                                                                           DATA_DE_COMPRA50,
                                                                           COMENTARIO50,
                                                                           Username50,
                                                                           QUANTIDADE_A_INSERIR50,
                                                                           PRECO_DE_COMPRA50,
                                                                           CUSTO_ADICIONAL_TOTAL50,
                                                                           CUSTO_ADICIONAL_UNITARIO50,
                                                                           LoteACopiar50.NumeroDaFactura)


        If ResultadoDaInsercao50 = True Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Returns one batch with all 20 selected columns mapped to properties. NomeProduto and
    ''' NomeFornecedor are then filled through the product and supplier name lookups, which only
    ''' this reader does.
    ''' </summary>
    Public Function BUSCAR_UM_LOTE_POR_CODIGO_LOTE1(ByVal CodigolOTE50 As String) As LoteEstoqueSuper

        Using Conexao19 As New OleDb.OleDbConnection()
        Dim Comando19 As New OleDb.OleDbCommand

        Conexao19.ConnectionString = Me.String_de_conexao_local80
        Conexao19.Open()

        ' The Item indices below follow this column order exactly, from 0 for CodigoLote to 19 for
        ' UsuarioMesmo. Every piece except the last ends with a comma, so they join into one valid
        ' list.
        Dim NoLugarDasColunas_11 As String = "CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,"
        Dim NoLugarDasColunas_22 As String = "Username, QuantidadeInicial,Existencia, Historico,"
        Dim NoLugarDasColunas_33 As String = "DataRegistoDiario, LotePadrao, CodigoFornecedor, NomeLote,"
        Dim NoLugarDasColunas_44 As String = "DataCompra, PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,"
        Dim NoLugarDasColunas_55 As String = "NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"
        Dim NoLugarDasColunas_ As String = NoLugarDasColunas_11 &
                                           NoLugarDasColunas_22 &
                                           NoLugarDasColunas_33 &
                                           NoLugarDasColunas_44 &
                                           NoLugarDasColunas_55

        ' Only the first row is read, so if several rows share a code, whichever the database
        ' returns first wins.
        Dim NoLugarDasLinhas_ As String = "CodigoLote = ?"

        Dim UNICO_COMANDO_SQL_1 = "SELECT " & NoLugarDasColunas_ & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & NoLugarDasLinhas_ & ""

        Comando19.CommandText = UNICO_COMANDO_SQL_1
        Comando19.CommandType = CommandType.Text
        Comando19.Connection = Conexao19
        ' A Nothing code is sent as an empty string rather than DBNull, so the query looks for an
        ' empty CodigoLote.
        Comando19.Parameters.AddWithValue("?", If(CodigolOTE50, ""))
        Dim ResultadosDeLotes18 As OleDb.OleDbDataReader = Comando19.ExecuteReader

        ' The return value of Read is not checked. With no matching row, the Item access on the
        ' next lines throws.
        ResultadosDeLotes18.Read()

        Dim LoteEstoque21 As New LoteEstoqueSuper(String_de_conexao_local80)

        ' These assignments rely on VB's implicit conversion from Object. A DBNull in any of these
        ' columns makes the conversion throw, and the method returns nothing.
        LoteEstoque21.Id_Lote = ResultadosDeLotes18.Item(0)
        LoteEstoque21.CodigoProduto = ResultadosDeLotes18.Item(1)
        LoteEstoque21.PrecoUnitarioDeCompra = ResultadosDeLotes18.Item(2)
        LoteEstoque21.DataExpiracao = ResultadosDeLotes18.Item(3)
        LoteEstoque21.UsernameRegisto = ResultadosDeLotes18.Item(4)
        LoteEstoque21.QuantidadeInicial = ResultadosDeLotes18.Item(5)
        LoteEstoque21.Existencia = ResultadosDeLotes18.Item(6)
        LoteEstoque21.Historico = ResultadosDeLotes18.Item(7)
        LoteEstoque21.DataRegisto = ResultadosDeLotes18.Item(8)
        LoteEstoque21.LotePadrao = ResultadosDeLotes18.Item(9)
        LoteEstoque21.CodigoFornecedor = ResultadosDeLotes18.Item(10)
        LoteEstoque21.Nome_Lote = ResultadosDeLotes18.Item(11)

        ' DataCompra is filled here. Data_Compra is not set by any reader in this class.
        LoteEstoque21.DataCompra = ResultadosDeLotes18.Item(12)
        LoteEstoque21.PrecoTotalCompra = ResultadosDeLotes18.Item(13)
        LoteEstoque21.CustoAdicionalTotal = ResultadosDeLotes18.Item(14)
        LoteEstoque21.CustoAdicionalUnitario = ResultadosDeLotes18.Item(15)
        LoteEstoque21.NumeroDaFactura = ResultadosDeLotes18.Item(16)
        LoteEstoque21.CustosGeraisTotal = ResultadosDeLotes18.Item(17)

        LoteEstoque21.CustoDeArmazemTotal = ResultadosDeLotes18.Item(18)

        Dim Username80 As String = ResultadosDeLotes18.Item(19)

        ' The supplier name comes from a Cliente object created with the "Fornecedor" argument,
        ' and looked up by this batch's CodigoFornecedor.
        Dim Produto20 As New Produto17(String_de_conexao_local80)
        Dim Fornecedor20 As New Cliente(String_de_conexao_local80, "Fornecedor")
        LoteEstoque21.NomeProduto = Produto20.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO(LoteEstoque21.CodigoProduto)
        LoteEstoque21.NomeFornecedor = Fornecedor20.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(LoteEstoque21.CodigoFornecedor)

        ' Closing here, and the Using block's dispose on an exception, both release the
        ' connection. The reader is not closed separately.
        Conexao19.Close()

        Return LoteEstoque21
        End Using

    End Function


    ''' <summary>
    ''' Returns every batch of the product with the same 20-column mapping as
    ''' BUSCAR_UM_LOTE_POR_CODIGO_LOTE1, including batches whose Existencia is 0. Product and
    ''' supplier names are not filled. If no row matches, the list is empty.
    ''' </summary>
    Public Function LISTAR_LOTES_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As List(Of LoteEstoqueSuper)
        Using Conexao19 As New OleDb.OleDbConnection()
        Dim Comando19 As New OleDb.OleDbCommand

        Conexao19.ConnectionString = Me.String_de_conexao_local80
        Conexao19.Open()

        Dim NoLugarDasColunas_11 As String = "CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,"
        Dim NoLugarDasColunas_22 As String = "Username, QuantidadeInicial,Existencia, Historico,"
        Dim NoLugarDasColunas_33 As String = "DataRegistoDiario, LotePadrao, CodigoFornecedor, NomeLote,"
        Dim NoLugarDasColunas_44 As String = "DataCompra, PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,"
        Dim NoLugarDasColunas_55 As String = "NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"
        Dim NoLugarDasColunas_ As String = NoLugarDasColunas_11 &
                                           NoLugarDasColunas_22 &
                                           NoLugarDasColunas_33 &
                                           NoLugarDasColunas_44 &
                                           NoLugarDasColunas_55

        ' Unlike the single-batch reader, this one filters by product, so the loop below can read
        ' any number of rows.
        Dim NoLugarDasLinhas_ As String = "CodigoProduto = ?"

        Dim UNICO_COMANDO_SQL_1 = "SELECT " & NoLugarDasColunas_ & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & NoLugarDasLinhas_ & ""

        Comando19.CommandText = UNICO_COMANDO_SQL_1
        Comando19.CommandType = CommandType.Text
        Comando19.Connection = Conexao19
        Comando19.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim ResultadosDeLotes18 As OleDb.OleDbDataReader = Comando19.ExecuteReader

        Dim Lotes19 As New List(Of LoteEstoqueSuper)
        Dim total18 As Integer = 0
        ' A new instance is created on each pass, so the list entries share no state except the
        ' connection string.
        While ResultadosDeLotes18.Read()

            Dim LoteEstoque21 As New LoteEstoqueSuper(String_de_conexao_local80)

            LoteEstoque21.Id_Lote = ResultadosDeLotes18.Item(0)
            LoteEstoque21.CodigoProduto = ResultadosDeLotes18.Item(1)
            LoteEstoque21.PrecoUnitarioDeCompra = ResultadosDeLotes18.Item(2)
            LoteEstoque21.DataExpiracao = ResultadosDeLotes18.Item(3)
            LoteEstoque21.UsernameRegisto = ResultadosDeLotes18.Item(4)
            LoteEstoque21.QuantidadeInicial = ResultadosDeLotes18.Item(5)
            LoteEstoque21.Existencia = ResultadosDeLotes18.Item(6)
            LoteEstoque21.Historico = ResultadosDeLotes18.Item(7)
            LoteEstoque21.DataRegisto = ResultadosDeLotes18.Item(8)
            LoteEstoque21.LotePadrao = ResultadosDeLotes18.Item(9)
            LoteEstoque21.CodigoFornecedor = ResultadosDeLotes18.Item(10)
            LoteEstoque21.Nome_Lote = ResultadosDeLotes18.Item(11)

            LoteEstoque21.DataCompra = ResultadosDeLotes18.Item(12)
            LoteEstoque21.PrecoTotalCompra = ResultadosDeLotes18.Item(13)
            LoteEstoque21.CustoAdicionalTotal = ResultadosDeLotes18.Item(14)
            LoteEstoque21.CustoAdicionalUnitario = ResultadosDeLotes18.Item(15)
            LoteEstoque21.NumeroDaFactura = ResultadosDeLotes18.Item(16)
            LoteEstoque21.CustosGeraisTotal = ResultadosDeLotes18.Item(17)

            LoteEstoque21.CustoDeArmazemTotal = ResultadosDeLotes18.Item(18)

            Dim Username80 As String = ResultadosDeLotes18.Item(19)

            Lotes19.Add(LoteEstoque21)
            total18 = total18 + 1

        End While

        Conexao19.Close()

        Return Lotes19
        End Using

    End Function
    ''' <summary>
    ''' Joins tb03LoteProdutos with tb03DetalheLoteadoDoItemDeVenda on CodigoLote. A batch is
    ''' returned once per matching detail row, so a batch that appears in 3 detail rows appears 3
    ''' times in the list.
    ''' </summary>
    Public Function LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO12(ByVal Codigo_Produto50 As String) As List(Of LoteEstoqueSuper)
        Using Conexao19 As New OleDb.OleDbConnection()
        Dim Comando19 As New OleDb.OleDbCommand

        Conexao19.ConnectionString = Me.String_de_conexao_local80
        Conexao19.Open()

        ' The L. prefixed columns keep the same order as the other full-row readers, so the same
        ' index mapping from 0 to 19 applies below.
        Dim NoLugarDasColunas_11 As String = "L.CodigoLote, L.CodigoProduto, L.PrecoCompraUnitario, L.DataExpiracao, L.Username, L.QuantidadeInicial,"
        Dim NoLugarDasColunas_22 As String = "L.Existencia, L.Historico, L.DataRegistoDiario, L.LotePadrao, L.CodigoFornecedor, L.NomeLote,"
        Dim NoLugarDasColunas_33 As String = "L.DataCompra, L.PrecoCompraTotal, L.CustoAdicionalTotal, L.CustoAdicionalUnitario,"
        Dim NoLugarDasColunas_44 As String = "L.NumeroDaFactura, L.CustosGeraisTotal, L.CustosDeArmazemTotal, L.UsuarioMesmo"
        Dim NoLugarDasColunas_ As String = NoLugarDasColunas_11 &
                                           NoLugarDasColunas_22 &
                                           NoLugarDasColunas_33 &
                                           NoLugarDasColunas_44

        ' The join is written as a comma list in FROM plus a condition in WHERE. vw02 starts with
        ' " AND " so it can be appended directly after the product filter.
        Dim vw01 As String = "tb03LoteProdutos as L, tb03DetalheLoteadoDoItemDeVenda as K"
        Dim vw02 As String = " AND L.CodigoLote = K.CodigoLote"

        Dim NoLugarDasLinhas_ As String = "L.CodigoProduto = ?" & vw02

        Dim UNICO_COMANDO_SQL_1 = "SELECT " & NoLugarDasColunas_ & " FROM " & vw01 & " WHERE " & NoLugarDasLinhas_ & ""

        Comando19.CommandText = UNICO_COMANDO_SQL_1
        Comando19.CommandType = CommandType.Text
        Comando19.Connection = Conexao19
        Comando19.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim ResultadosDeLotes18 As OleDb.OleDbDataReader = Comando19.ExecuteReader

        Dim Lotes19 As New List(Of LoteEstoqueSuper)
        Dim total18 As Integer = 0
        While ResultadosDeLotes18.Read()

            Dim LoteEstoque21 As New LoteEstoqueSuper(String_de_conexao_local80)

            LoteEstoque21.Id_Lote = ResultadosDeLotes18.Item(0)
            LoteEstoque21.CodigoProduto = ResultadosDeLotes18.Item(1)
            LoteEstoque21.PrecoUnitarioDeCompra = ResultadosDeLotes18.Item(2)
            LoteEstoque21.DataExpiracao = ResultadosDeLotes18.Item(3)
            LoteEstoque21.UsernameRegisto = ResultadosDeLotes18.Item(4)
            LoteEstoque21.QuantidadeInicial = ResultadosDeLotes18.Item(5)
            LoteEstoque21.Existencia = ResultadosDeLotes18.Item(6)
            LoteEstoque21.Historico = ResultadosDeLotes18.Item(7)
            LoteEstoque21.DataRegisto = ResultadosDeLotes18.Item(8)
            LoteEstoque21.LotePadrao = ResultadosDeLotes18.Item(9)
            LoteEstoque21.CodigoFornecedor = ResultadosDeLotes18.Item(10)
            LoteEstoque21.Nome_Lote = ResultadosDeLotes18.Item(11)

            LoteEstoque21.DataCompra = ResultadosDeLotes18.Item(12)
            LoteEstoque21.PrecoTotalCompra = ResultadosDeLotes18.Item(13)
            LoteEstoque21.CustoAdicionalTotal = ResultadosDeLotes18.Item(14)
            LoteEstoque21.CustoAdicionalUnitario = ResultadosDeLotes18.Item(15)
            LoteEstoque21.NumeroDaFactura = ResultadosDeLotes18.Item(16)
            LoteEstoque21.CustosGeraisTotal = ResultadosDeLotes18.Item(17)

            LoteEstoque21.CustoDeArmazemTotal = ResultadosDeLotes18.Item(18)

            Dim Username80 As String = ResultadosDeLotes18.Item(19)

            Lotes19.Add(LoteEstoque21)
            total18 = total18 + 1

        End While

        Conexao19.Close()

        Return Lotes19
        End Using

    End Function
    ''' <summary>
    ''' Returns NomeLote of the first row whose CodigoLote matches CodigoLote50. With no match,
    ''' Item(0) throws, and a DBNull name cannot be converted to String.
    ''' </summary>
    Public Function BUSCAR_NOME_DO_LOTE(ByVal St50 As String, ByVal CodigoLote50 As String) As String
        Using Conexao19 As New OleDb.OleDbConnection()
        Dim Comando19 As New OleDb.OleDbCommand

        Conexao19.ConnectionString = Me.String_de_conexao_local80
        Conexao19.Open()

        Dim NoLugarDasColunas_11 As String = "NomeLote"

        Dim NoLugarDasLinhas_ As String = "CodigoLote = ?"

        Dim UNICO_COMANDO_SQL_1 = "SELECT " & NoLugarDasColunas_11 & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & NoLugarDasLinhas_ & ""

        Comando19.CommandText = UNICO_COMANDO_SQL_1
        Comando19.CommandType = CommandType.Text
        Comando19.Connection = Conexao19
        Comando19.Parameters.AddWithValue("?", If(CodigoLote50, ""))
        Dim ResultadosDeLotes18 As OleDb.OleDbDataReader = Comando19.ExecuteReader

        ResultadosDeLotes18.Read()

        Dim NomeLote61 As String = ResultadosDeLotes18.Item(0)

        Conexao19.Close()

        Return NomeLote61
        End Using

    End Function

    ''' <summary>
    ''' Creates a new batch row for the product and returns True once the INSERT has run without
    ''' throwing. The batch code and name come from a fresh number, both Existencia and
    ''' QuantidadeInicial start at Quantidade50, and the cost columns start at 0.
    ''' </summary>
    Public Function INSERIR_PRODUTO_NO_ESTOQUE11(ByVal Codigo_Produto50 As String,
                                    ByVal Codigo_do_fornecedor50 As String,
                                    ByVal Preco_Compra50 As String,
                                    ByVal Data_Expiracao50 As Date,
                                    ByVal Data_Compra50 As String,
                                    ByVal Data_Registo50 As String,
                                    ByVal Comentario50 As String,
                                    ByVal username50 As String,
                                    ByVal Quantidade50 As Double,
                                    ByVal Preco_Compra_Total50 As Double,
                                    ByVal Custo_Adicional_Unitario50 As Double,
                                    ByVal Custo_Adicional_Total50 As Double,
                                    ByVal Numero_Factura80 As String) As Boolean


        ' The number is obtained before the connection below is opened, from the Numeracao column
        ' of this table.
        Dim NumeroDesteLote50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03LoteProdutosSUPER", "Numeracao")
        ' For example, number 7 gives CodigoLote "Lt07" and NomeLote "Ltote nº 7". The "0" is
        ' always added as text, so 12 gives "Lt012".
        Dim CodigoLote41 As String = "Lt0" & NumeroDesteLote50
        Dim NomeLote41 As String = "Ltote nº " & NumeroDesteLote50

        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim col_1 As String = "Numeracao, CodigoLote, CodigoProduto, PrecoCompraUnitario,"
        Dim col_2 As String = "DataExpiracao, Username, QuantidadeInicial, Existencia,"
        Dim col_3 As String = "Historico, DataRegistoDiario, LotePadrao, CodigoFornecedor,"
        Dim col_4 As String = "NomeLote, DataCompra, PrecoCompraTotal, CustoAdicionalTotal,"
        Dim col_5 As String = "CustoAdicionalUnitario, NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"

        ' The stored total is Preco_Compra_Total50 multiplied by the quantity. For example, 2.5
        ' and 4 store 10.
        Dim Preco_Compra_Total20 As Double = Preco_Compra_Total50 * Quantidade50
        Dim Custo_Adicional_Total20 As Double = 0
        Dim Custos_Gerais20 As Double = 0

        Dim col_Total As String = col_1 &
                                        col_2 &
                                        col_3 &
                                        col_4 &
                                        col_5
        ' Numeracao goes in unquoted and CodigoLote quoted. Both come from values made in this
        ' method, not from the caller.
        Dim row_11 As String = "" & NumeroDesteLote50 & ",  '" & CodigoLote41 & "', ?, ?,"
        ' The numbers joined into the text use the current culture's format. For
        ' example, 2.5 may become "2,5", so the database has to accept that format. Existencia
        ' starts equal to QuantidadeInicial.
        Dim row_22 As String = " ?, ?, '" & Quantidade50 & "', '" & Quantidade50 & "',"
        ' Comentario50 is written into Historico through the first "?". 'Não' fills LotePadrao.
        Dim row_33 As String = "?, ?, 'Não', ?,"
        Dim row_44 As String = " '" & NomeLote41 & "', ?, '" & Preco_Compra_Total20 & "', '" & Custo_Adicional_Total20 & "',"
        Dim row_55 As String = "'" & Custos_Gerais20 & "', ?,'0', '0', ?"
        Dim row_aux As String = ""

        Dim row_Total As String = row_11 &
                                row_22 &
                                row_33 &
                                row_44 &
                                row_55 &
                                row_aux

        ' There are 21 columns and 21 values, 10 of them "?". Adding a column means adding a value
        ' in the same position of row_11 to row_55.
        Dim UNICO_COMANDO_SQL_1 = "INSERT INTO tb03LoteProdutosSUPER (" & col_Total & ") VALUES (" & row_Total & ")"
        Comando9.CommandText = UNICO_COMANDO_SQL_1
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Comando9.Parameters.AddWithValue("?", If(Preco_Compra50, ""))
        Comando9.Parameters.Add("?", OleDbType.Date).Value = Data_Expiracao50
        Comando9.Parameters.AddWithValue("?", If(username50, ""))
        Comando9.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando9.Parameters.Add("?", OleDbType.Date).Value = CDate(Data_Registo50)
        Comando9.Parameters.AddWithValue("?", If(Codigo_do_fornecedor50, ""))
        Comando9.Parameters.Add("?", OleDbType.Date).Value = CDate(Data_Compra50)
        Comando9.Parameters.AddWithValue("?", If(Numero_Factura80, ""))
        Comando9.Parameters.AddWithValue("?", If(username50, ""))
        ' The "?" markers are positional. Their order in the VALUES text is CodigoProduto,
        ' PrecoCompraUnitario, DataExpiracao, Username, Historico, DataRegistoDiario,
        ' CodigoFornecedor, DataCompra, NumeroDaFactura, UsuarioMesmo, and the parameter
        ' calls above must follow that order. Moving a column
        ' in col_1 to col_5 means moving its value in row_11 to row_55, and moving its parameter
        ' if it is a "?".
        Dim Resultados8 As OleDb.OleDbDataReader = Comando9.ExecuteReader

        ' The row is written at this point. The expiry refresh below opens its own connections
        ' after this one is closed.
        Conexao9.Close()
        End Using

        ' The result of the refresh is kept but not used for the return value. The method returns
        ' True even if the product's expiry date was not updated.
        Dim LoteEstoque21 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim ResultadosActualizacaoEstatistica As Boolean = LoteEstoque21.ACTUALIZAR_ESTATISTICA23(Codigo_Produto50)


        Return True 'e se correr bem run manda true

    End Function

    ''' <summary>
    ''' The sum is done in SQL. For example, a unit price of 2.4 and an extra unit cost of 0.3 give
    ''' 2.7. Assigning that Double to an Integer rounds it with banker's rounding: 2.7 gives 3, 2.5
    ''' gives 2. If either column is null, the sum is null and GetDouble throws.
    ''' </summary>
    Public Function BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DE_UM_LOTE(ByVal Codigo_LOTE50 As String) As Integer
        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim Colunas1 As String = "PrecoCompraUnitario + CustoAdicionalUnitario"
        Dim Linhas1 As String = "CodigoLote = ?"

        Dim UNICO_COMANDO_SQL_2 = "SELECT " & Colunas1 & " FROM tb03LoteProdutosSUPER WHERE " & Linhas1 & ""
        Comando9.CommandText = UNICO_COMANDO_SQL_2
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(Codigo_LOTE50, ""))
        Dim Resultados4 As OleDb.OleDbDataReader = Comando9.ExecuteReader

        ' With no batch of this code, Read returns False and the GetDouble call throws.
        Resultados4.Read()

        Dim Preco_compra_Unitario_DESTE_PRODUTO_DESTE_LOTE As Integer = Resultados4.GetDouble(0)

        Conexao9.Close()

        Return Preco_compra_Unitario_DESTE_PRODUTO_DESTE_LOTE
        End Using

    End Function

    ''' <summary>
    ''' Rewrites one batch's price, expiry, quantities, history, supplier and costs, then refreshes
    ''' the product's expiry date. It returns True only when exactly one row was updated.
    ''' </summary>
    Public Function ACTUALIZAR_DADOS_DO_LOTE11(ByVal CodigoProduto50 As String,
                                    ByVal Codigo_Lote50 As String,
                                    ByVal Preco_Compra_Unitario50 As String,
                                    ByVal Data_Expiracao50 As Date,
                                    ByVal Quantidade50 As Integer,
                                    ByVal Historico50 As String,
                                    ByVal Codigo_Fornecedor50 As String,
                                    ByVal Preco_total_de_Compra50 As Double,
                                    ByVal Custo_Adicional_unitario50 As Double,
                                    ByVal Custo_Adicional_total50 As Double,
                                    ByVal Numero_Factura50 As String,
                                    ByVal Custos_GeraisXML50 As Object,
                                    ByVal Custo_de_armazem80 As Double) As Boolean

        Using Conexao10 As New OleDb.OleDbConnection()
        Dim Comando10 As New OleDb.OleDbCommand

        Conexao10.ConnectionString = Me.String_de_conexao_local80
        Conexao10.Open()

        ' The SET text is joined from Row_1 to Row_6. For example, with Existencia 30,
        ' QuantidadeInicial 50 and Quantidade50 = 60, Row_2 gives Existencia 30 + 60 - 50 = 40 and
        ' QuantidadeInicial 60. Quantidade50 is an Integer, so it joins as plain digits.
        Dim Row_1 As String = "PrecoCompraUnitario = ?, DataExpiracao = ?,"
        ' Existencia moves by the change in the initial quantity, so stock already taken
        ' from this batch stays taken.
        Dim Row_2 As String = "Existencia = Existencia + " & Quantidade50 & " - QuantidadeInicial, QuantidadeInicial = " & Quantidade50 & ","
        Dim Row_3 As String = "Historico = ?, CodigoFornecedor = ?,"
        Dim Row_4 As String = "PrecoCompraTotal = ?,"
        Dim Row_5 As String = "CustoAdicionalTotal = ?,"
        Dim Row_6 As String = "CustoAdicionalUnitario = ?, NumeroDaFactura = ?, CustosGeraisTotal = ?, CustosDeArmazemTotal = ?"

        Dim to_row As String = Row_1 &
                                Row_2 &
                                Row_3 &
                                Row_4 &
                                Row_5 &
                                Row_6

        ' The WHERE marker comes after all ten SET markers, which is why the batch code is the
        ' last parameter added.
        Dim Unico_Comando_SQL As String = "UPDATE tb03LoteProdutosSUPER SET " & to_row & " WHERE CodigoLote = ?"

        Comando10.CommandText = Unico_Comando_SQL
        Comando10.CommandType = CommandType.Text
        Comando10.Connection = Conexao10
        ' This is also positional. The order is PrecoCompraUnitario, DataExpiracao, Historico,
        ' CodigoFornecedor, PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,
        ' NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal and last CodigoLote for the
        ' WHERE. Convert.ToString turns a Nothing Custos_GeraisXML50 into an empty string.
        Comando10.Parameters.AddWithValue("?", If(Preco_Compra_Unitario50, ""))
        Comando10.Parameters.Add("?", OleDbType.Date).Value = Data_Expiracao50
        Comando10.Parameters.AddWithValue("?", If(Historico50, ""))
        Comando10.Parameters.AddWithValue("?", If(Codigo_Fornecedor50, ""))
        Comando10.Parameters.AddWithValue("?", Preco_total_de_Compra50)
        Comando10.Parameters.AddWithValue("?", Custo_Adicional_total50)
        Comando10.Parameters.AddWithValue("?", Custo_Adicional_unitario50)
        Comando10.Parameters.AddWithValue("?", If(Numero_Factura50, ""))
        Comando10.Parameters.AddWithValue("?", Convert.ToString(Custos_GeraisXML50))
        Comando10.Parameters.AddWithValue("?", Custo_de_armazem80)
        Comando10.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        ' For an UPDATE, RecordsAffected gives the number of rows changed. It is read before the
        ' connection closes.
        Dim Resultados7 As OleDb.OleDbDataReader = Comando10.ExecuteReader
        Dim resultadosLinhas As Integer = Resultados7.RecordsAffected
        'tem de ter somente uma linha afectada senao eh olmecas

        Conexao10.Close()

        ' When more than one row shares the code, all of them are already updated but the method
        ' returns False and skips the refresh. With no matching row, nothing changes and it also
        ' returns False.
        If resultadosLinhas = 1 Then
            Me.ACTUALIZAR_ESTATISTICA23(CodigoProduto50)

            Return True
        Else
            Return False
        End If
        End Using



    End Function

    ''' <summary>
    ''' Sets only the two extra-cost columns of one batch. It returns True only when exactly one row
    ''' changed, and unlike ACTUALIZAR_DADOS_DO_LOTE11 it does not refresh the product's expiry
    ''' date.
    ''' </summary>
    Public Function ACTUALIZAR_SO_CUSTOS_ADICIONAIS_DO_LOTE(ByVal Codigo_Lote50 As String, ByVal Custo_Adicional_unitario50 As Double, ByVal Custo_Adicional_total50 As Double) As Boolean

        Using Conexao10 As New OleDb.OleDbConnection()
        Dim Comando10 As New OleDb.OleDbCommand

        Conexao10.ConnectionString = Me.String_de_conexao_local80
        Conexao10.Open()


        ' The costs are joined as quoted text in the current culture's format. For example, 1.5
        ' becomes "1,5" under a comma-decimal culture, so the database has to accept that text for
        ' these numeric columns.
        Dim Row_5 As String = "CustoAdicionalTotal = '" & Custo_Adicional_total50 & "',"
        Dim Row_6 As String = "CustoAdicionalUnitario = '" & Custo_Adicional_unitario50 & "'"

        Dim to_row As String = Row_5 &
                                Row_6

        Dim Unico_Comando_SQL As String = "UPDATE tb03LoteProdutosSUPER SET " & to_row & " WHERE CodigoLote = ?"

        Comando10.CommandText = Unico_Comando_SQL
        Comando10.CommandType = CommandType.Text
        Comando10.Connection = Conexao10
        Comando10.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        Dim Resultados7 As OleDb.OleDbDataReader = Comando10.ExecuteReader
        Dim resultadosLinhas As Integer = Resultados7.RecordsAffected
        'tem de ter somente uma linha afectada senao eh olmecas

        Conexao10.Close()

        If resultadosLinhas = 1 Then


            Return True
        Else
            Return False
        End If
        End Using



    End Function

    ''' <summary>
    ''' Returns a light record for each batch of the product, with only code, unit price, expiry and
    ''' the two quantities. Batches with Existencia 0 are included.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS(ByVal Codigo_Produto50 As String) As List(Of LoteEstoqueSuper)
        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim Colunas1 As String = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        Dim Colunas2 As String = ""
        Dim Colunas11 As String = Colunas1 & Colunas2
        Dim Linhas1 As String = "CodigoProduto = ?"

        Dim UNICO_COMANDO_SQL_11 = "SELECT " & Colunas11 & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & ""

        Comando9.CommandText = UNICO_COMANDO_SQL_11
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Resultados21 As OleDb.OleDbDataReader = Comando9.ExecuteReader

        Dim lotes20 As New List(Of LoteEstoqueSuper)
        Dim cont15 As Integer = 0
        While Resultados21.Read()
            Dim LoteEstoque3 As New LoteEstoqueSuper(String_de_conexao_local80)
            ' The typed getters require exact column types: text, double, date and 32-bit integer.
            ' Any other type, or a DBNull, makes them throw instead of converting.
            LoteEstoque3.Id_Lote = Resultados21.GetString(0)
            LoteEstoque3.PrecoUnitarioDeCompra = Resultados21.GetDouble(1)
            LoteEstoque3.DataExpiracao = Resultados21.GetDateTime(2)
            ' QuantidadeInicial goes to Existencia_Inicial and Existencia to Existencia_Actual,
            ' not to the properties with the matching names.
            LoteEstoque3.Existencia_Inicial = Resultados21.GetInt32(3)
            LoteEstoque3.Existencia_Actual = Resultados21.GetInt32(4)

            lotes20.Add(LoteEstoque3)
            cont15 = cont15 + 1
        End While

        Conexao9.Close()

        Return lotes20
        End Using

    End Function


    ''' <summary>
    ''' Picks the batch with stock whose DataExpiracao comes first. For example, with one batch
    ''' expiring in 10 days at stock 0 and one in 40 days at stock 5, it returns the 40-day batch.
    ''' Among equal dates, the order of the returned rows is not fixed.
    ''' </summary>
    Public Function BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO1(ByVal Codigo_Produto50 As String) As LoteEstoqueSuper
        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim Colunas1 As String = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        Dim Colunas2 As String = ""
        Dim Colunas11 As String = Colunas1 & Colunas2
        Dim Linhas1 As String = "CodigoProduto = ? AND Existencia > 0"
        Dim Extra1 As String = " ORDER BY DataExpiracao ASC"


        Dim UNICO_COMANDO_SQL_11 = "SELECT " & Colunas11 & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & "" & Extra1 & ""

        Comando9.CommandText = UNICO_COMANDO_SQL_11
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Resultados21 As OleDb.OleDbDataReader = Comando9.ExecuteReader

        Dim lotes20 As New List(Of LoteEstoqueSuper)

        Dim cont15 As Integer = 0
        ' If the product has no batch with stock, Read returns False and GetString(0) throws.
        Resultados21.Read()

        cont15 = cont15 + 1

        Dim LoteEstoque3 As New LoteEstoqueSuper(String_de_conexao_local80)
        LoteEstoque3.Id_Lote = Resultados21.GetString(0)
        LoteEstoque3.PrecoUnitarioDeCompra = Resultados21.GetDouble(1)
        LoteEstoque3.DataExpiracao = Resultados21.GetDateTime(2)
        LoteEstoque3.Existencia_Inicial = Resultados21.GetInt32(3)
        LoteEstoque3.Existencia_Actual = Resultados21.GetInt32(4)

        ' The result is returned as LoteEstoque3. The list lotes20 is never returned.
        lotes20.Add(LoteEstoque3)

        Conexao9.Close()

        Return LoteEstoque3
        End Using

    End Function

    ''' <summary>
    ''' Computes the earliest expiry among batches with stock, or today plus 90 days when there are
    ''' none. It passes that date to Produto17.ACTUALIZAR_DATA_DE_EXPIRACAO and returns that call's
    ''' result.
    ''' </summary>
    Public Function ACTUALIZAR_ESTATISTICA23(ByVal CodigoProduto50 As String) As Boolean
        Dim Produto20 As New Produto17(String_de_conexao_local80)

        Dim Data_de_expiracao_do_lote_mais_antigo50 As Date = BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO(CodigoProduto50)
        Dim ACTUALIZADO9 As Boolean = Produto20.ACTUALIZAR_DATA_DE_EXPIRACAO(CodigoProduto50, Data_de_expiracao_do_lote_mais_antigo50)

        If ACTUALIZADO9 = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Uses two queries, a count and then an ordered select. This way the select only runs when it
    ''' has at least one row to read, so Read never faces an empty result.
    ''' </summary>
    Public Function BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO(ByVal Codigo_Produto50 As String) As Date
        Dim EXISTE_Lote_NAO_VAZIO20 As Boolean = EXISTE_LOTE_NAO_VAZIO(Codigo_Produto50)
        'verificar se existe pelo menos um lote nao vazio
        If EXISTE_Lote_NAO_VAZIO20 = True Then
            'se existir um lote nao vazio devemos buscar pelo lote mais antigo e pegar a sua data de expiracao
            Using Conexao9 As New OleDb.OleDbConnection()
            Dim Comando9 As New OleDb.OleDbCommand

            Conexao9.ConnectionString = Me.String_de_conexao_local80
            Conexao9.Open()

            Dim Colunas1 As String = "DataExpiracao"
            Dim Colunas2 As String = ""
            Dim Colunas11 As String = Colunas1 & Colunas2
            ' Uses the same filter and order as BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO1, so both agree
            ' on which batch counts as the oldest.
            Dim Linhas1 As String = "CodigoProduto = ? AND Existencia > 0"
            Dim Extra1 As String = " ORDER BY DataExpiracao ASC"

            Dim UNICO_COMANDO_SQL_11 = "SELECT " & Colunas11 & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & "" & Extra1 & ""

            Comando9.CommandText = UNICO_COMANDO_SQL_11
            Comando9.CommandType = CommandType.Text
            Comando9.Connection = Conexao9
            Comando9.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
            Dim Resultados21 As OleDb.OleDbDataReader = Comando9.ExecuteReader

            Resultados21.Read()
            Dim Data_expiracao81 As Date = CDate(Resultados21.Item(0))

            Conexao9.Close()

            Return Data_expiracao81
            End Using
        Else
            'se nao existir, signfica que os lotes estao vazios deve ser colocado uma data de expiracao bem Elevado, por exemplo 90 dias
            Dim DataExpiracaoMarcadaPorNaoaHaLoteNaoVazio22 As Date = Now.Date.AddDays(90)
            ' For example, when the product has only empty batches, the date stored is 90 days
            ' after today, with no time part.
            Return DataExpiracaoMarcadaPorNaoaHaLoteNaoVazio22
        End If

    End Function

    ''' <summary>
    ''' Counts the product's batches with Existencia above zero. COUNT(CodigoProduto) skips null
    ''' codes, but the filter already requires a matching code.
    ''' </summary>
    Public Function EXISTE_LOTE_NAO_VAZIO(ByVal CodigoProduto50 As String) As Boolean
        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim LinhasParaAvalariConta As String = " WHERE CodigoProduto = ? AND Existencia > 0"
        Dim UNICO_COMANDO_SQL_1 = "SELECT COUNT(CodigoProduto) FROM " & "" & "tb03LoteProdutosSUPER" & "" & "" & LinhasParaAvalariConta & ""

        Comando9.CommandText = UNICO_COMANDO_SQL_1
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Dim Resultados As OleDb.OleDbDataReader = Comando9.ExecuteReader

        Resultados.Read()
        ' COUNT always returns one row, so this Read has data even when no batch matches and the
        ' count is 0.
        Dim ContPHard16 As Integer = Resultados.Item(0)

        Conexao9.Close()

        If ContPHard16 > 0 Then
            'isso quer dizer que pelo menos uma linha foi afectada
            Return True
        Else
            Return False

        End If
        End Using
    End Function

    ''' <summary>
    ''' Deletes every row with this batch code and returns True when at least one was removed. It
    ''' does not call ACTUALIZAR_ESTATISTICA23, so the product's expiry date keeps its previous
    ''' value.
    ''' </summary>
    Public Function EXCLUIR_ESTE_LOTE(ByVal Codigo_Lote50 As String) As Boolean
        Using Conexao As New OleDb.OleDbConnection()
        Dim Comando As New OleDb.OleDbCommand

        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()


        Dim UNICO_COMANDO_SQL33 = "DELETE FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE CodigoLote = ?"

        Comando.CommandText = UNICO_COMANDO_SQL33
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        Dim resultados9 As OleDb.OleDbDataReader = Comando.ExecuteReader
        ' For a DELETE, RecordsAffected is the number of rows removed.
        Dim resultadosLinhas As Integer = resultados9.RecordsAffected
        'tem de ter somente uma linha afectada senao eh olmecas

        Conexao.Close()

        If resultadosLinhas >= 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function

    ''' <summary>
    ''' Adds up Existencia over the product's batches with stock. For example, batches with 5, 0 and
    ''' 12 give 17, since the WHERE clause already leaves out the 0. With no rows, the result is 0.
    ''' A sum beyond the Integer range throws an OverflowException.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(ByVal Codigo_Produto50 As String) As Integer
        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim Colunas1 As String = "Existencia"
        Dim Linhas1 As String = "CodigoProduto = ? AND Existencia > 0"

        Dim UNICO_COMANDO_SQL_2 = "SELECT " & Colunas1 & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & ""

        Comando9.CommandText = UNICO_COMANDO_SQL_2
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Resultados4 As OleDb.OleDbDataReader = Comando9.ExecuteReader

        Dim TotalExistencia45 As Integer = 0

        While Resultados4.Read()

            ' GetInt32 needs the column to be a 32-bit integer. The Existencia property of this
            ' class is a String, but the database column is read here as a number.
            Dim Existencia_Acomulativa58 As Integer = Resultados4.GetInt32(0)
            TotalExistencia45 = TotalExistencia45 + Existencia_Acomulativa58

        End While

        Conexao9.Close()

        Return TotalExistencia45
        End Using

    End Function

    ''' <summary>
    ''' Returns True when the product has any batch at all, including batches whose stock has
    ''' reached 0.
    ''' </summary>
    Public Function JA_HOUVE_ENTRADA_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Boolean
        Using Conexao9 As New OleDb.OleDbConnection()
        Dim Comando9 As New OleDb.OleDbCommand

        Conexao9.ConnectionString = Me.String_de_conexao_local80
        Conexao9.Open()

        Dim Linhas1 As String = "CodigoProduto = ?"
        Dim UNICO_COMANDO_SQL_1 = "SELECT count(CodigoLote) FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & ""

        Comando9.CommandText = UNICO_COMANDO_SQL_1
        Comando9.CommandType = CommandType.Text
        Comando9.Connection = Conexao9
        Comando9.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Resultados37 As OleDb.OleDbDataReader = Comando9.ExecuteReader

        Resultados37.Read()
        Dim LinhasAfectadas As Integer = Resultados37.Item(0)

        Conexao9.Close()

        If LinhasAfectadas > 0 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function

    ''' <summary>
    ''' Returns the latest DataRegistoDiario of the product as text, or "Sem entradas" when it has
    ''' no batch. The existence check comes first because MAX over no rows gives a null that
    ''' GetDateTime cannot read.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_ULTIMA_ENTRADA(ByVal Codigo_Produto50 As String) As String
        Dim Lote20 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim JA_HOUVE_ENTRADA_DESTE_PRODUTOTT As Boolean = Lote20.JA_HOUVE_ENTRADA_DESTE_PRODUTO(Codigo_Produto50)

        If JA_HOUVE_ENTRADA_DESTE_PRODUTOTT = True Then

            Using Conexao13 As New OleDb.OleDbConnection()
            Dim Comando13 As New OleDb.OleDbCommand

            Conexao13.ConnectionString = Me.String_de_conexao_local80
            Conexao13.Open()

            Dim Linhas1 As String = "CodigoProduto = ?"
            Dim UNICO_COMANDO_SQL_4 = "SELECT MAX(DataRegistoDiario) FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & ""

            Comando13.CommandText = UNICO_COMANDO_SQL_4
            Comando13.CommandType = CommandType.Text
            Comando13.Connection = Conexao13
            Comando13.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
            Dim Resultados4 As OleDb.OleDbDataReader = Comando13.ExecuteReader

            Resultados4.Read()
            ' Assigning the Date to a String formats it with the current culture. A value with no
            ' time of day shows only the date.
            Dim ResultadoDaBusca10 As String = CDate(Resultados4.GetDateTime(0))

            Conexao13.Close()

            Return ResultadoDaBusca10
            End Using
        Else
            Return "Sem entradas"
        End If

    End Function

#Region "BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO   Obsoleto"
    'Devolve o Preco Minimo, maximo ou Medio do Produto
    Public Function BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(ByVal Codigo_Produto50 As String, ByVal Unidade_Min_Max_ou_Med50 As String) As Double

        ' Returns the highest, lowest or average price plus extra unit cost among the product's
        ' batches with stock. It returns 0.0 when there is no stock or when the choice is not max,
        ' min or med. For example, batches at 2.0+0.5 and 3.0+0 give MAX 3.0, MIN 2.5 and AVG
        ' 2.75. The average is not weighted by Existencia.
        Dim Lote20 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim Existencia_Total50 As Integer = Lote20.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_Produto50)

        If Existencia_Total50 > 0 Then 'existe stock deste produto

            'buscar qual dos tres Max/Min?Med vai ser retornado
            Dim MAX_MIN20 As String = "Vazio"
            ' UCase makes the choice case-insensitive, so "max", "Max" and "MAX" all select MAX.
            If UCase(Unidade_Min_Max_ou_Med50) = "MAX" Then
                MAX_MIN20 = "Max"
            ElseIf UCase(Unidade_Min_Max_ou_Med50) = "MIN" Then
                MAX_MIN20 = "Min"
            ElseIf UCase(Unidade_Min_Max_ou_Med50) = "MED" Then
                MAX_MIN20 = "AVG"
            End If

            'buscar o preco correspondente conforme a variavel MAX_MIN20
            'Caso MAX_MIN20  = VAZIO entao given que Unidade_Min_Max_ou_Med passado nao eh um
            '                de (max, min ou med)

            If Not MAX_MIN20 = "Vazio" Then
                Using Conexao13 As New OleDb.OleDbConnection()
                Dim Comando13 As New OleDb.OleDbCommand

                Conexao13.ConnectionString = Me.String_de_conexao_local80
                Conexao13.Open()

                ' Only the three fixed names "Max", "Min" or "AVG" can reach this text, because
                ' any other choice returns 0.0 before a query is built.
                Dim Colunas1 As String = MAX_MIN20 & "(PrecoCompraUnitario + CustoAdicionalUnitario)"
                Dim Linhas1 As String = "CodigoProduto = ? AND Existencia > 0"
                Dim UNICO_COMANDO_SQL_4 = "SELECT " & Colunas1 & " FROM " & "" & "tb03LoteProdutosSUPER" & "" & " WHERE " & Linhas1 & ""
                Comando13.CommandText = UNICO_COMANDO_SQL_4
                Comando13.CommandType = CommandType.Text
                Comando13.Connection = Conexao13
                Comando13.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
                Dim Resultados4 As OleDb.OleDbDataReader = Comando13.ExecuteReader

                Resultados4.Read()
                ' GetDouble needs the aggregate to come back as a double. Stock was confirmed
                ' above, so at least one row feeds the aggregate.
                Dim ResultadoDaBusca10 As Double = Resultados4.GetDouble(0)

                Conexao13.Close()


                Return ResultadoDaBusca10
                End Using
            Else
                Return 0.0
            End If
        Else
            Return 0.0
        End If

    End Function


#End Region

End Class
