''' <summary>
''' Reads and writes stock batches held in the tb03LoteProdutos table through OleDb, and keeps each
''' product's stock total and nearest expiry in step with those batches. Each instance carries only
''' a connection string: every method opens its own connection, runs one parameterised query whose ?
''' markers are bound in the order the parameters are added, and closes that connection. Instances
''' also serve as plain records, which the query methods fill with whichever columns they select.
''' Inserting a batch ends by calling ACTUALIZAR_ESTATISTICA230000, which sums the stock of
''' non-empty batches, takes the earliest expiry among them, and hands both values to Produto17.
''' </summary>
Public Class LoteEstoque17




    ''' <summary>
    ''' Holds the CodigoLote column. Codes made by INSERIR_PRODUTO_NO_ESTOQUE11 are Lt0 followed by
    ''' the new number, so number 42 gives Lt042.
    ''' </summary>
    Property Id_Lote As String
    Property Nome_Lote As String
    ''' <summary>
    ''' Existencia_Inicial and Existencia_Actual are filled only by LISTAR_TODOS_LOTES_ORIGINAIS and
    ''' BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO, which read QuantidadeInicial and Existencia as 32-bit
    ''' integers.
    ''' </summary>
    Property Existencia_Inicial As Integer
    Property Existencia_Actual As Integer
    Property Data_Compra As Date
    Property CodigoProduto As String
    Property PrecoUnitarioDeCompra As Double
    Property DataExpiracao As Date
    Property UsernameRegisto As String
    Property QuantidadeInicial As Integer
    ''' <summary>
    ''' Text copy of the Existencia column, set by the methods that read the full twenty-column row.
    ''' The integer form is kept in Existencia_Actual.
    ''' </summary>
    Property Existencia As String
    Property Historico As String
    Property DataRegisto As String
    Property LotePadrao As String
    Property CodigoFornecedor As String
    Property NomeFornecedor As String
    Property NomeProduto As String
    ''' <summary>
    ''' The full-row readers fill DataCompra, not Data_Compra, from the DataCompra column.
    ''' </summary>
    Property DataCompra As Date
    Property PrecoTotalCompra As Double
    Property CustoAdicionalTotal As Double
    Property CustoAdicionalUnitario As Double
    Property NumeroDaFactura As String
    Property CustosGeraisTotal As Double
    Property CustoDeArmazemTotal As Double
    ''' <summary>
    ''' Connection string shared by every method. Instances created inside the methods are given the
    ''' same string, so all of their work goes to the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only the connection string is stored here, and no connection is opened. Each method opens
    ''' and closes its own connection.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Creates a new batch from an existing one. The source batch is loaded by its code, then its
    ''' product, supplier, unit price, expiry and invoice number go to
    ''' LoteEstoqueSuper.INSERIR_PRODUTO_NO_ESTOQUE11, together with today's date and the given
    ''' quantity. The source batch's own stock is not changed here. If IdLote50 matches no batch,
    ''' the lookup throws and nothing is inserted.
    ''' </summary>
    Public Function TRANSFERIR_PRODUTOS_DE_UM_LOTE2(ByVal IdLote50 As String, ByVal Quantidade50 As Integer, ByVal Username50 As String) As Boolean
        Dim LoteNovo80 As New LoteEstoque17(String_de_conexao_local80)
        Dim LoteAntigo As New LoteEstoque17(String_de_conexao_local80)
        ' The returned record replaces the empty instance created on the previous line.
        LoteAntigo = LoteNovo80.BUSCAR_UM_LOTE_POR_CODIGO_LOTE1(IdLote50)
        Dim LoteSuper80 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim Codigo_produto80 As String = LoteAntigo.CodigoProduto
        Dim Codigo_do_fornecedor80 As String = LoteAntigo.CodigoFornecedor
        Dim DataExpiracao80 As Date = LoteAntigo.DataExpiracao
        Dim DataCompra80 As Date = Now.Date
        Dim Comentario80 As String = "Sem comentário"

        Dim Quantidade80 As Integer = Quantidade50
        Dim Multiplicador_5 As Integer = 1


        Dim Preco_Compra80 As String = "Unidade"
        If Preco_Compra80 = "UN" Or Preco_Compra80 = "UNIDADE" Or Preco_Compra80 = "UNIDADES" Then
            Multiplicador_5 = 1
        End If
        ' Quantidade_Conformadora is Quantidade50 times Multiplicador_5. The multiplier stays 1 on
        ' both paths of the check above, so a request for 8 units sends 8.
        Dim Quantidade_Conformadora As Integer = Quantidade80 * Multiplicador_5
        Dim Preco_Compra_Unitario As Double = LoteAntigo.PrecoUnitarioDeCompra
        ' The total-price argument receives the unit price itself, for example 3.75. It is not
        ' multiplied by the quantity here.
        Dim Preco_Compra_Total As Double = Preco_Compra_Unitario
        Dim Custo_Adicional_Unitario As Double = 0.0
        Dim Custo_Adicional_Total As Double = 0.0
        Dim Numero_Factura80 As Object = 0
        Dim Custos_Gerais_Total80 As Double = 0.0
        Dim Valor_em_Retorno As String
        ' The arguments are positional. DataCompra80 fills both the purchase-date and the
        ' registration-date slots, and the invoice number comes straight from the source batch
        ' rather than from Numero_Factura80.
        Valor_em_Retorno = LoteSuper80.INSERIR_PRODUTO_NO_ESTOQUE11(Codigo_produto80, Codigo_do_fornecedor80,
                                                                   Preco_Compra_Unitario, DataExpiracao80, DataCompra80,
                                                                   DataCompra80, Comentario80, Username50, Quantidade_Conformadora, Preco_Compra_Total, Custo_Adicional_Unitario,
                                                                   Custo_Adicional_Total, LoteAntigo.NumeroDaFactura)
        If Valor_em_Retorno = True Then
            Return True
        Else
            Return False

        End If
    End Function
    ''' <summary>
    ''' Loads one batch by code with all twenty columns, then also fills NomeProduto and
    ''' NomeFornecedor through Produto17 and through a Cliente built with "Fornecedor". Only the
    ''' first matching row is read. The Try/Finally closes the connection on every path, including
    ''' when no row matches and the first column access throws.
    ''' </summary>
    Public Function BUSCAR_UM_LOTE_POR_CODIGO_LOTE1(ByVal CodigolOTE50 As String) As LoteEstoque17
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String
        Dim IDLote_10, Codigo_Produto_Lote_23, Preco_Compra_Unitario_10, DataExpiracao_79, UsernameRegisto_10 As String
        IDLote_10 = "CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,"
        Codigo_Produto_Lote_23 = "Username, QuantidadeInicial,Existencia, Historico,"
        Preco_Compra_Unitario_10 = "DataRegistoDiario, LotePadrao, CodigoFornecedor, NomeLote,"
        DataExpiracao_79 = "DataCompra, PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,"
        UsernameRegisto_10 = "NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"

        ' The five fragments join into one comma-separated list of twenty columns. Every fragment
        ' except the last ends in a comma, so any new column must keep that shape. The reader
        ' indexes below follow this column order.
        SqlTextOfselectAndList_11 = IDLote_10 & Codigo_Produto_Lote_23 & Preco_Compra_Unitario_10 & DataExpiracao_79 & UsernameRegisto_10

        Dim myCriterio_purro_96 As String = "CodigoLote = ?"
        Dim myComplemento_de_query_18 As String

        ' The finished text is SELECT followed by the twenty columns, FROM tb03LoteProdutos WHERE
        ' CodigoLote = ?. Its single marker is matched by the one parameter added below.
        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_11 & " FROM tb03LoteProdutos WHERE " & myCriterio_purro_96 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        ' OleDb binds ? markers by position, not by the @ name. A Nothing code is sent as an empty
        ' string.
        myCMD.Parameters.AddWithValue("@CodigoLote", If(CodigolOTE50, ""))

        Try
        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        ' The result of Read is not checked. With no matching row, the first column access throws
        ' InvalidOperationException, which leaves the method through the Finally.
        myReader.Read()
        Dim myLotinho As New LoteEstoque17(String_de_conexao_local80)

        ' The reader's objects are converted implicitly into the typed properties, so a DBNull in
        ' any of these columns throws InvalidCastException.
        myLotinho.Id_Lote = myReader(0)
        myLotinho.CodigoProduto = myReader(1)
        myLotinho.PrecoUnitarioDeCompra = myReader(2)
        myLotinho.DataExpiracao = CDate(myReader(3))
        myLotinho.UsernameRegisto = myReader(4)
        myLotinho.QuantidadeInicial = CInt(myReader(5))
        myLotinho.Existencia = myReader(6)
        myLotinho.Historico = myReader(7)
        myLotinho.DataRegisto = myReader(8)
        myLotinho.LotePadrao = myReader(9)
        myLotinho.CodigoFornecedor = myReader(10)
        myLotinho.Nome_Lote = myReader(11)
        myLotinho.DataCompra = myReader(12)
        myLotinho.PrecoTotalCompra = myReader(13)
        myLotinho.CustoAdicionalTotal = myReader(14)
        myLotinho.CustoAdicionalUnitario = myReader(15)
        myLotinho.NumeroDaFactura = myReader(16)
        myLotinho.CustosGeraisTotal = myReader(17)
        myLotinho.CustoDeArmazemTotal = myReader(18)
        Dim myUsuarioMesmo As String = myReader(19)
        Dim myProdDest As New Produto17(String_de_conexao_local80)
        Dim myCliente_de_venda As New Cliente(String_de_conexao_local80, "Fornecedor")

        ' Only this method does these name lookups. The list methods leave NomeProduto and
        ' NomeFornecedor unset.
        myLotinho.NomeProduto = myProdDest.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO(myLotinho.CodigoProduto)
        myLotinho.NomeFornecedor = myCliente_de_venda.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(myLotinho.CodigoFornecedor)
        Return myLotinho
        Finally
            myCNN_99.Close()
        End Try
    End Function
    ''' <summary>
    ''' Lists every batch of a product, empty ones included. It uses the same twenty columns and
    ''' conversions as BUSCAR_UM_LOTE_POR_CODIGO_LOTE1 but does not look up product or supplier
    ''' names. There is no ORDER BY, so rows come in whatever order the provider returns. An unknown
    ''' product code gives an empty list.
    ''' </summary>
    Public Function LISTAR_LOTES_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As List(Of LoteEstoque17)
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String
        Dim IDLote_10, Codigo_Produto_Lote_23, Preco_Compra_Unitario_10, DataExpiracao_79, UsernameRegisto_10 As String
        IDLote_10 = "CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,"
        Codigo_Produto_Lote_23 = "Username, QuantidadeInicial,Existencia, Historico,"
        Preco_Compra_Unitario_10 = "DataRegistoDiario, LotePadrao, CodigoFornecedor, NomeLote,"
        DataExpiracao_79 = "DataCompra, PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,"
        UsernameRegisto_10 = "NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"

        SqlTextOfselectAndList_11 = IDLote_10 & Codigo_Produto_Lote_23 & Preco_Compra_Unitario_10 & DataExpiracao_79 & UsernameRegisto_10

        Dim myCriterio_purro_96 As String = "CodigoProduto = ?"
        Dim myComplemento_de_query_18 As String

        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_11 & " FROM tb03LoteProdutos WHERE " & myCriterio_purro_96 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        Dim Coleccao As New List(Of LoteEstoque17)
        Dim Numero_da_copia = 0
        While myReader.Read()
            ' Each row gets its own instance carrying the shared connection string, so every
            ' returned record can itself call the query methods.
            Dim myLotinho As New LoteEstoque17(String_de_conexao_local80)

            myLotinho.Id_Lote = myReader(0)
            myLotinho.CodigoProduto = myReader(1)
            myLotinho.PrecoUnitarioDeCompra = myReader(2)
            myLotinho.DataExpiracao = CDate(myReader(3))
            myLotinho.UsernameRegisto = myReader(4)
            myLotinho.QuantidadeInicial = CInt(myReader(5))
            myLotinho.Existencia = myReader(6)
            myLotinho.Historico = myReader(7)
            myLotinho.DataRegisto = myReader(8)
            myLotinho.LotePadrao = myReader(9)
            myLotinho.CodigoFornecedor = myReader(10)
            myLotinho.Nome_Lote = myReader(11)
            myLotinho.DataCompra = myReader(12)
            myLotinho.PrecoTotalCompra = myReader(13)
            myLotinho.CustoAdicionalTotal = myReader(14)
            myLotinho.CustoAdicionalUnitario = myReader(15)
            myLotinho.NumeroDaFactura = myReader(16)
            myLotinho.CustosGeraisTotal = myReader(17)
            myLotinho.CustoDeArmazemTotal = myReader(18)
            Dim myUsuarioMesmo As String = myReader(19)
            Coleccao.Add(myLotinho)
            Numero_da_copia += 1

        End While

        myCNN_99.Close()
        Return Coleccao

    End Function
    ''' <summary>
    ''' Lists the product's batches that appear in tb03DetalheLoteadoDoItemDeVenda, joining the two
    ''' tables on CodigoLote with an inner join written in the WHERE clause. A batch is returned
    ''' once for each matching detail row, so a batch named in three detail rows appears three
    ''' times. Batches with no detail row are left out.
    ''' </summary>
    Public Function LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As List(Of LoteEstoque17)
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String
        Dim IDLote_10, Codigo_Produto_Lote_23, Preco_Compra_Unitario_10, DataExpiracao_79 As String
        IDLote_10 = "L.CodigoLote, L.CodigoProduto, L.PrecoCompraUnitario, L.DataExpiracao, L.Username, L.QuantidadeInicial,"
        Codigo_Produto_Lote_23 = "L.Existencia, L.Historico, L.DataRegistoDiario, L.LotePadrao, L.CodigoFornecedor, L.NomeLote,"
        Preco_Compra_Unitario_10 = "L.DataCompra, L.PrecoCompraTotal, L.CustoAdicionalTotal, L.CustoAdicionalUnitario,"
        DataExpiracao_79 = "L.NumeroDaFactura, L.CustosGeraisTotal, L.CustosDeArmazemTotal, L.UsuarioMesmo"
        Dim Montagem_de_linha_30 As String = "tb03LoteProdutos as L, tb03DetalheLoteadoDoItemDeVenda as K"
        Dim MontagemDeCriterios_34 As String = " AND L.CodigoLote = K.CodigoLote"
        ' These four L.-prefixed fragments still give the same twenty columns in the same order,
        ' so the index-based mapping below matches the other full-row readers.
        SqlTextOfselectAndList_11 = IDLote_10 & Codigo_Produto_Lote_23 & Preco_Compra_Unitario_10 & DataExpiracao_79
        ' The product parameter is the only ? marker. The join condition is appended after it as
        ' fixed text.
        Dim myCriterio_purro_96 As String = "L.CodigoProduto = ?" & MontagemDeCriterios_34
        Dim myComplemento_de_query_18 As String

        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_11 & " FROM " & Montagem_de_linha_30 & " WHERE " & myCriterio_purro_96 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        Dim Coleccao As New List(Of LoteEstoque17)
        Dim Numero_da_copia = 0
        While myReader.Read()
            Dim myLotinho As New LoteEstoque17(String_de_conexao_local80)

            myLotinho.Id_Lote = myReader(0)
            myLotinho.CodigoProduto = myReader(1)
            myLotinho.PrecoUnitarioDeCompra = myReader(2)
            myLotinho.DataExpiracao = CDate(myReader(3))
            myLotinho.UsernameRegisto = myReader(4)
            myLotinho.QuantidadeInicial = CInt(myReader(5))
            myLotinho.Existencia = myReader(6)
            myLotinho.Historico = myReader(7)
            myLotinho.DataRegisto = myReader(8)
            myLotinho.LotePadrao = myReader(9)
            myLotinho.CodigoFornecedor = myReader(10)
            myLotinho.Nome_Lote = myReader(11)
            myLotinho.DataCompra = myReader(12)
            myLotinho.PrecoTotalCompra = myReader(13)
            myLotinho.CustoAdicionalTotal = myReader(14)
            myLotinho.CustoAdicionalUnitario = myReader(15)
            myLotinho.NumeroDaFactura = myReader(16)
            myLotinho.CustosGeraisTotal = myReader(17)
            myLotinho.CustoDeArmazemTotal = myReader(18)
            Dim myUsuarioMesmo As String = myReader(19)
            Coleccao.Add(myLotinho)
            Numero_da_copia += 1

        End While

        myCNN_99.Close()
        Return Coleccao

    End Function
    ''' <summary>
    ''' Returns NomeLote for a batch code, read from the first matching row. If no row matches,
    ''' reading column 0 throws.
    ''' </summary>
    Public Function BUSCAR_NOME_DO_LOTE(ByVal St50 As String, ByVal CodigoLote50 As String) As String
        Dim myCNNLocal_80 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNNLocal_80.ConnectionString = String_de_conexao_local80
        myCNNLocal_80.Open()
        Dim SQLTextOfSelect_20 As String
        SQLTextOfSelect_20 = "NomeLote"

        Dim SQLComplemento_15 As String
        Dim MySELECT As String

        SQLComplemento_15 = "CodigoLote = ?"


        MySELECT = "SELECT " & SQLTextOfSelect_20 & " FROM tb03LoteProdutos WHERE " & SQLComplemento_15 & ""


        myCMD.CommandText = MySELECT

        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNNLocal_80
        myCMD.Parameters.AddWithValue("@CodigoLote", If(CodigoLote50, ""))
        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        myReader.Read()

        Dim NomedoProd As String = myReader(0)
        myCNNLocal_80.Close()

        Return NomedoProd

    End Function

    ''' <summary>
    ''' Creates a batch row for a product. Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO supplies the new
    ''' number from the Numeracao column, and that number yields both the code and the display name:
    ''' 15 gives code Lt015 and name Ltote nº 15. Initial and current stock both start at the given
    ''' quantity. After the insert the product statistics are recomputed, and the method returns
    ''' True whenever no exception is thrown.
    ''' </summary>
    Public Function INSERIR_PRODUTO_NO_ESTOQUE11(ByVal Codigo_Produto50 As String,
                                                 ByVal Codigo_do_fornecedor50 As String, ByVal Preco_Compra50 As String,
                                                 ByVal Data_Expiracao50 As Date, ByVal Data_Compra50 As String,
                                                 ByVal Data_Registo50 As String, ByVal Comentario50 As String, ByVal username50 As String,
                                                 ByVal Quantidade50 As Double, ByVal Preco_Compra_Total50 As Double,
                                                  ByVal Custo_Adicional_Unitario50 As Double, ByVal Custo_Adicional_Total50 As Double, ByVal Numero_Factura80 As String) As Boolean
        Dim Numeracao_nova_36 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03LoteProdutos", "Numeracao")
        Dim Codigo_do_lote_32 As String = "Lt0" & Numeracao_nova_36
        Dim NomedoLote80 As String = "Ltote nº " & Numeracao_nova_36
        Dim myCNNLocal_80 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNNLocal_80.ConnectionString = String_de_conexao_local80
        myCNNLocal_80.Open()
        Dim SQLTextOfInsert As String
        Dim SQLTextOfIsert_20 As String
        Dim SQLTextOfIsert_30 As String
        Dim SQLTextOfIsert_38, SQLTextOfIsert_39, SQLTextOfIsert_40 As String
        SQLTextOfIsert_20 = "Numeracao, CodigoLote, CodigoProduto, PrecoCompraUnitario,"
        SQLTextOfIsert_30 = "DataExpiracao, Username, QuantidadeInicial, Existencia,"
        SQLTextOfIsert_38 = "Historico, DataRegistoDiario, LotePadrao, CodigoFornecedor,"
        SQLTextOfIsert_39 = "NomeLote, DataCompra, PrecoCompraTotal, CustoAdicionalTotal,"
        SQLTextOfIsert_40 = "CustoAdicionalUnitario, NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"
        ' The total purchase price is the per-unit argument times the quantity, so 2.5 and 10 give
        ' 25.
        Dim Preco_de_Compra_Total = Preco_Compra_Total50 * Quantidade50
        ' Both additional-cost columns are bound from these two zero values.
        Dim Custo_Geral_Total80 = 0.00
        Dim Total_dos_Custos_Geral As Double = 0.0
        Dim SQLTextOfIsert_50, SQLTextOfIsert_60, SQLTextOfIsert_16, SQLTextOfIsert_31, SQLTextOfIsert_17 As String
        Dim SQLComplemento_16 As String
        SQLTextOfIsert_50 = "?,  ?, ?, ?,"
        SQLTextOfIsert_60 = " ?, ?, ?, ?,"
        ' LotePadrao is written as the literal 'Não', so it has no parameter. The same holds for
        ' CustosGeraisTotal and CustosDeArmazemTotal, which the last fragment writes as '0'.
        SQLTextOfIsert_16 = "?, ?, 'Não', ?,"
        SQLTextOfIsert_31 = " ?, ?, ?, ?,"
        SQLTextOfIsert_17 = "?, ?,'0', '0', ?"
        SQLComplemento_16 = ""

        SQLTextOfInsert = "" & SQLTextOfIsert_50 & SQLTextOfIsert_60 & SQLTextOfIsert_16 & SQLTextOfIsert_31 & SQLTextOfIsert_17 & SQLComplemento_16 & ""
        Dim sqlQuery As String

        ' The statement lists twenty-one columns against eighteen ? markers plus three literals.
        ' The AddWithValue calls below must keep this column order and skip the three literal
        ' columns, because OleDb matches them by position.
        sqlQuery = "INSERT INTO tb03LoteProdutos (" & SQLTextOfIsert_20 & SQLTextOfIsert_30 & SQLTextOfIsert_38 & SQLTextOfIsert_39 & SQLTextOfIsert_40 & ") VALUES (" & SQLTextOfInsert & ")"

        myCMD.CommandText = sqlQuery

        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNNLocal_80
        myCMD.Parameters.AddWithValue("@Numeracao", Numeracao_nova_36)
        myCMD.Parameters.AddWithValue("@CodigoLote", Codigo_do_lote_32)
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        ' The unit price arrives as text and is bound as a string. A Nothing value becomes an
        ' empty string.
        myCMD.Parameters.AddWithValue("@PrecoCompraUnitario", If(Preco_Compra50, ""))
        myCMD.Parameters.AddWithValue("@DataExpiracao", Data_Expiracao50)
        myCMD.Parameters.AddWithValue("@Username", If(username50, ""))
        ' The quantity fills both QuantidadeInicial and Existencia, so a new batch starts full.
        myCMD.Parameters.AddWithValue("@QuantidadeInicial", Quantidade50)
        myCMD.Parameters.AddWithValue("@Existencia", Quantidade50)
        myCMD.Parameters.AddWithValue("@Historico", If(Comentario50, ""))
        ' CDate parses the date texts using the current culture and throws if a text is not a
        ' date. This happens before the insert runs, so a bad date inserts nothing.
        myCMD.Parameters.AddWithValue("@DataRegistoDiario", CDate(Data_Registo50))
        myCMD.Parameters.AddWithValue("@CodigoFornecedor", If(Codigo_do_fornecedor50, ""))
        myCMD.Parameters.AddWithValue("@NomeLote", NomedoLote80)
        myCMD.Parameters.AddWithValue("@DataCompra", CDate(Data_Compra50))
        myCMD.Parameters.AddWithValue("@PrecoCompraTotal", Preco_de_Compra_Total)
        myCMD.Parameters.AddWithValue("@CustoAdicionalTotal", Custo_Geral_Total80)
        myCMD.Parameters.AddWithValue("@CustoAdicionalUnitario", Total_dos_Custos_Geral)
        myCMD.Parameters.AddWithValue("@NumeroDaFactura", If(Numero_Factura80, ""))
        myCMD.Parameters.AddWithValue("@UsuarioMesmo", If(username50, ""))
        ' ExecuteReader runs the INSERT, and no rows are read from it.
        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        myCNNLocal_80.Close()
        ' A fresh instance recalculates the product's stock total and earliest expiry now that the
        ' new batch exists. Its Boolean result does not change this method's return value.
        Dim myLote_para_actualizacao_de_estatistica As New LoteEstoque17(String_de_conexao_local80)
        Dim sucesso As Boolean = myLote_para_actualizacao_de_estatistica.ACTUALIZAR_ESTATISTICA230000(Codigo_Produto50)

        Return True
    End Function
    ''' <summary>
    ''' Returns the batch's unit purchase price plus its additional unit cost, rounded to Integer by
    ''' CInt. CInt rounds halves to even, so 12.5 gives 12, 13.5 gives 14 and 12.6 gives 13.
    ''' GetDouble needs the summed expression to come back as a double. If the batch does not exist,
    ''' the read throws.
    ''' </summary>
    Public Function BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DE_UM_LOTE(ByVal Codigo_LOTE50 As String) As Integer
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String

        SqlTextOfselectAndList_11 = "PrecoCompraUnitario + CustoAdicionalUnitario"
        Dim myCriteriProvisorio34 As String = "CodigoLote = ?"

        Dim myComplemento_de_query_18 As String

        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_11 & " FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoLote", If(Codigo_LOTE50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        myReader.Read()

        Dim MyContadoDeServicos_91 As Integer = CInt(myReader.GetDouble(0))
        myCNN_99.Close()
        Return MyContadoDeServicos_91
    End Function
    Public Function ACTUALIZAR_DADOS_DO_LOTE11(ByVal CodigoProduto50 As String, ByVal Codigo_Lote50 As String,
                                               ByVal Preco_Compra_Unitario50 As String, ByVal Data_Expiracao50 As Date, ByVal Quantidade50 As Integer,
                                               ByVal Historico50 As String, ByVal Codigo_Fornecedor50 As String, ByVal Preco_total_de_Compra50 As Double,
                                               ByVal Custo_Adicional_unitario50 As Double, ByVal Custo_Adicional_total50 As Double, ByVal Numero_Factura50 As String,
                                               ByVal Custos_GeraisXML50 As Object, ByVal Custo_de_armazem80 As Double) As Boolean

    End Function
    ''' <summary>
    ''' Overwrites only the two additional-cost columns of one batch. Parameters are added in SET
    ''' order, total then unit, followed by the code for the WHERE marker; swapping the first two
    ''' would store each value in the other column. Returns True only when exactly one row changed,
    ''' so an unknown code (0 rows) and a code shared by two rows both give False.
    ''' </summary>
    Public Function ACTUALIZAR_SO_CUSTOS_ADICIONAIS_DO_LOTE(ByVal Codigo_Lote50 As String, ByVal Custo_Adicional_unitario50 As Double, ByVal Custo_Adicional_total50 As Double) As Boolean


        Dim myCNNLocal_80 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNNLocal_80.ConnectionString = String_de_conexao_local80
        myCNNLocal_80.Open()
        Dim SQLTextOfupdate As String
        Dim SQLComplemento_13 As String
        Dim MySELECT As String

        Dim SQLVALORESACTUALIZARAR_12, SQLVALORESACTUALIZARAR_13 As String
        SQLVALORESACTUALIZARAR_12 = "CustoAdicionalTotal = ?,"
        SQLVALORESACTUALIZARAR_13 = "CustoAdicionalUnitario = ?"

        SQLTextOfupdate = SQLVALORESACTUALIZARAR_12 & SQLVALORESACTUALIZARAR_13

        SQLComplemento_13 = " WHERE CodigoLote = ?"


        ' The statement reads UPDATE tb03LoteProdutos SET CustoAdicionalTotal =
        ' ?,CustoAdicionalUnitario = ? WHERE CodigoLote = ?, with three markers in that order.
        MySELECT = "UPDATE tb03LoteProdutos SET " & SQLTextOfupdate & SQLComplemento_13 & ""

        myCMD.CommandText = MySELECT

        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNNLocal_80
        myCMD.Parameters.AddWithValue("@CustoAdicionalTotal", Custo_Adicional_total50)
        myCMD.Parameters.AddWithValue("@CustoAdicionalUnitario", Custo_Adicional_unitario50)
        myCMD.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        ' RecordsAffected is read from the reader that ran the UPDATE. For a non-query statement
        ' it holds the number of changed rows.
        Dim como_foi As Integer = myReader.RecordsAffected
        myCNNLocal_80.Close()
        If como_foi = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Lists every batch of a product, empty ones included, with only the code, unit price, expiry,
    ''' initial stock and current stock. Typed getters are used, so the columns must come back as
    ''' text, double, date and 32-bit integers, or the read throws InvalidCastException; a DBNull in
    ''' any of them also throws. The quantities go to Existencia_Inicial and Existencia_Actual, and
    ''' the other properties keep their defaults.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS(ByVal Codigo_Produto50 As String) As List(Of LoteEstoque17)
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String
        Dim MyContadoDeServicos_29 As String

        SqlTextOfselectAndList_11 = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        MyContadoDeServicos_29 = ""
        Dim SqlTextOfselectAndList_75 As String = SqlTextOfselectAndList_11 & MyContadoDeServicos_29

        Dim myCriteriProvisorio34 As String = "CodigoProduto = ?"
        Dim myComplemento_de_query_18 As String

        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_75 & " FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        Dim Coleccao As New List(Of LoteEstoque17)
        Dim Numero_da_copia = 0
        While myReader.Read()
            Dim Unidade As New LoteEstoque17(String_de_conexao_local80)
            Unidade.Id_Lote = myReader.GetString(0)
            Unidade.PrecoUnitarioDeCompra = myReader.GetDouble(1)
            Unidade.DataExpiracao = myReader.GetDateTime(2)
            Unidade.Existencia_Inicial = myReader.GetInt32(3)
            Unidade.Existencia_Actual = myReader.GetInt32(4)

            Coleccao.Add(Unidade)
            Numero_da_copia += 1

        End While

        myCNN_99.Close()
        Return Coleccao


    End Function
    ''' <summary>
    ''' Returns the first batch with stock above zero. Because of ORDER BY DataExpiracao ASC, that
    ''' is the one with the earliest expiry date.
    ''' </summary>
    Public Function BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO(ByVal Codigo_Produto50 As String) As LoteEstoque17
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String
        Dim MyContadoDeServicos_29 As String

        SqlTextOfselectAndList_11 = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        MyContadoDeServicos_29 = ""
        Dim SqlTextOfselectAndList_75 As String = SqlTextOfselectAndList_11 & MyContadoDeServicos_29

        ' Empty batches are filtered out, so a product whose batches are all at zero has no row to
        ' read.
        Dim myCriteriProvisorio34 As String = "CodigoProduto = ? AND Existencia > 0"
        Dim myComplemento_de_query_16 As String = " ORDER BY DataExpiracao ASC"
        Dim myComplemento_de_query_18 As String

        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_75 & " FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & "" & myComplemento_de_query_16 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Try
        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        Dim Coleccao As New List(Of LoteEstoque17)
        Dim Numero_da_copia = 0
        ' The result of Read is not checked. With no qualifying batch, GetString below throws and
        ' the Finally still closes the connection. Batches that share the earliest date come back
        ' in provider order.
        myReader.Read()
        Numero_da_copia += 1

        Dim Unidade As New LoteEstoque17(String_de_conexao_local80)
        Unidade.Id_Lote = myReader.GetString(0)
        Unidade.PrecoUnitarioDeCompra = myReader.GetDouble(1)
        Unidade.DataExpiracao = myReader.GetDateTime(2)
        Unidade.Existencia_Inicial = myReader.GetInt32(3)
        Unidade.Existencia_Actual = myReader.GetInt32(4)

        Coleccao.Add(Unidade)

        Return Unidade
        Finally
            myCNN_99.Close()
        End Try

    End Function
    ''' <summary>
    ''' Recomputes the product-level figures from the batches: the stock total of non-empty batches
    ''' and the earliest expiry among them. Both are stored through
    ''' Produto17.ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK, and that call's result is returned. For
    ''' example, batches with stock 4 and 6 expiring in two and five months give a total of 10 and
    ''' the two-month date. With no non-empty batch, the total is 0 and the expiry falls back to
    ''' today plus 90 days.
    ''' </summary>
    Public Function ACTUALIZAR_ESTATISTICA230000(ByVal CodigoProduto50 As String) As Boolean
        Dim NovaExpiracao As Date
        Dim MyProd As New Produto17(String_de_conexao_local80)
        Dim Stok_Total As Integer = BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(CodigoProduto50)
        NovaExpiracao = BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO(CodigoProduto50)

        Dim Sucess = MyProd.ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK(CodigoProduto50, NovaExpiracao, Stok_Total)
        If Sucess = True Then
            Return True
        Else

            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns the earliest expiry among batches with stock above zero. EXISTE_LOTE_NAO_VAZIO is
    ''' checked first, on its own connection, so the ordered query below has a first row to read
    ''' unless stock changes between the two queries.
    ''' </summary>
    Public Function BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO(ByVal Codigo_Produto50 As String) As Date

        If EXISTE_LOTE_NAO_VAZIO(Codigo_Produto50) = True Then
            Dim myCNN_99 As New OleDb.OleDbConnection
            Dim myCMD As New OleDb.OleDbCommand
            myCNN_99.ConnectionString = String_de_conexao_local80
            myCNN_99.Open()
            Dim SqlTextOfselectAndList_11 As String
            Dim MyContadoDeServicos_29 As String

            SqlTextOfselectAndList_11 = "DataExpiracao"
            MyContadoDeServicos_29 = " ORDER BY DataExpiracao ASC"
            Dim SqlTextOfselectAndList_75 As String = SqlTextOfselectAndList_11


            Dim myCriteriProvisorio34 As String = "CodigoProduto = ? AND Existencia > 0"
            Dim myComplemento_de_query_18 As String

            myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_75 & " FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & "" & MyContadoDeServicos_29 & ""
            myCMD.CommandText = myComplemento_de_query_18
            myCMD.CommandType = CommandType.Text
            myCMD.Connection = myCNN_99
            myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

            Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
            myReader.Read()
            ' The date comes from the first row of the ascending order. A DBNull value here throws
            ' when converted to Date.
            Dim novaDATA As Date = myReader(0)

            myCNN_99.Close()

            Return novaDATA
        Else
            ' Fallback when nothing is in stock: today's date plus 90 days. Now.Date is used, so
            ' the result has no time part.
            Dim Nova_data As Date = Now.Date.AddDays(90)
            Return Nova_data
        End If

    End Function
    ''' <summary>
    ''' Reports whether the product has at least one batch with Existencia above zero. COUNT without
    ''' GROUP BY always returns exactly one row, so Read finds a row and the value is 0 or more.
    ''' </summary>
    Public Function EXISTE_LOTE_NAO_VAZIO(ByVal CodigoProduto50 As String) As Boolean
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim myListActionData As String

        Dim Myquery As String = " WHERE CodigoProduto = ? AND Existencia > 0"
        ' COUNT(CodigoProduto) cannot skip any matched row, because the WHERE clause already
        ' requires CodigoProduto to equal the parameter.
        myListActionData = "SELECT COUNT(CodigoProduto) FROM tb03LoteProdutos" & Myquery & ""
        myCMD.CommandText = myListActionData
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        myReader.Read()
        Dim Como_foi As Integer = myReader(0)

        myCNN_99.Close()
        If Como_foi > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a batch row by code and returns True when at least one row was removed. Product
    ''' totals are refreshed only by ACTUALIZAR_ESTATISTICA230000, which this method does not call,
    ''' so a caller that needs them current must call it afterwards.
    ''' </summary>
    Public Function EXCLUIR_ESTE_LOTE(ByVal Codigo_Lote50 As String) As Boolean
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_75 As String

        ' A code that matches several rows deletes all of them and still counts as success.
        SqlTextOfselectAndList_75 = "DELETE FROM tb03LoteProdutos WHERE CodigoLote = ?"

        myCMD.CommandText = SqlTextOfselectAndList_75
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        Dim Keycounts_30 As Integer
        Keycounts_30 = myReader.RecordsAffected
        myCNN_99.Close()
        If Keycounts_30 >= 1 Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Sums Existencia over the product's batches that hold stock, adding in the loop rather than
    ''' with SUM. Batches holding 5, 0 and 12 give 17, because the zero batch is filtered out. A
    ''' product with no such batch gives 0. GetInt32 needs Existencia to come back as a 32-bit
    ''' integer, and a sum beyond Integer.MaxValue throws OverflowException.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(ByVal Codigo_Produto50 As String) As Integer
        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim SqlTextOfselectAndList_11 As String

        SqlTextOfselectAndList_11 = "Existencia"
        Dim myCriteriProvisorio34 As String = "CodigoProduto = ? AND Existencia > 0"

        Dim myComplemento_de_query_18 As String

        myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_11 & " FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & ""
        myCMD.CommandText = myComplemento_de_query_18
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        Dim MyContadoDeServicos_91 As Integer = 0
        While myReader.Read()
            MyContadoDeServicos_91 += myReader.GetInt32(0)

        End While
        myCNN_99.Close()
        Return MyContadoDeServicos_91
    End Function
    ''' <summary>
    ''' Counts all of the product's batches, empty ones included, and returns True if there is at
    ''' least one. EXISTE_LOTE_NAO_VAZIO differs by requiring Existencia above zero.
    ''' </summary>
    Public Function JA_HOUVE_ENTRADA_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Boolean

        Dim myCNN_99 As New OleDb.OleDbConnection
        Dim myCMD As New OleDb.OleDbCommand
        myCNN_99.ConnectionString = String_de_conexao_local80
        myCNN_99.Open()
        Dim MyContadoDeServicos_29 As String

        Dim myCriteriProvisorio34 As String = "CodigoProduto = ?"
        ' COUNT(CodigoLote) skips rows whose CodigoLote is null.
        MyContadoDeServicos_29 = "SELECT count(CodigoLote) FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & ""

        myCMD.CommandText = MyContadoDeServicos_29
        myCMD.CommandType = CommandType.Text
        myCMD.Connection = myCNN_99
        myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim MyContadoDeServicos_91 As Integer
        Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
        myReader.Read()
        MyContadoDeServicos_91 = CInt(myReader(0))
        myCNN_99.Close()
        If MyContadoDeServicos_91 > 0 Then
            Return True

        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns the latest DataRegistoDiario among the product's batches as text, or "Sem entradas"
    ''' when the product has no batch. The existence check runs first so that MAX has rows to
    ''' aggregate; over no rows MAX returns DBNull, and GetDateTime would throw on it.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_ULTIMA_ENTRADA(ByVal Codigo_Produto50 As String) As String
        Dim stockbonito As New LoteEstoque17(String_de_conexao_local80)
        Dim verificador As Boolean
        verificador = stockbonito.JA_HOUVE_ENTRADA_DESTE_PRODUTO(Codigo_Produto50)

        If verificador = True Then
            Dim myCNN_99 As New OleDb.OleDbConnection
            Dim myCMD As New OleDb.OleDbCommand
            myCNN_99.ConnectionString = String_de_conexao_local80
            myCNN_99.Open()
            Dim MyContadoDeServicos_29 As String
            Dim DATAROLA As String

            Dim myCriteriProvisorio34 As String = "CodigoProduto = ?"
            MyContadoDeServicos_29 = "SELECT MAX(DataRegistoDiario) FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & ""

            myCMD.CommandText = MyContadoDeServicos_29
            myCMD.CommandType = CommandType.Text
            myCMD.Connection = myCNN_99
            myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

            Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
            myReader.Read()
            ' Assigning the DateTime to a String formats it with the current culture, so the
            ' returned text depends on the machine's settings.
            DATAROLA = myReader.GetDateTime(0)
            myCNN_99.Close()
            Return DATAROLA
        Else
            Return "Sem entradas"
        End If
    End Function
    ''' <summary>
    ''' Returns the highest, lowest or mean of unit price plus additional unit cost across the
    ''' product's batches that hold stock. The mode text is matched case-insensitively: "max", "min"
    ''' and "med" map to SQL MAX, MIN and AVG, and anything else returns 0. For example, two stocked
    ''' batches costing 10 and 14 per unit give 14, 10 and 12. If stock is zero, 0 is returned
    ''' before any query runs.
    ''' </summary>
    Public Function BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(ByVal Codigo_Produto50 As String, ByVal Unidade_Min_Max_ou_Med50 As String) As Double
        Dim Quantidade_de_stock_agora = BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_Produto50)
        If Quantidade_de_stock_agora > 0 Then
            Dim Min_oul_Max As String = "Vazio"
            If UCase(Unidade_Min_Max_ou_Med50) = "MAX" Then
                Min_oul_Max = "Max"
            ElseIf UCase(Unidade_Min_Max_ou_Med50) = "MIN" Then
                Min_oul_Max = "Min"
            ElseIf UCase(Unidade_Min_Max_ou_Med50) = "MED" Then
                Min_oul_Max = "AVG"
            End If
            If Min_oul_Max <> "Vazio" Then


                Dim myCNN_99 As New OleDb.OleDbConnection
                Dim myCMD As New OleDb.OleDbCommand
                myCNN_99.ConnectionString = String_de_conexao_local80
                myCNN_99.Open()


                Dim SqlTextOfselectAndList_11 As String

                ' Only one of the three fixed function names can reach this concatenation, never
                ' the caller's text, because any other mode has already returned at the check
                ' above.
                SqlTextOfselectAndList_11 = "" & Min_oul_Max & "(PrecoCompraUnitario + CustoAdicionalUnitario)"


                ' This is the same filter as the stock sum, so when stock is positive at least one
                ' row feeds the aggregate and GetDouble gets a value, unless batches change
                ' between the two queries.
                Dim myCriteriProvisorio34 As String = "CodigoProduto = ? AND Existencia > 0"

                Dim myComplemento_de_query_18 As String

                myComplemento_de_query_18 = "SELECT " & SqlTextOfselectAndList_11 & " FROM tb03LoteProdutos WHERE " & myCriteriProvisorio34 & ""
                myCMD.CommandText = myComplemento_de_query_18
                myCMD.CommandType = CommandType.Text
                myCMD.Connection = myCNN_99
                myCMD.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

                Dim myReader As OleDb.OleDbDataReader = myCMD.ExecuteReader()
                myReader.Read()
                Dim myResultado As Double = myReader.GetDouble(0)
                myCNN_99.Close()

                Return myResultado

            Else
                Return 0.00
            End If
        Else
            Return 0.00
        End If


    End Function

End Class
