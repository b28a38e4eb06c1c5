' Stores one row per product for each stock inventory in table tb03ProdutosDoInventario and turns
' the counted quantities into stock movements. An instance takes an OleDb connection string, and
' each method that queries the table opens its own connection with it. The helper classes it
' creates get the same string. Lines are created from a product's current stock, read back one at
' a time or for a whole inventory, confirmed through ACTUALIZAR_STOCK, counted and deleted. The
' class is also the row object that the read methods fill and return.
Imports System.Data.OleDb
Imports Torvalor
Public Class ProdutosDoInventario
    Public Property CodigoInventario As String
    Public Property CodigoProduto As String
    Public Property CodigoItemDoInventario As String
    Public Property NomeProduto As String
    ''' <summary>
    ''' The stock figures are kept as strings and filled from the EstoqueAnterior,
    ''' QuantidadeAlterada and EstoqueActual columns. QuantidadeDescontada is fed from
    ''' QuantidadeAlterada.
    ''' </summary>
    Public Property EstoqueAnterior As String
    Public Property QuantidadeDescontada As String
    Public Property EstoqueActual As String
    Public Property Dataexpiracao As Date
    Public Property PrecoDeCompra As Double
    Public Property DataHoraConfirmacao As String
    Public Property UsernameConfimacao As String
    Public Property FoiConfirmado As Boolean
    ''' <summary>
    ''' Set only by the constructor. It is passed unchanged to every helper object and to row
    ''' objects built by the read methods.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub



    ''' <summary>
    ''' Inserts one unconfirmed line for a product in an inventory and returns its item code.
    ''' EstoqueAnterior and EstoqueActual both start at the product's current stock, and
    ''' QuantidadeAlterada starts at 0. ACTUALIZAR_STOCK later sets the real figures.
    ''' </summary>
    Public Function ADICIONAR_UM_PRODUTO(ByVal IdInventario50 As String, ByVal Idproduto50 As String, ByVal Username50 As String) As String
        Dim SQLSTRING_local10, CAMPOS_PRINCIPAIS_local20, CAMPOS_NUM_3_local30, CAMPOS_QUERY_local60 As String
        Dim CAMPOS_NUM_4_QUERY_local70, VALORES_DOS_CAMPOS_query As String
        Dim NovaNomeracao_local2, CodigoItemInventario_local5 As String
        Dim conexao_local40 As OleDbConnection
        Dim atualizacao_local50 As OleDbCommand
        Dim DataEntradaNoSistema_local133 As Date


        Dim VALORES_DOS_CAMPOS_query3, VALORES_DOS_CAMPOS_query5 As String
        Dim FuncionarioClass_local125 As Funcionario
        Dim NumeracaoDaMovimentacao_local4 As Integer
        Dim ProcurarEstoque_Class_local60 As New ProdutoParaInventario(Me.String_de_conexao_local80)

        Dim VALORES_DOS_CAMPOS_query4 As String


        Dim ProcurarListaEstoque_Class_local115 As New ProdutoParaInventario(Me.String_de_conexao_local80)

        ' The product lookup supplies Estoque, PrecoCompra, DataExpiracao and Designacao, which
        ' are written into the new row.
        ProcurarEstoque_Class_local60 = ProcurarListaEstoque_Class_local115.BUSCAR_UM_PRODUTO(Idproduto50)

        ' The next value of the Numeracao column is fetched before the insert. The item code is
        ' the inventory code, a slash, and that number converted with length 4. Because of the
        ' slash, the returned code is never empty.
        NumeracaoDaMovimentacao_local4 = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb03ProdutosDoInventario", "Numeracao")
        CodigoItemInventario_local5 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeracaoDaMovimentacao_local4, 4)
        NovaNomeracao_local2 = IdInventario50 & "/" & CodigoItemInventario_local5


        conexao_local40 = New OleDbConnection
        atualizacao_local50 = New OleDbCommand
        conexao_local40.ConnectionString = Me.String_de_conexao_local80
        conexao_local40.Open()


        Dim FoiCOnfirmado_db As Integer = 0
        Dim Confirmado_local128 As Boolean = False

        '*************************************************28
        DataEntradaNoSistema_local133 = Now
        FuncionarioClass_local125 = New Funcionario(Me.String_de_conexao_local80)
        ' Thirteen columns are listed. The value list built below must keep the same count and
        ' order.
        CAMPOS_PRINCIPAIS_local20 = "Numeracao, CodigoInventario, CodigoProduto, CodigoItemInventario, NomeProduto, EstoqueAnterior,"
        CAMPOS_NUM_3_local30 = "QuantidadeAlterada, EstoqueActual, Confirmado, DataHoraConfirmacao,"
        CAMPOS_NUM_4_QUERY_local70 = "UsernameConfirmacao, PrecoDeCompra, DataExpiracao"
        CAMPOS_QUERY_local60 = CAMPOS_PRINCIPAIS_local20 & CAMPOS_NUM_3_local30 & CAMPOS_NUM_4_QUERY_local70

        ' Numeracao and EstoqueAnterior are written as literals. The four placeholders stand for
        ' CodigoInventario, CodigoProduto, CodigoItemInventario and NomeProduto.
        VALORES_DOS_CAMPOS_query = "" & NumeracaoDaMovimentacao_local4 & ", ?, ?, ?, ?, " & ProcurarEstoque_Class_local60.Estoque & ","
        ' Fills QuantidadeAlterada with 0, EstoqueActual with the current stock and Confirmado
        ' with False. DataHoraConfirmacao gets the insertion time as quoted text.
        VALORES_DOS_CAMPOS_query3 = "" & FoiCOnfirmado_db & ", " & ProcurarEstoque_Class_local60.Estoque & ", " & Confirmado_local128 & ", '" & DataEntradaNoSistema_local133 & "',"
        ' The last placeholder is UsernameConfirmacao. Purchase price and expiry date go in as
        ' quoted literals from the product lookup.
        VALORES_DOS_CAMPOS_query4 = "?, '" & ProcurarEstoque_Class_local60.PrecoCompra & "', '" & ProcurarEstoque_Class_local60.DataExpiracao & "'"
        VALORES_DOS_CAMPOS_query5 = VALORES_DOS_CAMPOS_query & VALORES_DOS_CAMPOS_query3 & VALORES_DOS_CAMPOS_query4

        SQLSTRING_local10 = "INSERT INTO tb03ProdutosDoInventario (" & CAMPOS_QUERY_local60 & ") VALUES (" & VALORES_DOS_CAMPOS_query5 & ")"
        atualizacao_local50.CommandText = SQLSTRING_local10
        atualizacao_local50.CommandType = CommandType.Text
        atualizacao_local50.Connection = conexao_local40
        ' OleDb binds "?" markers by position, not by name. These five parameters must stay in the
        ' order of the placeholders in the value list. Null inputs are sent as empty strings.
        atualizacao_local50.Parameters.AddWithValue("?", If(IdInventario50, ""))
        atualizacao_local50.Parameters.AddWithValue("?", If(Idproduto50, ""))
        atualizacao_local50.Parameters.AddWithValue("?", NovaNomeracao_local2)
        atualizacao_local50.Parameters.AddWithValue("?", If(ProcurarEstoque_Class_local60.Designacao, ""))
        atualizacao_local50.Parameters.AddWithValue("?", If(Username50, ""))
        Dim leitor_local60 As OleDbDataReader = atualizacao_local50.ExecuteReader
        conexao_local40.Close()

        Return NovaNomeracao_local2

    End Function


    ''' <summary>
    ''' Adds a line to the inventory for every code the product lookup lists and returns how many
    ''' were added. Each call fetches its own number and opens its own connection, so the lines get
    ''' consecutive item codes.
    ''' </summary>
    Public Function ADICIONAR_TODOS_PRODUTOS(ByVal IdInventario50 As String, ByVal Username50 As String) As Integer
        Dim DataEntradaNoSistema_local133 As Date

        DataEntradaNoSistema_local133 = Now.Date
        Dim ClassBuscarListaDeTdosCategorias As ProdutoParaInventario
        ClassBuscarListaDeTdosCategorias = New ProdutoParaInventario(Me.String_de_conexao_local80)
        Dim QuantadeDeCategoriasNaBD_local As Integer
        Dim IdcategoriasEncontrados_local As New List(Of String)
        Dim IdnumeroDeCategoriasAdicionadas_local As Integer
        Dim NumeroDeCaategriaASeremAdicionadas_local As Integer
        QuantadeDeCategoriasNaBD_local = 0
        IdnumeroDeCategoriasAdicionadas_local = 0
        NumeroDeCaategriaASeremAdicionadas_local = IdnumeroDeCategoriasAdicionadas_local
        ' An empty list skips the loop and returns 0.
        IdcategoriasEncontrados_local = ClassBuscarListaDeTdosCategorias.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS

        Dim NumeroDeCaategriaAdicionadas_local As Integer = 0

        Dim IdCategoriasEncontradas_local As String
        Dim resposta_da_adicao_de_campos As String

        ' If one insert throws, the loop stops. Rows already inserted stay in the table.
        For Each IdCategoriasEncontradas_local In IdcategoriasEncontrados_local
            resposta_da_adicao_de_campos = ADICIONAR_UM_PRODUTO(IdInventario50, IdCategoriasEncontradas_local, Username50)
            ' ADICIONAR_UM_PRODUTO always returns a code containing a slash. Every call that
            ' returns without an exception is therefore counted.
            If resposta_da_adicao_de_campos.Length > 0 Then
                NumeroDeCaategriaAdicionadas_local = NumeroDeCaategriaAdicionadas_local + 1
            End If
        Next

        Return NumeroDeCaategriaAdicionadas_local
    End Function

    ''' <summary>
    ''' Reads the line of one product in one inventory into a new row object. The connection is
    ''' closed in the Finally block even when reading fails.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO_DO_INTEVETARIO_POR_CODIGO_PRODUTO_E_CODIGO_INVENTARIO(ByVal IdInentario50 As String, ByVal IdProduto80 As String) As ProdutosDoInventario
        Dim extencaoNome_local1, extencaoNome_local2, extencaoNome_local3, CAMPOS_QUERY_local60 As String
        Dim TABELAS_QUERY_local70, SQLSTRING_local105, CONDI_local6 As String
        Dim conexao_local142 As New OleDbConnection
        Dim atualizacao_local150 As New OleDbCommand
        Dim leitor_local16 As OleDbDataReader
        Dim ItenDetalhe_local16 As ProdutosDoInventario
        conexao_local142.ConnectionString = Me.String_de_conexao_local80
        conexao_local142.Open()
        Try

        '*************************************************17
        extencaoNome_local1 = "M.CodigoInventario, M.CodigoProduto, M.CodigoItemInventario, M.NomeProduto, M.EstoqueAnterior, M.QuantidadeAlterada,"
        extencaoNome_local2 = "M.EstoqueActual, M.Confirmado, M.DataHoraConfirmacao, M.UsernameConfirmacao,"
        ' These two columns carry no alias. They still resolve to the single table M.
        extencaoNome_local3 = "PrecoDeCompra, DataExpiracao"
        CAMPOS_QUERY_local60 = extencaoNome_local1 & extencaoNome_local2 & extencaoNome_local3

        ' Both placeholders are bound by position: the inventory code first, then the product
        ' code.
        CONDI_local6 = "M.CodigoInventario = ? and M.CodigoProduto = ?"
        TABELAS_QUERY_local70 = "tb03ProdutosDoInventario as M"
        SQLSTRING_local105 = "SELECT " & CAMPOS_QUERY_local60 & " FROM " & TABELAS_QUERY_local70 & " where " & CONDI_local6 & ""
        atualizacao_local150.CommandText = SQLSTRING_local105
        atualizacao_local150.CommandType = CommandType.Text
        atualizacao_local150.Connection = conexao_local142
        atualizacao_local150.Parameters.AddWithValue("?", If(IdInentario50, ""))
        atualizacao_local150.Parameters.AddWithValue("?", If(IdProduto80, ""))
        leitor_local16 = atualizacao_local150.ExecuteReader
        ' Only the first matching row is read. If no row matches, the following Item calls throw,
        ' and the Finally block still closes the connection.
        leitor_local16.Read()
        ItenDetalhe_local16 = New ProdutosDoInventario(Me.String_de_conexao_local80)
        ' Column indexes follow the SELECT list above. A DBNull in a String column makes the
        ' assignment throw; a null expiry date leaves Dataexpiracao empty.
        ItenDetalhe_local16.CodigoInventario = leitor_local16.Item(0)
        ItenDetalhe_local16.CodigoProduto = leitor_local16.Item(1)
        ItenDetalhe_local16.CodigoItemDoInventario = leitor_local16.Item(2)
        ItenDetalhe_local16.NomeProduto = leitor_local16.Item(3)
        ItenDetalhe_local16.EstoqueAnterior = leitor_local16.Item(4)
        ItenDetalhe_local16.QuantidadeDescontada = leitor_local16.Item(5)
        ItenDetalhe_local16.EstoqueActual = leitor_local16.Item(6)
        ' Confirmado is read into a Boolean and PrecoDeCompra into a Double, so those columns must
        ' hold values that convert.
        ItenDetalhe_local16.FoiConfirmado = leitor_local16.Item(7)
        ItenDetalhe_local16.DataHoraConfirmacao = leitor_local16.Item(8)
        ItenDetalhe_local16.UsernameConfimacao = leitor_local16.Item(9)
        ItenDetalhe_local16.PrecoDeCompra = leitor_local16.Item(10)
        ItenDetalhe_local16.Dataexpiracao = If(IsDBNull(leitor_local16.Item(11)), Nothing, leitor_local16.Item(11))
        Finally
            conexao_local142.Close()
        End Try
        Return ItenDetalhe_local16
    End Function

    ''' <summary>
    ''' Lists the full lines of one inventory. It first reads the product codes, then loads each
    ''' line with BUSCAR_UM_PRODUTO_DO_INTEVETARIO_POR_CODIGO_PRODUTO_E_CODIGO_INVENTARIO.
    ''' </summary>
    Public Function LISTAR_PRODUTOS_DESTE_INVENTARIO(ByVal IdInventario50 As String) As List(Of ProdutosDoInventario)
        Dim CAMPO_PRINCIPAL_local52, SQLSTRING_local6, CONDI_local8 As String
        Dim Ordem_Local913 As String
        Dim conexao_local46 As New OleDbConnection
        Dim atualizacao_local47 As New OleDbCommand
        Dim Itens_encontrados_local54 As List(Of ProdutosDoInventario)
        Dim leitor_local49 As OleDbDataReader
        Dim DetalhesDoitem As ProdutosDoInventario
        Dim contadorLista_local55 As Integer
        Dim idProduto_local5 As String


        conexao_local46.ConnectionString = Me.String_de_conexao_local80
        conexao_local46.Open()

        '*************************************************16
        CAMPO_PRINCIPAL_local52 = "CodigoProduto"
        CONDI_local8 = "CodigoInventario = ?"
        Ordem_Local913 = " ORDER BY CodigoInventario Asc"
        SQLSTRING_local6 = "SELECT " & CAMPO_PRINCIPAL_local52 & " FROM tb03ProdutosDoInventario where " & CONDI_local8 & "" & Ordem_Local913 & ""
        atualizacao_local47.CommandText = SQLSTRING_local6
        atualizacao_local47.CommandType = CommandType.Text
        atualizacao_local47.Connection = conexao_local46
        atualizacao_local47.Parameters.AddWithValue("?", If(IdInventario50, ""))
        ' The reader stays open while each lookup opens a second connection of its own.
        leitor_local49 = atualizacao_local47.ExecuteReader
        Itens_encontrados_local54 = New List(Of ProdutosDoInventario)
        contadorLista_local55 = 1
        While leitor_local49.Read()
            ' GetString requires CodigoProduto to be a non-null text value.
            idProduto_local5 = leitor_local49.GetString(0)
            DetalhesDoitem = New ProdutosDoInventario(Me.String_de_conexao_local80)
            ' The lookup returns the first row for the pair. If a product appears twice in the
            ' same inventory, both list entries hold that same first row's data.
            DetalhesDoitem = BUSCAR_UM_PRODUTO_DO_INTEVETARIO_POR_CODIGO_PRODUTO_E_CODIGO_INVENTARIO(IdInventario50, idProduto_local5)
            Itens_encontrados_local54.Add(DetalhesDoitem)
        End While
        conexao_local46.Close()
        Return Itens_encontrados_local54
    End Function

    ''' <summary>
    ''' Confirms one counted line. It moves stock by the difference between the old and new
    ''' quantity, then writes the difference and the new count to the line. It returns True only
    ''' when exactly one line was updated.
    ''' </summary>
    Public Function ACTUALIZAR_STOCK(ByVal IdInventario50 As String, ByVal IdProduto50 As String, ByVal IdItem50 As String, ByVal PrecoCompra50 As Double, ByVal DataExpiracao50 As Date, ByVal QuantidadeAntiga50 As Integer, ByVal QuantidadeNova50 As Integer, ByVal Username50 As String) As Boolean
        Dim QuantidadeAlterada_local6, VALORES_DOS_CAMPOS_query3, CONDI_local5, SQLSTRING_local107 As String
        Dim conexao_local38 As New OleDbConnection
        Dim atualizacao_local39 As New OleDbCommand
        Dim leitor_local8 As OleDbDataReader
        Dim registosManipulados_local8 As Integer
        Dim QuantidadeAlterada_local604 As Integer

        Dim ListarEstoque As Estoque
        Dim motivo_de_movimentacao_do_estoque As String
        Dim ProdutoDetalhado_local16 As ItemDetalhe
        Dim Itens_encontrados_local34 As LinkedList(Of ItemDetalhe)
        Dim EstoqueFInal_local, PrecoCompraFinal_local21, QtdDaMovimentacao188 As Double
        Dim ValorOutrasDespesasPorUniade1 As Object
        Dim NomeFornecedor_local19 As String
        Dim DataHoratualDeEntrada_local44 As Date
        Dim DataEntrContaCorrente_local34 As String

        Dim ConfirmarRegisto_local167 As LoteEstoque
        Dim DadosAtualizados_local167 As String
        Dim valorDeEmtrada_local128, valorDeSaida_local30 As Double
        Dim UltimoCodigoInserido_local As String
        Dim VALORES_DOS_CAMPOS_query6 As String
        ' The difference is old minus new. For example, old 10 and new 7 give 3, and 3 units are
        ' removed. Old 5 and new 8 give -3, and 3 units are added.
        QuantidadeAlterada_local604 = QuantidadeAntiga50 - QuantidadeNova50
        If QuantidadeAlterada_local604 >= 0 Then
            'Quando o valor é positivo mando reduzir o estoque
            QtdDaMovimentacao188 = QuantidadeAlterada_local604

            motivo_de_movimentacao_do_estoque = "Atravez do invetário nº " & IdInventario50
            ProdutoDetalhado_local16 = New ItemDetalhe(Me.String_de_conexao_local80)
            ListarEstoque = New Estoque(Me.String_de_conexao_local80)
            Itens_encontrados_local34 = New LinkedList(Of ItemDetalhe)
            ' Zero also takes this branch, so a reduction of 0 is requested. The movement reason
            ' carries the inventory code.
            ListarEstoque.REDUZIR_PRODUTOS_NO_STOCK(IdProduto50, QtdDaMovimentacao188, Username50, motivo_de_movimentacao_do_estoque, False, True)
        Else
            '******************************************************66
            'Para adicionar no estoque
            Dim QuantidadeASerAdicionada_local40 As Double = -1 * QuantidadeAlterada_local604
            Dim Mjustificacao As String = "Atravez do invetário nº" & IdInventario50
            Dim ClasseCustosAdicioanis As New CustosAdicionaisDoLote(Me.String_de_conexao_local80)
            ' A stock entry is started for the product. The code it returns identifies the lot
            ' that is filled in below.
            UltimoCodigoInserido_local = ClasseCustosAdicioanis.INICIALIZAR_ESTOQUE(IdProduto50, Username50, Username50)

            NomeFornecedor_local19 = "0"
            DataHoratualDeEntrada_local44 = DateTime.Now
            ' The lot's total purchase value is unit price times added quantity. For example, 2.5
            ' times 3 gives 7.5.
            PrecoCompraFinal_local21 = PrecoCompra50 * QuantidadeASerAdicionada_local40
            valorDeSaida_local30 = 0
            valorDeEmtrada_local128 = 0
            ' The inventory code is passed in the slot that follows the entry and exit values,
            ' which are both 0 here. The supplier name is "0".
            DataEntrContaCorrente_local34 = IdInventario50
            ValorOutrasDespesasPorUniade1 = 0
            EstoqueFInal_local = 0
            ConfirmarRegisto_local167 = New LoteEstoque(Me.String_de_conexao_local80)
            DadosAtualizados_local167 = ConfirmarRegisto_local167.ACTUALIZAR_DADOS_DO_LOTE11(IdProduto50, UltimoCodigoInserido_local, PrecoCompra50, DataHoratualDeEntrada_local44, QuantidadeASerAdicionada_local40, Mjustificacao, NomeFornecedor_local19, PrecoCompraFinal_local21, valorDeEmtrada_local128, valorDeSaida_local30, DataEntrContaCorrente_local34, ValorOutrasDespesasPorUniade1, EstoqueFInal_local)
            ' The returned string is converted to Boolean here, so it must hold a value that
            ' converts. After the message, the function returns False and the line is not
            ' marked confirmed.
            If DadosAtualizados_local167 Then
            Else
                MessageBox.Show("Os dados não foram gravados!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        ' The stock movement above is already done when this update runs. They share no
        ' transaction, so a failed update leaves the movement in place.
        conexao_local38.ConnectionString = Me.String_de_conexao_local80
        conexao_local38.Open()


        '*************************************************20
        QuantidadeAlterada_local6 = "QuantidadeAlterada = " & QuantidadeAlterada_local604 & ","
        ' QuantidadeAlterada keeps the signed difference: positive for reductions, negative for
        ' additions. Confirmado is set to True, which QUANTOS_PRODUTOS_FORAM_INVENTARIADOS counts.
        VALORES_DOS_CAMPOS_query3 = "EstoqueActual = " & QuantidadeNova50 & ", Confirmado = True"
        VALORES_DOS_CAMPOS_query6 = QuantidadeAlterada_local6 & VALORES_DOS_CAMPOS_query3

        CONDI_local5 = " WHERE CodigoItemInventario = ?"
        ' The line is matched by its item code, not by the inventory and product codes.
        SQLSTRING_local107 = "UPDATE tb03ProdutosDoInventario SET " & VALORES_DOS_CAMPOS_query6 & "" & CONDI_local5 & ""
        atualizacao_local39.CommandText = SQLSTRING_local107
        atualizacao_local39.CommandType = CommandType.Text
        atualizacao_local39.Connection = conexao_local38
        atualizacao_local39.Parameters.AddWithValue("?", If(IdItem50, ""))
        leitor_local8 = atualizacao_local39.ExecuteReader
        registosManipulados_local8 = leitor_local8.RecordsAffected
        conexao_local38.Close()
        ' Zero rows, for example an unknown item code, and more than one row both give False.
        If registosManipulados_local8 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts the lines of an inventory that have a non-null CodigoProduto.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_TEM_O_INVENTARIO(ByVal IdInventario50 As String) As Integer
        Dim CONDI_local104, SQLSTRING_local151 As String
        Dim conexao_local4 As New OleDbConnection
        Dim atualizacao_local5 As New OleDbCommand
        Dim leitor_local3 As OleDbDataReader
        Dim registosDevolvidos_local3 As Integer
        conexao_local4.ConnectionString = Me.String_de_conexao_local80
        conexao_local4.Open()


        '**************************************8
        CONDI_local104 = " WHERE CodigoInventario = ?"


        SQLSTRING_local151 = "SELECT COUNT(CodigoProduto) FROM tb03ProdutosDoInventario" & CONDI_local104 & ""
        atualizacao_local5.CommandText = SQLSTRING_local151
        atualizacao_local5.CommandType = CommandType.Text
        atualizacao_local5.Connection = conexao_local4
        atualizacao_local5.Parameters.AddWithValue("?", If(IdInventario50, ""))
        leitor_local3 = atualizacao_local5.ExecuteReader
        ' A COUNT query always returns one row, so this Read succeeds. An unknown inventory gives
        ' 0.
        leitor_local3.Read()
        registosDevolvidos_local3 = leitor_local3.Item(0)
        conexao_local4.Close()

        Return registosDevolvidos_local3

    End Function

    ''' <summary>
    ''' Counts only the lines already confirmed by ACTUALIZAR_STOCK. Freshly inserted lines start
    ''' with Confirmado False, so comparing this with QUANTOS_PRODUTOS_TEM_O_INVENTARIO shows how
    ''' far the count has progressed.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_FORAM_INVENTARIADOS(ByVal IdInventario50 As String) As Integer
        Dim CONDI_local104, SQLSTRING_local151 As String
        Dim conexao_local4 As New OleDbConnection
        Dim atualizacao_local5 As New OleDbCommand
        Dim leitor_local3 As OleDbDataReader
        Dim registosDevolvidos_local3 As Integer
        conexao_local4.ConnectionString = Me.String_de_conexao_local80
        conexao_local4.Open()


        '**************************************8
        CONDI_local104 = " WHERE CodigoInventario = ? AND Confirmado = True"


        SQLSTRING_local151 = "SELECT COUNT(CodigoProduto) FROM tb03ProdutosDoInventario" & CONDI_local104 & ""
        atualizacao_local5.CommandText = SQLSTRING_local151
        atualizacao_local5.CommandType = CommandType.Text
        atualizacao_local5.Connection = conexao_local4
        atualizacao_local5.Parameters.AddWithValue("?", If(IdInventario50, ""))
        leitor_local3 = atualizacao_local5.ExecuteReader
        leitor_local3.Read()
        registosDevolvidos_local3 = leitor_local3.Item(0)
        conexao_local4.Close()

        Return registosDevolvidos_local3

    End Function



    ''' <summary>
    ''' Deletes one inventory line by its item code. Any stock movement made when the line was
    ''' confirmed is left as it is.
    ''' </summary>
    Public Function EXECLUIR_ITENS(ByVal IdpProdutoDoInventario50 As String) As Boolean
        Dim CONDI_local8, SQLSTRING_local13 As String
        Dim conexao_local4 As New OleDbConnection
        Dim atualizacao_local5 As New OleDbCommand
        Dim leitor_local3 As OleDbDataReader
        Dim registosEliminado_local3 As Integer
        conexao_local4.ConnectionString = Me.String_de_conexao_local80
        conexao_local4.Open()

        '************************************************9

        CONDI_local8 = " WHERE CodigoItemInventario = ?"
        SQLSTRING_local13 = "DELETE FROM tb03ProdutosDoInventario" & CONDI_local8 & ""
        atualizacao_local5.CommandText = SQLSTRING_local13
        atualizacao_local5.CommandType = CommandType.Text
        atualizacao_local5.Connection = conexao_local4
        atualizacao_local5.Parameters.AddWithValue("?", If(IdpProdutoDoInventario50, ""))
        leitor_local3 = atualizacao_local5.ExecuteReader
        registosEliminado_local3 = leitor_local3.RecordsAffected
        conexao_local4.Close()

        ' True only when exactly one row was removed. A missing code returns False.
        If registosEliminado_local3 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
