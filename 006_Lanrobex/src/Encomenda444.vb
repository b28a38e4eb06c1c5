''' <summary>
''' Stores sales in the tb03Encomendas table and converts rows to and from instances of this class,
''' which serves both as the data object and as the object that runs the queries. A sale is first
''' inserted as an unconfirmed row with every amount at 0. CONFIRMAR_VENDA_ACTUALIZANDO_A2 then
''' fills it in and sets Confirmada. Later, narrow updates change discounts, agreements,
''' rectification state, delivery address, outstanding balance, invoice codes or cancellation. Every
''' method opens its own OleDb connection from the string given to the constructor, runs one
''' statement keyed mostly by CodigoVenda, and closes it again. Writers return True only when
''' exactly one row changed, so a key matching no row, or several, gives False even though the
''' statement still ran.
''' </summary>
Public Class Encomenda444

    ''' <summary>
    ''' Readers in this class always set this to 1; it is not loaded from the Numeracao column.
    ''' </summary>
    Public Property Numero_venda As Integer
    Public Property Codigo_Venda() As String
    Public Property Codigo_Cliente() As String
    Public Property Nome_Cliente() As String
    Public Property DataVenda() As Date
    Public Property DataUltimaModificacao() As Date
    Public Property Username() As String
    Public Property UsernameUltimaModificacao() As String
    Public Property AnoEconomico() As Integer
    ''' <summary>
    ''' No statement here writes this as a column; readers derive it by adding the pre-tax amount
    ''' and the tax column.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    ''' <summary>
    ''' Derived on read from the cash and bank amounts paid, not from the amount handed over.
    ''' </summary>
    Public Property Valor_Liquido As Double
    ''' <summary>
    ''' Readers fill this from Valor_Total_Com_imposto, not from Valor_Liquido, through
    ''' Torvalor.NumeroPorExtenso.CONVERTER_PARA_EXTENSO_AOA.
    ''' </summary>
    Public Property Valor_Liquido_Extenso() As String
    Public Property Valor_Entregue() As Double
    ''' <summary>
    ''' Derived on read as Valor_Entregue minus Valor_Liquido; it can come out negative.
    ''' </summary>
    Public Property Valor_Troco() As Double
    Public Property Valor_Desconto_Comercial() As Double
    Public Property Valor_Desconto_Financeiro() As Double
    Public Property Valor_JaLiquidado As Double = 0
    ''' <summary>
    ''' Readers load it from the ValorCliente column. Confirmation sets that column to the amount
    ''' payable later; insertion leaves it at 0.
    ''' </summary>
    Public Property Valor_a_prazo As Double = 0
    Public Property Valor_a_caixa() As Double
    Public Property Valor_a_banco() As Double
    Public Property Data_de_entrega_da_mercadoria() As Date
    Public Property Foi_Confirmada() As Boolean
    Public Property Foi_Rectificada() As Boolean

    ''' <summary>
    ''' Loaded from ValorVenda, which stays 0 from insertion until confirmation writes the sale
    ''' amount.
    ''' </summary>
    Public Property Valor_Total_sem_imposto As Double

    Public Property Valor_Adiantado_na_encomenda As Double
    ''' <summary>
    ''' Loaded from the ImpostoDeConsumo column, which confirmation and
    ''' ACTUALIZAR_SO_O_DESCONTO_e_o_Imposto_de_Consumo write.
    ''' </summary>
    Public Property Valor_Total_IVA As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property Taxa_de_Juros As Double
    Public Property Valor_adiantado As Double
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property CMV As Double
    ''' <summary>
    ''' Loaded from CodigoDoDocumentoNoSaft, which insertion sets to 'Vazio' and confirmation
    ''' overwrites with the code passed to it.
    ''' </summary>
    Public Property NumeroDaFacturaAGT As String
    Public Property ValorTributavel As Double
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    ''' <summary>
    ''' 'N' after insertion and 'A' after ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A.
    ''' </summary>
    Public Property Estado_do_documento As String
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String
    Public Property Motivo_da_modificacao As String
    Public Property Codigo_de_barras As String
    Public Property segundo As Integer
    ''' <summary>
    ''' Loaded from TipoDeEmissao. Insertion fills that column from the emission type, and
    ''' confirmation overwrites it with the document type.
    ''' </summary>
    Public Property Tipo_de_documento As String
    ''' <summary>
    ''' Loaded from ValorAindaNaoLiquidado, the balance that DIMINUIR_VALOR_RESIDUAL lowers.
    ''' </summary>
    Public Property Valor_Residual() As Double
    Public Property Quatro_digitos_da_assinatura As String
    Public Property OrigemDoDocumento As String
    Public Property CodigoMoeda As String
    ''' <summary>
    ''' Loaded from TaxaDeCambio; within this class only confirmation writes that column.
    ''' </summary>
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    ''' <summary>
    ''' Declared without a type, so it holds Object. BUSCAR_OS_ACORDOS_XML fetches the AcordosXML
    ''' column on its own.
    ''' </summary>
    Public Property AcordoXML
    Public Property CodigoCAE As String
    Public Property EnderecoDeCargaXML As String
    Public Property EnderecoDeDescargaXML As String
    Public Property MoradaDoClienteXML As String
    Public Property ReferenciasAoDocumentoAGT1
    Public Property ReferenciasAGT1
    ''' <summary>
    ''' Every reader upper-cases this value as it loads it.
    ''' </summary>
    Public Property EstadoDeRectificacao As String
    ''' <summary>
    ''' Connection string used by every method. Each call opens and closes its own connection with
    ''' it, so an instance keeps no connection open between calls.
    ''' </summary>
    Private Property String_de_conexao_local80() As String

    ''' <summary>
    ''' Instances built by the readers receive the same connection string, so a returned object can
    ''' run further queries against the same database.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a new unconfirmed sale row with every amount at 0 and returns its CodigoVenda, the
    ''' key that later updates look up. Numeracao comes from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO,
    ''' and the code is '00' followed by that number, so numbering 17 gives '0017'. Emission type
    ''' '0' instead yields code '0' and writes True to VendaPadrao and FoiEfectivada;
    ''' CHAMAR_VENDA_PADRAO takes that path. CodigoEncomenda is always written as '0'.
    ''' </summary>
    Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal CodigoCaixaIndividual50 As String, ByVal Ano_Economico50 As Integer, ByVal CodigoCliente50 As String, ByVal Nome_Cliente50 As String, ByVal DataVenda50 As Date, ByVal Tipo_de_Emissao50 As String, ByVal Nif_Cli50 As String, ByVal Telefone_Cli50 As String, ByVal Origem_P_ou_M_ou_I50 As String, ByVal NossoEnderecoXML50 As String, ByVal EnderecoXMLDoCliente50 As String, ByVal User50 As String, ByVal UserAcess50 As String, ByVal NomeCompletoDoUsuario50 As String, ByVal CAEdaActividade50 As String, ByVal LocalDeEntregaDosProdutos50 As String) As String
        Dim Estado_da_venda50, Username50, values, SQLCOMAND, Codigo_da_factura_AGT50 As String
        Dim Endereco_ENTRADA As New EnderecoAGT
        Dim Dr1 As OleDb.OleDbDataReader
        Dim Valor_adiantado_50 As Double = 0
        ' Written to MotivoDaIsencao until confirmation replaces it with 'Nenhum'.
        Dim Motivo_da_Isencao50 As String = "IVA"
        Dim Quatro_digitos_da_Assinatura_AGT50 As String = ""
        Dim Valor_da_venda50 As Double = 0
        Dim Valor_residual50 As Double = 0
        ' CodigoDoDocumentoNoSaft starts as 'Vazio' until confirmation writes the code passed to
        ' it.
        Codigo_da_factura_AGT50 = "Vazio"

        ' Date part only. DataRegistoDiario, DataDaUltimaModificacao, DataEnvioDaMercadoria and
        ' DataDaEntrega of the new row all take today's date at midnight.
        Dim DataDaUltimaModificacao50 As Date = Now.Date.Date
        Dim DataDeRegistoDiario50 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Username50 = User50
        ' Initial EstadoDoDocumento; cancellation later replaces it with 'A'.
        Estado_da_venda50 = "N"

        Dim CodigoVenda50 As String

        Dim Motivo_da_modificacao50 As String = "Inicialização da venda"
        Dim Numeracao50 As Integer
        ' The number is fetched before the insert and written to Numeracao in both branches; the
        ' '0' branch changes only the code and the two flags.
        Numeracao50 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03Encomendas", "Numeracao")
        CodigoVenda50 = "00" & Numeracao50
        Dim Foi_Efectivada As Boolean = False
        ' Only the exact string '0' selects the standard-sale branch; any other emission type
        ' keeps the '00' code.
        If Tipo_de_Emissao50 = "0" Then
            CodigoVenda50 = "0"
            Foi_Efectivada = True
        End If

        Dim Connect1_1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1_1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1_1.ConnectionString = String_de_conexao_local80
        Connect1_1.Open()

        ' Written to CodigoEncomenda. BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA called with '0'
        ' therefore matches rows inserted here.
        Dim CodigoDaVendaQueEstaAberta80 As String = "0"
        Dim ValorDaVendaAChamarAPartilhas As Double = 0

        Dim CommandDataString, CommandDataString2, CommandDataString3, CommandDataString4, CommandDataString5, CommandDataString6, CommandDataString7, CommandDataString8 As String

        'Valores que nao podem ser nulos de vem ter um valor predefinido
        CommandDataString = "Numeracao, CodigoVenda, CodigoCaixa, CodigoCliente, NomeCliente,"
        CommandDataString2 = "ValorVenda, ValorTributaval, DataRegistoDiario, PrazoEmDias, Username,"
        CommandDataString3 = "ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro,"
        CommandDataString4 = "AnoEconomico, ValorLiquidoEntregue, TaxaJuros, NumeroDePrestacoes, Confirmada,"
        CommandDataString5 = "CMV, ImpostoDeConsumo, Hora, Minuto, EstadoDoDocumento,"
        CommandDataString6 = "LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado,"
        CommandDataString7 = "UsernameDoModificador, CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
        ' 64 columns in all. The values text below follows the same order, and its 17 ? markers
        ' are filled positionally by the AddWithValue calls. Adding a column therefore means
        ' editing the name list, the values text and, if it uses a marker, the parameter sequence,
        ' all at the same position.
        CommandDataString8 = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, AcordosXML, OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, LocalDeEntregaDosprodutos, EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, FoiEfectivada, CodigoFacturaAGT, CodigoFacturaSige, Aux1, Aux2, CodigoCaixaIndividual, NotificarVencimento"

        ' Numbers, dates and fixed flags are written into the text. The caller's strings go
        ' through ? markers instead.
        values = "" & Numeracao50 & ", '" & CodigoVenda50 & "', ?, ?, ?,"
        values = values & "'" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "', '" & DataDaUltimaModificacao50 & "', '" & Valor_residual50 & "', ?,"
        values = values & "'" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "',"
        ' Confirmada starts False. This makes the row visible to BUSCAR_VENDA_QUE_ESTA_ABERTA,
        ' buscar_codigo_da_venda_aberta and EXISTE_UMA_VENDA_NAO_CONCLUIDA until confirmation sets
        ' it True.
        values = values & "" & Ano_Economico50 & ", '" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "', '" & Valor_residual50 & "', False,"
        values = values & "'" & Valor_da_venda50 & "', '" & Valor_da_venda50 & "', " & Now.Hour & ", " & Now.Minute & ", '" & Estado_da_venda50 & "',"
        values = values & "False, False, '" & CodigoDaVendaQueEstaAberta80 & "', '" & Valor_da_venda50 & "', '" & DataDaUltimaModificacao50 & "', '" & Motivo_da_modificacao50 & "',"
        values = values & "?, '" & CodigoVenda50 & "', " & Now.Second & ", ?, '" & Valor_da_venda50 & "',"
        ' In this tail, VendaPadrao and FoiEfectivada both take Foi_Efectivada, which VB
        ' concatenates as True or False. EstadoDeRectificacaoPorNC starts at 'N', and
        ' NotificarVencimento starts False. FormasDePagamento, AcordosXML, the two AGT reference
        ' columns, CodigoFacturaAGT, CodigoFacturaSige and the Aux columns start as 'Vazio'.
        values = values & "?, ?, '" & Codigo_da_factura_AGT50 & "', ?, '" & Motivo_da_Isencao50 & "', '" & Quatro_digitos_da_Assinatura_AGT50 & "', '" & DataDaUltimaModificacao50 & "', 'Vazio', '" & DataDaUltimaModificacao50 & "', ?, ?, ?, ?, 'Vazio', 'Vazio', 'Vazio', ?, ?, 'N', " & Foi_Efectivada & ", ?, " & Foi_Efectivada & ", 'Vazio', 'Vazio', 'Vazio', 'Vazio', ?, False"
        SQLCOMAND = CommandDataString & CommandDataString2 & CommandDataString3 & CommandDataString4 & CommandDataString5 & CommandDataString6 & CommandDataString7 & CommandDataString8
        Dim USERNAMESTRING50 As String = "INSERT INTO tb03Encomendas (" & SQLCOMAND & ") VALUES (" & values & ")"
        Command1_1.CommandText = USERNAMESTRING50
        Command1_1.CommandType = CommandType.Text
        Command1_1.Connection = Connect1_1
        ' OleDb binds ? markers by position, not by name, so these calls must follow the markers
        ' from left to right. The order is: cash register, client code, client name, username
        ' twice (creator and modifier), emission type, NIF, phone, full user name, our XML address
        ' for both loading and unloading, client XML address, origin, CAE, delivery place, acting
        ' user and individual cash register.
        Command1_1.Parameters.AddWithValue("?", "" & CodigoCaixa50)
        Command1_1.Parameters.AddWithValue("?", "" & CodigoCliente50)
        Command1_1.Parameters.AddWithValue("?", "" & Nome_Cliente50)
        Command1_1.Parameters.AddWithValue("?", "" & Username50)
        Command1_1.Parameters.AddWithValue("?", "" & Username50)
        Command1_1.Parameters.AddWithValue("?", "" & Tipo_de_Emissao50)
        Command1_1.Parameters.AddWithValue("?", "" & Nif_Cli50)
        Command1_1.Parameters.AddWithValue("?", "" & Telefone_Cli50)
        Command1_1.Parameters.AddWithValue("?", "" & NomeCompletoDoUsuario50)
        Command1_1.Parameters.AddWithValue("?", "" & NossoEnderecoXML50)
        Command1_1.Parameters.AddWithValue("?", "" & NossoEnderecoXML50)
        Command1_1.Parameters.AddWithValue("?", "" & EnderecoXMLDoCliente50)
        Command1_1.Parameters.AddWithValue("?", "" & Origem_P_ou_M_ou_I50)
        Command1_1.Parameters.AddWithValue("?", "" & CAEdaActividade50)
        Command1_1.Parameters.AddWithValue("?", "" & LocalDeEntregaDosProdutos50)
        Command1_1.Parameters.AddWithValue("?", "" & UserAcess50)
        Command1_1.Parameters.AddWithValue("?", "" & CodigoCaixaIndividual50)
        Dr1 = Command1_1.ExecuteReader()
        Connect1_1.Close()
        ' Returned for both branches; for the standard sale it is '0'.
        Return CodigoVenda50
    End Function

    ''' <summary>
    ''' Creates the standard sale row by calling ADICIONAR_VENDA_INICIALIZADA on a fresh instance
    ''' with the same connection string. The seventh argument, the emission type, receives
    ''' Quator_digitos80, whose value '0' sends the insert down its code-'0' branch. This method
    ''' therefore returns '0' and the row gets VendaPadrao and FoiEfectivada True. The client code
    ''' is '0', the client name is NomeFunc50, origin is 'P', CAE is 'xxxx' and the delivery place
    ''' is 'Aqui'.
    ''' </summary>
    Function CHAMAR_VENDA_PADRAO(ByVal Ano50 As Integer, ByVal IdCx50 As String, ByVal IdCaixaInd50 As String, ByVal EnderecoXML80 As String, ByVal Username50 As String, ByVal NomeFunc50 As String) As String
        Dim Encomenda1 As New Encomenda444(String_de_conexao_local80)

        Dim Codigo_venda_padrao0, Codigo_da_venda_padrao80, Tipo_de_Documento_padrao As String
        Dim Ano_padrao As Integer
        Dim Data_da_venda_padrao As Date
        Dim NIF_PADRAO80, Telefone_padrao80, Quator_digitos80 As String

        Codigo_da_venda_padrao80 = "0"
        Tipo_de_Documento_padrao = "FR"
        Codigo_venda_padrao0 = Codigo_da_venda_padrao80
        Ano_padrao = Ano50
        Data_da_venda_padrao = Now
        ' Fixed strings written to NifDoCliente and TelefoneDoCliente of the standard row.
        NIF_PADRAO80 = "999999999"
        Telefone_padrao80 = "9xxxxxxxx"
        Quator_digitos80 = "0"
        ' Typed Object but passed to String parameters, so EnderecoXML80 lands in the loading,
        ' unloading and client address columns alike.
        Dim SigEnderecoXML80 As Object
        Dim ClientEnderecoXML80 As Object
        Dim DescargaEnderecoXML80 As String
        SigEnderecoXML80 = EnderecoXML80
        ClientEnderecoXML80 = EnderecoXML80
        DescargaEnderecoXML80 = "Aqui"

        Dim CodigoVenda80 As String

        'Aqui eh entrada da VendaPadrao com seu CODIGO ZERO
        CodigoVenda80 = Encomenda1.ADICIONAR_VENDA_INICIALIZADA(IdCx50, IdCaixaInd50, Ano_padrao, Codigo_venda_padrao0, NomeFunc50, Data_da_venda_padrao, Quator_digitos80, NIF_PADRAO80, Telefone_padrao80, "P", SigEnderecoXML80, ClientEnderecoXML80, Username50, Username50, NomeFunc50, "xxxx", DescargaEnderecoXML80)
        Return CodigoVenda80
    End Function

    ''' <summary>
    ''' Fills in the row identified by Codigo_Venda50 with final amounts and document data, sets
    ''' Confirmada and NotificarVencimento True, then can post the money received as revenue.
    ''' ValorAdiantado is bank plus cash, while ValorCliente and ValorAindaNaoLiquidado both take
    ''' the amount payable later. For example, bank 3000, cash 2000 and 1000 on credit give
    ''' ValorAdiantado 5000 and a balance of 1000. The method returns False, and posts nothing,
    ''' unless exactly one row was updated.
    ''' </summary>
    Function CONFIRMAR_VENDA_ACTUALIZANDO_A2(ByVal Codigo_Caixa50 As String, ByVal CodigoCaixaInd50 As String, ByVal Codigo_do_no_saft50 As String, ByVal Codigo_Venda50 As String, ByVal Novo_codigo_do_Cliente50 As String, ByVal Apelido_do_Cliente50 As String, ByVal Valor_da_Venda50 As Double, ByVal Imposto_de_consumo50 As Double, ByVal Prazo_Pagamento50 As Integer, ByVal Valor_pago_no_Banco50 As Double, ByVal Valor_pago_na_Caixa50 As Double, ByVal Valor_a_pagar_a_Prazo50 As Double, ByVal Valor_Entregue50 As Double, ByVal Taxa_de_Juros50 As Double, ByVal Numero_de_prestacoes50 As Integer, ByVal CMV50 As Double, ByVal Desconto_Comercial50 As Double, ByVal Desconto_financeiro50 As Double, ByVal Tipo_de_Documento50 As String, ByVal Nif_Cli50 As String, ByVal Telef_Cli5 As String, ByVal Valor_Tributavel50 As Double, ByVal Quatro_digitos_da_Assinatura50 As String, ByVal Data_Envio50 As Date, ByVal Formas_de_pagamento50 As String, ByVal Endereco_de_DescargaXML51 As String, ByVal Morada_do_ClienteXML52 As String, ByVal OrigemDoDocumento_P_ou_M50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal LancarTodaVenda50 As Boolean, ByVal CodigoMoeda50 As String, ByVal TaxaCambio50 As Double, ByVal OrderReferencesXML50 As String, ByVal ReferencesXML50 As String, ByVal CodigoDaActividadeEconomica50 As String, ByVal LocalDeEntregaDosProdutos50 As String, ByVal DataEntregaPrevista50 As Date) As Boolean
        Dim CommandDataString, CommandDataString2, CommandDataString3, CommandDataString4, CommandDataString5, CommandDataString6, CommandDataString7, CommandDataString8, CommandDataString9 As String
        Dim campos_sql, datavalues, SQLCOMAND As String
        ' Unlike insertion, which stores midnight, DataDaUltimaModificacao here is built from
        ' today's date plus the current hour, minute and second.
        Dim DataDaUltimaModificacao80 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim Motivo As String = "Finalização da venda"

        ' Written to MotivoDaIsencao, replacing the 'IVA' set at insertion.
        Dim Estado As String = "Nenhum"

        Dim Hora As Integer = Now.Hour
        Dim Minuto As Integer = Now.Minute
        Dim Segundo As Integer = Now.Second
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim Dr1 As OleDb.OleDbDataReader
        Dim resultadoinsert As Integer

        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        Dim NotificarVencimento50 As Boolean = True
        Dim Valor_adiantar50 As Double = Valor_pago_no_Banco50 + Valor_pago_na_Caixa50
        ' CodigoCliente and NomeCliente replace whatever insertion wrote, such as '0' for the
        ' standard sale.
        CommandDataString = "CodigoCliente = ?, NomeCliente = ?, ValorVenda = '" & Valor_da_Venda50 & "', ValorTributaval = '" & Valor_Tributavel50 & "', PrazoEmDias = " & Prazo_Pagamento50 & ","
        CommandDataString2 = "ValorCliente = '" & Valor_a_pagar_a_Prazo50 & "', ValorCaixa = '" & Valor_pago_na_Caixa50 & "',"
        CommandDataString3 = "ValorBanco = '" & Valor_pago_no_Banco50 & "', DescontoComercial = '" & Desconto_Comercial50 & "', DescontoFinanceiro = '" & Desconto_financeiro50 & "', ValorLiquidoEntregue = '" & Valor_Entregue50 & "',"
        CommandDataString4 = "TaxaJuros = '" & Taxa_de_Juros50 & "', NumeroDePrestacoes = " & Numero_de_prestacoes50 & ", "
        ' Once Confirmada is True, the row drops out of the open-sale queries. A non-zero
        ' ValorVenda also stops EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA from matching it.
        CommandDataString5 = "Confirmada = True, CMV = '" & CMV50 & "', ImpostoDeConsumo = '" & Imposto_de_consumo50 & "', Hora = " & Hora & ","
        CommandDataString6 = "Minuto = " & Minuto & ", ValorAdiantado = '" & Valor_adiantar50 & "', DataDaUltimaModificacao = '" & DataDaUltimaModificacao80 & "',"
        CommandDataString7 = "MotivoDaAlteracaoDoEstado = '" & Motivo & "', UsernameDoModificador = ?,"
        ' TipoDeEmissao receives the document type here, overwriting the emission type stored at
        ' insertion; readers expose it as Tipo_de_documento.
        CommandDataString8 = "Segundo = " & Segundo & ", TipoDeEmissao = ?, ValorAindaNaoLiquidado = '" & Valor_a_pagar_a_Prazo50 & "',"
        CommandDataString9 = "NifDoCliente = ?, TelefoneDoCliente = ?,"

        ' The dispatch date fills both DataEnvioDaMercadoria and DataDaEntrega. MotivoDaIsencao
        ' gets 'Nenhum', and TaxaDeCambio is written as a number in the text.
        campos_sql = "CodigoDoDocumentoNoSaft = ?, MotivoDaIsencao = '" & Estado & "', QuatroDigitosDoHash = ?, DataEnvioDaMercadoria = '" & Data_Envio50 & "', DataDaEntrega = '" & Data_Envio50 & "', FormasDePagamento = ?, EnderecoDeDescargaXML = ?, MoradaDoCliente = ?, OrigemDoDocumento = ?, CodigoMoeda = ?, TaxaDeCambio = '" & TaxaCambio50 & "', OrderReferencesAGT = ?, ReferencesAGT = ?, CodigoActividadeEconomicaAGT = ?, LocalDeEntregaDosprodutos = ?,"
        datavalues = "DataEntregaPrevista = '" & DataEntregaPrevista50 & "', NotificarVencimento = " & NotificarVencimento50 & ""

        SQLCOMAND = CommandDataString & CommandDataString2 & CommandDataString3 & CommandDataString4 & CommandDataString5 & CommandDataString6 & CommandDataString7 & CommandDataString8 & CommandDataString9 & campos_sql & datavalues
        Dim Actualizacao As String
        ' Eighteen markers: seventeen in the SET list, with the CodigoVenda key last, matching the
        ' parameter order below.
        Actualizacao = "UPDATE tb03Encomendas SET " & SQLCOMAND & " WHERE CodigoVenda = ?"
        Command1.CommandText = Actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        ' Positional binding order: client code, client name, modifier username, document type,
        ' NIF, phone, SAF-T document code, four hash digits, payment forms, unloading address,
        ' client address, origin, currency code, order references, references, activity code,
        ' delivery place, then the sale key.
        Command1.Parameters.AddWithValue("?", "" & Novo_codigo_do_Cliente50)
        Command1.Parameters.AddWithValue("?", "" & Apelido_do_Cliente50)
        Command1.Parameters.AddWithValue("?", "" & Username50)
        Command1.Parameters.AddWithValue("?", "" & Tipo_de_Documento50)
        Command1.Parameters.AddWithValue("?", "" & Nif_Cli50)
        Command1.Parameters.AddWithValue("?", "" & Telef_Cli5)
        Command1.Parameters.AddWithValue("?", "" & Codigo_do_no_saft50)
        Command1.Parameters.AddWithValue("?", "" & Quatro_digitos_da_Assinatura50)
        Command1.Parameters.AddWithValue("?", "" & Formas_de_pagamento50)
        Command1.Parameters.AddWithValue("?", "" & Endereco_de_DescargaXML51)
        Command1.Parameters.AddWithValue("?", "" & Morada_do_ClienteXML52)
        Command1.Parameters.AddWithValue("?", "" & OrigemDoDocumento_P_ou_M50)
        Command1.Parameters.AddWithValue("?", "" & CodigoMoeda50)
        Command1.Parameters.AddWithValue("?", "" & OrderReferencesXML50)
        Command1.Parameters.AddWithValue("?", "" & ReferencesXML50)
        Command1.Parameters.AddWithValue("?", "" & CodigoDaActividadeEconomica50)
        Command1.Parameters.AddWithValue("?", "" & LocalDeEntregaDosProdutos50)
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        ' For an UPDATE the reader returns no rows. RecordsAffected carries how many rows changed,
        ' and 0 means no row had this code.
        resultadoinsert = Dr1.RecordsAffected
        Connect1.Close()
        If resultadoinsert = 1 Then
            Dim Tipo_de_documento90 As String = "Venda"
            Dim CodigoVenda90 As String = Codigo_Venda50
            Dim CodigoCliente90 As String = Novo_codigo_do_Cliente50
            Dim DataDaCriacao90 As Date = Now.Date.Date
            Dim Motivo90 As String = "Venda de mercadoria"
            ' Same sum as ValorAdiantado, e.g. 3000 + 2000 = 5000.
            Dim Valor_entregue90 As Double = Valor_pago_na_Caixa50 + Valor_pago_no_Banco50
            Dim CodigoCaixa_Individual As String
            ' Posting happens only when the caller asks for it and some money came in now. A sale
            ' paid fully on credit, with cash and bank both 0, posts nothing but still returns
            ' True.
            If (LancarTodaVenda50) And Valor_entregue90 > 0 Then
                'SE  Ha valor para ser Lancado
                Dim CodigoTerceiro90 As String = "0"
                Dim Grupo90 As String = "Venda"
                Dim Tipo_90 As String = "Receita"
                Dim Montante_90 As Double = Valor_entregue90
                Dim Ganho1 As Gastos = New Gastos(String_de_conexao_local80)
                Dim Terceiro_Eh_a_caixa90 As Boolean = False
                CodigoCaixa_Individual = "0"
                ' Gastos.ADICIONAR receives the sale code as reference, the total, the bank and
                ' cash split, type 'Receita' in group 'Venda' and third party '0'.
                ' CodigoCaixaInd50 is passed second, and '0' goes in the last argument.
                Ganho1.ADICIONAR(Codigo_Caixa50, CodigoCaixaInd50, CodigoTerceiro90, CodigoVenda90, Montante_90, DataDaCriacao90, Username50, Valor_pago_no_Banco50, Valor_pago_na_Caixa50, Motivo90, Grupo90, Tipo_90, False, Terceiro_Eh_a_caixa90, CodigoCaixa_Individual)
            End If
            Return True

        Else
            Return False

        End If
    End Function


    ''' <summary>
    ''' Stores the agreements XML and overwrites DescontoFinanceiro with the global discount in one
    ''' statement. Confirmation and ACTUALIZAR_SO_O_DESCONTO_FINANCEIRO write the same column, so
    ''' whichever runs last decides Valor_Desconto_Financeiro on read. Returns True only when
    ''' exactly one row changed.
    ''' </summary>
    Function ACTUALIZAR_ACORDOS_XML(ByVal CodigoVenda50 As String, ByVal DescontoGlobal50 As Double, ByVal AcordosXML50 As String) As Boolean
        Dim CommandDataString2, Actualizacao2 As String
        Dim Connect2 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command2 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect2.ConnectionString = String_de_conexao_local80
        Connect2.Open()
        CommandDataString2 = "DescontoFinanceiro = '" & DescontoGlobal50 & "', AcordosXML = ?"
        Dim resultadoactualizacao2 As Integer
        Actualizacao2 = "UPDATE tb03Encomendas SET " & CommandDataString2 & " WHERE CodigoVenda = ?"
        Command2.CommandText = Actualizacao2
        Command2.CommandType = CommandType.Text
        Command2.Connection = Connect2
        ' Binding follows the text order: the XML first, then the sale key.
        Command2.Parameters.AddWithValue("?", "" & AcordosXML50)
        Command2.Parameters.AddWithValue("?", "" & CodigoVenda50)
        Dim Dr2 As OleDb.OleDbDataReader = Command2.ExecuteReader()
        resultadoactualizacao2 = Dr2.RecordsAffected
        Connect2.Close()
        If resultadoactualizacao2 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Marks a sale as effected and records its two invoice codes. The row is found by matching
    ''' CodigoVenda against the first argument, CodigoEncomendaSige50. CodigoVendaSIge50 goes to
    ''' CodigoFacturaSige and CodigoVendaAGT50 to CodigoFacturaAGT. Binding follows that text order,
    ''' so the key is added last.
    ''' </summary>
    Function ACTUALIZAR_EFECTIVACAO(ByVal CodigoEncomendaSige50 As String, ByVal CodigoVendaSIge50 As String, ByVal CodigoVendaAGT50 As String) As Boolean
        Dim CommandDataString1, Actualizacao2 As String
        Dim Connect2 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command2 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect2.ConnectionString = String_de_conexao_local80
        Connect2.Open()
        ' A Boolean set to Nothing is False. This statement therefore sets NotificarVencimento to
        ' False, replacing the True written by confirmation.
        Dim NotificarVencimento50 As Boolean = Nothing
        CommandDataString1 = "FoiEfectivada = True, CodigoFacturaSige = ?, CodigoFacturaAGT = ?, NotificarVencimento = " & NotificarVencimento50 & ""
        Dim Dr2 As OleDb.OleDbDataReader
        Dim resultadoactualizacao2 As Integer
        Actualizacao2 = "UPDATE tb03Encomendas SET " & CommandDataString1 & " WHERE CodigoVenda = ?"
        Command2.CommandText = Actualizacao2
        Command2.CommandType = CommandType.Text
        Command2.Connection = Connect2
        Command2.Parameters.AddWithValue("?", "" & CodigoVendaSIge50)
        Command2.Parameters.AddWithValue("?", "" & CodigoVendaAGT50)
        Command2.Parameters.AddWithValue("?", "" & CodigoEncomendaSige50)
        Dr2 = Command2.ExecuteReader()
        resultadoactualizacao2 = Dr2.RecordsAffected
        Connect2.Close()
        If resultadoactualizacao2 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Returns the raw AcordosXML value of the first matching row as Object, for example the
    ''' 'Vazio' written at insertion, so callers must convert it themselves. When no row matches,
    ''' Read returns False and reading Dr1(0) throws; the Finally block still closes the connection
    ''' before the exception propagates.
    ''' </summary>
    Function BUSCAR_OS_ACORDOS_XML(ByVal Codigo_Venda50 As String)
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT AcordosXML FROM tb03Encomendas WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        Dim ACTOR_80 As Object = Nothing
        Try
            Dr1.Read()
            ACTOR_80 = Dr1(0)
        Finally
            Conect1.Close()
        End Try
        Return ACTOR_80
    End Function

    ''' <summary>
    ''' Reads any numeric column of one sale by name and converts it to Double implicitly. The
    ''' column name is concatenated into the SQL because a ? marker can only carry a value, so
    ''' Coluna50 must be an exact column name of tb03Encomendas. A missing row or a NULL in the
    ''' column throws instead of returning 0.
    ''' </summary>
    Function buscar_valor_double_de_uma_venda(ByVal CodigoVenda50 As String, ByVal Coluna50 As String) As Double
        Dim Actualizacao As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        Dim Encomenda70 As OleDb.OleDbDataReader
        Actualizacao = "SELECT " & Coluna50 & " FROM tb03Encomendas WHERE CodigoVenda = ?"
        Command1.CommandText = Actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & CodigoVenda50)
        Encomenda70 = Command1.ExecuteReader()
        Encomenda70.Read()

        Dim RESULTADO70 As Double = Encomenda70(0)
        Connect1.Close()

        Return RESULTADO70
    End Function

    ''' <summary>
    ''' Lowers the outstanding balance by a payment inside the UPDATE itself, so the stored value is
    ''' read and replaced in one statement. With 5000 outstanding, paying 1500 leaves 3500. The
    ''' statement applies no floor, so paying 6000 leaves -1000. Returns True only when exactly one
    ''' row changed.
    ''' </summary>
    Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_Venda0 As String, ByVal Valor_pago_agora50 As Double) As Boolean
        'DIMINUIR O VALOR RESIDUAL DA ENCOMENDA
        Dim CommandDataString As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        CommandDataString = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" & Valor_pago_agora50 & "'"

        Dim actualizacao As String = "UPDATE tb03Encomendas SET " & CommandDataString & " WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Dim result_actualizacao As Integer
        Command1.CommandText = actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda0)
        Dr1 = Command1.ExecuteReader()
        result_actualizacao = Dr1.RecordsAffected
        Connect1.Close()
        If result_actualizacao = 1 Then
            Return True
        Else    'Se nao
            Return False
        End If
    End Function


    ''' <summary>
    ''' Marks the sale cancelled by setting EstadoDoDocumento to 'A' and storing the reason. The row
    ''' is kept, and no other column changes, Confirmada included. ANULAR_COMPLETAMENTE_A_ENCOMENDA
    ''' uses the result to decide whether to continue.
    ''' </summary>
    Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal Codigo_Venda50 As String, ByVal Motivo50 As String) As Boolean
        Dim TestValue_valorcta As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        TestValue_valorcta = "EstadoDoDocumento = 'A', MotivoDaAlteracaoDoEstado = ?"
        Dim actualizacao As String = "UPDATE tb03Encomendas SET " & TestValue_valorcta & " WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Dim result_actualizacao As Integer
        Command1.CommandText = actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & Motivo50)
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        result_actualizacao = Dr1.RecordsAffected
        Connect1.Close()
        If result_actualizacao = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Cancels a sale locally and then in the SAF-T records, in that order.
    ''' EncomendaAGT444.ANULAR_VENDA_NO_SAFT runs only if the local mark changed exactly one row, so
    ''' an unknown sale code leaves the SAF-T side untouched and returns False. Once the local mark
    ''' succeeds, the method returns True whatever the SAF-T call does, because its result is not
    ''' inspected.
    ''' </summary>
    Public Function ANULAR_COMPLETAMENTE_A_ENCOMENDA(ByVal Codigo_Venda50 As String, ByVal CodigoAGT50 As String, ByVal Motivo50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_Data_Expiracao50 As Boolean) As Boolean
        Dim EncomendaDetalhes1 As New EncomendaDetalhes444(String_de_conexao_local80)
        Dim Encomenda1 As New Encomenda444(String_de_conexao_local80)
        Dim EncomendaAGT1 As New EncomendaAGT444(String_de_conexao_local80)
        Dim DETALHES_DA_VENDA As New List(Of EncomendaDetalhes444)
        DETALHES_DA_VENDA = EncomendaDetalhes1.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)

        Dim ANULOU_COM_SUCESSO As Boolean = Encomenda1.ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(Codigo_Venda50, Motivo50)
        If ANULOU_COM_SUCESSO = True Then
            ' 'A' is passed as the new state, the same letter just written to EstadoDoDocumento
            ' locally.
            EncomendaAGT1.ANULAR_VENDA_NO_SAFT(CodigoAGT50, "A", Motivo50, Username50)
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes the Desconto column, which is separate from DescontoComercial and DescontoFinanceiro,
    ''' together with ImpostoDeConsumo. Readers map ImpostoDeConsumo to Valor_Total_IVA, so this
    ''' changes Valor_Total_Com_imposto and its text in words on the next read. Only the sale key is
    ''' bound; both numbers are written into the text.
    ''' </summary>
    Function ACTUALIZAR_SO_O_DESCONTO_e_o_Imposto_de_Consumo(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double, ByVal Imposto_de_consumo50 As Double) As Boolean
        Dim CommandDataString, actualizacao As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        CommandDataString = "Desconto = '" & Desconto50 & "', ImpostoDeConsumo = '" & Imposto_de_consumo50 & "'"
        actualizacao = "UPDATE tb03Encomendas SET " & CommandDataString & " WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Dim result_actualizacao As Integer
        Command1.CommandText = actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        result_actualizacao = Dr1.RecordsAffected
        Connect1.Close()
        If result_actualizacao = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the rectification state of one sale from caller text; returns True only when exactly
    ''' one row changed.
    ''' </summary>
    Function ACTUALIZAR_ESTADO_DE_RECTIFICACAO(ByVal Codigo_Venda50 As String, ByVal Estado50 As String) As Boolean
        Dim CommandDataString, actualizacao As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        ' Readers upper-case this column and treat "T" as rectified. Writing "t" or "T" here
        ' therefore makes Foi_Rectificada True on read-back. Insertion starts it at "N".
        CommandDataString = "EstadoDeRectificacaoPorNC = ?"
        actualizacao = "UPDATE tb03Encomendas SET " & CommandDataString & " WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Dim result_actualizacao As Integer
        Command1.CommandText = actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & Estado50)
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        result_actualizacao = Dr1.RecordsAffected
        Connect1.Close()
        If result_actualizacao = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Overwrites only DescontoFinanceiro, leaving AcordosXML as it is. ACTUALIZAR_ACORDOS_XML
    ''' writes the same column.
    ''' </summary>
    Function ACTUALIZAR_SO_O_DESCONTO_FINANCEIRO(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double) As Boolean
        Dim CommandDataString, actualizacao As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        CommandDataString = "DescontoFinanceiro = '" & Desconto50 & "'"
        actualizacao = "UPDATE tb03Encomendas SET " & CommandDataString & " WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Dim result_actualizacao As Integer
        Command1.CommandText = actualizacao
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        result_actualizacao = Dr1.RecordsAffected
        Connect1.Close()
        If result_actualizacao = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Replaces the unloading XML address and also sets LocalDeEntregaDosprodutos to the fixed text
    ''' 'Ali'. That overwrites the delivery place given at insertion or confirmation. Binding order
    ''' is address, then sale key.
    ''' </summary>
    Function ACTUALIZAR_ENDERECO_DE_DESCARGA_XML(ByVal IdVenda50 As String, ByVal EnderecoDeDescargaxML50 As String) As Boolean
        Dim campos_I80 As String
        Dim Connect1_I As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1_I As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1_I.ConnectionString = String_de_conexao_local80
        Connect1_I.Open()
        campos_I80 = "EnderecoDeDescargaXML = ?, LocalDeEntregaDosprodutos = 'Ali'"

        Dim Actualizacao_CAIXA_ABERTA_I As String = "UPDATE tb03Encomendas SET " & campos_I80 & " WHERE CodigoVenda = ?"
        Dim Dr1_I As OleDb.OleDbDataReader
        Dim result_actualizacao_I As Integer
        Command1_I.CommandText = Actualizacao_CAIXA_ABERTA_I
        Command1_I.CommandType = CommandType.Text
        Command1_I.Connection = Connect1_I
        Command1_I.Parameters.AddWithValue("?", "" & EnderecoDeDescargaxML50)
        Command1_I.Parameters.AddWithValue("?", "" & IdVenda50)
        Dr1_I = Command1_I.ExecuteReader()
        result_actualizacao_I = Dr1_I.RecordsAffected
        Connect1_I.Close()

        If result_actualizacao_I = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a sale only while ValorVenda is still 0. A row confirmed with a non-zero amount
    ''' survives and the method returns False, while one confirmed with amount 0 still matches, as
    ''' does the standard sale before confirmation. If several rows share the code, all matching
    ''' ones are deleted, but the count is not 1, so the result is False.
    ''' </summary>
    Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal Codigo_Venda50 As String) As Boolean
        Dim SQL As String
        Dim Connect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1.ConnectionString = String_de_conexao_local80
        Connect1.Open()
        SQL = "DELETE FROM tb03Encomendas WHERE CodigoVenda = ? and ValorVenda = 0"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Connect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        Dim resultado_A As Integer = Dr1.RecordsAffected
        Connect1.Close()
        If resultado_A = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Loads one sale by CodigoVenda into a new instance. Columns are read by ordinal, so the order
    ''' of the SELECT list fixes the meaning of every index below. This list and the ones in the
    ''' other three readers must change together, or every later index shifts. A missing row or a
    ''' NULL in any mapped column throws. The Finally block closes the connection in every case,
    ''' including after the Return.
    ''' </summary>
    Function BUSCAR_UMA_ENCOMENDA(ByVal Codigo_da_Venda50 As String) As Encomenda444
        Dim CommandString_01, CommandString_02, CommandString_03, CommandString_04, CommandString_05, CommandString_06, CommandString_07, CommandString_08, WhereString50, Encomendas, SQLfinancas As String
        Dim Conecta1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conecta1.ConnectionString = String_de_conexao_local80
        Conecta1.Open()
        CommandString_01 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        CommandString_02 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        CommandString_03 = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        CommandString_04 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        CommandString_05 = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        CommandString_06 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        CommandString_07 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        CommandString_08 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC, FoiRectificada"
        Encomendas = CommandString_01 & CommandString_02 & CommandString_03 & CommandString_04 & CommandString_05 & CommandString_06 & CommandString_07 & CommandString_08

        WhereString50 = " WHERE CodigoVenda = ?"
        SQLfinancas = "SELECT " & Encomendas & " FROM tb03Encomendas" & WhereString50 & ""
        Command1.CommandText = SQLfinancas
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conecta1
        Command1.Parameters.AddWithValue("?", "" & Codigo_da_Venda50)
        Dim Encomenda70 As OleDb.OleDbDataReader
        Encomenda70 = Command1.ExecuteReader()
        Try
        Encomenda70.Read()

        Dim Encomenda71 As New Encomenda444(String_de_conexao_local80)
        Encomenda71.Numero_venda = 1
        Encomenda71.Codigo_Venda = Encomenda70(0)
        Encomenda71.Codigo_Cliente = Encomenda70(1)
        Encomenda71.Nome_Cliente = Encomenda70(2)
        ' ValorVenda is taken as the amount before tax, and ImpostoDeConsumo, at index 19, as the
        ' tax.
        Encomenda71.Valor_Total_sem_imposto = Encomenda70(3)
        Encomenda71.ValorTributavel = Encomenda70(4)
        Encomenda71.DataVenda = Encomenda70(5)
        Encomenda71.Prazo_em_dias = Encomenda70(6)
        Encomenda71.Username = Encomenda70(7)
        ' ValorCliente, which confirmation sets to the amount payable later.
        Encomenda71.Valor_a_prazo = Encomenda70(8)
        Encomenda71.Valor_a_caixa = Encomenda70(9)
        Encomenda71.Valor_a_banco = Encomenda70(10)
        Encomenda71.Valor_Desconto_Comercial = Encomenda70(11)
        Encomenda71.Valor_Desconto_Financeiro = Encomenda70(12)
        Encomenda71.AnoEconomico = Encomenda70(13)
        Encomenda71.Valor_Entregue = Encomenda70(14)
        Encomenda71.Taxa_de_Juros = Encomenda70(15)
        Encomenda71.Numero_de_prestacoes = Encomenda70(16)
        Encomenda71.Foi_Confirmada = Encomenda70(17)
        Encomenda71.CMV = Encomenda70(18)
        Encomenda71.Valor_Total_IVA = Encomenda70(19)
        ' For example, ValorVenda 10000 and ImpostoDeConsumo 1400 give 11400.
        Encomenda71.Valor_Total_Com_imposto = Encomenda71.Valor_Total_sem_imposto + Encomenda71.Valor_Total_IVA
        Encomenda71.Hora_Venda = Encomenda70(20)
        Encomenda71.Minuto_Venda = Encomenda70(21)
        Encomenda71.Estado_do_documento = Encomenda70(22)
        Encomenda71.Lancado_na_tesouraria = Encomenda70(23)
        Encomenda71.Lancado_na_Contabilidade = Encomenda70(24)
        Encomenda71.Codigo_Encomenda = Encomenda70(25)
        Encomenda71.Valor_adiantado = Encomenda70(26)
        Encomenda71.DataUltimaModificacao = Encomenda70(27)
        Encomenda71.Motivo_da_modificacao = Encomenda70(28)
        Encomenda71.UsernameUltimaModificacao = Encomenda70(29)
        Encomenda71.Codigo_de_barras = Encomenda70(30)
        Encomenda71.segundo = Encomenda70(31)
        Encomenda71.Tipo_de_documento = Encomenda70(32)
        ' ValorAindaNaoLiquidado, the outstanding balance that DIMINUIR_VALOR_RESIDUAL reduces.
        Encomenda71.Valor_Residual = Encomenda70(33)
        Encomenda71.NifDoCliente = Encomenda70(34)
        Encomenda71.TelefoneDoCliente = Encomenda70(35)
        ' CodigoDoDocumentoNoSaft, 'Vazio' until confirmation writes the SAF-T code.
        Encomenda71.NumeroDaFacturaAGT = Encomenda70(36)
        Encomenda71.Data_de_entrega_da_mercadoria = Encomenda70(37)
        Encomenda71.EnderecoDeCargaXML = Encomenda70(38)
        Encomenda71.EnderecoDeDescargaXML = Encomenda70(39)
        Encomenda71.MoradaDoClienteXML = Encomenda70(40)
        Encomenda71.OrigemDoDocumento = Encomenda70(41)
        Encomenda71.CodigoMoeda = Encomenda70(42)
        Encomenda71.TaxaMoeda = Encomenda70(43)
        Encomenda71.CodigoCAE = Encomenda70(44)
        Encomenda71.EstadoDeRectificacao = UCase(Encomenda70(45))
        ' Foi_Rectificada is True only when EstadoDeRectificacaoPorNC, upper-cased, is "T".
        Encomenda71.Foi_Rectificada = UCase(Encomenda71.EstadoDeRectificacao) = "T"
        ' Net paid now: cash 4000 plus bank 1000 gives 5000.
        Encomenda71.Valor_Liquido = Encomenda71.Valor_a_caixa + Encomenda71.Valor_a_banco
        ' Change: with 6000 handed over and 5000 paid, 1000. It is negative when less was handed
        ' over than was paid.
        Encomenda71.Valor_Troco = Encomenda71.Valor_Entregue - Encomenda71.Valor_Liquido
        Dim numeropleno1 As New Torvalor.NumeroPorExtenso
        ' Built from the total with tax, e.g. 11400, not from the 5000 paid.
        Encomenda71.Valor_Liquido_Extenso = numeropleno1.CONVERTER_PARA_EXTENSO_AOA(Encomenda71.Valor_Total_Com_imposto)

        Return Encomenda71
        Finally
            Conecta1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the first row still marked Confirmada = False. Insertion always starts rows
    ''' unconfirmed, so this can be the standard sale '0' until it is confirmed. Mapping and derived
    ''' fields match BUSCAR_UMA_ENCOMENDA, except that the column list ends at
    ''' EstadoDeRectificacaoPorNC.
    ''' </summary>
    Function BUSCAR_VENDA_QUE_ESTA_ABERTA() As Encomenda444
        Dim CommandString_01, CommandString_02, CommandString_03, CommandString_04, CommandString_05, CommandString_06, CommandString_07, CommandString_08, WhereString50, Encomendas, SQLfinancas As String
        Dim Conecta1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conecta1.ConnectionString = String_de_conexao_local80
        Conecta1.Open()
        CommandString_01 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        CommandString_02 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        CommandString_03 = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        CommandString_04 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        CommandString_05 = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        CommandString_06 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        CommandString_07 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        CommandString_08 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC"
        Encomendas = CommandString_01 & CommandString_02 & CommandString_03 & CommandString_04 & CommandString_05 & CommandString_06 & CommandString_07 & CommandString_08

        ' Same test as EXISTE_UMA_VENDA_NAO_CONCLUIDA and buscar_codigo_da_venda_aberta, so the
        ' three agree on which rows are open.
        WhereString50 = " WHERE Confirmada = False"
        SQLfinancas = "SELECT " & Encomendas & " FROM tb03Encomendas" & WhereString50 & ""
        Command1.CommandText = SQLfinancas
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conecta1
        Dim Encomenda70 As OleDb.OleDbDataReader
        Encomenda70 = Command1.ExecuteReader()
        ' Without ORDER BY, only the first unconfirmed row the engine returns is read. When there
        ' is none, the connection is closed and an InvalidOperationException is thrown.
        If Not Encomenda70.Read() Then
            Conecta1.Close()
            Throw New InvalidOperationException("Nenhuma venda aberta.")
        End If

        Dim Encomenda71 As New Encomenda444(String_de_conexao_local80)
        Encomenda71.Numero_venda = 1
        Encomenda71.Codigo_Venda = Encomenda70(0)
        Encomenda71.Codigo_Cliente = Encomenda70(1)
        Encomenda71.Nome_Cliente = Encomenda70(2)
        Encomenda71.Valor_Total_sem_imposto = Encomenda70(3)
        Encomenda71.ValorTributavel = Encomenda70(4)
        Encomenda71.DataVenda = Encomenda70(5)
        Encomenda71.Prazo_em_dias = Encomenda70(6)
        Encomenda71.Username = Encomenda70(7)
        Encomenda71.Valor_a_prazo = Encomenda70(8)
        Encomenda71.Valor_a_caixa = Encomenda70(9)
        Encomenda71.Valor_a_banco = Encomenda70(10)
        Encomenda71.Valor_Desconto_Comercial = Encomenda70(11)
        Encomenda71.Valor_Desconto_Financeiro = Encomenda70(12)
        Encomenda71.AnoEconomico = Encomenda70(13)
        Encomenda71.Valor_Entregue = Encomenda70(14)
        Encomenda71.Taxa_de_Juros = Encomenda70(15)
        Encomenda71.Numero_de_prestacoes = Encomenda70(16)
        Encomenda71.Foi_Confirmada = Encomenda70(17)
        Encomenda71.CMV = Encomenda70(18)
        Encomenda71.Valor_Total_IVA = Encomenda70(19)
        Encomenda71.Valor_Total_Com_imposto = Encomenda71.Valor_Total_sem_imposto + Encomenda71.Valor_Total_IVA
        Encomenda71.Hora_Venda = Encomenda70(20)
        Encomenda71.Minuto_Venda = Encomenda70(21)
        Encomenda71.Estado_do_documento = Encomenda70(22)
        Encomenda71.Lancado_na_tesouraria = Encomenda70(23)
        Encomenda71.Lancado_na_Contabilidade = Encomenda70(24)
        Encomenda71.Codigo_Encomenda = Encomenda70(25)
        Encomenda71.Valor_adiantado = Encomenda70(26)
        Encomenda71.DataUltimaModificacao = Encomenda70(27)
        Encomenda71.Motivo_da_modificacao = Encomenda70(28)
        Encomenda71.UsernameUltimaModificacao = Encomenda70(29)
        Encomenda71.Codigo_de_barras = Encomenda70(30)
        Encomenda71.segundo = Encomenda70(31)
        Encomenda71.Tipo_de_documento = Encomenda70(32)
        Encomenda71.Valor_Residual = Encomenda70(33)
        Encomenda71.NifDoCliente = Encomenda70(34)
        Encomenda71.TelefoneDoCliente = Encomenda70(35)
        Encomenda71.NumeroDaFacturaAGT = Encomenda70(36)
        Encomenda71.Data_de_entrega_da_mercadoria = Encomenda70(37)
        Encomenda71.EnderecoDeCargaXML = Encomenda70(38)
        Encomenda71.EnderecoDeDescargaXML = Encomenda70(39)
        Encomenda71.MoradaDoClienteXML = Encomenda70(40)
        Encomenda71.OrigemDoDocumento = Encomenda70(41)
        Encomenda71.CodigoMoeda = Encomenda70(42)
        Encomenda71.TaxaMoeda = Encomenda70(43)
        Encomenda71.CodigoCAE = Encomenda70(44)
        Encomenda71.EstadoDeRectificacao = UCase(Encomenda70(45))
        Encomenda71.Foi_Rectificada = UCase(Encomenda71.EstadoDeRectificacao) = "T"
        Encomenda71.Valor_Liquido = Encomenda71.Valor_a_caixa + Encomenda71.Valor_a_banco
        Encomenda71.Valor_Troco = Encomenda71.Valor_Entregue - Encomenda71.Valor_Liquido
        Dim numeropleno1 As New Torvalor.NumeroPorExtenso
        Encomenda71.Valor_Liquido_Extenso = numeropleno1.CONVERTER_PARA_EXTENSO_AOA(Encomenda71.Valor_Total_Com_imposto)
        ' On this path the connection is closed only after the object is fully built; the no-row
        ' path above closes it before throwing.
        Conecta1.Close()
        Return Encomenda71
    End Function

    ''' <summary>
    ''' Looks up the sale created from an order. It first counts matches through
    ''' EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA on a separate instance and connection. With none, it
    ''' returns a new, unfilled instance whose strings are Nothing, numbers 0 and dates the default
    ''' Date. With matches, it maps the first returned row as the other readers do. Rows inserted by
    ''' ADICIONAR_VENDA_INICIALIZADA carry CodigoEncomenda '0', so the code '0' matches them.
    ''' </summary>
    Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA(ByVal Codigo_eNCOMENDA50 As String) As Encomenda444
        Dim Encomenda_exeste As New Encomenda444(String_de_conexao_local80)
        Dim Existe_a_encomenda As Boolean = Encomenda_exeste.EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(Codigo_eNCOMENDA50)
        If Existe_a_encomenda = True Then
            Dim CommandString_01, CommandString_02, CommandString_03, CommandString_04, CommandString_05, CommandString_06, CommandString_07, CommandString_08, WhereString50, Encomendas, SQLfinancas As String
            Dim Conecta1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
            Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
            Conecta1.ConnectionString = String_de_conexao_local80
            Conecta1.Open()
            CommandString_01 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
            CommandString_02 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
            CommandString_03 = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
            CommandString_04 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
            CommandString_05 = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
            CommandString_06 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
            CommandString_07 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
            CommandString_08 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC"
            Encomendas = CommandString_01 & CommandString_02 & CommandString_03 & CommandString_04 & CommandString_05 & CommandString_06 & CommandString_07 & CommandString_08

            WhereString50 = " WHERE CodigoEncomenda = ?"
            SQLfinancas = "SELECT " & Encomendas & " FROM tb03Encomendas" & WhereString50 & ""
            Command1.CommandText = SQLfinancas
            Command1.CommandType = CommandType.Text
            Command1.Connection = Conecta1
            Command1.Parameters.AddWithValue("?", "" & Codigo_eNCOMENDA50)
            Dim Dr_1 As OleDb.OleDbDataReader
            Dr_1 = Command1.ExecuteReader()
            ' The existence check and this read are separate statements on separate connections;
            ' only the first matching row is used.
            Dr_1.Read()

            Dim Encomenda1_1 As New Encomenda444(String_de_conexao_local80)
            Encomenda1_1.Numero_venda = 1
            Encomenda1_1.Codigo_Venda = Dr_1(0)
            Encomenda1_1.Codigo_Cliente = Dr_1(1)
            Encomenda1_1.Nome_Cliente = Dr_1(2)
            Encomenda1_1.Valor_Total_sem_imposto = Dr_1(3)
            Encomenda1_1.ValorTributavel = Dr_1(4)
            Encomenda1_1.DataVenda = Dr_1(5)
            Encomenda1_1.Prazo_em_dias = Dr_1(6)
            Encomenda1_1.Username = Dr_1(7)
            Encomenda1_1.Valor_a_prazo = Dr_1(8)
            Encomenda1_1.Valor_a_caixa = Dr_1(9)
            Encomenda1_1.Valor_a_banco = Dr_1(10)
            Encomenda1_1.Valor_Desconto_Comercial = Dr_1(11)
            Encomenda1_1.Valor_Desconto_Financeiro = Dr_1(12)
            Encomenda1_1.AnoEconomico = Dr_1(13)
            Encomenda1_1.Valor_Entregue = Dr_1(14)
            Encomenda1_1.Taxa_de_Juros = Dr_1(15)
            Encomenda1_1.Numero_de_prestacoes = Dr_1(16)
            Encomenda1_1.Foi_Confirmada = Dr_1(17)
            Encomenda1_1.CMV = Dr_1(18)
            Encomenda1_1.Valor_Total_IVA = Dr_1(19)
            Encomenda1_1.Valor_Total_Com_imposto = Encomenda1_1.Valor_Total_sem_imposto + Encomenda1_1.Valor_Total_IVA
            Encomenda1_1.Hora_Venda = Dr_1(20)
            Encomenda1_1.Minuto_Venda = Dr_1(21)
            Encomenda1_1.Estado_do_documento = Dr_1(22)
            Encomenda1_1.Lancado_na_tesouraria = Dr_1(23)
            Encomenda1_1.Lancado_na_Contabilidade = Dr_1(24)
            Encomenda1_1.Codigo_Encomenda = Dr_1(25)
            Encomenda1_1.Valor_adiantado = Dr_1(26)
            Encomenda1_1.DataUltimaModificacao = Dr_1(27)
            Encomenda1_1.Motivo_da_modificacao = Dr_1(28)
            Encomenda1_1.UsernameUltimaModificacao = Dr_1(29)
            Encomenda1_1.Codigo_de_barras = Dr_1(30)
            Encomenda1_1.segundo = Dr_1(31)
            Encomenda1_1.Tipo_de_documento = Dr_1(32)
            Encomenda1_1.Valor_Residual = Dr_1(33)
            Encomenda1_1.NifDoCliente = Dr_1(34)
            Encomenda1_1.TelefoneDoCliente = Dr_1(35)
            Encomenda1_1.NumeroDaFacturaAGT = Dr_1(36)
            Encomenda1_1.Data_de_entrega_da_mercadoria = Dr_1(37)
            Encomenda1_1.EnderecoDeCargaXML = Dr_1(38)
            Encomenda1_1.EnderecoDeDescargaXML = Dr_1(39)
            Encomenda1_1.MoradaDoClienteXML = Dr_1(40)
            Encomenda1_1.OrigemDoDocumento = Dr_1(41)
            Encomenda1_1.CodigoMoeda = Dr_1(42)
            Encomenda1_1.TaxaMoeda = Dr_1(43)
            Encomenda1_1.CodigoCAE = Dr_1(44)
            Encomenda1_1.EstadoDeRectificacao = UCase(Dr_1(45))
            Encomenda1_1.Foi_Rectificada = UCase(Encomenda1_1.EstadoDeRectificacao) = "T"
            Encomenda1_1.Valor_Liquido = Encomenda1_1.Valor_a_caixa + Encomenda1_1.Valor_a_banco
            Encomenda1_1.Valor_Troco = Encomenda1_1.Valor_Entregue - Encomenda1_1.Valor_Liquido
            Dim numeropleno1_1 As New Torvalor.NumeroPorExtenso
            Encomenda1_1.Valor_Liquido_Extenso = numeropleno1_1.CONVERTER_PARA_EXTENSO_AOA(Encomenda1_1.Valor_Total_Com_imposto)
            Conecta1.Close()

            Return Encomenda1_1
        Else
            Dim Encomenda1_2 As New Encomenda444(String_de_conexao_local80)
            Return Encomenda1_2
        End If
    End Function

    ''' <summary>
    ''' Builds a fixed sample sale in memory without querying the database. It uses type 'EC',
    ''' origin 'M', currency 'AOA' at rate 1 and rectification state 'N', and computes the same
    ''' derived fields as the readers.
    ''' </summary>
    Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA_TESTE(ByVal Codigo_eNCOMENDA50 As String) As Encomenda444
        Dim Encomenda2_2 As New Encomenda444(String_de_conexao_local80)
        Dim Encomenda1_2_3 As New Encomenda444(String_de_conexao_local80)
        Encomenda1_2_3.Numero_venda = 1
        Encomenda1_2_3.Codigo_Venda = "0"
        Encomenda1_2_3.Codigo_Cliente = "0"
        Encomenda1_2_3.Nome_Cliente = "Joana Exemplo"
        Encomenda1_2_3.Valor_Total_sem_imposto = 0
        Encomenda1_2_3.ValorTributavel = 0
        Encomenda1_2_3.DataVenda = Now.Date.Date
        Encomenda1_2_3.Prazo_em_dias = 1
        Encomenda1_2_3.Username = "0"
        Encomenda1_2_3.Valor_a_prazo = 2
        Encomenda1_2_3.Valor_a_caixa = 2
        Encomenda1_2_3.Valor_a_banco = 2
        Encomenda1_2_3.Valor_Desconto_Comercial = 2
        Encomenda1_2_3.Valor_Desconto_Financeiro = 2
        Encomenda1_2_3.AnoEconomico = Now.Year
        Encomenda1_2_3.Valor_Entregue = 2
        Encomenda1_2_3.Taxa_de_Juros = 2
        Encomenda1_2_3.Numero_de_prestacoes = 2
        Encomenda1_2_3.Foi_Confirmada = False
        Encomenda1_2_3.CMV = 2
        Encomenda1_2_3.Valor_Total_IVA = 2
        ' 0 before tax plus 2 tax gives a total of 2, which is also the amount turned into words
        ' below.
        Encomenda1_2_3.Valor_Total_Com_imposto = Encomenda1_2_3.Valor_Total_sem_imposto + Encomenda1_2_3.Valor_Total_IVA
        Encomenda1_2_3.Hora_Venda = 2
        Encomenda1_2_3.Minuto_Venda = 2
        Encomenda1_2_3.Estado_do_documento = "N"
        Encomenda1_2_3.Lancado_na_tesouraria = False
        Encomenda1_2_3.Lancado_na_Contabilidade = False
        Encomenda1_2_3.Codigo_Encomenda = "0"
        Encomenda1_2_3.Valor_adiantado = 3
        Encomenda1_2_3.DataUltimaModificacao = Now.Date
        ' Integer values assigned to String properties are converted implicitly, here to '3'.
        Encomenda1_2_3.Motivo_da_modificacao = 3
        Encomenda1_2_3.UsernameUltimaModificacao = 3
        Encomenda1_2_3.Codigo_de_barras = "0"
        Encomenda1_2_3.segundo = 0
        Encomenda1_2_3.Tipo_de_documento = "EC"
        Encomenda1_2_3.Valor_Residual = 0
        Encomenda1_2_3.NifDoCliente = "999999999"
        Encomenda1_2_3.TelefoneDoCliente = "900000000"
        Encomenda1_2_3.NumeroDaFacturaAGT = "EC 2022/001"
        Encomenda1_2_3.Data_de_entrega_da_mercadoria = Now.Date
        Encomenda1_2_3.EnderecoDeCargaXML = "Vazio"
        Encomenda1_2_3.EnderecoDeDescargaXML = "Vazio"
        Encomenda1_2_3.MoradaDoClienteXML = "Vazio"
        Encomenda1_2_3.OrigemDoDocumento = "M"
        Encomenda1_2_3.CodigoMoeda = "AOA"
        Encomenda1_2_3.TaxaMoeda = 1
        Encomenda1_2_3.CodigoCAE = "0"
        Encomenda1_2_3.EstadoDeRectificacao = "N"
        Encomenda1_2_3.Foi_Rectificada = UCase(Encomenda1_2_3.EstadoDeRectificacao) = "T"
        ' Valor_Liquido is not assigned in this method and stays 0, so the change equals
        ' Valor_Entregue: 2 - 0 = 2.
        Encomenda1_2_3.Valor_Troco = Encomenda1_2_3.Valor_Entregue - Encomenda1_2_3.Valor_Liquido
        Dim numeropleno1_2_3 As New Torvalor.NumeroPorExtenso
        Encomenda1_2_3.Valor_Liquido_Extenso = numeropleno1_2_3.CONVERTER_PARA_EXTENSO_AOA(Encomenda1_2_3.Valor_Total_Com_imposto)
        Return Encomenda1_2_3
    End Function


    ''' <summary>
    ''' Lists every sale except the standard one (code '0') whose DataRegistoDiario falls inside the
    ''' inclusive range, in whatever order the engine returns them. Each row is mapped as in
    ''' BUSCAR_UMA_ENCOMENDA. With no matches the result is an empty list, not Nothing.
    ''' </summary>
    Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of Encomenda444)
        Dim CommandString_01, CommandString_02, CommandString_03, CommandString_04, CommandString_05, CommandString_06, CommandString_07, CommandString_08, WhereString50, Encomendas, SQLfinancas As String
        Dim Conecta1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conecta1.ConnectionString = String_de_conexao_local80
        Conecta1.Open()
        CommandString_01 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        CommandString_02 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        CommandString_03 = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        CommandString_04 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        CommandString_05 = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        CommandString_06 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        CommandString_07 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        CommandString_08 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC"
        Encomendas = CommandString_01 & CommandString_02 & CommandString_03 & CommandString_04 & CommandString_05 & CommandString_06 & CommandString_07 & CommandString_08

        ' Both bounds are turned into text with the application's current date format and parsed
        ' back by CDATE in the query. Insertion stores the date at midnight, so a range that
        ' starts and ends on the same day returns that day's sales.
        WhereString50 = " WHERE CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))"
        SQLfinancas = "SELECT " & Encomendas & " FROM tb03Encomendas" & WhereString50 & ""
        Command1.CommandText = SQLfinancas
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conecta1
        Dim Encomenda70 As OleDb.OleDbDataReader
        Encomenda70 = Command1.ExecuteReader()
        Dim Encomendas1 As New List(Of Encomenda444)
        While (Encomenda70.Read())
            Dim Encomenda71 As New Encomenda444(String_de_conexao_local80)
            Encomenda71.Numero_venda = 1
            Encomenda71.Codigo_Venda = Encomenda70(0)
            Encomenda71.Codigo_Cliente = Encomenda70(1)
            Encomenda71.Nome_Cliente = Encomenda70(2)
            Encomenda71.Valor_Total_sem_imposto = Encomenda70(3)
            Encomenda71.ValorTributavel = Encomenda70(4)
            Encomenda71.DataVenda = Encomenda70(5)
            Encomenda71.Prazo_em_dias = Encomenda70(6)
            Encomenda71.Username = Encomenda70(7)
            Encomenda71.Valor_a_prazo = Encomenda70(8)
            Encomenda71.Valor_a_caixa = Encomenda70(9)
            Encomenda71.Valor_a_banco = Encomenda70(10)
            Encomenda71.Valor_Desconto_Comercial = Encomenda70(11)
            Encomenda71.Valor_Desconto_Financeiro = Encomenda70(12)
            Encomenda71.AnoEconomico = Encomenda70(13)
            Encomenda71.Valor_Entregue = Encomenda70(14)
            Encomenda71.Taxa_de_Juros = Encomenda70(15)
            Encomenda71.Numero_de_prestacoes = Encomenda70(16)
            Encomenda71.Foi_Confirmada = Encomenda70(17)
            Encomenda71.CMV = Encomenda70(18)
            Encomenda71.Valor_Total_IVA = Encomenda70(19)
            Encomenda71.Valor_Total_Com_imposto = Encomenda71.Valor_Total_sem_imposto + Encomenda71.Valor_Total_IVA
            Encomenda71.Hora_Venda = Encomenda70(20)
            Encomenda71.Minuto_Venda = Encomenda70(21)
            Encomenda71.Estado_do_documento = Encomenda70(22)
            Encomenda71.Lancado_na_tesouraria = Encomenda70(23)
            Encomenda71.Lancado_na_Contabilidade = Encomenda70(24)
            Encomenda71.Codigo_Encomenda = Encomenda70(25)
            Encomenda71.Valor_adiantado = Encomenda70(26)
            Encomenda71.DataUltimaModificacao = Encomenda70(27)
            Encomenda71.Motivo_da_modificacao = Encomenda70(28)
            Encomenda71.UsernameUltimaModificacao = Encomenda70(29)
            Encomenda71.Codigo_de_barras = Encomenda70(30)
            Encomenda71.segundo = Encomenda70(31)
            Encomenda71.Tipo_de_documento = Encomenda70(32)
            Encomenda71.Valor_Residual = Encomenda70(33)
            Encomenda71.NifDoCliente = Encomenda70(34)
            Encomenda71.TelefoneDoCliente = Encomenda70(35)
            Encomenda71.NumeroDaFacturaAGT = Encomenda70(36)
            Encomenda71.Data_de_entrega_da_mercadoria = Encomenda70(37)
            Encomenda71.EnderecoDeCargaXML = Encomenda70(38)
            Encomenda71.EnderecoDeDescargaXML = Encomenda70(39)
            Encomenda71.MoradaDoClienteXML = Encomenda70(40)
            Encomenda71.OrigemDoDocumento = Encomenda70(41)
            Encomenda71.CodigoMoeda = Encomenda70(42)
            Encomenda71.TaxaMoeda = Encomenda70(43)
            Encomenda71.CodigoCAE = Encomenda70(44)
            Encomenda71.EstadoDeRectificacao = UCase(Encomenda70(45))
            Encomenda71.Foi_Rectificada = UCase(Encomenda71.EstadoDeRectificacao) = "T"
            Encomenda71.Valor_Liquido = Encomenda71.Valor_a_caixa + Encomenda71.Valor_a_banco
            Encomenda71.Valor_Troco = Encomenda71.Valor_Entregue - Encomenda71.Valor_Liquido
            Dim numeropleno1 As New Torvalor.NumeroPorExtenso
            Encomenda71.Valor_Liquido_Extenso = numeropleno1.CONVERTER_PARA_EXTENSO_AOA(Encomenda71.Valor_Total_Com_imposto)
            Encomendas1.Add(Encomenda71)

        End While
        Conecta1.Close()
        Return Encomendas1
    End Function

    ''' <summary>
    ''' Returns the next invoice number for a fiscal year: the highest Numeracao of that year plus
    ''' 1, e.g. 41 gives 42. A year with no rows makes MAX return NULL, GetInt32 throws, the catch
    ''' sets 0, and the result is 1; any other read failure also ends as 1.
    ''' ADICIONAR_VENDA_INICIALIZADA takes its numbering from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO,
    ''' not from here.
    ''' </summary>
    Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Integer) As Integer
        Dim SQL As String
        Dim Conecta1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conecta1.ConnectionString = String_de_conexao_local80
        Conecta1.Open()
        ' The year is an Integer, so it is written as a bare number against the numeric
        ' AnoEconomico column that insertion fills.
        SQL = "SELECT MAX(Numeracao) FROM tb03Encomendas WHERE AnoEconomico = " & Ano_Economico50 & ""
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conecta1
        Dim Dr1 As OleDb.OleDbDataReader = Command1.ExecuteReader()
        Dr1.Read()
        Dim Resultado As Integer
        Try
            Resultado = Dr1.GetInt32(0)
        Catch ex As Exception
            Resultado = 0
        End Try
        Conecta1.Close()
        Return Resultado + 1
    End Function

    ''' <summary>
    ''' Returns one text column of a sale, named by the caller and concatenated into the SQL because
    ''' markers carry only values. GetString throws on NULL, on a non-text column and when no row
    ''' matches.
    ''' </summary>
    Function BUSCAR_UM_ENDERECO_XML_DESTA_VENDA(ByVal NomeDoCampo50 As String, ByVal Codigo_Venda50 As String) As String
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT " & NomeDoCampo50 & " FROM tb03Encomendas WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim ACTOR_80 As String = Dr1.GetString(0)
        Conect1.Close()
        Return ACTOR_80
    End Function

    ''' <summary>
    ''' Returns the CodigoVenda of the first row still unconfirmed, which can be the standard sale
    ''' '0'. When there is none, GetString throws after Read returns False. The Finally block closes
    ''' the connection and the exception reaches the caller, so Nothing is not returned. Checking
    ''' EXISTE_UMA_VENDA_NAO_CONCLUIDA first avoids that exception.
    ''' </summary>
    Function buscar_codigo_da_venda_aberta() As String
        'Isso eh para verificar se ha uma venda aberta
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT CodigoVenda FROM tb03Encomendas WHERE Confirmada = False"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim CodigoDaVendaAberta As String = Nothing
        Try
            CodigoDaVendaAberta = Dr1.GetString(0)
        Finally
            Conect1.Close()
        End Try
        Return CodigoDaVendaAberta
    End Function

    ''' <summary>
    ''' Returns EstadoDeRectificacaoPorNC upper-cased, e.g. 't' becomes 'T', matching how the
    ''' readers fill EstadoDeRectificacao. Throws if the code is unknown or the column is NULL.
    ''' </summary>
    Function buscar_estado_de_rectificacao_string(ByVal CodigoVenda50 As String) As String
        Dim SQL As String
        Dim Connect1_D As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1_D As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect1_D.ConnectionString = String_de_conexao_local80
        Connect1_D.Open()
        SQL = "SELECT EstadoDeRectificacaoPorNC FROM tb03Encomendas WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1_D.CommandText = SQL
        Command1_D.CommandType = CommandType.Text
        Command1_D.Connection = Connect1_D
        Command1_D.Parameters.AddWithValue("?", "" & CodigoVenda50)
        Dr1 = Command1_D.ExecuteReader()
        Dr1.Read()
        Dim resultado As String = UCase(Dr1.GetString(0))
        Connect1_D.Close()

        Return resultado
    End Function

    ''' <summary>
    ''' Reads ValorLiquidoEntregue as Double and returns it as String through implicit conversion,
    ''' so the decimal separator follows the current culture. For example, 2500.5 can come back as
    ''' '2500,5'. GetDouble requires the column to hold a double, and a missing row throws.
    ''' </summary>
    Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda50 As String) As String
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT ValorLiquidoEntregue FROM tb03Encomendas WHERE CodigoVenda = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim ACTOR_80 As Double = Dr1.GetDouble(0)
        Conect1.Close()
        Return ACTOR_80
    End Function

    ''' <summary>
    ''' Counts every row recorded against a cash register, confirmed or not, including a standard
    ''' sale opened on it; 0 when there are none.
    ''' </summary>
    Function QUANTAR_VENDAS_REALIZADAS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas WHERE CodigoCaixa = ?"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_Caixa50)
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim QUANTIDADE As Integer = Dr1.GetInt32(0)
        Conect1.Close()
        Return QUANTIDADE
    End Function

    ''' <summary>
    ''' Counts every row in the table, including the standard sale and cancelled sales, which keep
    ''' their rows.
    ''' </summary>
    Function QUANTAR_VENDAS_EXISTEM() As Integer
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim QUANTIDADE As Integer = Dr1.GetInt32(0)
        Conect1.Close()
        Return QUANTIDADE
    End Function

    ''' <summary>
    ''' True when at least one row is unconfirmed. The standard sale starts unconfirmed, so its
    ''' presence alone makes this True until it is confirmed.
    ''' </summary>
    Function EXISTE_UMA_VENDA_NAO_CONCLUIDA() As Boolean
        Dim SQL, Condicao_para_abertura As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        Condicao_para_abertura = " WHERE Confirmada = False"
        SQL = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas" & Condicao_para_abertura & ""
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim Alguma_venda_nao_concluida As Integer = Dr1.GetInt32(0)


        Conect1.Close()
        Return Alguma_venda_nao_concluida > 0
    End Function

    ''' <summary>
    ''' True when a row with code '0' exists, the row CHAMAR_VENDA_PADRAO creates.
    ''' </summary>
    Function EXISTE_VENDA_PADRAO() As Boolean
        Dim SQL, Condicao_para_abertura As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        Condicao_para_abertura = " WHERE CodigoVenda = '0'"
        SQL = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas" & Condicao_para_abertura & ""
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim resultado As Integer = Dr1.GetInt32(0)
        Conect1.Close()
        Return resultado > 0
    End Function

    ''' <summary>
    ''' True when any row's CodigoEncomenda equals the code;
    ''' BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA calls this before reading.
    ''' </summary>
    Function EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(ByVal Codigo_eNCOMENDA50 As String) As Boolean
        Dim SQL, Condicao_para_abertura As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        Condicao_para_abertura = " WHERE CodigoEncomenda = ?"
        SQL = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas" & Condicao_para_abertura & ""
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Command1.Parameters.AddWithValue("?", "" & Codigo_eNCOMENDA50)
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim resultado As Integer = Dr1.GetInt32(0)
        Conect1.Close()
        Return resultado > 0
    End Function


    ''' <summary>
    ''' Same count as QUANTAR_VENDAS_EXISTEM reduced to yes or no; the standard sale alone is enough
    ''' for True.
    ''' </summary>
    Function EXISTE_VENDA_REALIZADA() As Boolean
        Dim SQL As String
        Dim Conect1 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command1 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Conect1.ConnectionString = String_de_conexao_local80
        Conect1.Open()
        SQL = "SELECT COUNT(CodigoVenda) FROM tb03Encomendas"
        Dim Dr1 As OleDb.OleDbDataReader
        Command1.CommandText = SQL
        Command1.CommandType = CommandType.Text
        Command1.Connection = Conect1
        Dr1 = Command1.ExecuteReader()
        Dr1.Read()
        Dim resultado As Integer = Dr1.GetInt32(0)
        Conect1.Close()
        Return resultado > 0
    End Function


    ''' <summary>
    ''' Returns DataRegistoDiario of the row with the lowest Numeracao, which need not be the
    ''' earliest date stored. An empty table throws when Dr1(0) is read after Read returns False,
    ''' and a NULL date throws on conversion.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_PRIMEIRA_VENDA() As Date
        Dim Data50 As Date

        Dim SQL As String
        Dim Connect_TDC_0002 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Command_TDC_0002 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Connect_TDC_0002.ConnectionString = String_de_conexao_local80
        Connect_TDC_0002.Open()
        ' Only the first row of this ordered result is read.
        SQL = "SELECT DataRegistoDiario FROM tb03Encomendas ORDER BY Numeracao ASC"
        Dim Dr1 As OleDb.OleDbDataReader
        Command_TDC_0002.CommandText = SQL
        Command_TDC_0002.CommandType = CommandType.Text
        Command_TDC_0002.Connection = Connect_TDC_0002
        Dr1 = Command_TDC_0002.ExecuteReader()
        Dr1.Read()
        Data50 = Dr1(0)
        Connect_TDC_0002.Close()
        Return Data50
    End Function


End Class
