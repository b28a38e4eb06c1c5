' Turns a stored order into a sale. The single method reads the order by its code and inserts one
' row into tb03VendasMercadoria. It then copies each of the order's products into the sale details
' through VendasDetalhesCompletoENCO. Only after every product has been passed on does it call
' EncomendaXxxxxxxx.AGORA_ESSA_ENCOMENDA_JA_EH_VENDA to link the order to the new sale code, and
' then, depending on the flag and the client amount, it writes a Gastos entry and a
' KilapiDadoKKKKKK entry. Every helper is built with the connection string this class received, so
' all writes go to the same database.
Imports Torvalor.Buscas

Public Class EncomendaConversao2



#Region "SCRIPT"
    'tb03VendasMercadoria
    'Numeracao, CodigoVenda, CodigoCaixa, CodigoCliente, 
    'NomeCliente, ValorVenda, DataRegistoDiario, PrazoEmDias, 
    'Username, ValorCliente, ValorCaixa, ValorBanco, 
    'Desconto, AnoEconomico, ValorLiquidoEntregue, TaxaJuros, 
    'NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo, 
    'Hora, Minuto, Anulada, LancadaNaTesouraria, CodigoEncomenda, ValorAdiantado
#End Region

#Region "ATRIBUTOS"
    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Caixa As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property Valor_Venda As Double
    Public Property DataVenda As DateTime
    Public Property Prazo As Integer
    Public Property Username As String
    Public Property Valor_Cliente As Double
    Public Property Valor_Caixa As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Desconto As Double = 0.0
    Public Property AnoEconomico As Integer
    Public Property Valor_Entregue As Double = 0.0
    Public Property Taxa_de_juros As Double = 0.0
    Public Property Prestacoes As Integer
    Public Property Confirmada As Boolean
    Public Property CMV As Double = 0.0
    Public Property Imposto_de_Consumo As Double = 0.0

    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property Anulada As Boolean
    Public Property Lancada_na_tesouraria As Boolean

    ''' <summary>
    ''' Connection string received by the constructor; the method passes it to every helper object
    ''' it creates and uses it for its own insert.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#End Region
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Returns the new sale code when linking succeeds, the same code after a message box when
    ''' linking fails, and "Vazio" when the product count check fails. In every one of these cases
    ''' the sale row has already been inserted. The cash, bank, client, discount and delivered
    ''' amounts are taken as given and are not recomputed here.
    ''' </summary>
    Public Function CONVERTER_ENCOMENDA_EM_VENDA1(ByVal Codigo_Caixa50 As String, ByVal CodigoCaixaInd50 As String, ByVal Codigo_Encomenda50 As String, _
                                     ByVal Valor_A_Concluir50 As Double,
                                     ByVal Valor_Concluido_Na_Caixa50 As Double, _
                                     ByVal Valor_Concluido_no_Banco560 As Double, _
                                     ByVal Valor_Concluido_no_Cliente50 As Double, _
                                     ByVal Desconto_Final50 As Double, _
                                     ByVal Valor_Entregue50 As Double, _
                                     ByVal Taxa_Juros50 As Double, _
                                     ByVal Prazo_Divida50 As Integer, _
                                     ByVal Prestacoes50 As Integer, _
                                     ByVal TodaEncomendaSeraLancada50 As Boolean, _
                                     ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As String

        Dim Aemenda1, Codigo_De_Venda As String
        Dim Conecta10 As OleDb.OleDbConnection
        Dim Comando10 As OleDb.OleDbCommand
        Dim Data_De_Registo As Date
        Dim Instancia As New EncomendaConversao1(String_de_conexao_local80)
        Dim Numeracao As Integer
        Dim ItemVend5 As New VendasDetalhesCompletoENCO(String_de_conexao_local80)
        Dim Encomenda As New EncomendaConversao1(String_de_conexao_local80)
        Dim Minuto, Hora, Quantidade_Fornecimentos, Lista_de_itens As Integer
        Dim Gas As New Gastos(String_de_conexao_local80)
        Dim kki As New KilapiDadoKKKKKK(String_de_conexao_local80)
        ' Encomenda is replaced by the order read from Codigo_Encomenda50. Its client, economic
        ' year, CMV, tax, flags and advance go into the sale row, while the money amounts come
        ' from the arguments.
        Encomenda = Instancia.BUSCAR_UMA_ENCOMENDA(Codigo_Encomenda50)

        Dim Campos10, Campos20, Campos30 As String
        ' The number fills the Numeracao column, and the sale code is that number with a leading
        ' "0" (57 gives "057"). This code keys the detail rows, the ledger entry and the client
        ' entry written later.
        Numeracao = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03VendasMercadoria", "Numeracao")
        Codigo_De_Venda = "0" & Numeracao
        ' Date, hour and minute are stored in separate columns, all read from a single call to
        ' Now.
        Dim Agora As Date = Now
        ' Only the date part is kept, with the time at midnight; the hour and minute go into their
        ' own columns.
        Data_De_Registo = Agora.Date
        Minuto = Agora.Minute
        Hora = Agora.Hour
        Conecta10 = New OleDb.OleDbConnection
        Comando10 = New OleDb.OleDbCommand
        Conecta10.ConnectionString = String_de_conexao_local80
        Conecta10.Open()
        Campos10 = "Numeracao, CodigoVenda, CodigoCaixa, CodigoCliente,"
        Campos20 = "NomeCliente, ValorVenda, DataRegistoDiario, PrazoEmDias,"
        Campos30 = "Username, ValorCliente, ValorCaixa, ValorBanco,"
        Dim Campos40 = " Desconto, AnoEconomico, ValorLiquidoEntregue, TaxaJuros,"
        Dim Campos50 = "NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Dim Campos60 = " Hora, Minuto, Anulada, LancadaNaTesouraria, CodigoEncomenda, ValorAdiantado"


        Dim DadosB1 As New EncomendaXxxxxxxx(String_de_conexao_local80)


        Dim ValCaixa, ValBanco, ValCliente, Valor_Desconto560, Valor_a_ser_concluido, Valor_Entregue10 As Double

        ValCaixa = Valor_Concluido_Na_Caixa50
        ValBanco = Valor_Concluido_no_Banco560
        ValCliente = Valor_Concluido_no_Cliente50
        Valor_Desconto560 = Desconto_Final50
        Valor_a_ser_concluido = Valor_A_Concluir50
        Valor_Entregue10 = Valor_Entregue50


        Dim Valores1 As String
        Valores1 = "?, ?, ?, ?,"
        Dim Clientedd As String
        Clientedd = "?, ?, ?, ?,"
        Dim userrr As String
        userrr = "?, ?, ?, ?,"
        Dim Coluna20, NumeroPrestCorrectas As String

        Coluna20 = "?, ?, ?, ?,"
        NumeroPrestCorrectas = "?, ?, ?, ?,"
        Dim TermBol As String
        TermBol = "?, ?, ?, ?, ?, ?"

        Dim Inserir, Valores As String
        Inserir = Campos10 & Campos20 & Campos30 & Campos40 & Campos50 & Campos60
        ' There are 26 columns (five groups of four plus six) and 26 placeholders. The two lists
        ' must stay the same length.
        Valores = Valores1 & Clientedd & userrr & Coluna20 & NumeroPrestCorrectas & TermBol

        Aemenda1 = "INSERT INTO tb03VendasMercadoria (" & Inserir & ") VALUES (" & Valores & ")"
        Comando10.CommandText = Aemenda1
        Comando10.CommandType = CommandType.Text
        Comando10.Connection = Conecta10
        ' OleDb binds "?" placeholders by position and ignores these names. The calls must
        ' therefore follow the column list exactly, and a new column needs an entry in both
        ' strings and a parameter at the same place here.
        Comando10.Parameters.AddWithValue("@Numeracao", Numeracao)
        Comando10.Parameters.AddWithValue("@CodigoVenda", Codigo_De_Venda)
        ' If(x, "") replaces Nothing with an empty string, so every text parameter gets a value.
        Comando10.Parameters.AddWithValue("@CodigoCaixa", If(Codigo_Caixa50, ""))
        Comando10.Parameters.AddWithValue("@CodigoCliente", If(Encomenda.Codigo_Cliente, ""))
        Comando10.Parameters.AddWithValue("@NomeCliente", If(Encomenda.Nome_Cliente, ""))
        Comando10.Parameters.AddWithValue("@ValorVenda", Valor_a_ser_concluido)
        Comando10.Parameters.AddWithValue("@DataRegistoDiario", Data_De_Registo)
        Comando10.Parameters.AddWithValue("@PrazoEmDias", Prazo_Divida50)
        Comando10.Parameters.AddWithValue("@Username", If(Username50, ""))
        Comando10.Parameters.AddWithValue("@ValorCliente", ValCliente)
        Comando10.Parameters.AddWithValue("@ValorCaixa", ValCaixa)
        Comando10.Parameters.AddWithValue("@ValorBanco", ValBanco)
        Comando10.Parameters.AddWithValue("@Desconto", Valor_Desconto560)
        Comando10.Parameters.AddWithValue("@AnoEconomico", Encomenda.AnoEconomico)
        Comando10.Parameters.AddWithValue("@ValorLiquidoEntregue", Valor_Entregue10)
        Comando10.Parameters.AddWithValue("@TaxaJuros", Taxa_Juros50)
        Comando10.Parameters.AddWithValue("@NumeroDePrestacoes", Prestacoes50)
        Comando10.Parameters.AddWithValue("@Confirmada", Encomenda.Confirmada)
        Comando10.Parameters.AddWithValue("@CMV", Encomenda.CMV)
        Comando10.Parameters.AddWithValue("@ImpostoDeConsumo", Encomenda.Imposto_de_Consumo)
        Comando10.Parameters.AddWithValue("@Hora", Hora)
        Comando10.Parameters.AddWithValue("@Minuto", Minuto)
        Comando10.Parameters.AddWithValue("@Anulada", Encomenda.Anulada)
        Comando10.Parameters.AddWithValue("@LancadaNaTesouraria", Encomenda.Lancada_na_tesouraria)
        Comando10.Parameters.AddWithValue("@CodigoEncomenda", If(Codigo_Encomenda50, ""))
        Comando10.Parameters.AddWithValue("@ValorAdiantado", Encomenda.Valor_Adiantado)
        Dim Executor5 As OleDb.OleDbDataReader
        ' The reader returns no rows for an INSERT, so it is closed at once. Finally closes the
        ' connection even when the insert throws; the exception then leaves the method before any
        ' detail row is written.
        Try
            Executor5 = Comando10.ExecuteReader
            Executor5.Close()
        Finally
            Conecta10.Close()
            Comando10.Dispose()
        End Try

        ' The count is taken before the loop and the counter grows once per product handed to
        ' ADICIONAR_DETALHES_DE_UMA_VENDA1. The two match once the loop has run through the whole
        ' list.
        Quantidade_Fornecimentos = Encomenda.Lista_de_produtos.Count
        Lista_de_itens = 0
        For Each p04 In Encomenda.Lista_de_produtos
            ItemVend5.ADICIONAR_DETALHES_DE_UMA_VENDA1(Codigo_De_Venda, p04)
            Lista_de_itens += 1
        Next


        ' When the counts differ the method returns "Vazio", even though the sale row already
        ' exists.
        If Quantidade_Fornecimentos = Lista_de_itens Then
            Dim Result2 As Boolean
            ' If linking the order to the sale code returns False, a message is shown and the
            ' ledger and client entries are skipped. The sale code is still returned.
            Result2 = DadosB1.AGORA_ESSA_ENCOMENDA_JA_EH_VENDA(Codigo_Encomenda50, Codigo_De_Venda)
            If Result2 = True Then

                ' A ledger entry is written only when the caller says the whole order is posted.
                ' Its amount is cash plus bank: for example, 3000 and 2000 give 5000, and both
                ' parts are also passed on separately.
                If TodaEncomendaSeraLancada50 = True Then
                    Dim Codigo_Cliente, Tipo_de_conta, Tipo_de_Mov, Descricao As String
                    Dim Valor10 As Double
                    Dim Confirmada10 As Boolean
                    Dim Num10 As String

                    Codigo_Cliente = Encomenda.Codigo_Cliente
                    Tipo_de_conta = "Venda"
                    Tipo_de_Mov = "Receita"
                    Valor10 = ValCaixa + ValBanco
                    Descricao = "Venda por encomenda (" & Codigo_De_Venda & ")"
                    Confirmada10 = False
                    Num10 = "0"
                    Gas.ADICIONAR(Codigo_Caixa50, CodigoCaixaInd50, Codigo_Cliente, Codigo_De_Venda, Valor10, Data_De_Registo, Username50, ValBanco, ValCaixa, Descricao, Tipo_de_conta, Tipo_de_Mov, False, Confirmada10, Num10)
                End If


                ' An entry for the client amount is written only when that amount is above zero.
                ' It carries the interest rate, term, number of instalments and sale code, so zero
                ' or a negative amount writes nothing.
                If ValCliente > 0 Then
                    Dim Tipo_de_conta, Descricao, Codigo_Cliente, Nome_Cliente As String
                    Tipo_de_conta = "Venda"
                    Codigo_Cliente = Encomenda.Codigo_Cliente
                    Nome_Cliente = Encomenda.Nome_Cliente

                    Descricao = "Venda de mercadoria, por encomenda (" & Codigo_De_Venda & ")"
                    kki.ADICIONAR_UM_KILAPI(Descricao, Tipo_de_conta, Codigo_Cliente, Nome_Cliente, ValCliente, Taxa_Juros50, Data_De_Registo, Prazo_Divida50, Prestacoes50, Codigo_De_Venda, Username50)


                End If


                Return Codigo_De_Venda
            Else
                MessageBox.Show("Falha: Os dados da encomenda não foram actualizados!")
                Return Codigo_De_Venda
            End If
        Else

            Return "Vazio"
        End If
    End Function

End Class
