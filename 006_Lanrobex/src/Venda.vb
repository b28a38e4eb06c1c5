' Holds one sale's fields and reads and writes rows of tb03VendasMercadoria through OleDb, opening
' a fresh connection in each method from the string given to the constructor.
' ADICIONAR_VENDA_INICIALIZADA first inserts a sale with zero amounts that is not yet confirmed,
' and the code it returns is the CodigoVenda key that later methods filter on.
' CONFIRMAR_VENDA_ACTUALIZANDO_A2 then writes the totals, sets Confirmada and may post the
' received money to the treasury. While ValorVenda is still zero, an open sale can be deleted. A
' confirmed sale is cancelled with its stock returned. The reader methods copy a fixed column
' order onto a new Venda by position, and user text is bound to positional ? parameters.
Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' Serves both as the data object returned by the reader methods and as the gateway that runs the
''' SQL. Each Venda built by a reader gets the same connection string, so it can call these methods
''' itself.
''' </summary>
Public Class Venda
    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property DataVenda As Date
    Public Property DataUltimaModificacao As Date
    Public Property Username As String
    Public Property UsernameUltimaModificacao As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' Not read from a column. The readers set it to ValorVenda plus ImpostoDeConsumo, for example
    ''' 10000 + 1400 = 11400.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    ''' <summary>
    ''' The readers set it to Valor_a_caixa plus Valor_a_banco, that is, the money received now. The
    ''' amount left on credit is not part of it.
    ''' </summary>
    Public Property Valor_Liquido As Double
    ''' <summary>
    ''' Filled by CONVERTER_PARA_EXTENSO_AOA from Valor_Total_Com_imposto, not from Valor_Liquido.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Entregue As Double
    ''' <summary>
    ''' Computed by the readers as Valor_Entregue minus Valor_Liquido. If 6000 was handed over
    ''' against 3000 in cash and 2000 by bank, the change is 1000.
    ''' </summary>
    Public Property Valor_Troco As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    ''' <summary>
    ''' No method here assigns it, so a Venda built by a reader always keeps this initial 0.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double = 0
    ''' <summary>
    ''' The readers overwrite this 0 with the ValorCliente column.
    ''' </summary>
    Public Property Valor_a_prazo As Double = 0
    Public Property Valor_a_caixa As Double
    Public Property Valor_a_banco As Double
    Public Property Data_de_entrega_da_mercadoria As Date
    Public Property Foi_Confirmada As Boolean
    ''' <summary>
    ''' Derived in the readers from EstadoDeRectificacao equal to "T" after upper-casing. It is not
    ''' taken from the FoiRectificada column.
    ''' </summary>
    Public Property Foi_Rectificada As Boolean
    Public Property Valor_Total_sem_imposto As Double
    Public Property Valor_Adiantado_na_encomenda As Double
    Public Property Valor_Total_IVA As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property Taxa_de_Juros As Double
    Public Property Valor_adiantado As Double
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property CMV As Double
    ''' <summary>
    ''' Filled from the CodigoDoDocumentoNoSaft column, which CONFIRMAR_VENDA_ACTUALIZANDO_A2 sets
    ''' from its Codigo_do_no_saft50 argument.
    ''' </summary>
    Public Property NumeroDaFacturaAGT As String
    Public Property ValorTributavel As Double
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property Estado_do_documento As String
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String
    Public Property Motivo_da_modificacao As String
    Public Property Codigo_de_barras As String
    Public Property segundo As Integer
    ''' <summary>
    ''' Filled from TipoDeEmissao. The insert stores Tipo_de_Emissao50 there, and confirmation
    ''' overwrites it with CodigoTipoDoc.
    ''' </summary>
    Public Property Tipo_de_documento As String
    ''' <summary>
    ''' Filled from ValorAindaNaoLiquidado. Confirmation sets that column to ValorCliente, and
    ''' DIMINUIR_VALOR_RESIDUAL lowers it as payments arrive.
    ''' </summary>
    Public Property Valor_Residual As Double
    Public Property Quatro_digitos_da_assinatura As String
    Public Property OrigemDoDocumento As String
    Public Property CodigoMoeda As String
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    ''' <summary>
    ''' Declared without a type, so it holds Object. The readers never set it, and the stored
    ''' agreement text is fetched separately through BUSCAR_OS_ACORDOS_XML.
    ''' </summary>
    Public Property AcordoXML
    Public Property CodigoCAE As String
    Public Property CodigoCAENata As String
    Public Property EnderecoDeCargaXML As String
    Public Property EnderecoDeDescargaXML As String
    Public Property MoradaDoClienteXML As String
    Public Property ReferenciasAoDocumentoAGT1
    Public Property ReferenciasAGT1
    Public Property EstadoDeRectificacao As String
    ''' <summary>
    ''' The only shared state. Every method builds a new OleDbConnection from it and closes that
    ''' connection before returning, so no connection outlives a call.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Only stores the connection string. No database access happens until a method is called.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Creates the row of a new sale that is not yet confirmed and returns the code written both to
    ''' CodigoVenda and to CodigoDeBarrasDaVenda. Amounts, discounts and CMV start at zero,
    ''' Confirmada starts False and EstadoDoDocumento starts 'N'. Most placeholder columns get
    ''' 'Vazio'. The returned code is the key that confirmation, deletion and all reads use
    ''' afterwards.
    ''' </summary>
    Public Function ADICIONAR_VENDA_INICIALIZADA(CodigoCaixa50 As String, CodigoCaixaIndividual50 As String, Ano_Economico50 As Integer, CodigoCliente50 As String, Nome_Cliente50 As String, DataVenda50 As Date, Tipo_de_Emissao50 As String, Nif_Cli50 As String, Telefone_Cli50 As String, Origem_P_ou_M_ou_I50 As String, NossoEnderecoXML50 As String, EnderecoXMLDoCliente50 As String, User50 As String, UserAcess50 As String, NomeCompletoDoUsuario50 As String, CAEdaActividade50 As String, LocalDeEntregaDosProdutos50 As String, CodigoPreFactura50 As String, CodigoPreFacturaAGT50 As String) As String
        Dim GlobalDescontoFinanceiro As Double
        ' Despite its name, this value is written into the CaeNata column, not used as a table
        ' name.
        Dim Tabela_de_extensao As String = "VD"
        Dim Descricao, Qauro_de_impostos, DescontoFinanceiroGlobal, Str_Insert_de3_concatenadas, Codigo_de_barras As String
        Dim Conn_de_Insert As New OleDbConnection
        Dim Command_de_insert As New OleDbCommand
        Dim DataDeHoje As Date
        Dim DataEscritaPlainText, Estado_Confirmada, StringExtra1, StringExtra2, StringExtra3, STR_DADOS_DO_CLIENTE90, SqlStringDoInsert As String
        Dim ConEnderecos As New EnderecoAGT
        Dim Rs_de_Insert As OleDbDataReader
        Dim Estado_da_venda, Motivo_da_alteracao_de_estado As String
        Dim TotalDeUltimoNumeroDeVendas As Integer
        Dim Registo_Diario_Concatenado, STR_DE_VALOR3, STR_DE_ANOS_DA_DATA, STR_DE_DATA80, STR_DE_ENDERECO_DO_CLIENTE, STR_DE_ENDERECO_DA_PRODUTORA, Valores_dos_dados_do_cliente, Descricao80 As String
        Dim ValorGasto As Double = 0
        Dim Username As String
        Dim ValorResidual As Double = 0
        ' Goes into MotivoDaIsencao. Confirmation later replaces it with 'Nenhum'.
        Estado_da_venda = "IVA"
        Descricao80 = ""
        Dim EstadoFoiModificadoParaConfirmado As Boolean
        Dim ValorDescontoFinanceiroGeralmente As Double = 0
        Dim ValorDescontoComercial As Double = 0
        Qauro_de_impostos = "Vazio"
        DataDeHoje = Now.Date.Date
        DataEscritaPlainText = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Username = User50
        ' This "N" goes into EstadoDoDocumento. The Confirmada column itself gets the literal
        ' False further down, which is what EXISTE_UMA_VENDA_NAO_CONCLUIDA and the open-sale
        ' readers look for.
        Estado_Confirmada = "N"
        Motivo_da_alteracao_de_estado = "Inicialização da venda"
        ' The next number, taken from the Numeracao column, becomes both the Numeracao value of
        ' the row and the base of the sale code.
        TotalDeUltimoNumeroDeVendas = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03VendasMercadoria", "Numeracao")
        ' Prefixes the number with two zeros, so number 57 gives the code "0057". This same string
        ' is used as CodigoVenda and CodigoDeBarrasDaVenda.
        Codigo_de_barras = "00" + CStr(TotalDeUltimoNumeroDeVendas)
        EstadoFoiModificadoParaConfirmado = False
        ' When Tipo_de_Emissao50 is "0", the code becomes "0" and VendaPadrao is written True.
        ' EXISTE_VENDA_PADRAO detects such a row, and LISTAR_VENDAS_DE_UM_PERIODO leaves it out.
        If Tipo_de_Emissao50 = "0" Then
            Codigo_de_barras = "0"
            EstadoFoiModificadoParaConfirmado = True
        End If
        ' The connection opens before the SQL is built. It is closed again right after execution,
        ' and the method holds no state between calls.
        Conn_de_Insert.ConnectionString = String_de_conexao_local80
        Conn_de_Insert.Open()
        DescontoFinanceiroGlobal = "0"
        GlobalDescontoFinanceiro = 0
        ' The column list is split over StringExtra1, StringExtra2, StringExtra3 and
        ' STR_DADOS_DO_CLIENTE90, and the values are split the same way below. The two sequences
        ' must stay aligned one to one: 65 columns against 65 values. Adding a column means adding
        ' its value at the same position.
        StringExtra1 = "Numeracao, CodigoVenda, CodigoCaixa, CodigoCliente, NomeCliente," +
                    "ValorVenda, ValorTributaval, DataRegistoDiario, PrazoEmDias, Username," +
                    "ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro," +
                    "AnoEconomico, ValorLiquidoEntregue, TaxaJuros, NumeroDePrestacoes, Confirmada," +
                    "CMV, ImpostoDeConsumo, Hora, Minuto, EstadoDoDocumento,"
        StringExtra2 = "LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado,"
        StringExtra3 = "UsernameDoModificador, CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
        STR_DADOS_DO_CLIENTE90 = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, AcordosXML, OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos, EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, CodigoDaPreFactura, CodigoDaPreFacturaAGT, Observaca1, Observaca2, CodigoCaixaIndividual, NotificarVencimento, ValorRetencaoNaFonte"

        ' The first ten values are Numeracao, the code, three ? placeholders for caixa, client
        ' code and name, zero sale and taxable values, today's date, zero term, and a ?
        ' placeholder for Username. The zero variables are concatenated into quoted literals.
        Registo_Diario_Concatenado = "" & TotalDeUltimoNumeroDeVendas & ", '" + Codigo_de_barras + "', ?, ?, ?," +
                                    "'" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "', '" & DataDeHoje & "', '" & ValorDescontoComercial & "',?,"
        STR_DE_VALOR3 = "'" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "',"
        ' Covers AnoEconomico, zero delivered amount, rate and instalments, and Confirmada set to
        ' False. Only the year comes from a caller argument here.
        STR_DE_ANOS_DA_DATA = "" & Ano_Economico50 & ", '" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoComercial & "', False,"
        ' Hora and Minuto are taken from Now at this point, and Segundo a little later, so the
        ' three parts come from separate reads of the clock.
        STR_DE_DATA80 = "'" & ValorDescontoFinanceiroGeralmente & "', '" & ValorDescontoFinanceiroGeralmente & "', " & Now.Hour & ", " & Now.Minute & ", '" + Estado_Confirmada + "',"
        ' Sets both posting flags False, CodigoEncomenda '0', a zero advance, today as last
        ' modification, and the fixed reason text.
        STR_DE_ENDERECO_DO_CLIENTE = "False, False, '" + DescontoFinanceiroGlobal + "', '" & ValorDescontoFinanceiroGeralmente & "', '" & DataDeHoje & "', '" + Motivo_da_alteracao_de_estado + "',"
        ' The first ? placeholder here is UsernameDoModificador and the second is TipoDeEmissao.
        ' Both are bound in the parameter block below in this order.
        STR_DE_ENDERECO_DA_PRODUTORA = "?, '" + Codigo_de_barras + "', " & Now.Second & ", ?, '" & ValorDescontoFinanceiroGeralmente & "',"

        ' These 29 values run from NifDoCliente to ValorRetencaoNaFonte. The ten ? placeholders
        ' here take, in order: NIF, phone, full user name, loading address, unloading address,
        ' client address, origin, CAE, delivery place, and UsuarioMesmo. They are followed by the
        ' two pre-invoice codes and the individual cash-box code.
        Valores_dos_dados_do_cliente = "?, ?, '" + Qauro_de_impostos + "', ?, '" + Estado_da_venda + "', '" + Descricao80 + "', '" & DataDeHoje & "', 'Vazio', '" & DataDeHoje & "', ?, ?, ?, ?, 'Vazio', 'Vazio', 'Vazio', ?, '" + Tabela_de_extensao + "', ?, 'N', " & EstadoFoiModificadoParaConfirmado & ", ?,?, ?, 'Vazio', 'Vazio', ?, False, '0'"

        SqlStringDoInsert = StringExtra1 + StringExtra2 + StringExtra3 + STR_DADOS_DO_CLIENTE90
        Descricao = Registo_Diario_Concatenado + STR_DE_VALOR3 + STR_DE_ANOS_DA_DATA + STR_DE_DATA80 + STR_DE_ENDERECO_DO_CLIENTE + STR_DE_ENDERECO_DA_PRODUTORA + Valores_dos_dados_do_cliente
        ' The literal values are spliced into the text. Only the ? positions are filled from the
        ' parameters, and OleDb fills them strictly by position.
        Str_Insert_de3_concatenadas = "INSERT INTO tb03VendasMercadoria (" + SqlStringDoInsert + ") VALUES (" + Descricao + ")"
        Command_de_insert.CommandText = Str_Insert_de3_concatenadas
        Command_de_insert.CommandType = CommandType.Text
        Command_de_insert.Connection = Conn_de_Insert
        ' These 19 calls must follow the order of the ? placeholders in the VALUES text. Username
        ' is bound twice because it fills both the Username and UsernameDoModificador
        ' placeholders.
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, CodigoCaixa50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, CodigoCliente50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Nome_Cliente50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Username)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Username)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Tipo_de_Emissao50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Nif_Cli50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Telefone_Cli50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, NomeCompletoDoUsuario50)
        ' NossoEnderecoXML50 fills both EnderecoDeCargaXML and EnderecoDeDescargaXML.
        ' ACTUALIZAR_ENDERECO_DE_DESCARGA_XML is the method that later replaces the unloading
        ' address.
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, NossoEnderecoXML50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, NossoEnderecoXML50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, EnderecoXMLDoCliente50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, Origem_P_ou_M_ou_I50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, CAEdaActividade50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, LocalDeEntregaDosProdutos50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, UserAcess50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, CodigoPreFactura50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, CodigoPreFacturaAGT50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Command_de_insert, CodigoCaixaIndividual50)
        ' The insert is run through ExecuteReader, and the row count is not checked. The barcode
        ' is returned whatever the outcome, as long as no exception is raised.
        Rs_de_Insert = Command_de_insert.ExecuteReader()
        Conn_de_Insert.Close()
        Return Codigo_de_barras
    End Function

    ''' <summary>
    ''' Turns the open row named by Venda50.CodigoVenda into a confirmed sale. It writes amounts,
    ''' client data, time, document code and signature digits, and resets the global totals and the
    ''' JSON and state columns. It returns True only when exactly one row was updated. Only in that
    ''' case can it also post the cash and bank money through Gastos.
    ''' </summary>
    Public Function CONFIRMAR_VENDA_ACTUALIZANDO_A2(ByVal Venda50 As FinalizacaoDeVenda, Codigo_do_no_saft50 As String, Quatro_digitos_da_Assinatura50 As String) As Boolean
        Dim StringDeActualizacaoDeCliente, StrPorOutro, StrGlobalVendaBruta, StrGlobalDescontos, StrGlobalImpostos, StrGlobalRetencoes, StrGlobalLiquidacao, StrGlobalResidual As String
        Dim Limpa_Str_de_Update, StrDaRetencao, StrDaRequisicaoFE, StrDosQuadrosFE, StrDosQuadrosFinais, StrDosValoresDoCliente, StrDosDescontos, StrDosJuros As String
        Dim StrDaConfirmacao, StrDoMinuto, StrDoModificador, StrDoSegundo, StrDosContactos, VendaPadrao, SqlStringDoUpdate, str_de_update_sql As String
        Dim Conn_de_Principal_De_Update As OleDbConnection
        Dim Comando_De_Sql_de_Update As OleDbCommand
        Dim DataEscritaPlainText As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim DataDaEntrega As String
        Dim HoraAgora As Integer
        Dim Rs_de_sql_de_update As OleDbDataReader
        Dim MinutoAgora As Integer
        Dim Qauro_de_impostos, Motivo_da_alteracao_de_estado, FoiRectificadoComNotadeCredito, EstadoDeRectificacaoPorNC As String
        ' True when the document type is "FT". That value is stored in NotificarVencimento, and
        ' DIMINUIR_VALOR_RESIDUAL turns it off again once the sale is fully paid.
        Dim Foitudopaogoraespera As Boolean = Venda50.CodigoTipoDoc = "FT"
        Dim NoDeCampoAfectados As Integer
        Dim CAEAGT As String
        Dim SegundoAgora As Integer
        Dim UsernameDoModificador As String = Venda50.Username
        Motivo_da_alteracao_de_estado = "Finalização da venda"
        Qauro_de_impostos = "Nenhum"
        HoraAgora = Now.Hour
        MinutoAgora = Now.Minute
        SegundoAgora = Now.Second
        Dim DevoucaoPadrao As String
        Dim ValorGasto As Double = 0
        DevoucaoPadrao = "Vazio"
        ' Goes into no column. The update text never uses VendaPadrao, DataDaEntrega or
        ' EstadoDeRectificacaoPorNC.
        VendaPadrao = "Padra"
        EstadoDeRectificacaoPorNC = "--"
        ' Spliced unquoted as the boolean value of AgtFoiSubmetidoNaFE, so every confirmation
        ' leaves that column False.
        FoiRectificadoComNotadeCredito = "False"
        DataDaEntrega = "--"
        Conn_de_Principal_De_Update = New OleDbConnection
        Comando_De_Sql_de_Update = New OleDbCommand
        ' Written into OrigemDoDocumento. Whatever origin the insert stored, it becomes "P" here.
        CAEAGT = "P"
        Conn_de_Principal_De_Update.ConnectionString = String_de_conexao_local80
        Conn_de_Principal_De_Update.Open()

        ' ValorVenda receives the gross total before commercial discount.
        ' EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA then stops matching this row, unless that
        ' total is zero.
        StringDeActualizacaoDeCliente = "CodigoCliente = ?, NomeCliente = ?, ValorVenda = '" & Venda50.TotalBrutoSemDescontoComercial & "', ValorTributaval = '" & Venda50.Valortributavel & "', PrazoEmDias = " & Venda50.PrazoEmDias & ","
        StrDosValoresDoCliente = "ValorCliente = '" & Venda50.ValorCliente & "', ValorCaixa = '" & Venda50.ValorCaixa & "',"
        StrDosDescontos = "ValorBanco = '" & Venda50.ValorBanco & "', DescontoComercial = '" & Venda50.TotalDescontoComercial & "', DescontoFinanceiro = '" & Venda50.TotalDescontoFinanceiro & "', ValorLiquidoEntregue = '" & Venda50.ValorEntregue & "',"
        StrDosJuros = "TaxaJuros = '" & Venda50.TaxaJuros & "', NumeroDePrestacoes = " & Venda50.NumeroPrestacoes & ", "
        ' Sets Confirmada to True. After this, the row no longer counts for
        ' EXISTE_UMA_VENDA_NAO_CONCLUIDA, BUSCAR_VENDA_QUE_ESTA_ABERTA or
        ' buscar_codigo_da_venda_aberta.
        StrDaConfirmacao = "Confirmada = True, CMV = '" & Venda50.CMV & "', ImpostoDeConsumo = '" & Venda50.TotalIVA & "', Hora = " & HoraAgora & ","
        StrDoMinuto = "Minuto = " & MinutoAgora & ", ValorAdiantado = '" & Venda50.TotalAdiantamentos & "', DataDaUltimaModificacao = '" + DataEscritaPlainText + "',"
        StrDoModificador = "MotivoDaAlteracaoDoEstado = '" + Motivo_da_alteracao_de_estado + "', UsernameDoModificador = ?,"
        ' ValorAindaNaoLiquidado starts as the ValorCliente amount. If 2000 is left on credit,
        ' this column holds 2000 until DIMINUIR_VALOR_RESIDUAL subtracts the payments.
        StrDoSegundo = "Segundo = " & SegundoAgora & ", TipoDeEmissao = ?, ValorAindaNaoLiquidado = '" & Venda50.ValorCliente & "',"
        StrDosContactos = "NifDoCliente = ?, TelefoneDoCliente = ?,"
        ' Both DataEnvioDaMercadoria and DataDaEntrega get Venda50.DataDataEntrega as text, and
        ' MotivoDaIsencao gets "Nenhum". The nine ? placeholders here are bound below, in the
        ' order they appear.
        StrPorOutro = "CodigoDoDocumentoNoSaft = ?, MotivoDaIsencao = '" + Qauro_de_impostos + "', QuatroDigitosDoHash = ?, DataEnvioDaMercadoria = '" + CStr(Venda50.DataDataEntrega) + "', DataDaEntrega = '" + CStr(Venda50.DataDataEntrega) + "', FormasDePagamento = ?, EnderecoDeDescargaXML = ?, MoradaDoCliente = ?, OrigemDoDocumento = '" & CAEAGT & "', CodigoMoeda = ?, TaxaDeCambio = '" & Venda50.TaxaCambio50 & "', OrderReferencesAGT = ?, ReferencesAGT = ?, CodigoActividadeEconomicaAGT = ?, LocalDeEntregaDosprodutos = ?, NotificarVencimento = " & Foitudopaogoraespera & ","
        ' ValorGasto stays 0, so every Global column in the next six strings is reset to '0' at
        ' each confirmation.
        StrGlobalVendaBruta = "GlobalValorVendaBruta = '" + CStr(ValorGasto) + "',"
        StrGlobalDescontos = "GlobalValorDescontoComercial = '" + CStr(ValorGasto) + "', GlobalValorLiquidoSemImposto = '" + CStr(ValorGasto) + "', GlobalValorImpostoIVA = '" + CStr(ValorGasto) + "',"
        StrGlobalImpostos = "GlobalValorImpostoExtra = '" + CStr(ValorGasto) + "', GlobalValorImpostoTotal = '" + CStr(ValorGasto) + "', GlobalValorLiquidoComImposto = '" + CStr(ValorGasto) + "',"
        StrGlobalRetencoes = "GlobalValorRetencaoNaFonte = '" + CStr(ValorGasto) + "', GlobalValorRetencaoExtra = '" + CStr(ValorGasto) + "', GlobalValorRetencaoTotal = '" + CStr(ValorGasto) + "',"
        StrGlobalLiquidacao = "GlobalValorDescontoFinanceiro = '" + CStr(ValorGasto) + "', GlobalValorLiquidoPorPagar = '" + CStr(ValorGasto) + "', GlobalValorLiquidadoNaFactura = '" + CStr(ValorGasto) + "',"
        StrGlobalResidual = "GlobalValorResidual = '" + CStr(ValorGasto) + "', GlobalValorPorPagarDepois = '" + CStr(ValorGasto) + "',"
        ' Empty string that takes part in the concatenation without adding anything.
        Limpa_Str_de_Update = ""
        ' DevoucaoPadrao is "Vazio", so the retention value becomes 0 and all JSON and request
        ' columns in the next four strings are set to 'Vazio'.
        StrDaRetencao = "ValorRetencaoNaFonte = '" + CStr(ValorGasto) + "', JsonDocumentoParaFE = '" + DevoucaoPadrao + "', AgtFoiSubmetidoNaFE = " + FoiRectificadoComNotadeCredito + ","
        StrDaRequisicaoFE = "AgtCodigoRequisicaoNaFE = '" + DevoucaoPadrao + "', AgtEstadoJalnevanNaFE = '" + DevoucaoPadrao + "', AgtEstadoAgtNaFE = '" + DevoucaoPadrao + "',"
        StrDosQuadrosFE = "AgtNumeroFacturaNaFE = '" + DevoucaoPadrao + "', QuadroDeImpostosJSON = '" + DevoucaoPadrao + "', QuadroDeRetencoesJSON = '" + DevoucaoPadrao + "',"
        StrDosQuadrosFinais = "QuadroDeIsencoesJSON = '" + DevoucaoPadrao + "', QuadroDePagamentosJSON = '" + DevoucaoPadrao + "'"

        ' The pieces must keep this order, because the seventeen ? placeholders they contain are
        ' matched positionally to the parameter calls below.
        SqlStringDoUpdate = StringDeActualizacaoDeCliente + StrDosValoresDoCliente + StrDosDescontos + StrDosJuros + StrDaConfirmacao + StrDoMinuto + StrDoModificador + StrDoSegundo + StrDosContactos + StrPorOutro +
                            StrGlobalVendaBruta + StrGlobalDescontos + StrGlobalImpostos + StrGlobalRetencoes + StrGlobalLiquidacao + StrGlobalResidual + Limpa_Str_de_Update + StrDaRetencao + StrDaRequisicaoFE + StrDosQuadrosFE + StrDosQuadrosFinais
        ' The sale code is the final placeholder, so it must be the last parameter added.
        str_de_update_sql = "UPDATE tb03VendasMercadoria SET " + SqlStringDoUpdate + " WHERE CodigoVenda = ?"
        Comando_De_Sql_de_Update.CommandText = str_de_update_sql
        Comando_De_Sql_de_Update.CommandType = CommandType.Text
        Comando_De_Sql_de_Update.Connection = Conn_de_Principal_De_Update
        ' There are 17 bindings in placeholder order: client code and name, modifier, document
        ' type, NIF, phone, document code, signature digits, payment forms, unloading address,
        ' client address, currency, the two references, CAE, delivery place, and finally the sale
        ' code.
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.CodigoCliente)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.NomeCliente)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, UsernameDoModificador)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.CodigoTipoDoc)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.NIF)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.TelefoneCliente)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Codigo_do_no_saft50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Quatro_digitos_da_Assinatura50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.FormasDePagamentoAgtXML)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.EnderecoDescargaXML)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.MoradaDoClienteXML80)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.CodigoMoeda50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.OrderReferencesXML50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.ReferencesXML50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.CaeAGT)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.LocalDeEntregaDosProdutosJalnevan80)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Venda50.CodigoVenda)
        Rs_de_sql_de_update = Comando_De_Sql_de_Update.ExecuteReader
        ' RecordsAffected is read from the reader before the connection closes. Zero means no sale
        ' had this code.
        NoDeCampoAfectados = Rs_de_sql_de_update.RecordsAffected
        Conn_de_Principal_De_Update.Close()
        ' Treasury posting is reached only after a successful single-row update. A code that
        ' matches no row, or more than one, returns False without posting.
        If NoDeCampoAfectados = 1 Then
            ' These values describe the cash movement: a "Venda" transaction for today, with the
            ' fixed description "Venda de mercadoria" and the sale code as the document reference.
            Dim Caixa_geral_41 As String = "Venda"
            Dim Codigo_do_documento_transaccao58 As String = Venda50.CodigoVenda
            Dim Codigo_do_cliente44 As String = Venda50.CodigoCliente
            Dim Data_De_registo_da_transacao_diaria As Date = Now.Date.Date
            Dim Descricao400 As String = "Venda de mercadoria"
            Dim Codigo_da_Fornecedora16 As String
            Dim Tipo_da_facturaca33 As String
            Dim Codigo_de_movimento89 As String
            Dim Foi_Confirmada52 As String
            Dim ValorRecebidoQueNaoFoiLancadoNaTesouraria70 As Double
            ' As in the sibling confirmations (VendaProf555), the sale is posted at once only when every sale
            ' is to be (VENDA_TodasSeraoLancadaNaTesouraria); otherwise the shift's close posts it, once.
            Foi_Confirmada52 = CStr(New ConstantesDeTesouraria(String_de_conexao_local80).BUSCAR_TODAS_CONSTANTES().B1_Toda_venda_sera_lancada_na_tesouraria)
            ' Only money received now goes to the cash record, as cash plus bank: 3000 in cash and
            ' 2000 by bank give an entry of 5000. The amount left on credit is not part of it, so
            ' a sale paid fully on credit writes no entry.
            ValorRecebidoQueNaoFoiLancadoNaTesouraria70 = Venda50.ValorCaixa + Venda50.ValorBanco
            If CBool(Foi_Confirmada52) And ValorRecebidoQueNaoFoiLancadoNaTesouraria70 > 0 Then
                ' The supplier code "0", the type "Venda" and the movement "Receita" are passed
                ' unchanged to Gastos.ADICIONAR.
                Codigo_da_Fornecedora16 = "0"
                Tipo_da_facturaca33 = "Venda"
                Codigo_de_movimento89 = "Receita"
                Dim valorDaTransacao15 As Double = ValorRecebidoQueNaoFoiLancadoNaTesouraria70
                Dim CON As New Gastos(String_de_conexao_local80)
                Dim Estado_de_rectificacao As Boolean = False
                Dim UsuarioMesmo As String = "0"
                ' The combined amount is passed together with its bank and cash parts separately,
                ' as ValorBanco and then ValorCaixa. The sale's own caixa codes and user are also
                ' passed.
                CON.ADICIONAR(Venda50.CodigocaixaGeral, Venda50.CodigocaixaIndividual, Codigo_da_Fornecedora16, Venda50.CodigoVenda, valorDaTransacao15, Data_De_registo_da_transacao_diaria, Venda50.Username, Venda50.ValorBanco, Venda50.ValorCaixa, Descricao400, Tipo_da_facturaca33, Codigo_de_movimento89, False, Estado_de_rectificacao, UsuarioMesmo)
            End If
            ' True means the row was confirmed. It does not say whether a treasury entry was
            ' written, since that depends on the constant and on the amount being above zero.
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Stores the agreement text and overwrites DescontoFinanceiro with DescontoGlobal50 in one
    ''' update. It returns True only when exactly one sale matched.
    ''' </summary>
    Public Function ACTUALIZAR_ACORDOS_XML(CodigoVenda50 As String, DescontoGlobal50 As Double, AcordosXML50 As String) As Boolean
        Dim SqlString, SqlStringCompleta As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' The discount is spliced as text, while the agreement text is bound. The parameters below
        ' therefore start with AcordosXML50 and end with the sale code.
        SqlString = "DescontoFinanceiro = '" & DescontoGlobal50 & "', AcordosXML = ?"
        SqlStringCompleta = "UPDATE tb03VendasMercadoria SET " + SqlString + " WHERE CodigoVenda = ?"
        Com.CommandText = SqlStringCompleta
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, AcordosXML50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, CodigoVenda50)
        Dim Rs As OleDbDataReader = Com.ExecuteReader
        Dim NoDeCamposEditados As Integer
        NoDeCamposEditados = Rs.RecordsAffected
        Conn.Close()
        If NoDeCamposEditados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object. It returns the AcordosXML value as
    ''' stored, which is 'Vazio' for a sale whose agreements were never set.
    ''' </summary>
    Public Function BUSCAR_OS_ACORDOS_XML(ByVal Codigo_Venda50 As String)
        Dim Sqlstring2 As String
        Dim AcordosXML09
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Sqlstring2 = "SELECT AcordosXML FROM tb03VendasMercadoria WHERE CodigoVenda = ?"
        Com.CommandText = Sqlstring2
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, Codigo_Venda50)
        Dim rs As OleDbDataReader = Com.ExecuteReader()
        ' The result of Read is not checked. When no sale has this code, reading column 0 raises
        ' an exception instead of returning a value.
        rs.Read()
        AcordosXML09 = rs(0)
        Conn.Close()

        Return AcordosXML09
    End Function

    ''' <summary>
    ''' Reads any single column of one sale as a Double. The column name is inserted into the SQL
    ''' text as given, so it must be an existing column of tb03VendasMercadoria.
    ''' </summary>
    Public Function buscar_valor_double_de_uma_venda(CodigoVenda50 As String, Coluna50 As String) As Double
        Dim Sqlstring2 As String
        Dim Valor_lido_double As Double
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Sqlstring2 = "SELECT " + Coluna50 + " FROM tb03VendasMercadoria WHERE CodigoVenda = ?"
        Com.CommandText = Sqlstring2
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, CodigoVenda50)
        Dim rs As OleDbDataReader = Com.ExecuteReader()
        rs.Read()
        ' The value is converted to Double on assignment. A null or non-numeric column value, or a
        ' missing sale, raises an exception here.
        Valor_lido_double = rs(0)
        Conn.Close()
        Return Valor_lido_double
    End Function

    ''' <summary>
    ''' Records a payment against a credit sale by subtracting it from ValorAindaNaoLiquidado in the
    ''' database itself. When FoiPagoTudo50 is True, it also switches NotificarVencimento off. It
    ''' returns True only for a single matched row.
    ''' </summary>
    Public Function DIMINUIR_VALOR_RESIDUAL(Codigo_Venda0 As String, Valor_pago_agora50 As Double, FoiPagoTudo50 As Boolean) As Boolean
        Dim Str_de_update_SQL, stringMae2, StringExtra3 As String
        Dim Conn_de_Principal_De_Update As OleDbConnection
        Dim Comando_De_Sql_de_Update As OleDbCommand
        Dim Rs_de_sql_de_update As OleDbDataReader
        StringExtra3 = ""
        ' The caller decides whether the sale is fully paid. The balance is not compared with zero
        ' here, so a True flag switches notification off even if some amount remains.
        If FoiPagoTudo50 = True Then
            StringExtra3 = ", NotificarVencimento = False"
        End If
        Conn_de_Principal_De_Update = New OleDbConnection
        Comando_De_Sql_de_Update = New OleDbCommand
        Conn_de_Principal_De_Update.ConnectionString = String_de_conexao_local80
        Conn_de_Principal_De_Update.Open()

        ' The subtraction happens in SQL on the current stored value. With 5000 outstanding,
        ' paying 2000 leaves 3000, and a second call with 3000 leaves 0.
        stringMae2 = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" + CStr(Valor_pago_agora50) + "'" + StringExtra3 + ""
        Str_de_update_SQL = "UPDATE tb03VendasMercadoria SET " + stringMae2 + " WHERE CodigoVenda = ?"
        Comando_De_Sql_de_Update.CommandText = Str_de_update_SQL
        Comando_De_Sql_de_Update.CommandType = CommandType.Text
        Comando_De_Sql_de_Update.Connection = Conn_de_Principal_De_Update
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Codigo_Venda0)
        Rs_de_sql_de_update = Comando_De_Sql_de_Update.ExecuteReader
        Dim NoDeCampoAfectados As Integer
        NoDeCampoAfectados = Rs_de_sql_de_update.RecordsAffected
        Conn_de_Principal_De_Update.Close()
        If NoDeCampoAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Marks the sale as cancelled by setting EstadoDoDocumento to 'A' and storing the reason.
    ''' Stock, debt and treasury are not touched here, because ANULAR_COMPLETAMENTE_A_VENDA handles
    ''' those.
    ''' </summary>
    Public Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal Codigo_Venda50 As String, Motivo50 As String) As Boolean
        Dim Str_de1_update_de_acordo_com_Produtos, stringMae2 As String
        Dim Conn_de_Principal_De_Update As New OleDbConnection
        Dim Comando_De_Sql_de_Update As New OleDbCommand
        Dim Rs_de_sql_de_update As OleDbDataReader
        Conn_de_Principal_De_Update.ConnectionString = String_de_conexao_local80
        Conn_de_Principal_De_Update.Open()
        ' The reason is bound as the first parameter, so Motivo50 must be added before the sale
        ' code.
        stringMae2 = "EstadoDoDocumento = 'A', MotivoDaAlteracaoDoEstado = ?"
        Str_de1_update_de_acordo_com_Produtos = "UPDATE tb03VendasMercadoria SET " + stringMae2 + " WHERE CodigoVenda = ?"
        Comando_De_Sql_de_Update.CommandText = Str_de1_update_de_acordo_com_Produtos
        Comando_De_Sql_de_Update.CommandType = CommandType.Text
        Comando_De_Sql_de_Update.Connection = Conn_de_Principal_De_Update
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Motivo50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Codigo_Venda50)
        Rs_de_sql_de_update = Comando_De_Sql_de_Update.ExecuteReader
        Dim NoDeCampoAfectados As Integer
        NoDeCampoAfectados = Rs_de_sql_de_update.RecordsAffected
        Conn_de_Principal_De_Update.Close()
        If NoDeCampoAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Fully cancels a sale. It returns every item to stock, marks the row 'A', cancels the linked
    ''' debt, and then cancels the document through VendasAGT. It returns True only when the row was
    ''' marked and either the debt was cancelled or the document type is "FR".
    ''' </summary>
    Public Function ANULAR_COMPLETAMENTE_A_VENDA(ByVal Codigo_Venda50 As String, CodigoAGT50 As String, Motivo50 As String, Username50 As String, UsuarioMesmo50 As String, Controlar_Data_Expiracao50 As Boolean, IdTipoDocumento50 As String) As Boolean
        Dim DetalheDeMercadoria As New VendasDetalhes(String_de_conexao_local80)
        Dim Divida_Anulada, VendaFoiAnulada As Boolean
        Dim Venda As New Venda(String_de_conexao_local80)
        Dim Venda0 As New Venda(String_de_conexao_local80)
        Venda0 = Venda.BUSCAR_UMA_VENDA_DE_MERCADORIA23(Codigo_Venda50)
        Dim Dividadmae As New KilapiDado(String_de_conexao_local80)
        Dim LIsta_Gastos_Venda22 As New List(Of VendasDetalhes)
        ' Stock is returned item by item before the row is marked. If a later step fails, the
        ' returned items stay returned.
        LIsta_Gastos_Venda22 = DetalheDeMercadoria.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
        For Each DetalhaDeMercadoria23 As VendasDetalhes In LIsta_Gastos_Venda22
            Dim DetalhaDeMercadoria233 As New ItemDetalhe(String_de_conexao_local80)
            ' Each returned item gets a description naming the sale, the user and the current
            ' time, built once per item.
            Dim DescricaoDaDevolucao50 As String = "Cancelamento da venda número [" + Codigo_Venda50 + "], efectuado pelo utilizador[" + Username50 + "], aos " + CStr(Now) + "."
            DetalhaDeMercadoria233.DEVOLVER_UM_ITEM_NO_ESTOQUE(DetalhaDeMercadoria23.CodigoProduto, DetalhaDeMercadoria23.CodigoItem, Username50, UsuarioMesmo50, Controlar_Data_Expiracao50, DescricaoDaDevolucao50)
        Next
        ' Called on a second Venda instance with the same connection string, which runs the same
        ' single-row update.
        VendaFoiAnulada = Venda.ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(Codigo_Venda50, Motivo50)
        ' Runs whatever the outcome of the mark above. Its result matters only in the test that
        ' follows.
        Divida_Anulada = Dividadmae.ANULAR_ESTA_DIVIDA_POR_ANULAMENTA_DA_FACTURA(Codigo_Venda50, CodigoAGT50)
        ' A Factura Recibo ("FR", in any letter case) goes on even when no debt was cancelled.
        ' Other types need both the mark and the debt cancellation.
        If VendaFoiAnulada And (Divida_Anulada = True Or UCase(IdTipoDocumento50) = "FR") Then
            'Eliminando o AGT quando o documento anulado foi e um Factura Recibo
            Dim Sectoragt As New VendasAGT(String_de_conexao_local80)
            Sectoragt.ANULAR_VENDA_NO_SAFT(CodigoAGT50, "A", Motivo50, Username50)
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Overwrites the Desconto and ImpostoDeConsumo columns of one sale and reports True only when
    ''' exactly one row matched. It writes to the Desconto column, not to DescontoComercial or
    ''' DescontoFinanceiro.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO_e_o_Imposto_de_Consumo(ByVal Codigo_Venda50 As String, Desconto50 As Double, Imposto_de_consumo50 As Double) As Boolean
        Dim Str_de1_update_de_acordo_com_ProdutosX, stringMae2 As String
        Dim Conn_de_Principal_De_Update As New OleDbConnection
        Dim Comando_De_Sql_de_Update As New OleDbCommand
        Dim Rs_de_sql_de_update As OleDbDataReader
        Conn_de_Principal_De_Update.ConnectionString = String_de_conexao_local80
        Conn_de_Principal_De_Update.Open()

        ' Both numbers are turned into text with CStr and spliced in quotes. Only the sale code is
        ' a parameter.
        stringMae2 = "Desconto = '" + CStr(Desconto50) + "', ImpostoDeConsumo = '" + CStr(Imposto_de_consumo50) + "'"

        Str_de1_update_de_acordo_com_ProdutosX = "UPDATE tb03VendasMercadoria SET " + stringMae2 + " WHERE CodigoVenda = ?"
        Comando_De_Sql_de_Update.CommandText = Str_de1_update_de_acordo_com_ProdutosX
        Comando_De_Sql_de_Update.CommandType = CommandType.Text
        Comando_De_Sql_de_Update.Connection = Conn_de_Principal_De_Update
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Codigo_Venda50)
        Rs_de_sql_de_update = Comando_De_Sql_de_Update.ExecuteReader
        Dim NoDeCampoAfectados As Integer
        NoDeCampoAfectados = Rs_de_sql_de_update.RecordsAffected
        Conn_de_Principal_De_Update.Close()
        If NoDeCampoAfectados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Replaces DescontoFinanceiro alone. ACTUALIZAR_ACORDOS_XML sets the same column together with
    ''' the agreements.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO_FINANCEIRO(Codigo_Venda50 As String, Desconto50 As Double) As Boolean
        Dim Str_de1_update_de_acordo_com_Produtos, stringMae2 As String
        Dim Conn_de_Principal_De_Update As New OleDbConnection
        Dim Comando_De_Sql_de_Update As New OleDbCommand
        Dim Rs_de_sql_de_update As OleDbDataReader
        Conn_de_Principal_De_Update.ConnectionString = String_de_conexao_local80
        Conn_de_Principal_De_Update.Open()
        stringMae2 = "DescontoFinanceiro = '" + CStr(Desconto50) + "'"
        Str_de1_update_de_acordo_com_Produtos = "UPDATE tb03VendasMercadoria SET " + stringMae2 + " WHERE CodigoVenda = ?"
        Comando_De_Sql_de_Update.CommandText = Str_de1_update_de_acordo_com_Produtos
        Comando_De_Sql_de_Update.CommandType = CommandType.Text
        Comando_De_Sql_de_Update.Connection = Conn_de_Principal_De_Update
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, Codigo_Venda50)
        Rs_de_sql_de_update = Comando_De_Sql_de_Update.ExecuteReader
        Dim NoDeCampoAfectados As Integer
        NoDeCampoAfectados = Rs_de_sql_de_update.RecordsAffected
        Conn_de_Principal_De_Update.Close()
        If NoDeCampoAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Replaces the unloading address written at insertion and sets LocalDeEntregaDosprodutos to
    ''' the fixed text 'Ali'. It returns True for a single matched row.
    ''' </summary>
    Public Function ACTUALIZAR_ENDERECO_DE_DESCARGA_XML(ByVal IdVenda50 As String, EnderecoDeDescargaxML50 As String) As Boolean
        Dim Str_de1_update_de_acordo_com_Produtos, stringMae2 As String
        Dim Conn_de_Principal_De_Update As New OleDbConnection
        Dim Comando_De_Sql_de_Update As New OleDbCommand
        Dim Rs_de_sql_de_update As OleDbDataReader
        Conn_de_Principal_De_Update.ConnectionString = String_de_conexao_local80
        Conn_de_Principal_De_Update.Open()
        ' The address is the first parameter and the sale code the second.
        stringMae2 = "EnderecoDeDescargaXML = ?, LocalDeEntregaDosprodutos = 'Ali'"
        Str_de1_update_de_acordo_com_Produtos = "UPDATE tb03VendasMercadoria SET " + stringMae2 + " WHERE CodigoVenda = ?"
        Comando_De_Sql_de_Update.CommandText = Str_de1_update_de_acordo_com_Produtos
        Comando_De_Sql_de_Update.CommandType = CommandType.Text
        Comando_De_Sql_de_Update.Connection = Conn_de_Principal_De_Update
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, EnderecoDeDescargaxML50)
        ADICIONAR_PARAMETRO_DE_TEXTO(Comando_De_Sql_de_Update, IdVenda50)
        Rs_de_sql_de_update = Comando_De_Sql_de_Update.ExecuteReader
        Dim NoDeCampoAfectados As Integer
        NoDeCampoAfectados = Rs_de_sql_de_update.RecordsAffected
        Conn_de_Principal_De_Update.Close()
        If NoDeCampoAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a sale only while its ValorVenda is still 0, which is the case from insertion until
    ''' confirmation writes a non-zero gross total. A confirmed sale with a value, or an unknown
    ''' code, gives False and nothing is deleted.
    ''' </summary>
    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_Venda50 As String) As Boolean
        Dim Sqlstring2 As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand


        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' The ValorVenda = 0 condition is what stops this from removing a priced sale, even when
        ' the code matches.
        Sqlstring2 = "DELETE FROM tb03VendasMercadoria WHERE CodigoVenda = ? and ValorVenda = 0"
        Com.CommandText = Sqlstring2
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, Codigo_Venda50)
        Dim rs As OleDbDataReader = Com.ExecuteReader()
        Dim Numero_de_rows_criados As Integer = rs.RecordsAffected
        Conn.Close()
        If Numero_de_rows_criados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads one sale by code into a new Venda by copying columns by position and deriving totals,
    ''' change and amount in words. It calls Read once without checking the result, so a missing
    ''' code, or a null in a column assigned to a typed property, raises an exception.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_DE_MERCADORIA23(Codigo_da_Venda50 As String) As Venda
        Dim Conn_de_3_concatenadas, Conn_com_de_cond_colunas, ConexDeSelect, Str_de_Select As String
        Dim Conn_De_Select As New OleDbConnection
        Dim Rs_de_select As OleDbDataReader
        Dim Com_De_select As New OleDbCommand
        Conn_De_Select.ConnectionString = String_de_conexao_local80
        Conn_De_Select.Open()
        Conn_de_3_concatenadas = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Conn_com_de_cond_colunas = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        ConexDeSelect = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        ConexDeSelect = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        ConexDeSelect = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        ' This list ends with FoiRectificada at position 47, which is never read. Foi_Rectificada
        ' is derived from position 46 instead.
        Conn_com_de_cond_colunas = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, CaeNata, EstadoDeRectificacaoPorNC, FoiRectificada"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas
        Conn_com_de_cond_colunas = " WHERE CodigoVenda = ?"
        Str_de_Select = "SELECT " + Conn_de_3_concatenadas + " FROM tb03VendasMercadoria" + Conn_com_de_cond_colunas + ""
        Com_De_select.CommandText = Str_de_Select
        Com_De_select.CommandType = CommandType.Text
        Com_De_select.Connection = Conn_De_Select
        ADICIONAR_PARAMETRO_DE_TEXTO(Com_De_select, Codigo_da_Venda50)
        Rs_de_select = Com_De_select.ExecuteReader
        Rs_de_select.Read()
        Dim VENDA2 As New Venda(String_de_conexao_local80)
        ' Every reader sets Numero_venda to 1 instead of reading Numeracao.
        VENDA2.Numero_venda = 1
        VENDA2.Codigo_Venda = Rs_de_select(0)
        VENDA2.Codigo_Cliente = Rs_de_select(1)
        VENDA2.Nome_Cliente = Rs_de_select(2)
        ' ValorVenda is stored as the total before tax. Together with ImpostoDeConsumo, read at
        ' position 19, it gives the total with tax.
        VENDA2.Valor_Total_sem_imposto = Rs_de_select(3)
        VENDA2.ValorTributavel = Rs_de_select(4)
        VENDA2.DataVenda = Rs_de_select(5)
        VENDA2.Prazo_em_dias = Rs_de_select(6)
        VENDA2.Username = Rs_de_select(7)
        ' Positions 8 to 10 are ValorCliente, ValorCaixa and ValorBanco, meaning the credit part,
        ' the cash part and the bank part.
        VENDA2.Valor_a_prazo = Rs_de_select(8)
        VENDA2.Valor_a_caixa = Rs_de_select(9)
        VENDA2.Valor_a_banco = Rs_de_select(10)
        VENDA2.Valor_Desconto_Comercial = Rs_de_select(11)
        VENDA2.Valor_Desconto_Financeiro = Rs_de_select(12)
        VENDA2.AnoEconomico = Rs_de_select(13)
        VENDA2.Valor_Entregue = Rs_de_select(14)
        VENDA2.Taxa_de_Juros = Rs_de_select(15)
        VENDA2.Numero_de_prestacoes = Rs_de_select(16)
        VENDA2.Foi_Confirmada = Rs_de_select(17)
        VENDA2.CMV = Rs_de_select(18)
        VENDA2.Valor_Total_IVA = Rs_de_select(19)
        ' Derived before positions 20 onward are read. It uses only positions 3 and 19: 10000
        ' before tax and 1400 tax give 11400.
        VENDA2.Valor_Total_Com_imposto = VENDA2.Valor_Total_sem_imposto + VENDA2.Valor_Total_IVA
        VENDA2.Valor_Liquido = VENDA2.Valor_a_caixa + VENDA2.Valor_a_banco
        VENDA2.Hora_Venda = Rs_de_select(20)
        VENDA2.Minuto_Venda = Rs_de_select(21)
        VENDA2.Estado_do_documento = Rs_de_select(22)
        VENDA2.Lancado_na_tesouraria = Rs_de_select(23)
        VENDA2.Lancado_na_Contabilidade = Rs_de_select(24)
        VENDA2.Codigo_Encomenda = Rs_de_select(25)
        VENDA2.Valor_adiantado = Rs_de_select(26)
        VENDA2.DataUltimaModificacao = Rs_de_select(27)
        VENDA2.Motivo_da_modificacao = Rs_de_select(28)
        VENDA2.UsernameUltimaModificacao = Rs_de_select(29)
        VENDA2.Codigo_de_barras = Rs_de_select(30)
        VENDA2.segundo = Rs_de_select(31)
        VENDA2.Tipo_de_documento = Rs_de_select(32)
        ' Position 33 is ValorAindaNaoLiquidado, the balance that DIMINUIR_VALOR_RESIDUAL reduces.
        VENDA2.Valor_Residual = Rs_de_select(33)
        VENDA2.NifDoCliente = Rs_de_select(34)
        VENDA2.TelefoneDoCliente = Rs_de_select(35)
        VENDA2.NumeroDaFacturaAGT = Rs_de_select(36)
        VENDA2.Data_de_entrega_da_mercadoria = Rs_de_select(37)
        VENDA2.EnderecoDeCargaXML = Rs_de_select(38)
        VENDA2.EnderecoDeDescargaXML = Rs_de_select(39)
        VENDA2.MoradaDoClienteXML = Rs_de_select(40)
        VENDA2.OrigemDoDocumento = Rs_de_select(41)
        VENDA2.CodigoMoeda = Rs_de_select(42)
        VENDA2.TaxaMoeda = Rs_de_select(43)
        VENDA2.CodigoCAE = Rs_de_select(44)
        VENDA2.CodigoCAENata = Rs_de_select(45)
        ' Upper-cased so that a stored "t" also counts as rectified on the next line.
        VENDA2.EstadoDeRectificacao = UCase(Rs_de_select(46))
        VENDA2.Foi_Rectificada = UCase(VENDA2.EstadoDeRectificacao) = "T"
        ' Uses the already derived Valor_Liquido. With 6000 delivered against 3000 in cash plus
        ' 2000 by bank, the change is 1000. When more is left on credit, the result can be larger
        ' than the real change.
        VENDA2.Valor_Troco = VENDA2.Valor_Entregue - VENDA2.Valor_Liquido
        'Novo factor de numero por extenso
        Dim NumeroPorExtensoNM3 As New NumeroPorExtenso
        ' The amount in words is built from the total with tax.
        VENDA2.Valor_Liquido_Extenso = NumeroPorExtensoNM3.CONVERTER_PARA_EXTENSO_AOA(VENDA2.Valor_Total_Com_imposto)
        Conn_De_Select.Close()
        Return VENDA2
    End Function

    ''' <summary>
    ''' Loads the first row that has Confirmada = False, with the same mapping as
    ''' BUSCAR_UMA_VENDA_DE_MERCADORIA23 except that the column list stops at position 46. If no
    ''' sale is open, reading position 0 raises an exception, so EXISTE_UMA_VENDA_NAO_CONCLUIDA is
    ''' the check to make first.
    ''' </summary>
    Public Function BUSCAR_VENDA_QUE_ESTA_ABERTA() As Venda
        Dim Conn_de_3_concatenadas, Conn_com_de_cond_colunas, ConexDeSelect, Str_de_Select As String
        Dim Conn_De_Select As New OleDbConnection
        Dim Rs_de_select As OleDbDataReader
        Dim Com_De_select As New OleDbCommand


        Conn_De_Select.ConnectionString = String_de_conexao_local80
        Conn_De_Select.Open()
        Conn_de_3_concatenadas = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Conn_com_de_cond_colunas = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        ConexDeSelect = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        ConexDeSelect = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        ConexDeSelect = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, CaeNata, EstadoDeRectificacaoPorNC"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas
        ' No ORDER BY is given. When several sales are open, the row returned is whichever the
        ' provider yields first.
        Conn_com_de_cond_colunas = " WHERE Confirmada = False"
        Str_de_Select = "SELECT " + Conn_de_3_concatenadas + " FROM tb03VendasMercadoria" + Conn_com_de_cond_colunas + ""
        Com_De_select.CommandText = Str_de_Select
        Com_De_select.CommandType = CommandType.Text
        Com_De_select.Connection = Conn_De_Select
        Rs_de_select = Com_De_select.ExecuteReader
        Rs_de_select.Read()
        Dim VENDA2 As New Venda(String_de_conexao_local80)
        VENDA2.Numero_venda = 1
        VENDA2.Codigo_Venda = Rs_de_select(0)
        VENDA2.Codigo_Cliente = Rs_de_select(1)
        VENDA2.Nome_Cliente = Rs_de_select(2)
        VENDA2.Valor_Total_sem_imposto = Rs_de_select(3)
        VENDA2.ValorTributavel = Rs_de_select(4)
        VENDA2.DataVenda = Rs_de_select(5)
        VENDA2.Prazo_em_dias = Rs_de_select(6)
        VENDA2.Username = Rs_de_select(7)
        VENDA2.Valor_a_prazo = Rs_de_select(8)
        VENDA2.Valor_a_caixa = Rs_de_select(9)
        VENDA2.Valor_a_banco = Rs_de_select(10)
        VENDA2.Valor_Desconto_Comercial = Rs_de_select(11)
        VENDA2.Valor_Desconto_Financeiro = Rs_de_select(12)
        VENDA2.AnoEconomico = Rs_de_select(13)
        VENDA2.Valor_Entregue = Rs_de_select(14)
        VENDA2.Taxa_de_Juros = Rs_de_select(15)
        VENDA2.Numero_de_prestacoes = Rs_de_select(16)
        VENDA2.Foi_Confirmada = Rs_de_select(17)
        VENDA2.CMV = Rs_de_select(18)
        VENDA2.Valor_Total_IVA = Rs_de_select(19)
        VENDA2.Valor_Total_Com_imposto = VENDA2.Valor_Total_sem_imposto + VENDA2.Valor_Total_IVA
        VENDA2.Valor_Liquido = VENDA2.Valor_a_caixa + VENDA2.Valor_a_banco
        VENDA2.Hora_Venda = Rs_de_select(20)
        VENDA2.Minuto_Venda = Rs_de_select(21)
        VENDA2.Estado_do_documento = Rs_de_select(22)
        VENDA2.Lancado_na_tesouraria = Rs_de_select(23)
        VENDA2.Lancado_na_Contabilidade = Rs_de_select(24)
        VENDA2.Codigo_Encomenda = Rs_de_select(25)
        VENDA2.Valor_adiantado = Rs_de_select(26)
        VENDA2.DataUltimaModificacao = Rs_de_select(27)
        VENDA2.Motivo_da_modificacao = Rs_de_select(28)
        VENDA2.UsernameUltimaModificacao = Rs_de_select(29)
        VENDA2.Codigo_de_barras = Rs_de_select(30)
        VENDA2.segundo = Rs_de_select(31)
        VENDA2.Tipo_de_documento = Rs_de_select(32)
        VENDA2.Valor_Residual = Rs_de_select(33)
        VENDA2.NifDoCliente = Rs_de_select(34)
        VENDA2.TelefoneDoCliente = Rs_de_select(35)
        VENDA2.NumeroDaFacturaAGT = Rs_de_select(36)
        VENDA2.Data_de_entrega_da_mercadoria = Rs_de_select(37)
        VENDA2.EnderecoDeCargaXML = Rs_de_select(38)
        VENDA2.EnderecoDeDescargaXML = Rs_de_select(39)
        VENDA2.MoradaDoClienteXML = Rs_de_select(40)
        VENDA2.OrigemDoDocumento = Rs_de_select(41)
        VENDA2.CodigoMoeda = Rs_de_select(42)
        VENDA2.TaxaMoeda = Rs_de_select(43)
        VENDA2.CodigoCAE = Rs_de_select(44)
        VENDA2.CodigoCAENata = Rs_de_select(45)
        VENDA2.EstadoDeRectificacao = UCase(Rs_de_select(46))
        VENDA2.Foi_Rectificada = UCase(VENDA2.EstadoDeRectificacao) = "T"
        VENDA2.Valor_Troco = VENDA2.Valor_Entregue - VENDA2.Valor_Liquido
        'Novo factor de numero por extenso
        Dim NumeroPorExtensoNM3 As New NumeroPorExtenso
        VENDA2.Valor_Liquido_Extenso = NumeroPorExtensoNM3.CONVERTER_PARA_EXTENSO_AOA(VENDA2.Valor_Total_Com_imposto)
        Conn_De_Select.Close()
        Return VENDA2
    End Function

    ''' <summary>
    ''' Finds the sale created from an order. A COUNT check runs first, and when no sale carries the
    ''' order code it returns an empty Venda, whose string properties are Nothing and whose numbers
    ''' are 0, instead of raising an exception.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA(Codigo_eNCOMENDA50 As String) As Venda
        Dim ClienteController As New Venda(String_de_conexao_local80)
        ' A separate Venda instance runs the COUNT query on its own connection before this method
        ' opens its own.
        Dim ExisteEstecliente As Boolean = ClienteController.EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(Codigo_eNCOMENDA50)
        If ExisteEstecliente = True Then
            Dim Conn_de_3_concatenadas, Conn_com_de_cond_colunas, ConexDeSelect, Str_de_Select As String
            Dim Conn_De_Select As New OleDbConnection
            Dim Rs_de_select As OleDbDataReader
            Dim Com_De_select As New OleDbCommand


            Conn_De_Select.ConnectionString = String_de_conexao_local80
            Conn_De_Select.Open()
            Conn_de_3_concatenadas = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
            Conn_com_de_cond_colunas = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
            ConexDeSelect = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
            Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
            Conn_com_de_cond_colunas = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
            ConexDeSelect = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
            Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
            Conn_com_de_cond_colunas = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
            ConexDeSelect = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
            Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
            Conn_com_de_cond_colunas = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT,CaeNata, EstadoDeRectificacaoPorNC"
            Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas
            Conn_com_de_cond_colunas = " WHERE CodigoEncomenda = ?"
            Str_de_Select = "SELECT " + Conn_de_3_concatenadas + " FROM tb03VendasMercadoria" + Conn_com_de_cond_colunas + ""
            Com_De_select.CommandText = Str_de_Select
            Com_De_select.CommandType = CommandType.Text
            Com_De_select.Connection = Conn_De_Select
            ADICIONAR_PARAMETRO_DE_TEXTO(Com_De_select, Codigo_eNCOMENDA50)
            Rs_de_select = Com_De_select.ExecuteReader
            ' Only the first matching row is read. If several sales carry the same order code, the
            ' rest are ignored.
            Rs_de_select.Read()
            Dim VendaVariada As New Venda(String_de_conexao_local80)
            VendaVariada.Numero_venda = 1
            VendaVariada.Codigo_Venda = Rs_de_select(0)
            VendaVariada.Codigo_Cliente = Rs_de_select(1)
            VendaVariada.Nome_Cliente = Rs_de_select(2)
            VendaVariada.Valor_Total_sem_imposto = Rs_de_select(3)
            VendaVariada.ValorTributavel = Rs_de_select(4)
            VendaVariada.DataVenda = Rs_de_select(5)
            VendaVariada.Prazo_em_dias = Rs_de_select(6)
            VendaVariada.Username = Rs_de_select(7)
            VendaVariada.Valor_a_prazo = Rs_de_select(8)
            VendaVariada.Valor_a_caixa = Rs_de_select(9)
            VendaVariada.Valor_a_banco = Rs_de_select(10)
            VendaVariada.Valor_Desconto_Comercial = Rs_de_select(11)
            VendaVariada.Valor_Desconto_Financeiro = Rs_de_select(12)
            VendaVariada.AnoEconomico = Rs_de_select(13)
            VendaVariada.Valor_Entregue = Rs_de_select(14)
            VendaVariada.Taxa_de_Juros = Rs_de_select(15)
            VendaVariada.Numero_de_prestacoes = Rs_de_select(16)
            VendaVariada.Foi_Confirmada = Rs_de_select(17)
            VendaVariada.CMV = Rs_de_select(18)
            VendaVariada.Valor_Total_IVA = Rs_de_select(19)
            VendaVariada.Valor_Total_Com_imposto = VendaVariada.Valor_Total_sem_imposto + VendaVariada.Valor_Total_IVA
            VendaVariada.Valor_Liquido = VendaVariada.Valor_a_caixa + VendaVariada.Valor_a_banco
            VendaVariada.Hora_Venda = Rs_de_select(20)
            VendaVariada.Minuto_Venda = Rs_de_select(21)
            VendaVariada.Estado_do_documento = Rs_de_select(22)
            VendaVariada.Lancado_na_tesouraria = Rs_de_select(23)
            VendaVariada.Lancado_na_Contabilidade = Rs_de_select(24)
            VendaVariada.Codigo_Encomenda = Rs_de_select(25)
            VendaVariada.Valor_adiantado = Rs_de_select(26)
            VendaVariada.DataUltimaModificacao = Rs_de_select(27)
            VendaVariada.Motivo_da_modificacao = Rs_de_select(28)
            VendaVariada.UsernameUltimaModificacao = Rs_de_select(29)
            VendaVariada.Codigo_de_barras = Rs_de_select(30)
            VendaVariada.segundo = Rs_de_select(31)
            VendaVariada.Tipo_de_documento = Rs_de_select(32)
            VendaVariada.Valor_Residual = Rs_de_select(33)
            VendaVariada.NifDoCliente = Rs_de_select(34)
            VendaVariada.TelefoneDoCliente = Rs_de_select(35)
            VendaVariada.NumeroDaFacturaAGT = Rs_de_select(36)
            VendaVariada.Data_de_entrega_da_mercadoria = Rs_de_select(37)
            VendaVariada.EnderecoDeCargaXML = Rs_de_select(38)
            VendaVariada.EnderecoDeDescargaXML = Rs_de_select(39)
            VendaVariada.MoradaDoClienteXML = Rs_de_select(40)
            VendaVariada.OrigemDoDocumento = Rs_de_select(41)
            VendaVariada.CodigoMoeda = Rs_de_select(42)
            VendaVariada.TaxaMoeda = Rs_de_select(43)
            VendaVariada.CodigoCAE = Rs_de_select(44)
            VendaVariada.CodigoCAENata = Rs_de_select(45)

            VendaVariada.EstadoDeRectificacao = UCase(Rs_de_select(46))
            VendaVariada.Foi_Rectificada = UCase(VendaVariada.EstadoDeRectificacao) = "T"
            VendaVariada.Valor_Troco = VendaVariada.Valor_Entregue - VendaVariada.Valor_Liquido
            'Novo factor de numero por extenso
            Dim NumeroPorExtensoNM3 As New NumeroPorExtenso
            VendaVariada.Valor_Liquido_Extenso = NumeroPorExtensoNM3.CONVERTER_PARA_EXTENSO_AOA(VendaVariada.Valor_Total_Com_imposto)
            Conn_De_Select.Close()
            Return VendaVariada
        Else
            ' This object has only its connection string set. A caller can tell it apart from a
            ' real sale by Codigo_Venda being Nothing.
            Dim VendaMaeBasica As New Venda(String_de_conexao_local80)
            Return VendaMaeBasica
        End If
    End Function

    ''' <summary>
    ''' Builds the same fixed Venda for any argument without opening a connection. Its derived
    ''' fields follow the usual formulas: 0 before tax plus 2 tax gives a total of 2, and since
    ''' Valor_Liquido is left at 0, the change is 2 − 0 = 2.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA_TESTE(Codigo_eNCOMENDA50 As String) As Venda
        Dim ClienteController As New Venda(String_de_conexao_local80)
        Dim VendaQueNaoExiste As New Venda(String_de_conexao_local80)
        VendaQueNaoExiste.Numero_venda = 1
        VendaQueNaoExiste.Codigo_Venda = "0"
        VendaQueNaoExiste.Codigo_Cliente = "0"
        VendaQueNaoExiste.Nome_Cliente = "Joao Exemplo"
        VendaQueNaoExiste.Valor_Total_sem_imposto = 0
        VendaQueNaoExiste.ValorTributavel = 0
        VendaQueNaoExiste.DataVenda = Now.Date.Date
        VendaQueNaoExiste.Prazo_em_dias = 1
        VendaQueNaoExiste.Username = "0"
        VendaQueNaoExiste.Valor_a_prazo = 2
        VendaQueNaoExiste.Valor_a_caixa = 2
        VendaQueNaoExiste.Valor_a_banco = 2
        VendaQueNaoExiste.Valor_Desconto_Comercial = 2
        VendaQueNaoExiste.Valor_Desconto_Financeiro = 2
        VendaQueNaoExiste.AnoEconomico = Now.Year
        VendaQueNaoExiste.Valor_Entregue = 2
        VendaQueNaoExiste.Taxa_de_Juros = 2
        VendaQueNaoExiste.Numero_de_prestacoes = 2
        VendaQueNaoExiste.Foi_Confirmada = False
        VendaQueNaoExiste.CMV = 2
        VendaQueNaoExiste.Valor_Total_IVA = 2
        VendaQueNaoExiste.Valor_Total_Com_imposto = VendaQueNaoExiste.Valor_Total_sem_imposto + VendaQueNaoExiste.Valor_Total_IVA
        VendaQueNaoExiste.Hora_Venda = 2
        VendaQueNaoExiste.Minuto_Venda = 2
        VendaQueNaoExiste.Estado_do_documento = "N"
        VendaQueNaoExiste.Lancado_na_tesouraria = False
        VendaQueNaoExiste.Lancado_na_Contabilidade = False
        VendaQueNaoExiste.Codigo_Encomenda = "0"
        VendaQueNaoExiste.Valor_adiantado = 3
        VendaQueNaoExiste.DataUltimaModificacao = Now.Date
        ' The number 3 is assigned to a String property, so it is stored as the text "3". The same
        ' happens on the next line.
        VendaQueNaoExiste.Motivo_da_modificacao = 3
        VendaQueNaoExiste.UsernameUltimaModificacao = 3
        VendaQueNaoExiste.Codigo_de_barras = "0"
        VendaQueNaoExiste.segundo = 0
        VendaQueNaoExiste.Tipo_de_documento = "EC"
        VendaQueNaoExiste.Valor_Residual = 0
        VendaQueNaoExiste.NifDoCliente = "999999999"
        VendaQueNaoExiste.TelefoneDoCliente = "900000000"
        VendaQueNaoExiste.NumeroDaFacturaAGT = "EC 2022/001"
        VendaQueNaoExiste.Data_de_entrega_da_mercadoria = Now.Date
        VendaQueNaoExiste.EnderecoDeCargaXML = "Vazio"
        VendaQueNaoExiste.EnderecoDeDescargaXML = "Vazio"
        VendaQueNaoExiste.MoradaDoClienteXML = "Vazio"
        VendaQueNaoExiste.OrigemDoDocumento = "M"
        VendaQueNaoExiste.CodigoMoeda = "AOA"
        VendaQueNaoExiste.TaxaMoeda = 1
        VendaQueNaoExiste.CodigoCAE = "0"
        VendaQueNaoExiste.EstadoDeRectificacao = "N"
        VendaQueNaoExiste.Foi_Rectificada = UCase(VendaQueNaoExiste.EstadoDeRectificacao) = "T"
        VendaQueNaoExiste.Valor_Troco = VendaQueNaoExiste.Valor_Entregue - VendaQueNaoExiste.Valor_Liquido

        Dim NumeroPorExtensoNM3 As New NumeroPorExtenso
        VendaQueNaoExiste.Valor_Liquido_Extenso = NumeroPorExtensoNM3.CONVERTER_PARA_EXTENSO_AOA(VendaQueNaoExiste.Valor_Total_Com_imposto)
        Return VendaQueNaoExiste
    End Function

    ''' <summary>
    ''' Returns all sales whose DataRegistoDiario falls between the two dates, inclusive at both
    ''' ends. The row with code '0' written for emission type "0" is left out. Each row is mapped
    ''' exactly like BUSCAR_UMA_VENDA_DE_MERCADORIA23, and an empty period gives an empty list.
    ''' </summary>
    Public Function LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of Venda)
        Dim Conn_de_3_concatenadas, Conn_com_de_cond_colunas, ConexDeSelect, Str_de_Select As String
        Dim Conn_De_Select As New OleDbConnection
        Dim Rs_de_select As OleDbDataReader
        Dim Com_De_select As New OleDbCommand
        Conn_De_Select.ConnectionString = String_de_conexao_local80
        Conn_De_Select.Open()
        Conn_de_3_concatenadas = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Conn_com_de_cond_colunas = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        ConexDeSelect = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        ConexDeSelect = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        ConexDeSelect = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas + ConexDeSelect
        Conn_com_de_cond_colunas = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, CaeNata, EstadoDeRectificacaoPorNC"
        Conn_de_3_concatenadas = Conn_de_3_concatenadas + Conn_com_de_cond_colunas
        ' Both dates are turned into text with CStr and parsed back with CDATE on the database
        ' side, and so is the stored column. The comparison therefore works on date values, not on
        ' strings.
        Conn_com_de_cond_colunas = " WHERE CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" + CStr(Data_Inicio50) + "') AND CDATE('" + CStr(Data_Fim50) + "'))"
        Str_de_Select = "SELECT " + Conn_de_3_concatenadas + " FROM tb03VendasMercadoria" + Conn_com_de_cond_colunas + ""
        Com_De_select.CommandText = Str_de_Select
        Com_De_select.CommandType = CommandType.Text
        Com_De_select.Connection = Conn_De_Select
        Rs_de_select = Com_De_select.ExecuteReader
        Dim List As New List(Of Venda)
        ' A new Venda is created for each row, so the list items share no state except the
        ' connection string.
        While Rs_de_select.Read()
            Dim VENDA2 As New Venda(String_de_conexao_local80)
            VENDA2.Numero_venda = 1

            VENDA2.Codigo_Venda = Rs_de_select(0)
            VENDA2.Codigo_Cliente = Rs_de_select(1)
            VENDA2.Nome_Cliente = Rs_de_select(2)
            VENDA2.Valor_Total_sem_imposto = Rs_de_select(3)
            VENDA2.ValorTributavel = Rs_de_select(4)
            VENDA2.DataVenda = Rs_de_select(5)
            VENDA2.Prazo_em_dias = Rs_de_select(6)
            VENDA2.Username = Rs_de_select(7)
            VENDA2.Valor_a_prazo = Rs_de_select(8)
            VENDA2.Valor_a_caixa = Rs_de_select(9)
            VENDA2.Valor_a_banco = Rs_de_select(10)
            VENDA2.Valor_Desconto_Comercial = Rs_de_select(11)
            VENDA2.Valor_Desconto_Financeiro = Rs_de_select(12)
            VENDA2.AnoEconomico = Rs_de_select(13)
            VENDA2.Valor_Entregue = Rs_de_select(14)
            VENDA2.Taxa_de_Juros = Rs_de_select(15)
            VENDA2.Numero_de_prestacoes = Rs_de_select(16)
            VENDA2.Foi_Confirmada = Rs_de_select(17)
            VENDA2.CMV = Rs_de_select(18)
            VENDA2.Valor_Total_IVA = Rs_de_select(19)
            VENDA2.Valor_Total_Com_imposto = VENDA2.Valor_Total_sem_imposto + VENDA2.Valor_Total_IVA
            VENDA2.Valor_Liquido = VENDA2.Valor_a_caixa + VENDA2.Valor_a_banco
            VENDA2.Hora_Venda = Rs_de_select(20)
            VENDA2.Minuto_Venda = Rs_de_select(21)
            VENDA2.Estado_do_documento = Rs_de_select(22)
            VENDA2.Lancado_na_tesouraria = Rs_de_select(23)
            VENDA2.Lancado_na_Contabilidade = Rs_de_select(24)
            VENDA2.Codigo_Encomenda = Rs_de_select(25)
            VENDA2.Valor_adiantado = Rs_de_select(26)
            VENDA2.DataUltimaModificacao = Rs_de_select(27)
            VENDA2.Motivo_da_modificacao = Rs_de_select(28)
            VENDA2.UsernameUltimaModificacao = Rs_de_select(29)
            VENDA2.Codigo_de_barras = Rs_de_select(30)
            VENDA2.segundo = Rs_de_select(31)
            VENDA2.Tipo_de_documento = Rs_de_select(32)
            VENDA2.Valor_Residual = Rs_de_select(33)
            VENDA2.NifDoCliente = Rs_de_select(34)
            VENDA2.TelefoneDoCliente = Rs_de_select(35)
            VENDA2.NumeroDaFacturaAGT = Rs_de_select(36)
            VENDA2.Data_de_entrega_da_mercadoria = Rs_de_select(37)
            VENDA2.EnderecoDeCargaXML = Rs_de_select(38)
            VENDA2.EnderecoDeDescargaXML = Rs_de_select(39)
            VENDA2.MoradaDoClienteXML = Rs_de_select(40)
            VENDA2.OrigemDoDocumento = Rs_de_select(41)
            VENDA2.CodigoMoeda = Rs_de_select(42)
            VENDA2.TaxaMoeda = Rs_de_select(43)
            VENDA2.CodigoCAE = Rs_de_select(44)
            VENDA2.CodigoCAENata = Rs_de_select(45)

            VENDA2.EstadoDeRectificacao = UCase(Rs_de_select(46))
            VENDA2.Foi_Rectificada = UCase(VENDA2.EstadoDeRectificacao) = "T"
            VENDA2.Valor_Troco = VENDA2.Valor_Entregue - VENDA2.Valor_Liquido
            'Novo factor de numero por extenso
            Dim NumeroPorExtensoNM3 As New NumeroPorExtenso
            VENDA2.Valor_Liquido_Extenso = NumeroPorExtensoNM3.CONVERTER_PARA_EXTENSO_AOA(VENDA2.Valor_Total_Com_imposto)


            List.Add(VENDA2)
        End While
        Conn_De_Select.Close()
        Return List
    End Function
    'CONSTRUÇÃO DE FACTURAS
    Public Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(Ano_Economico50 As Integer) As Integer
        ' Returns one more than the highest Numeracao of the given year. A year with 41 as its
        ' highest number gives 42.
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' The year is spliced in as a number. When the year has no rows, MAX yields null.
        STR_de_Sql_select = "SELECT MAX(Numeracao) FROM tb03VendasMercadoria WHERE AnoEconomico = " & CStr(Ano_Economico50) & ""
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total22 As Integer
        ' GetInt32 fails on that null, and the catch turns it into 0. The first number of a new
        ' year is therefore 1.
        Try
            Total22 = rs.GetInt32(0)
        Catch ex As Exception
            Total22 = 0
        End Try
        Conn.Close()
        Dim Total2 As Integer = Total22 + 1
        Return Total2
    End Function
    ''' <summary>
    ''' Returns one text column of one sale, given the column's name. The name goes into the SQL
    ''' text as given, and GetString raises an exception when the value is null or not text, or when
    ''' no sale matches.
    ''' </summary>
    Public Function BUSCAR_UM_ENDERECO_XML_DESTA_VENDA(NomeDoCampo50 As String, Codigo_Venda50 As String) As String
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT " + NomeDoCampo50 + " FROM tb03VendasMercadoria WHERE CodigoVenda = ?"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, Codigo_Venda50)
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Endereco66 As String = rs.GetString(0)
        Conn.Close()
        Return Endereco66
    End Function
    ''' <summary>
    ''' Returns the code of the first sale with Confirmada = False. The result of Read is not
    ''' checked, so with no open sale GetString raises an exception. EXISTE_UMA_VENDA_NAO_CONCLUIDA
    ''' tells whether one exists.
    ''' </summary>
    Public Function buscar_codigo_da_venda_aberta() As String
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT CodigoVenda FROM tb03VendasMercadoria WHERE Confirmada = False"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Codigo_da_venda22 As String = rs.GetString(0)
        Conn.Close()
        Return Codigo_da_venda22
    End Function

    ''' <summary>
    ''' Reads EstadoDeRectificacaoPorNC and returns it in upper case. GetString throws on a null
    ''' value or an unknown code.
    ''' </summary>
    Public Function buscar_estado_de_rectificacao_string(CodigoVenda50 As String) As String
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT EstadoDeRectificacaoPorNC FROM tb03VendasMercadoria WHERE CodigoVenda = ?"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, CodigoVenda50)
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        ' The readers compare this same column, upper-cased, with "T" to decide Foi_Rectificada.
        Dim Codigo_da_venda22 As String = UCase(rs.GetString(0))
        Conn.Close()
        Return Codigo_da_venda22
    End Function

    ''' <summary>
    ''' Reads ValorLiquidoEntregue as a Double but is declared to return String. The number is
    ''' converted to text on return, using CStr formatting.
    ''' </summary>
    Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(Codigo_Venda50 As String) As String
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT ValorLiquidoEntregue FROM tb03VendasMercadoria WHERE CodigoVenda = ?"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, Codigo_Venda50)
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        ' GetDouble needs the column to be of type Double and not null. Any other stored type
        ' raises an exception.
        Dim Valor_entre66 As Double = rs.GetDouble(0)
        Conn.Close()
        Return Valor_entre66
    End Function


    ''' <summary>
    ''' Counts every row of the table, including open sales and the row with code '0'. It does not
    ''' filter by caixa, and it gives the same result as QUANTAR_VENDAS_EXISTEM.
    ''' </summary>
    Public Function QUANTAR_VENDAS_REALIZADAS_NESTA_CAIXA() As Integer
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoria"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total77 As Integer = rs.GetInt32(0)
        Conn.Close()
        Return Total77
    End Function

    ''' <summary>
    ''' Uses the same unfiltered COUNT as QUANTAR_VENDAS_REALIZADAS_NESTA_CAIXA. An empty table
    ''' gives 0.
    ''' </summary>
    Public Function QUANTAR_VENDAS_EXISTEM() As Integer
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoria"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total77 As Integer = rs.GetInt32(0)
        Conn.Close()
        Return Total77
    End Function

    ''' <summary>
    ''' True when at least one row still has Confirmada = False, which is the state
    ''' ADICIONAR_VENDA_INICIALIZADA leaves a sale in until CONFIRMAR_VENDA_ACTUALIZANDO_A2 runs.
    ''' </summary>
    Public Function EXISTE_UMA_VENDA_NAO_CONCLUIDA() As Boolean
        Dim STR_de_Sql_select, STR_de_condicoes As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_condicoes = " WHERE Confirmada = False"
        STR_de_Sql_select = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoria" + STR_de_condicoes + ""
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total77 As Integer = rs.GetInt32(0)
        Conn.Close()
        If Total77 > 0 Then
            'Marcar a necessidade de conclusão
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' True when a row with code '0' exists. ADICIONAR_VENDA_INICIALIZADA creates that row when the
    ''' emission type is "0".
    ''' </summary>
    Public Function EXISTE_VENDA_PADRAO() As Boolean
        Dim STR_de_Sql_select, STR_de_condicoes As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_condicoes = " WHERE CodigoVenda = '0'"
        STR_de_Sql_select = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoria" + STR_de_condicoes + ""
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total77 As Integer = rs.GetInt32(0)
        Conn.Close()
        If Total77 > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' True when at least one sale has this order code. BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA
    ''' relies on it before reading.
    ''' </summary>
    Public Function EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(Codigo_eNCOMENDA50 As String) As Boolean
        Dim STR_de_Sql_select, STR_de_condicoes As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_condicoes = " WHERE CodigoEncomenda = ?"
        STR_de_Sql_select = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoria" + STR_de_condicoes + ""
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        ADICIONAR_PARAMETRO_DE_TEXTO(Com, Codigo_eNCOMENDA50)
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total77 As Integer = rs.GetInt32(0)
        Conn.Close()
        If Total77 > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' True as soon as the table has any row, even if the only rows are open sales or the row with
    ''' code '0'.
    ''' </summary>
    Public Function EXISTE_VENDA_REALIZADA() As Boolean
        Dim STR_de_Sql_select As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        STR_de_Sql_select = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoria"
        Com.CommandText = STR_de_Sql_select
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        Dim Total77 As Integer = rs.GetInt32(0)
        Conn.Close()
        If Total77 > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the DataRegistoDiario of the row with the lowest Numeracao. The local named
    ''' CodigoVenda holds that date. An empty table makes reading position 0 raise an exception, so
    ''' EXISTE_VENDA_REALIZADA is the guard.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_PRIMEIRA_VENDA() As Date
        Dim CodigoVenda As Date
        Dim STR_De_sql As String
        Dim Conn As New OleDbConnection
        Dim Com As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' Ordering by Numeracao rather than by date means the first numbered sale wins, even if a
        ' later number carries an earlier date.
        STR_De_sql = "SELECT DataRegistoDiario FROM tb03VendasMercadoria ORDER BY Numeracao ASC"
        Com.CommandText = STR_De_sql
        Com.CommandType = CommandType.Text
        Com.Connection = Conn
        Dim rs As OleDbDataReader = Com.ExecuteReader
        rs.Read()
        CodigoVenda = CDate(rs(0))
        Conn.Close()
        Return CodigoVenda
    End Function

    ''' <summary>
    ''' Adds the next positional parameter. OleDb ignores the "?" name and fills placeholders
    ''' strictly in the order of these calls, so every caller must add values in the same order as
    ''' the ? marks in its SQL.
    ''' </summary>
    Private Shared Sub ADICIONAR_PARAMETRO_DE_TEXTO(Comando50 As OleDbCommand, Valor50 As Object)
        ' Every value is bound as text. If substitutes an empty string whenever CStr yields
        ' Nothing, so a missing value is stored as "" instead of leaving the placeholder without a
        ' value.
        Comando50.Parameters.AddWithValue("?", If(CStr(Valor50), ""))
    End Sub
End Class
