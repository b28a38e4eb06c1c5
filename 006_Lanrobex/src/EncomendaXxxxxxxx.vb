' Stores and reads orders in the tb03Encomendas table over OleDb. Each database method opens its
' own connection from the string given to the constructor and closes it before returning normally.
' ADICIONAR_VENDA_INICIALIZADA inserts a row holding a number and code and mostly zero amounts.
' CONFIRMAR_ADIANTAMENTO_DA_ENCOMENDA then fills in the client, amounts and dates, reads the row
' back through BUSCAR_UMA_VENDA, and can post the till and bank advance through Gastos.ADICIONAR.
' Later single-column updates mark the row cancelled, confirmed or turned into a sale, matching on
' CodigoEncomenda. The read methods map columns by position into instances of this class and
' derive totals, balance, change and the amount in words.
Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' One instance is both an order record and a data gateway. Every instance returned by the read
''' methods is built with the same connection string, so it can run further queries itself.
''' </summary>
Public Class EncomendaXxxxxxxx
    'ENCOMENDAS
    Public Property Numero_venda As Integer 'Este ´e uum numero para a ordern''''''''''''''''
    ''' <summary>
    ''' Filled from the CodigoEncomenda column, which every UPDATE, DELETE and single-row SELECT
    ''' below uses as its WHERE key.
    ''' </summary>
    Public Property Codigo_Encomenda As String 'Este ´e o numero de serie*****************
    Public Property Codigo_Caixa As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property Apelido_Cliente As String
    Public Property Data_Encomenda As Date
    Public Property Username As String
    ''' <summary>
    ''' Read from the ModalidadedePagamento column. The insert stores 'Vazio' there, and only
    ''' CONFIRMAR_ADIANTAMENTO_DA_ENCOMENDA writes a caller-supplied value.
    ''' </summary>
    Public Property ModalidadePagamento As String 'PODERAO SER: DINHEIRO, CARTAO, ESPECIE'''''''
    Public Property AnoEconomico As Integer

    'PREOCO VENDA..................
    Public Property Valor_Total_Com_imposto1 As Double
    ''' <summary>
    ''' Derived as Valor_Total_Com_imposto1 minus Valor_Desconto1. It is never read straight from a
    ''' column.
    ''' </summary>
    Public Property Valor_Liquido1 As Double
    ''' <summary>
    ''' Text produced by NumeroPorExtenso.CONVERTER_PARA_EXTENSO_AOA from Valor_Liquido1, so it
    ''' changes whenever the net value does.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Entregue1 As Double
    ''' <summary>
    ''' Valor_Entregue1 minus Valor_Liquido1. It comes out negative when less was handed over than
    ''' the net value, for example 5000 against 11400 gives -6400.
    ''' </summary>
    Public Property Valor_Troco1 As Double


    'EXTRA 
    Public Property Valor_Desconto1 As Double = 0
    Public Property Valor_Concluido_Cliente As Double = 0
    ''' <summary>
    ''' BUSCAR_UMA_VENDA overwrites this with the computed balance. LISTAR_VENDAS_DE_UM_PERIODO
    ''' keeps the stored AdiantadoNoCliente value instead, so the same order can show different
    ''' figures depending on which method loaded it.
    ''' </summary>
    Public Property Valor_adiantado_Cliente As Double = 0


    'VALORES QUE CONCORREM PARA O FECHO DE CAIXA
    Public Property Custo_M_Vendida As Double = 0
    Public Property Valor_Adiantado_caixa As Double = 0
    Public Property Valor_Adiantado_banco As Double = 0
    ''' <summary>
    ''' Sum of the till and bank advances only. The amount left on the client's account is not part
    ''' of it.
    ''' </summary>
    Public Property Valor_Adiantado_Total As Double = 0
    Public Property Valor_Concluido_Caixa As Double = 0
    Public Property Valor_Concluido_Banco As Double = 0
    ''' <summary>
    ''' Only BUSCAR_UMA_VENDA computes this sum. Objects built by LISTAR_VENDAS_DE_UM_PERIODO keep
    ''' the default 0 here.
    ''' </summary>
    Public Property Valor_Concluido_Total As Double = 0

    Public Property Valor_Total_Sem_imposto1 As Double
    Public Property Valor_Imposto1 As Double

    ''' <summary>
    ''' The insert fills Hora and Minuto from the clock at the moment of insertion, not from
    ''' Data_Encomenda50.
    ''' </summary>
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer

    ''' <summary>
    ''' Set once by the constructor and handed to every instance this class creates, so all of them
    ''' work against the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    'FAZER VENDA
    Public Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal Ano_Economico50 As Integer, ByVal CodigoCliente50 As String, ByVal Nome_Cliente50 As String, ByVal Data_Encomenda50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal EhPadrao50 As Boolean) As String
        ' When EhPadrao50 is True the numbering lookup is skipped. The row is then inserted with
        ' Numeracao 0 and code "0", and "0" is what the method returns.
        Dim Numero_Registo_Por_Usuario1 As Integer = 0
        Dim Numero_Registo_Por_Usuario_Mais_Codigo_Caixa As String = "0"


        'CODIGO DE REGISTRO POR CAIXA ------------------------------------------------------------------------
        If EhPadrao50 = False Then
            ' Asks Buscas.BUSCAR_NOVA_NUMERACAO for the value to use in the Numeracao column of
            ' tb03Encomendas. The method does not check that value itself.
            Numero_Registo_Por_Usuario1 = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03Encomendas", "Numeracao")
            ' The order code is "0" followed by the number, so 37 becomes "037". The caixa code is
            ' not part of it.
            Numero_Registo_Por_Usuario_Mais_Codigo_Caixa = "0" & Numero_Registo_Por_Usuario1
        End If


        '---------------------------------------------------------------------------------------------------------------------------------------------------

        Dim ConexaoParaGuardar As New OleDbConnection
        Dim ComandoParaGuardar As New OleDbCommand
        ConexaoParaGuardar.ConnectionString = String_de_conexao_local80
        ConexaoParaGuardar.Open()

        ' The 33 column names spread over Campos01 to Campos08 must stay in the same order and
        ' count as the 33 values in Valores01 to Valores08. Each piece ends in a comma except the
        ' last, because the pieces are joined with no separator.
        Dim Campos01 As String = "Numeracao, CodigoEncomenda, CodigoCaixa, CodigoCliente,"
        Dim Campos02 As String = "NomeCliente, ValorEncomenda, DataRegistoDiario, PrazoEmDias,"
        Dim Campos03 As String = "Username, AdiantadoNaCaixa, AdiantadoNoBanco, AdiantadoNoCliente, ConcluidoNaCaixa, ConcluidoNoBanco, ConcluidoNoCliente,"
        Dim Campos04 As String = "DescontoFinanceiro, AnoEconomico, ValorEntregueNoAdiantamento,"
        Dim Campos05 As String = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV,"
        Dim Campos06 As String = "ImpostoDeConsumo, Hora, Minuto, EstadoDoDocumento,"
        Dim Campos07 As String = "LancadaNaTesouraria, JaEhVenda, CodigoDaVenda, DataEntragaPrevista,"
        Dim Campos08 As String = "DataEntregaReal, ModalidadedePagamento, UsuarioMesmo"

        ' The number and the code are spliced into the SQL as literals. The five ? marks, in
        ' order, stand for caixa code, client code, client name, Username and UsuarioMesmo.
        Dim Valores01 = "" & Numero_Registo_Por_Usuario1 & ", '" & Numero_Registo_Por_Usuario_Mais_Codigo_Caixa & "', ?, ?,"
        ' The Date is written inside quotes using its default string form. ValorEncomenda and
        ' PrazoEmDias start at zero until CONFIRMAR_ADIANTAMENTO_DA_ENCOMENDA sets them.
        Dim Valores02 = "?, '0', '" & Data_Encomenda50 & "', 0,"
        Dim Valores03 = "?, '0', '0', '0', '0', '0', '0',"
        Dim Valores04 = "'0', " & Ano_Economico50 & ", '0',"
        Dim Valores05 = "'0', 0, False, '0',"
        ' EstadoDoDocumento starts as 'N'. The read methods treat only 'A' as set when they
        ' compute their Estado local.
        Dim Valores06 = "'0', " & Now.Hour & ", " & Now.Minute & ", 'N',"
        ' Both the expected and the real delivery dates start as the order date. CodigoDaVenda
        ' starts as 'Vazio' until AGORA_ESSA_ENCOMENDA_JA_EH_VENDA replaces it.
        Dim Valores07 = "False, False, 'Vazio', '" & Data_Encomenda50 & "',"
        Dim Valores08 = "'" & Data_Encomenda50 & "', 'Vazio', ?"

        Dim CamposFinal = Campos01 & Campos02 & Campos03 & Campos04 & Campos05 & Campos06 & Campos07 & Campos08
        Dim ValoresFinal = Valores01 & Valores02 & Valores03 & Valores04 & Valores05 & Valores06 & Valores07 & Valores08

        Dim Comando As String = "INSERT INTO tb03Encomendas (" & CamposFinal & ") VALUES (" & ValoresFinal & ")"

        ComandoParaGuardar.CommandText = Comando
        ComandoParaGuardar.CommandType = CommandType.Text
        ComandoParaGuardar.Connection = ConexaoParaGuardar
        ' OleDb binds ? markers by position, not by name, so these five AddWithValue calls must
        ' follow the order of the ? marks in Valores01 to Valores08. If(x, "") sends an empty
        ' string in place of Nothing.
        ComandoParaGuardar.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))
        ComandoParaGuardar.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
        ComandoParaGuardar.Parameters.AddWithValue("?", If(Nome_Cliente50, ""))
        ComandoParaGuardar.Parameters.AddWithValue("?", If(Username50, ""))
        ComandoParaGuardar.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        Dim Leitor = ComandoParaGuardar.ExecuteReader
        ' Closing the connection also ends the reader that ExecuteReader opened for the INSERT.
        ConexaoParaGuardar.Close()


        ' The caller gets the text code, not the integer number, and uses it as the
        ' CodigoEncomenda key for the later updates.
        Return Numero_Registo_Por_Usuario_Mais_Codigo_Caixa

    End Function

    Public Function CONFIRMAR_ADIANTAMENTO_DA_ENCOMENDA(ByVal CodigoCaixaInd50 As String, ByVal Codigo_Encomenda50 As String, ByVal Novo_codigo_do_Cliente50 As String, ByVal Apelido_do_Cliente50 As String, ByVal Valor_da_Encomenda50 As Double, ByVal Adiantado_Caixa50 As Double, ByVal Adiantado_Banco50 As Double, ByVal Adiantado_A_prazo50 As Double, ByVal Valor_Entregue50 As Double, ByVal Data_Entrega50 As Date, ByVal Prazo_Em_Dias50 As Integer, ByVal Modalidade_Pagamento50 As String, ByVal LancarTodaEncomenda50 As Boolean) As Boolean
        ' Rewrites the client, amounts, due date and payment mode of one order. Only when exactly
        ' one row changed does it read the row back and, if LancarTodaEncomenda50 is True, post
        ' the advance through Gastos.ADICIONAR.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        '---------------------------------------------------------------------

        Dim Campos1 As String = "CodigoCliente = ?, NomeCliente = ?,"
        ' The Double amounts are written as quoted text in their default string form, while
        ' PrazoEmDias goes in unquoted as an integer.
        Dim Campos2 As String = " ValorEncomenda = '" & Valor_da_Encomenda50 & "', PrazoEmDias = " & Prazo_Em_Dias50 & ", AdiantadoNaCaixa = '" & Adiantado_Caixa50 & "',"
        Dim Campos3 As String = "AdiantadoNoBanco = '" & Adiantado_Banco50 & "', AdiantadoNoCliente = '" & Adiantado_A_prazo50 & "', ValorEntregueNoAdiantamento = '" & Valor_Entregue50 & "',"
        ' The three ? marks in the SET list are followed by the one in the WHERE clause. The
        ' AddWithValue calls below must keep that order: client code, client name, payment mode,
        ' then order code.
        Dim Campos4 As String = "DataEntragaPrevista = '" & Data_Entrega50 & "', ModalidadedePagamento = ?"

        '-------------------------------------------------------------
        Dim CamposDaLinha1 As String = ""
        Dim CamposDaLinha2 As String = ""
        '-------------------------------------------------------------
        Dim CamposFinal = Campos1 & Campos2 & Campos3 & Campos4 & CamposDaLinha1 & CamposDaLinha2

        Dim Comando_SQL As String = "UPDATE tb03Encomendas SET " & CamposFinal & " WHERE CodigoEncomenda = ?"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Novo_codigo_do_Cliente50, ""))
        ' Apelido_do_Cliente50 is stored in the NomeCliente column. BUSCAR_UMA_VENDA later reads
        ' that column back into Apelido_Cliente.
        comando.Parameters.AddWithValue("?", If(Apelido_do_Cliente50, ""))
        comando.Parameters.AddWithValue("?", If(Modalidade_Pagamento50, ""))
        comando.Parameters.AddWithValue("?", If(Codigo_Encomenda50, ""))
        Dim leitor = comando.ExecuteReader()

        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed. That count decides the result below.
        Dim Numero_de_linhas_actualizadas As Integer = leitor.RecordsAffected ' Retorna o numero de linhas onde foram feitas alteraçoes

        ' The read-back runs through OxoColecta, a separate instance with the same connection
        ' string, and the posting runs through Gastos.
        Dim OxoColecta = New EncomendaXxxxxxxx(String_de_conexao_local80)
        Dim OxoConta = New Gastos(String_de_conexao_local80)

        ' The connection is closed before the read-back because BUSCAR_UMA_VENDA opens a
        ' connection of its own.
        conexao.Close()
        ' If the code matched no row, or matched more than one, the method returns False and posts
        ' nothing.
        If Numero_de_linhas_actualizadas = 1 Then
            Dim Encomendda01 = New EncomendaXxxxxxxx(String_de_conexao_local80)
            ' The instance created just above is replaced by the freshly read row, so the posting
            ' uses the stored caixa code and Username rather than the arguments.
            Encomendda01 = OxoColecta.BUSCAR_UMA_VENDA(Codigo_Encomenda50)

            Dim RefHistoricoJustificativo = "Enco"

            Dim Codigo_Movimento = Codigo_Encomenda50
            ' The order's stored Username is what Gastos.ADICIONAR receives as CodigoConta.
            Dim CodigoConta As String = Encomendda01.Username
            Dim CodigoCliente As String = Encomendda01.Codigo_Cliente
            ' The movement is dated today, not with the order date or the expected delivery date.
            Dim DataMov As Date = Now.Date.Date
            Dim Descricao_Movimento = "Encomenda (" & Codigo_Encomenda50 & ")"

            Dim Valor_Movimento As Double
            Dim EhRececaoParcial As Boolean
            Dim ValorDeReccepcao As String


            ' When the flag is False nothing is posted, yet the method still returns True because
            ' the update itself succeeded.
            If LancarTodaEncomenda50 = True Then
                ValorDeReccepcao = "0"
                Dim PrimeiroNumMovimento = "Enco1"
                Dim TipoDeMovimentoJustificativo As String = "Receita"
                ' Only the till and bank parts are posted. For example, 3000 at the till and 2000
                ' at the bank give a movement of 5000, and Adiantado_A_prazo50 is left out.
                Valor_Movimento = Adiantado_Caixa50 + Adiantado_Banco50
                EhRececaoParcial = False
                Dim CodigoArbitario = "0"

                ' The stored caixa code comes before CodigoCaixaInd50, and the bank amount is
                ' passed before the till amount. Changing Gastos.ADICIONAR's parameter order would
                ' silently swap them.
                OxoConta.ADICIONAR(Encomendda01.Codigo_Caixa, CodigoCaixaInd50, ValorDeReccepcao, Codigo_Movimento, Valor_Movimento, DataMov, CodigoConta, Adiantado_Banco50, Adiantado_Caixa50, Descricao_Movimento, PrimeiroNumMovimento, TipoDeMovimentoJustificativo, False, EhRececaoParcial, CodigoArbitario)
            End If

            Return True
        Else
            Return False
        End If

    End Function
    Public Shared Function FINALIZAR_ENCOMENDA1(ByVal Codigo_Encomenda50 As String, ByVal Valor_Caixa50 As Double, ByVal Valor_Banco50 As Double, ByVal Valor_Pazo50 As Double, ByVal Desconto50 As Double, ByVal CMV50 As Double, ByVal Imposto50 As Double, ByVal Data_Entrega50 As Date, ByVal Taxa_Juros50 As Double, ByVal Prazo_Pagamento50 As Integer, ByVal Prestacoes50 As Integer) As Boolean
    End Function

    Public Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal Codigo_Venda50 As String) As Boolean
        ' Marks the order as cancelled by setting Anulada to True. Unlike
        ' EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA1, the row stays in the table.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        '---------------------------------------------------------------------

        Dim Comando_SQL As String = "UPDATE tb03Encomendas SET Anulada = True WHERE CodigoEncomenda = ?"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Dim leitor = comando.ExecuteReader()

        Dim Numero_de_linhas_actualizadas As Integer = leitor.RecordsAffected ' Retorna o numero de linhas onde foram feitas alteraçoes
        conexao.Close()

        ' True only when exactly one row carried the code. An unknown code gives 0 changed rows
        ' and returns False.
        If Numero_de_linhas_actualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function CONFIRMADA_QUE_JA_TEM_TODOS_SEUS_PRODUTOS(ByVal Codigo_eNCOMENDA50 As String) As Boolean
        ' Sets Confirmada to True. The insert stores it as False, and nothing in this class sets
        ' it back to False.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        '---------------------------------------------------------------------

        Dim Comando_SQL As String = "UPDATE tb03Encomendas SET Confirmada = True WHERE CodigoEncomenda = ?"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_eNCOMENDA50, ""))
        Dim leitor = comando.ExecuteReader()
        Dim Numero_de_linhas_actualizadas As Integer = leitor.RecordsAffected ' Retorna o numero de linhas onde foram feitas alteraçoes
        conexao.Close()

        '---------------------------------------------------------------------------------------------

        If Numero_de_linhas_actualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function AGORA_ESSA_ENCOMENDA_JA_EH_VENDA(ByVal Codigo_Encomenda50 As String, ByVal Codigo_da_Factura_da_tabela_vendas50 As String) As Boolean
        ' Links the order to a sale by setting JaEhVenda to True and storing the sale code in
        ' CodigoDaVenda, which replaces the 'Vazio' written at insert time.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        '---------------------------------------------------------------------

        Dim Campos As String = "JaEhVenda = True, CodigoDaVenda = ?"


        Dim Comando_SQL As String = "UPDATE tb03Encomendas SET " & Campos & " WHERE CodigoEncomenda = ?"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' The sale code binds first because its ? comes in the SET list, ahead of the order code
        ' in the WHERE clause.
        comando.Parameters.AddWithValue("?", If(Codigo_da_Factura_da_tabela_vendas50, ""))
        comando.Parameters.AddWithValue("?", If(Codigo_Encomenda50, ""))
        Dim leitor = comando.ExecuteReader()
        Dim Numero_de_linhas_actualizadas As Integer = leitor.RecordsAffected ' Retorna o numero de linhas onde foram feitas alteraçoes
        conexao.Close()

        '---------------------------------------------------------------------------------------------

        If Numero_de_linhas_actualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ESTA_ENCOMENDA_TEM_ESTOQUE_DISPONIVEL(ByVal Codigo_Encomenda50 As String) As String
        ' Checks each detail line of the order that is not yet fully delivered against current
        ' stock. If no such line exists, the loop never runs and the result is True.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        '---------------------------------------------------------------------

        Dim Campos = "D.CodigoItemEncomenda, D.CodigoProduto, D.Quantidade, QuantidadeEfectivada"
        ' Joins the order, its detail lines and the products. A detail line whose product has no
        ' row in tb03Produtos is therefore left out of the check, and lines already fully
        ' delivered are filtered out by the last condition.
        Dim Criterio = " WHERE V.CodigoEncomenda = D.CodigoEncomenda and D.CodigoProduto = P.CodigoProduto" &
        " AND V.CodigoEncomenda = ? and D.Quantidade > D.QuantidadeEfectivada"
        Dim Tabelas = "tb03Encomendas as V, tb03Produtos as P, tb03DetalheEncomendas as D"

        Dim Comando_SQL As String = "SELECT " & Campos & " FROM " & Tabelas & "" & Criterio & ""

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Encomenda50, ""))
        Dim leitor = comando.ExecuteReader()
        Dim X = New LoteEstoque(String_de_conexao_local80)

        Dim Produto_Que_Tem_Estoquem As Double = 0
        Dim Produto_Que_Nao_Tem_Estoquem As Double = 0

        Do While leitor.Read = True

            Dim CodigoDetalhe As String = leitor.GetString(0)
            Dim CodigoProduto As String = leitor.GetString(1)
            Dim Quantidade As Integer = leitor.GetInt32(2)
            Dim QuantidadeEfectivada As Double = leitor(3)
            ' Subtracting a Double and storing the result in an Integer rounds it. For example, 10
            ' - 4 gives 6, and 10 - 2.5 gives 7.5, which rounds to even and becomes 8.
            Dim QuantidadeFaltante As Integer = Quantidade - QuantidadeEfectivada

            ' LoteEstoque.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA is called
            ' once per line. Two lines for the same product are each compared with the whole stock
            ' on their own, not with their combined need.
            Dim QuantidadeNoEstoque As Integer = X.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(CodigoProduto)

            ' Stock must be at least the missing quantity, so 5 in stock against 5
            ' missing counts as available.
            If QuantidadeNoEstoque >= QuantidadeFaltante Then
                Produto_Que_Tem_Estoquem += 1
            Else
                Produto_Que_Nao_Tem_Estoquem += 1
            End If

        Loop

        conexao.Close()

        ' A single line short of stock is enough to make the result False.
        ' Produto_Que_Tem_Estoquem is counted but does not affect what is returned.
        Return (Produto_Que_Nao_Tem_Estoquem <= 0)

    End Function

    Public Function QUANTOS_ITENS_DE_PRODUTO_FALTAM_NESTA_ENCOMENDA(ByVal Codigo_Encomenda50 As String) As Integer
        ' Counts the detail lines whose Quantidade is still above QuantidadeEfectivada. COUNT
        ' always returns one row, so the Read call finds a value, which is 0 when nothing is
        ' missing.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        '---------------------------------------------------------------------
        Dim Criterio = " WHERE Quantidade > QuantidadeEfectivada AND CodigoEncomenda = ?"
        Dim Comando_SQL As String = "SELECT COUNT(CodigoItemEncomenda) FROM tb03DetalheEncomendas" & Criterio & ""


        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Encomenda50, ""))
        Dim leitor = comando.ExecuteReader
        leitor.Read()
        Dim Itens_faltantes As Integer = leitor(0)
        conexao.Close()

        Return Itens_faltantes

    End Function

    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA1(ByVal Codigo_Encomenda50 As String) As Boolean
        ' Deletes only the tb03Encomendas row. Rows in tb03DetalheEncomendas are not touched by
        ' this statement.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Dim Comando_SQL As String = "DELETE FROM tb03Encomendas WHERE CodigoEncomenda = ?"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Encomenda50, ""))
        Dim leitor = comando.ExecuteReader()

        Dim Numero_de_linhas_actualizadas As Integer = leitor.RecordsAffected ' Retorna o numero de linhas onde foram feitas alteraçoes
        conexao.Close()
        If Numero_de_linhas_actualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function BUSCAR_UMA_VENDA(ByVal CodigoVenda50 As String) As EncomendaXxxxxxxx
        ' Loads one order by code. The reader indexes 0 to 30 depend on the exact column order in
        ' Campos01 to Campos08, so inserting a column shifts every later assignment. An unknown
        ' code leaves Read without a row, and the first leitor(0) raises an exception.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Campos01 As String = "Numeracao, CodigoEncomenda, CodigoCaixa, CodigoCliente,"
        Dim Campos02 As String = "NomeCliente, ValorEncomenda, DataRegistoDiario, Username,"
        Dim Campos03 As String = "AdiantadoNaCaixa, AdiantadoNoBanco, AdiantadoNoCliente, ConcluidoNaCaixa, ConcluidoNoBanco,"
        Dim Campos04 As String = "ConcluidoNoCliente,"
        Dim Campos05 As String = "DescontoFinanceiro, AnoEconomico, ValorEntregueNoAdiantamento, TaxaJuros,"
        Dim Campos06 As String = "NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Dim Campos07 As String = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, "
        Dim Campos08 As String = "JaEhVenda, CodigoDaVenda, DataEntragaPrevista, DataEntregaReal, ModalidadedePagamento"

        Dim CamposFinal = Campos01 & Campos02 & Campos03 & Campos04 & Campos05 & Campos06 & Campos07 & Campos08

        Dim Comando_SQL As String = "SELECT " & CamposFinal & " FROM tb03Encomendas WHERE CodigoEncomenda = ?"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Dim leitor = comando.ExecuteReader
        leitor.Read()

        Dim VendaActual = New EncomendaXxxxxxxx(String_de_conexao_local80)

        VendaActual.Numero_venda = leitor(0)
        VendaActual.Codigo_Encomenda = leitor(1)
        VendaActual.Codigo_Caixa = leitor(2)
        VendaActual.Codigo_Cliente = leitor(3)
        ' The NomeCliente column goes into Apelido_Cliente, while Nome_Cliente gets the fixed text
        ' "----".
        VendaActual.Apelido_Cliente = leitor(4)
        VendaActual.Nome_Cliente = "----"
        ' ValorEncomenda is taken as the amount before tax. The tax read at index 21 is added to
        ' it further down.
        VendaActual.Valor_Total_Sem_imposto1 = leitor(5)
        VendaActual.Data_Encomenda = leitor(6)
        VendaActual.Username = leitor(7)
        VendaActual.Valor_Adiantado_caixa = leitor(8)

        VendaActual.Valor_Adiantado_banco = leitor(9)
        VendaActual.Valor_adiantado_Cliente = leitor(10)
        VendaActual.Valor_Adiantado_Total = VendaActual.Valor_Adiantado_caixa + VendaActual.Valor_Adiantado_banco
        VendaActual.Valor_Concluido_Caixa = leitor(11)
        VendaActual.Valor_Concluido_Banco = leitor(12)
        VendaActual.Valor_Concluido_Total = VendaActual.Valor_Concluido_Caixa + VendaActual.Valor_Concluido_Banco
        VendaActual.Valor_Concluido_Cliente = leitor(13)
        VendaActual.Valor_Desconto1 = leitor(14)

        VendaActual.AnoEconomico = leitor(15)

        VendaActual.Valor_Entregue1 = leitor(16)
        Dim TaxaDeJuro As Double = leitor(17)
        Dim NumerodePrestacoes As Integer = leitor(18)
        Dim Confirmada As Boolean = leitor(19)
        VendaActual.Custo_M_Vendida = leitor(20)
        VendaActual.Valor_Imposto1 = leitor(21)
        VendaActual.Hora_Venda = leitor(22)
        VendaActual.Minuto_Venda = leitor(23)
        Dim EstadoDoDocumento As String = leitor(24)
        Dim Estado As Boolean = EstadoDoDocumento = "A"
        Dim LancadaNaTesouraria As Boolean = leitor(25)
        Dim JaEhVenda As Boolean = leitor(26)
        Dim CodigoDaVenda As String = leitor(27)
        Dim Data_de_Entrega1 As Date = leitor(28)
        Dim DataDeEntregaReal As Date = leitor(29)


        VendaActual.ModalidadePagamento = leitor(30)

        ' Totals are rebuilt from stored parts. For example, 10000 plus 1400 tax gives 11400, and
        ' a discount of 400 leaves a net value of 11000.
        VendaActual.Valor_Total_Com_imposto1 = VendaActual.Valor_Total_Sem_imposto1 + VendaActual.Valor_Imposto1
        VendaActual.Valor_Liquido1 = VendaActual.Valor_Total_Com_imposto1 - VendaActual.Valor_Desconto1
        ' The value read at index 10 is overwritten with the balance still owed: the net value
        ' after discount minus what was paid at the till and bank. Example: 10000 without tax plus
        ' 1400 tax gives 11400; with no discount, 6000 at the till and 2000 at the bank the client still owes 3400.
        VendaActual.Valor_adiantado_Cliente = VendaActual.Valor_Liquido1 - VendaActual.Valor_Adiantado_Total
        ' With the figures above, 12000 handed over against a net value of 11000 gives 1000 in
        ' change.
        VendaActual.Valor_Troco1 = VendaActual.Valor_Entregue1 - VendaActual.Valor_Liquido1
        Dim Numero_por_extenso01 = New NumeroPorExtenso
        VendaActual.Valor_Liquido_Extenso = Numero_por_extenso01.CONVERTER_PARA_EXTENSO_AOA(VendaActual.Valor_Liquido1)

        conexao.Close()
        Return VendaActual
    End Function
    Public Function BUSCAR_UMA_VENDA_TESTE(ByVal CodigoVenda50 As String) As EncomendaXxxxxxxx

        Dim VendaActual = New EncomendaXxxxxxxx(String_de_conexao_local80)
        VendaActual.Numero_venda = 1
        VendaActual.Codigo_Encomenda = "0"
        VendaActual.Codigo_Caixa = "0"
        ' The integer 0 is converted to the string "0" because Codigo_Cliente is a String.
        VendaActual.Codigo_Cliente = 0
        VendaActual.Apelido_Cliente = "Paulo Ventura"
        VendaActual.Nome_Cliente = "----"
        VendaActual.Valor_Total_Sem_imposto1 = 2000
        VendaActual.Data_Encomenda = Now.Date
        VendaActual.Username = "0"
        VendaActual.Valor_Adiantado_caixa = 0
        VendaActual.Valor_Adiantado_banco = 0
        VendaActual.Valor_adiantado_Cliente = 0
        VendaActual.Valor_Adiantado_Total = VendaActual.Valor_Adiantado_caixa + VendaActual.Valor_Adiantado_banco
        VendaActual.Valor_Concluido_Caixa = 0
        VendaActual.Valor_Concluido_Banco = 0
        VendaActual.Valor_Concluido_Total = VendaActual.Valor_Concluido_Caixa + VendaActual.Valor_Concluido_Banco
        VendaActual.Valor_Concluido_Cliente = 0
        VendaActual.Valor_Desconto1 = 0

        VendaActual.AnoEconomico = Now.Year

        VendaActual.Valor_Entregue1 = 0
        Dim TaxaDeJuro As Double = 1
        Dim NumerodePrestacoes As Integer = 1
        Dim Confirmada As Boolean = True
        VendaActual.Custo_M_Vendida = 0
        VendaActual.Valor_Imposto1 = 0
        VendaActual.Hora_Venda = 0
        VendaActual.Minuto_Venda = 0
        Dim EstadoDoDocumento As String = 0
        Dim Estado As Boolean = False
        Dim LancadaNaTesouraria As Boolean = False
        Dim JaEhVenda As Boolean = False
        Dim CodigoDaVenda = "0"
        Dim Data_de_Entrega1 As Date = Now.Date
        Dim DataDeEntregaReal As Date = Now.Date


        VendaActual.ModalidadePagamento = "Vazio"

        VendaActual.Valor_Total_Com_imposto1 = VendaActual.Valor_Total_Sem_imposto1 + VendaActual.Valor_Imposto1
        VendaActual.Valor_Liquido1 = VendaActual.Valor_Total_Com_imposto1 - VendaActual.Valor_Desconto1
        ' This version uses the total with tax rather than the net value. With 2000, no tax and no
        ' advance, the balance is 2000, the net value is 2000 and the change is 0 - 2000 = -2000.
        VendaActual.Valor_adiantado_Cliente = VendaActual.Valor_Total_Com_imposto1 - VendaActual.Valor_Adiantado_Total
        VendaActual.Valor_Troco1 = VendaActual.Valor_Entregue1 - VendaActual.Valor_Liquido1
        Dim Numero_por_extenso01 = New NumeroPorExtenso
        VendaActual.Valor_Liquido_Extenso = Numero_por_extenso01.CONVERTER_PARA_EXTENSO_AOA(VendaActual.Valor_Liquido1)

        Return VendaActual
    End Function
    Public Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of EncomendaXxxxxxxx)
        ' Lists the orders whose DataRegistoDiario falls between the two dates, both bounds
        ' included. The dates go into the SQL as quoted text and are converted back with CDATE on
        ' both sides of the comparison.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Campos01 As String = "Numeracao, CodigoEncomenda, CodigoCaixa, CodigoCliente,"
        Dim Campos02 As String = "NomeCliente, ValorEncomenda, DataRegistoDiario, Username,"
        Dim Campos03 As String = "AdiantadoNaCaixa, AdiantadoNoBanco, AdiantadoNoCliente, ConcluidoNaCaixa, ConcluidoNoBanco,"
        Dim Campos04 As String = "ConcluidoNoCliente,"
        Dim Campos05 As String = "Desconto, AnoEconomico, ValorEntregueNoAdiantamento, TaxaJuros,"
        Dim Campos06 As String = "NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Dim Campos07 As String = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, "
        Dim Campos08 As String = "JaEhVenda, CodigoDaVenda, DataEntragaPrevista, DataEntregaReal, ModalidadedePagamento"

        Dim CamposFinal = Campos01 & Campos02 & Campos03 & Campos04 & Campos05 & Campos06 & Campos07 & Campos08

        Dim Comando_SQL As String = "SELECT " & CamposFinal & " FROM tb03Encomendas as V WHERE CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim leitor = comando.ExecuteReader
        Dim Lista_das_encomendas = New List(Of EncomendaXxxxxxxx)


        ' Each row becomes a new instance holding the shared connection string. No matching rows
        ' give an empty list, not Nothing.
        Do While leitor.Read

            Dim VendaActual = New EncomendaXxxxxxxx(String_de_conexao_local80)

            VendaActual.Numero_venda = leitor(0)
            VendaActual.Codigo_Encomenda = leitor(1)
            VendaActual.Codigo_Caixa = leitor(2)
            VendaActual.Codigo_Cliente = leitor(3)
            VendaActual.Apelido_Cliente = leitor(4)
            VendaActual.Nome_Cliente = "----"
            VendaActual.Valor_Total_Sem_imposto1 = leitor(5)
            VendaActual.Data_Encomenda = leitor(6)
            VendaActual.Username = leitor(7)
            VendaActual.Valor_Adiantado_caixa = leitor(8)

            VendaActual.Valor_Adiantado_banco = leitor(9)
            ' Unlike BUSCAR_UMA_VENDA, the stored value is kept here and no balance is computed.
            VendaActual.Valor_adiantado_Cliente = leitor(10)
            VendaActual.Valor_Adiantado_Total = VendaActual.Valor_Adiantado_caixa + VendaActual.Valor_Adiantado_banco
            VendaActual.Valor_Concluido_Caixa = leitor(11)
            VendaActual.Valor_Concluido_Banco = leitor(12)
            VendaActual.Valor_Concluido_Cliente = leitor(13)
            VendaActual.Valor_Desconto1 = leitor(14)

            VendaActual.AnoEconomico = leitor(15)

            VendaActual.Valor_Entregue1 = leitor(16)
            Dim TaxaDeJuro As Double = leitor(17)
            Dim NumerodePrestacoes As Integer = leitor(18)
            Dim Confirmada As Boolean = leitor(19)
            VendaActual.Custo_M_Vendida = leitor(20)
            VendaActual.Valor_Imposto1 = leitor(21)
            VendaActual.Hora_Venda = leitor(22)
            VendaActual.Minuto_Venda = leitor(23)
            Dim EstadoDoDocumento As String = leitor(24)
            Dim Estado As Boolean = EstadoDoDocumento = "A"
            Dim LancadaNaTesouraria As Boolean = leitor(25)
            Dim JaEhVenda As Boolean = leitor(26)
            Dim CodigoDaVenda As String = leitor(27)
            Dim Data_de_Entrega1 As Date = leitor(28)
            Dim DataDeEntregaReal As Date = leitor(29)


            VendaActual.ModalidadePagamento = leitor(30)

            VendaActual.Valor_Total_Com_imposto1 = VendaActual.Valor_Total_Sem_imposto1 + VendaActual.Valor_Imposto1
            VendaActual.Valor_Liquido1 = VendaActual.Valor_Total_Com_imposto1 - VendaActual.Valor_Desconto1
            ' Change is derived from the delivered amount and the net value, exactly as in
            ' BUSCAR_UMA_VENDA.
            VendaActual.Valor_Troco1 = VendaActual.Valor_Entregue1 - VendaActual.Valor_Liquido1
            Dim Numero_por_extenso01 = New NumeroPorExtenso
            VendaActual.Valor_Liquido_Extenso = Numero_por_extenso01.CONVERTER_PARA_EXTENSO_AOA(VendaActual.Valor_Liquido1)

            Lista_das_encomendas.Add(VendaActual)
        Loop
        conexao.Close()
        Return Lista_das_encomendas
    End Function

    Public Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Integer) As Integer
        ' Returns one more than the highest Numeracao for the given year.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80


        conexao.Open()
        Dim Comando_SQL As String = "SELECT MAX(Numeracao) FROM tb03Encomendas WHERE AnoEconomico = " & Ano_Economico50 & ""

        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim LeitorDaCaixa = comando.ExecuteReader
        LeitorDaCaixa.Read()
        Dim UltimoNumerodeFacturaEmitido As Integer
        Try
            ' When the year has no rows, MAX returns NULL and GetInt32 throws. The Catch then sets
            ' 0, so the first number of a new year is 1, and a maximum of 41 gives 42.
            UltimoNumerodeFacturaEmitido = LeitorDaCaixa.GetInt32(0)
        Catch
            UltimoNumerodeFacturaEmitido = 0
        End Try


        conexao.Close()

        Return UltimoNumerodeFacturaEmitido + 1
    End Function

    Public Function BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(ByVal Codigo_Venda50 As String) As String
        ' Returns the NomeCliente column for one order. An unknown code or a NULL value makes
        ' GetString raise an exception.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Comando_SQL As String = "SELECT NomeCliente FROM tb03Encomendas WHERE CodigoEncomenda = ?"
        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Dim LeitorDaCaixa = comando.ExecuteReader
        LeitorDaCaixa.Read()
        Dim Nome_e_apelido_do_Cliente As String = LeitorDaCaixa.GetString(0)
        conexao.Close()

        Return Nome_e_apelido_do_Cliente
    End Function
    Public Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda50 As String) As String
        ' Reads ValorLiquidoEntregue for one order with GetDouble, so the column must hold a
        ' non-null floating value.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Comando_SQL As String = "SELECT ValorLiquidoEntregue FROM tb03Encomendas WHERE CodigoEncomenda = ?"
        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Dim LeitorDaCaixa = comando.ExecuteReader
        LeitorDaCaixa.Read()
        Dim ValorLiquidoEntregue As Double = LeitorDaCaixa.GetDouble(0)
        conexao.Close()

        Return ValorLiquidoEntregue
    End Function


    Public Function QUANTAR_VENDAS_REALIZADAS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer
        ' COUNT on a column counts only its non-null values, among the rows whose CodigoCaixa
        ' matches the argument.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Comando_SQL As String = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas WHERE CodigoCaixa = ?"
        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Codigo_Caixa50, ""))
        Dim LeitorDaCaixa = comando.ExecuteReader
        LeitorDaCaixa.Read()
        Dim TotalDeEncomendasNestaLoja = LeitorDaCaixa.GetInt32(0)
        conexao.Close()
        Return TotalDeEncomendasNestaLoja
    End Function
    Public Function esta_encomenda_existe(ByVal IdEncomenda50 As String) As Integer
        ' Counts the rows carrying the code and returns whether that count is above zero.
        Dim conexao = New OleDbConnection
        Dim comando = New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Comando_SQL As String = "SELECT COUNT(CodigoEncomenda) FROM tb03Encomendas WHERE CodigoEncomenda = ?"
        comando.CommandText = Comando_SQL
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(IdEncomenda50, ""))
        Dim LeitorDaCaixa = comando.ExecuteReader
        LeitorDaCaixa.Read()
        Dim quantosAndamosEncomenda = LeitorDaCaixa.GetInt32(0)
        conexao.Close()
        Return quantosAndamosEncomenda > 0
    End Function

End Class
