' Records the extra costs attached to a stock lot and creates new stock lots, working directly on
' an OleDb database through the connection string given to the constructor. Each public method
' opens its own connection, runs one parameterised statement, reads the result if there is one,
' and closes the connection. ADICIONAR, EXCLUIR_ITEM and LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA
' insert, delete and list cost rows in tb03OutrosCustosDeUmLoteSUPER, keyed by CodigoLote and
' CodigoCustoDoLote. BUSCAR_CUSTO_ADICIONAL_TOTAL first calls EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE
' and only then adds up the lot's costs. INICIALIZAR_ESTOQUE11 writes a zeroed row into
' tb03LoteProdutosSUPER and returns the lot code it built.
Imports Torvalor.Buscas
Imports Torvalor.MensagensDeAviso

''' <summary>
''' Instances play two roles: one bound to a connection string runs the queries, and the list method
''' also creates instances as plain rows, each carrying that same connection string.
''' </summary>
Public Class CustosAdicionaisDoLoteSuper
    Public Property Numeracao As Integer
    Public Property Codigo_Lote As String
    Public Property CodigoCustoDoLote As String
    Public Property Codigo_de_contas As String
    Public Property Numero_da_factura As String
    Public Property Comentario As String
    Public Property Designacao As String
    Public Property Preco_Unitario As Double
    Public Property Preco_Total As Double
    Public Property Desconto As Double
    Public Property Quantidade As Integer
    ''' <summary>
    ''' Every method reads this connection string and it is set only in the constructor, so each row
    ''' object built by the list method can itself run queries.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' OleDb binds "?" placeholders by the order in which they are added, not by name, so callers
    ''' must add values in the exact column order of their SQL. A Nothing value is replaced by an
    ''' empty string; boxed numbers are never Nothing, so they pass through unchanged.
    ''' </summary>
    Private Shared Sub ADICIONAR_PARAMETRO(ByVal Comando As OleDb.OleDbCommand, ByVal Valor As Object)
        Comando.Parameters.AddWithValue("?", If(Valor, ""))
    End Sub

    ''' <summary>
    ''' Inserts one cost row and either returns True or lets the database exception propagate,
    ''' because the Try has no Catch.
    ''' </summary>
    Public Function ADICIONAR(ByVal Codigo_Lote50 As String, ByVal Designacao50 As String, ByVal PU50 As Double _
                              , ByVal Quantidade50 As Integer, ByVal Desconto50 As Double _
                              , ByVal Codigo_de_contas50 As String, ByVal Numero_Factura50 As String _
                              , ByVal Comentario50 As String) As Boolean
        Dim ValoresASeremInseridos, Data50_string, Valores2, CamposASeremInseridos, CamposASeremInseridos2, _
            CamposASeremInseridos3, NumeracaoCompleta, StringSQL As String
        Dim CodigoCustoDoLote As String = ""
        Dim tabela As OleDb.OleDbDataReader
        Dim Numeracao As Integer
        Dim C_local01 As New OleDb.OleDbConnection
        Dim ComandosSQL_local01 As New OleDb.OleDbCommand

        ' The same number becomes both the Numeracao column and, as text, the CodigoCustoDoLote
        ' key that EXCLUIR_ITEM deletes by; for example 15 gives Numeracao 15 and code "15".
        Numeracao = BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb03OutrosCustosDeUmLoteSUPER", "Numeracao")
        CodigoCustoDoLote = CStr(Numeracao)
        C_local01.ConnectionString = Me.String_de_conexao_local80 'DEFINIR A STRING DE CONEXAO 
        C_local01.Open() 'ABRIR A CONEXAO

        'CAMPOS QUESITÁVEIS
        CamposASeremInseridos = "Numeracao, CodigoLote, CodigoCustoDoLote, Designacao, PrecoUnitario, Quantidade, Desconto, CodigoDeContas,"
        ' The trailing comma at the end of the first fragment is what joins the two column lists,
        ' and the value fragments are joined the same way; dropping either comma breaks the
        ' statement.
        CamposASeremInseridos2 = "NumeroDaFacturaDeCompra, Comentario"
        NumeracaoCompleta = CamposASeremInseridos + CamposASeremInseridos2

        'VALORES A SEREM INSERIDOS        
        'VALORES
        ValoresASeremInseridos = "?, ?, ?, ?, ?,"
        Valores2 = "?, ?, ?,"
        CamposASeremInseridos3 = "?, ?"
        ' The value fragments hold 5 + 3 + 2 = 10 placeholders, matching the ten columns and the
        ' ten parameters added below.
        Data50_string = ValoresASeremInseridos + Valores2 + CamposASeremInseridos3

        ''INSERIR OS DADOS NA BASE DE DADOS
        StringSQL = "INSERT INTO tb03OutrosCustosDeUmLoteSUPER (" + NumeracaoCompleta + ") VALUES (" + Data50_string + ")"
        ComandosSQL_local01.CommandText = StringSQL
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Numeracao)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Lote50)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CodigoCustoDoLote)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Designacao50)
        ' The unit price and the discount are sent as text made by CStr, which formats them with
        ' the current culture's decimal separator.
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(PU50))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Quantidade50)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Desconto50))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_de_contas50)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Numero_Factura50)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Comentario50)
        ComandosSQL_local01.CommandType = 1 'EM BASE A UTILIZAR SERÁ O TEXTO
        ComandosSQL_local01.Connection = C_local01 ' A CONEXÃO

        'EXECUTAR A INSERÇÃO DOS DADOS 
        Try
            ' ExecuteReader is used to run the INSERT; the Finally block closes the connection and
            ' disposes the command even when the insert fails.
            tabela = ComandosSQL_local01.ExecuteReader 'EXECUTA A QUERY
        Finally
            C_local01.Close() 'FECHAR A CONEXÃO
            ComandosSQL_local01.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Creates a new empty lot for a product, with zero price, quantity and totals and today's
    ''' date, and returns its generated lot code.
    ''' </summary>
    Public Function INICIALIZAR_ESTOQUE11(Codigo_Produto50 As String, Username50 As String, UsuarioMesmo50 As String) As String
        Dim CamposASeremInseridos, CamposASeremInseridos2, CamposASeremInseridos3, _
            CamposASeremInseridos6, StringSQL, NumeracaoCompleta As String
        Dim C_local01 As New OleDb.OleDbConnection
        Dim ComandosSQL_local01 As New OleDb.OleDbCommand
        Dim Novo_codigo, Numeracao10 As Integer
        Dim tabela As OleDb.OleDbDataReader
        Dim Valor0 As Double = 0
        Dim Numero0 As Integer
        Dim UtilizadorActual1 As String = Username50
        Dim CodigoDeCliente1, Historico1 As String
        Dim ValoresASeremInseridos, Data50_string, Valores2 As String
        Dim DiaActual As Date
        Dim Codigo_Lote10, NomeLote10 As String
        Dim Codigo_Produto10 As String = Codigo_Produto50
        Dim UsuarioMesmo20 As String = UsuarioMesmo50

        CodigoDeCliente1 = "0"
        DiaActual = Now.Date()
        Numero0 = 0
        Novo_codigo = 0
        Historico1 = "Inicialização"
        ' The lot code and lot name both come from this number; for example 7 gives "Lt07" and
        ' "Ltote nº 7", and 12 gives "Lt012".
        Numeracao10 = BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb03LoteProdutosSUPER", "Numeracao")

        'CAMPOS QUE NAO VAO ALTERAR
        Codigo_Lote10 = "Lt0" & Numeracao10
        NomeLote10 = "Ltote nº " & Numeracao10

        C_local01.ConnectionString = Me.String_de_conexao_local80 'DEFINIR A STRING DE CONEXAO 
        C_local01.Open() 'ABRIR A CONEXAO

        'CAMPOS QUESITÁVEIS
        CamposASeremInseridos = "Numeracao, CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,Username, QuantidadeInicial,"
        CamposASeremInseridos2 = "Existencia, Historico, DataRegistoDiario, CodigoFornecedor, NomeLote, DataCompra,"
        CamposASeremInseridos3 = "PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario, NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"
        ' Lists 7 + 6 + 7 = 20 columns, in the same order as the values that follow.
        NumeracaoCompleta = CamposASeremInseridos + CamposASeremInseridos2 + CamposASeremInseridos3

        'VALORES A SEREM INSERIDOS        
        'VALORES
        ValoresASeremInseridos = "?, ?, ?, ?,"
        Data50_string = "?, ?, ?, ?,"
        Valores2 = "?, ?, ?, ?,"
        ' Together with the fragments above there are 19 placeholders plus the literal 'Vazio',
        ' which lands in the 17th column, NumeroDaFactura. That is why 19 parameters are added,
        ' with none for the invoice number.
        CamposASeremInseridos6 = "?, ?, ?, ?, 'Vazio', ?, ?, ?"

        Dim Data50_string2 As String = ValoresASeremInseridos + Data50_string + Valores2 + CamposASeremInseridos6

        'INSERIR OS DADOS NA BASE DE DADOS
        StringSQL = "INSERT INTO tb03LoteProdutosSUPER (" + NumeracaoCompleta + ") VALUES (" + Data50_string2 + ")"
        ComandosSQL_local01.CommandText = StringSQL
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Numeracao10)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Lote10)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Produto10)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Valor0))
        ' Today's date goes, as text, into DataExpiracao here, into DataRegistoDiario and into
        ' DataCompra. The zeros around it fill PrecoCompraUnitario, QuantidadeInicial and
        ' Existencia, and CodigoFornecedor gets "0".
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(DiaActual))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, UtilizadorActual1)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Numero0))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Novo_codigo))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Historico1)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(DiaActual))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CodigoDeCliente1)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, NomeLote10)
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(DiaActual))
        ' These five zeros fill PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,
        ' CustosGeraisTotal and CustosDeArmazemTotal, skipping the invoice column already set to
        ' 'Vazio'.
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Valor0))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Valor0))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Valor0))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Valor0))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, CStr(Valor0))
        ADICIONAR_PARAMETRO(ComandosSQL_local01, UsuarioMesmo20)
        ComandosSQL_local01.CommandType = 1 'EM BASE A UTILIZAR SERÁ O TEXTO
        ComandosSQL_local01.Connection = C_local01 ' A CONEXÃO

        'EXECUTAR A INSERÇÃO DOS DADOS 
        tabela = ComandosSQL_local01.ExecuteReader 'EXECUTA A QUERY
        C_local01.Close() 'FECHAR A CONEXÃO

        Return Codigo_Lote10
    End Function

    ''' <summary>
    ''' Deletes every cost row whose CodigoCustoDoLote matches and reports whether at least one row
    ''' was removed.
    ''' </summary>
    Public Function EXCLUIR_ITEM(ByVal Codigo_Custo50 As String) As Boolean
        Dim DeleteComeString As String
        Dim C_local01 As New OleDb.OleDbConnection
        Dim ComandosSQL_local01 As New OleDb.OleDbCommand
        Dim tabela As OleDb.OleDbDataReader
        Dim NumeroDeLinhasAlteradas As Integer

        C_local01.ConnectionString = Me.String_de_conexao_local80 'DEFINIR A STRING DE CONEXAO 
        C_local01.Open() 'ABRIR A CONEXAO
        DeleteComeString = "DELETE FROM tb03OutrosCustosDeUmLoteSUPER WHERE CodigoCustoDoLote = ?"
        ComandosSQL_local01.CommandText = DeleteComeString
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Custo50)
        ComandosSQL_local01.CommandType = 1
        ComandosSQL_local01.Connection = C_local01
        tabela = ComandosSQL_local01.ExecuteReader
        ' For a DELETE run through a reader, RecordsAffected is the number of rows deleted, so an
        ' unknown code gives 0 and the method returns False.
        NumeroDeLinhasAlteradas = tabela.RecordsAffected
        C_local01.Close() 'FECHAR A CONEXÃO

        If NumeroDeLinhasAlteradas < 1 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns the cost rows of one lot, in the order the database hands them back, as new objects;
    ''' if nothing matches, the list is empty.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_Lote50 As String) As List(Of CustosAdicionaisDoLoteSuper)
        Dim SelectComeString, NumeracaoCompleta, CamposASeremInseridos, CamposASeremInseridos2, CriterioDeSelecao As String
        Dim C_local01 As New OleDb.OleDbConnection
        Dim ComandosSQL_local01 As New OleDb.OleDbCommand
        Dim tabela As OleDb.OleDbDataReader
        Dim Lista As List(Of CustosAdicionaisDoLoteSuper)
        Dim Cont As Integer
        Dim FacturacaoTemp As CustosAdicionaisDoLoteSuper

        C_local01.ConnectionString = Me.String_de_conexao_local80 'DEFINIR A STRING DE CONEXAO 
        C_local01.Open() 'ABRIR A CONEXAO

        CamposASeremInseridos = "CodigoLote, CodigoCustoDoLote, Designacao, PrecoUnitario, Quantidade, Desconto, CodigoDeContas,"
        CamposASeremInseridos2 = "NumeroDaFacturaDeCompra, Comentario"
        NumeracaoCompleta = CamposASeremInseridos + CamposASeremInseridos2
        CriterioDeSelecao = " WHERE CodigoLote = ?"
        SelectComeString = "SELECT " + NumeracaoCompleta + " FROM tb03OutrosCustosDeUmLoteSUPER" + CriterioDeSelecao + ""
        ComandosSQL_local01.CommandText = SelectComeString
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Lote50)
        ComandosSQL_local01.CommandType = 1
        ComandosSQL_local01.Connection = C_local01
        tabela = ComandosSQL_local01.ExecuteReader

        Lista = New List(Of CustosAdicionaisDoLoteSuper)
        Cont = 0

        While tabela.Read
            FacturacaoTemp = New CustosAdicionaisDoLoteSuper(Me.String_de_conexao_local80)
            ' Numeracao holds the row's 0-based position in this result, not the database
            ' Numeracao column, which is not selected.
            FacturacaoTemp.Numeracao = Cont
            ' The Item indexes follow the order of the SELECT column list, so reordering that list
            ' means renumbering these lines.
            FacturacaoTemp.Codigo_Lote = tabela.Item(0)
            FacturacaoTemp.CodigoCustoDoLote = tabela.Item(1)
            FacturacaoTemp.Designacao = tabela.Item(2)
            FacturacaoTemp.Preco_Unitario = tabela.Item(3)
            FacturacaoTemp.Quantidade = tabela.Item(4)
            FacturacaoTemp.Desconto = tabela.Item(5)
            FacturacaoTemp.Codigo_de_contas = tabela.Item(6)
            FacturacaoTemp.Numero_da_factura = tabela.Item(7)
            FacturacaoTemp.Comentario = tabela.Item(8)
            ''CAMPOS CALCULADOS
            FacturacaoTemp.Preco_Total = (FacturacaoTemp.Preco_Unitario * FacturacaoTemp.Quantidade) - FacturacaoTemp.Desconto

            Lista.Add(FacturacaoTemp)
            Cont += 1
        End While

        C_local01.Close() 'FECHAR A CONEXÃO
        Return Lista
    End Function
    ''' <summary>
    ''' Returns the sum of unit price times quantity minus discount over all of a lot's cost rows,
    ''' or 0 when the lot has none.
    ''' </summary>
    Public Function BUSCAR_CUSTO_ADICIONAL_TOTAL(ByVal Codigo_Lote50 As String) As Double
        ' The count check opens and closes its own connection before the summing query opens a
        ' second one.
        Dim ExistemCustos As Double = EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE(Codigo_Lote50)
        If ExistemCustos = True Then
            Dim SelectComeString, CamposASeremInseridos, CriterioDeSelecao As String
            Dim C_local01 As New OleDb.OleDbConnection
            Dim ComandosSQL_local01 As New OleDb.OleDbCommand
            Dim tabela As OleDb.OleDbDataReader
            Dim Lista As List(Of CustosAdicionaisDoLoteSuper)
            Dim Preço1, PUnitario, Quant, Desc As Double
            C_local01.ConnectionString = Me.String_de_conexao_local80 'DEFINIR A STRING DE CONEXAO 
            C_local01.Open() 'ABRIR A CONEXAO

            CamposASeremInseridos = "PrecoUnitario, Quantidade, Desconto"
            CriterioDeSelecao = " where CodigoLote = ?"
            SelectComeString = "SELECT " + CamposASeremInseridos + " FROM tb03OutrosCustosDeUmLoteSUPER" + CriterioDeSelecao + ""
            ComandosSQL_local01.CommandText = SelectComeString
            ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Lote50)
            ComandosSQL_local01.CommandType = 1
            ComandosSQL_local01.Connection = C_local01
            tabela = ComandosSQL_local01.ExecuteReader
            Lista = New List(Of CustosAdicionaisDoLoteSuper)
            Dim CustoTemp As Double = 0
            While tabela.Read
                PUnitario = tabela.Item(0)
                Quant = tabela.Item(1)
                Desc = tabela.Item(2)
                ' Adding the negated discount is the same as subtracting it; for example rows (10,
                ' 3, 2) and (5, 2, 0) give 28 + 10 = 38.
                Preço1 = (PUnitario * Quant) + (-Desc)
                CustoTemp = CustoTemp + Preço1
            End While
            C_local01.Close() 'FECHAR A CONEXÃO
            Return CustoTemp
        End If
        Return 0
    End Function
    Public Function EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE(ByVal Codigo_Lote50 As String) As Boolean
        Dim SelectComeString, CriterioDeSelecao As String
        Dim C_local01 As New OleDb.OleDbConnection
        Dim ComandosSQL_local01 As New OleDb.OleDbCommand
        Dim tabela As OleDb.OleDbDataReader
        Dim NumeroDeRegistos As Integer

        C_local01.ConnectionString = Me.String_de_conexao_local80 'DEFINIR A STRING DE CONEXAO 
        C_local01.Open() 'ABRIR A CONEXAO

        CriterioDeSelecao = " WHERE CodigoLote = ?"
        ' A COUNT query with no GROUP BY returns exactly one row even when nothing matches, so a
        ' single Read followed by Item(0) always finds a value, 0 when the lot has no costs.
        SelectComeString = "SELECT count(CodigoLote) FROM tb03OutrosCustosDeUmLoteSUPER" + CriterioDeSelecao + ""

        ComandosSQL_local01.CommandText = SelectComeString
        ADICIONAR_PARAMETRO(ComandosSQL_local01, Codigo_Lote50)
        ComandosSQL_local01.CommandType = 1 'EM BASE A UTILIZAR SERÁ O TEXTO
        ComandosSQL_local01.Connection = C_local01
        tabela = ComandosSQL_local01.ExecuteReader 'EXECUTA A QUERY
        tabela.Read()
        NumeroDeRegistos = tabela.Item(0)

        C_local01.Close()  'FECHAR A CONEXÃO
        If NumeroDeRegistos > 0 Then
            Return True
        End If
        Return False
    End Function
End Class
