''' <summary>
''' Holds one credit-note row of table tb03ContraVendasMercadoria and supplies shared methods that
''' insert, update, read, count and delete rows of that table over OleDb, most of them opening and
''' closing their own connection from String_de_Conexao. ADICIONAR drives the main path: it loads
''' the origin sale, inserts the note row with placeholder values, adds the item lines, then either
''' takes a document code and four characters from the signing component or writes a fixed zero
''' code, and finally records the client movement, the receivable and the origin sale's
''' rectification state. Text values are bound through ADICIONAR_PARAMETRO_TEXTO as positional "?"
''' parameters, so the order of those calls must match the order of "?" marks in each SQL string,
''' while numbers, dates and booleans are concatenated into the SQL as text. The read methods select
''' the same 46 columns and copy them onto the properties by index, so the column lists and the
''' index assignments must change together.
''' </summary>
Public Class ContraVenda

    ''' <summary>
    ''' The read methods set this to 1 for every row they return, so it does not identify a row; the
    ''' numbering written by ADICIONAR goes to the Numeracao column instead.
    ''' </summary>
    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    ''' <summary>
    ''' Filled from DataRegistoDiario, which ADICIONAR sets to the day the note was created.
    ''' </summary>
    Public Property DataVenda As Date
    ''' <summary>
    ''' Filled from DataDocumentoOrigem, which ADICIONAR copies from the origin sale's DataVenda.
    ''' </summary>
    Public Property DataDocOrigem As Date
    Public Property DataUltimaModificacao As Date
    Public Property Username As String
    Public Property UsernameUltimaModificacao As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' Filled from the ValorVenda column; the read methods also turn this value, not Valor_Liquido,
    ''' into words for Valor_Liquido_Extenso.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Liquido As Double
    ''' <summary>
    ''' Set by the read methods through Torvalor.NumeroPorExtenso.CONVERTER_PARA_EXTENSO_AOA applied
    ''' to Valor_Total_Com_imposto.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    ''' <summary>
    ''' Filled from ValorLiquidoEntregue, which ADICIONAR writes with the same amount as ValorVenda.
    ''' </summary>
    Public Property Valor_Entregue As Double
    ''' <summary>
    ''' The read methods compute it as Valor_Entregue minus Valor_Liquido; they never load
    ''' Valor_Liquido, so it keeps its default 0 there and, for example, Valor_Entregue 500 gives
    ''' 500.
    ''' </summary>
    Public Property Valor_Troco As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    ''' <summary>
    ''' Starts at 0 and is not filled by any read method of this class.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double = 0
    ''' <summary>
    ''' Filled from the ValorCliente column; the default 0 stays only for objects built with New,
    ''' such as the empty result of BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA.
    ''' </summary>
    Public Property Valor_a_prazo As Double = 0
    Public Property Valor_a_caixa As Double
    Public Property Valor_a_banco As Double
    ''' <summary>
    ''' Filled from DataEnvioDaMercadoria, which ADICIONAR writes with the note's creation date.
    ''' </summary>
    Public Property Data_de_entrega_da_mercadoria As Date
    ''' <summary>
    ''' Filled from Confirmada; ADICIONAR writes True, and CONFIRMAR_VENDA_ACTUALIZANDO_A1 sets True
    ''' on an existing row.
    ''' </summary>
    Public Property Foi_Confirmada As Boolean
    Public Property Valor_Total_sem_imposto As Double
    Public Property Valor_Adiantado_na_encomenda As Double
    ''' <summary>
    ''' Filled from the ImpostoDeConsumo column.
    ''' </summary>
    Public Property Valor_Total_IVA As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property Taxa_de_Juros As Double
    Public Property Valor_adiantado As Double
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    ''' <summary>
    ''' Filled from the CMV column, which ADICIONAR writes from its MVC50 argument.
    ''' </summary>
    Public Property CMV As Double
    ''' <summary>
    ''' Filled from CodigoDoDocumentoNoSaft, the column ACTUALIZAR_CODIGO_E_4_DIGITOS overwrites
    ''' with the signed code or the fixed zero code.
    ''' </summary>
    Public Property NumeroDaFacturaAGT As String
    Public Property ValorTributavel As Double
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    ''' <summary>
    ''' Filled from EstadoDoDocumento; in this class ADICIONAR writes "N",
    ''' CONFIRMAR_VENDA_ACTUALIZANDO_A1 writes "Normal" and
    ''' ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A writes "A".
    ''' </summary>
    Public Property Estado_do_documento As String
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String
    Public Property Motivo_da_modificacao As String
    Public Property Codigo_de_barras As String
    Public Property segundo As Integer
    ''' <summary>
    ''' Filled from TipoDeEmissao, which ADICIONAR writes as "NC" and
    ''' CONFIRMAR_VENDA_ACTUALIZANDO_A1 replaces with its Tipo_de_Documento50 argument.
    ''' </summary>
    Public Property Tipo_de_documento As String
    ''' <summary>
    ''' Filled from ValorAindaNaoLiquidado, which ADICIONAR starts at the client value and
    ''' DIMINUIR_VALOR_RESIDUAL lowers by each payment.
    ''' </summary>
    Public Property Valor_Residual As Double
    ''' <summary>
    ''' Not filled by the read methods of this class, so it stays Nothing on objects they return.
    ''' </summary>
    Public Property Quatro_digitos_da_assinatura As String
    Public Property OrigemDoDocumento As String
    Public Property TipoDeNota As String
    Public Property CodigoMoeda As String
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    ''' <summary>
    ''' Declared without a type, so it is Object; the read methods leave it empty, and
    ''' BUSCAR_OS_ACORDOS_XML returns the AcordosXML column on its own.
    ''' </summary>
    Public Property AcordoXML
    Public Property MotivoDaEmissao As String
    ''' <summary>
    ''' Object-typed; the read methods fill it from column index 42, OrderReferencesAGT, which
    ''' ADICIONAR writes from the list built with Lanrobex.ReferenciasAGT.
    ''' </summary>
    Public Property ReferenciasAoDocumentoAGT1
    ''' <summary>
    ''' Object-typed; the read methods fill it from column index 43, ReferencesAGT, which ADICIONAR
    ''' writes from the list built with Lanrobex.ReferenciaAoDocumentosAGT.
    ''' </summary>
    Public Property ReferenciasAGT1

#Region "Guardar uma venda"
    ''' <summary>
    ''' Creates a credit note against the sale or PS whose code is CodigoVendaOrigem50 and returns
    ''' the internal note code, "00" plus the new number or "0" when the origin code is "0"; it
    ''' returns "" after a message when the activity is neither VENDA nor PS. The steps run in a
    ''' fixed order: row insert, item lines, signing or zero code, client movement, receivable,
    ''' rectification state. A later failure only shows a message box and does not undo the rows
    ''' already written.
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal CodigoActividade50 As String,
                                     ByVal CodigoCaixa50 As String,
                                     ByVal CodigoCaixaInd50 As String,
                                     ByVal Ano_Economico50 As Integer,
                                     ByVal Valor50 As Double,
                                     ByVal Val_Tributavel50 As Double,
                                     ByVal Val_Caixa50 As Double,
                                     ByVal Val_Banco50 As Double,
                                     ByVal Val_Cliente50 As Double,
                                     ByVal AcordoXML50 As String,
                                     ByVal Desc_Comercial50 As Double,
                                     ByVal Desc_Financeiro50 As Double,
                                     ByVal MVC50 As Double,
                                     ByVal IVA50 As Double,
                                     ByVal Origem_P_ou_M_ou_I50 As String,
                                     ByVal User50 As String,
                                     ByVal UsuarioMemo50 As String,
                                     ByVal NomeCompletoDoUsuario50 As String,
                                     ByVal CodigoVendaOrigem50 As String,
                                     ByVal Usar_assinatura_Digital50 As Boolean,
                                     ByVal SerieAutomatica50 As String,
                                     ByVal SerieManual50 As String,
                                     ByVal MotivoDaEmissao50 As String,
                                     ByVal FormaPagmto50 As String,
                                     ByVal Debito50 As Double,
                                     ByVal Credito50 As Double,
                                     ByVal Cae50 As String,
                                     ByVal Tipo_de_Nota50 As String,
                                     ByVal mostrarSms50 As Boolean,
                                     ByVal EstamosEmTeste50 As Boolean,
                                     ByVal Nsabi_Yeto80 As String) As String

        ' Only the exact texts "VENDA" and "PS" pass; the activity is also handed to
        ' VendaCompartilhada, which uses it to look up the origin document.
        If CodigoActividade50 = "VENDA" Or CodigoActividade50 = "PS" Then

            Dim Classe_contra_venda10 As New Lanrobex.Venda(String_de_Conexao)
            Dim CodigoVenda51 As String
            ' True only for the origin code "0"; it selects the unsigned branch below and is
            ' written to the VendaPadrao column.
            Dim DestaNotaFoiRegistadaAssinatura As Boolean = False
            Dim NumeroVendaGeral51 As Integer = 0
            ' The number is stored in Numeracao and also builds the internal code, so 57 gives the
            ' code "0057".
            NumeroVendaGeral51 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_Conexao, "tb03ContraVendasMercadoria", "Numeracao")
            CodigoVenda51 = "00" & NumeroVendaGeral51
            ' An origin code of "0" produces a note whose own code is "0";
            ' EXISTE_CONTRA_VENDA_PADRAO counts exactly those rows.
            If CodigoVendaOrigem50 = "0" Then
                DestaNotaFoiRegistadaAssinatura = True
                CodigoVenda51 = "0"
            End If
            'Endereco Do Cliente
            Dim EnderecoDoCliente1 As New Lanrobex.EnderecoAGT
            Dim Classe_venda10 As New Lanrobex.Venda(String_de_Conexao)
            Dim classe_vendaCompartilhada10 = New Lanrobex.VendaCompartilhada(String_de_Conexao, CodigoActividade50)
            ' The origin document loaded here supplies the currency, client, NIF, phone,
            ' addresses, AGT number and date copied into the new note.
            Classe_venda10 = classe_vendaCompartilhada10.BUSCAR_UMA_VENDA_OU_UMA_PS(CodigoVendaOrigem50)
            Dim OcorreuSucessoNaAssinatura As Boolean = False
            Dim ControlarAutomaticamnte As Boolean = False
            ' This copy is written to ValorAindaNaoLiquidado, so the open balance starts equal to
            ' the ValorCliente amount.
            Dim Val_Cliente51 As Double = Val_Cliente50
            Dim DataVenda51 As Date = Now.Date
            Dim TaxaCambio51 As Double = Classe_venda10.TaxaMoeda
            Dim CodigoMoeda51 As String = Classe_venda10.CodigoMoeda
            ' Written into QuatroDigitosDoHash by the insert and replaced afterwards by
            ' ACTUALIZAR_CODIGO_E_4_DIGITOS in either branch.
            Dim Username51 As String = "uh5j"
            ' This value lands in the MotivoDaIsencao column of the insert.
            Dim CodigoIva51 As String = "IVA"
            ' This value lands in TipoDeEmissao and is also passed to ADICIONAR_VENDA as the
            ' document origin.
            Dim OrigemDoDocumento_P_ou_M51 = "NC"

            ' Today's date at midnight; it feeds DataRegistoDiario, DataDaEntrega, the date handed
            ' to the payment-mode converter and both dates of the receivable.
            Dim DataOrigem051 As Date = Now.Date.Date
            Dim NumeraoDaVenda51 As Integer
            Dim DataRegistoNoDiarioComTempoCompleto51 As String
            Dim DataTemp51(0) As String
            ' Left takes the first ten characters of the date's text form in the current culture,
            ' which is then joined with the current hour, minute and second for
            ' DataDaUltimaModificacao.
            DataTemp51(0) = Left(Now.Date, 10)
            DataRegistoNoDiarioComTempoCompleto51 = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(DataTemp51(0), Now.Hour, Now.Minute, Now.Second)

            ' Passed to ADICIONAR_VENDA together with Ano_Economico50.
            Dim MesVenda As Integer = Now.Month
            Dim PrazoEmDias51 As Integer = 0
            Dim Observacao51 As String = ""
            Dim Valor_Total_sem_imposto51 As Double = Classe_venda10.Valor_Total_sem_imposto
            Dim Valor_Desconto_Comercial51 As Double = Classe_venda10.Valor_Desconto_Comercial
            Dim Valor_Total_IVA51 As Double = Classe_venda10.Valor_Total_IVA
            ' Passed to ADICIONAR_VENDA as the four-digit argument before signing; the digits
            ' stored on the row come from the signing result instead.
            Dim Quatro_digitos_da_Assinatura51 As String = "xxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Dim HoraVenda51 = Now
            Dim ControlarVendaRetalho51 As Boolean = False
            Dim TipoEmissao51 As Object = "Vazio"

            Dim DataCA151 = Now.Date
            Dim DataDeRegistoSemTempo61 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(DataCA151.Date, Now.Hour, Now.Minute, Now.Second)

            ' One reference entry pointing at the origin's AGT number and date; its XML is stored
            ' in ReferencesAGT and passed to the signing call.
            Dim ReferencesDaVenda51 As New List(Of Lanrobex.ReferenciaAoDocumentosAGT)
            Dim ReferenciaAGT = New Lanrobex.ReferenciaAoDocumentosAGT()
            ReferenciaAGT.NumeroDocumentoOrigemAGT = Classe_venda10.NumeroDaFacturaAGT
            ReferenciaAGT.DataDoDocumentoOrigemAGT = Classe_venda10.DataVenda
            ReferencesDaVenda51.Add(ReferenciaAGT)

            Dim ReferenciasXML51 = Lanrobex.ReferenciaAoDocumentosAGT.CRIAR_LISTA_DE_REFERENCIAS_XML(ReferencesDaVenda51)

            ' A second one-entry list with the origin's AGT number and the issue reason; its XML
            ' goes to OrderReferencesAGT and to the signing call.
            Dim OrderReferencesDaVenda51 As New List(Of Lanrobex.ReferenciasAGT)
            Dim OrderReference = New Lanrobex.ReferenciasAGT()
            OrderReference.NumeroDocumentoOrigemAGT = Classe_venda10.NumeroDaFacturaAGT
            OrderReference.MotivoDaEmissaoAGT = MotivoDaEmissao50
            OrderReferencesDaVenda51.Add(OrderReference)
            Dim OrderReferencesXML51 = Lanrobex.ReferenciasAGT.CRIAR_LISTA_DE_REFERENCIAS_XML(OrderReferencesDaVenda51)
            ' Written to EstadoDoDocumento; the caller's Tipo_de_Nota50 is what goes to the
            ' TipoDeNota column.
            Dim TipoDaNota51 As String = "N"
            ' Stored as MotivoDaAlteracaoDoEstado on the new row.
            Dim Observacao1 As String = "Registo inicial da Nota"

            'Instrucao SQL
            Dim Comand As New OleDb.OleDbCommand
            Dim Conn As New OleDb.OleDbConnection
            Conn.ConnectionString = String_de_Conexao
            ' This connection serves only the INSERT and is closed right after it; each later step
            ' opens its own.
            Conn.Open()
            Dim InstrucaoSql As String
            Dim seb As String = "Numeracao, CodigoContraVenda, CodigoCaixa, CodigoCliente,"
            Dim seb1 As String = "NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
            Dim seb2 As String = "PrazoEmDias, Username, ValorCliente, ValorCaixa,"
            Dim seb3 As String = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico,"
            Dim seb4 As String = "ValorLiquidoEntregue, TaxaJuros, NumeroDePrestacoes, Confirmada,"
            Dim seb5 As String = "CMV, ImpostoDeConsumo, Hora, Minuto,"
            Dim seb6 As String = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
            Dim seb7 As String = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador,"
            Dim seb8 As String = "CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
            Dim seb9 As String = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft, NomeCompletoDoUtilizador ,"
            Dim sebn As String = "MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento,"
            Dim sebn0 As String = "DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,"
            Dim sebn1 As String = "OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, AcordosXML,"
            Dim sebn2 As String = "CodigoVendaOrigem, CodigoVendaOrigemAGT, MotivoDaEmissao, OrderReferencesAGT, ReferencesAGT, TipoDeNota, DataDocumentoOrigem, VendaPadrao, UsuarioMesmo, CodigoCaixaIndividual"

            ' Placed in CodigoDoDocumentoNoSaft until ACTUALIZAR_CODIGO_E_4_DIGITOS writes the
            ' real code.
            Dim CodigoDeBarrasDaVenda51 As String = "Vazio"

            Dim CodigoCliente51 As String = Classe_venda10.Codigo_Cliente
            ' Holds "0" as text; the insert puts it in TaxaJuros and the receivable call receives
            ' it as its delivered value.
            Dim ValorLiquidoEntregue51 As String = 0
            ' Lands in NumeroDePrestacoes, so a new note records one instalment.
            Dim hora1 As String = 1
            Dim TelefoneDoCliente51 As String = Classe_venda10.TelefoneDoCliente
            Dim EnderecoDeCargaXML51 As String = Classe_venda10.EnderecoDeCargaXML
            Dim EnderecoDeDescargaXML51 As String = Classe_venda10.EnderecoDeDescargaXML
            Dim MoradaDoClienteXML51 As String = Classe_venda10.MoradaDoClienteXML

            Dim CodigoVendaOrigemAGT51 = Classe_venda10.NumeroDaFacturaAGT
            Dim CodigoFiscal51 As String = Classe_venda10.NifDoCliente
            'TODOS OS CAMPOS
            Dim Todos_os_campos As String = seb & seb1 & seb2 & seb3 & seb4 & seb5 & seb6 & seb7 & seb8 & seb9 & sebn & sebn0 & sebn1 & sebn2
            ' Each line below fills the columns of the matching seb line; literal values are
            ' concatenated, and every "?" takes the next parameter added after the command is
            ' built.
            Dim Todos_os_valores As String = ""
            Todos_os_valores &= "" & NumeroVendaGeral51 & ", '" & CodigoVenda51 & "', ?, ?,"
            Todos_os_valores &= "?,'" & Valor50 & "', '" & Val_Tributavel50 & "', '" & DataOrigem051 & "',"
            ' The leading 0 is PrazoEmDias; the "?" is Username, bound to User50.
            Todos_os_valores &= "0,?,'" & Val_Cliente50 & "', '" & Val_Caixa50 & "', "
            Todos_os_valores &= "'" & Val_Banco50 & "', '" & Desc_Comercial50 & "', '" & Desc_Financeiro50 & "'," & Ano_Economico50 & ","
            ' Valor50 is repeated here as ValorLiquidoEntregue, so
            ' BUSCA_VALOR_ENTREGUE_NA_NA_VENDA returns the note total; True is concatenated as the
            ' word True for Confirmada.
            Todos_os_valores &= "'" & Valor50 & "', '" & ValorLiquidoEntregue51 & "', " & hora1 & ", " & True & ","
            Todos_os_valores &= "'" & MVC50 & "', '" & IVA50 & "', " & Now.Hour & ", " & Now.Minute & ","
            ' Both booleans are False at this point, so the new row is marked as launched neither
            ' in treasury nor in accounting; the two '0' values fill CodigoEncomenda and
            ' ValorAdiantado.
            Todos_os_valores &= "'" & TipoDaNota51 & "', " & OcorreuSucessoNaAssinatura & ", " & ControlarAutomaticamnte & ", '0',"
            Todos_os_valores &= "'0', '" & DataRegistoNoDiarioComTempoCompleto51 & "', '" & Observacao1 & "',?, "
            ' The internal code fills CodigoDeBarrasDaVenda, "NC" fills TipoDeEmissao and the
            ' client value fills ValorAindaNaoLiquidado.
            Todos_os_valores &= "'" & CodigoVenda51 & "', " & Now.Second & ", '" & OrigemDoDocumento_P_ou_M51 & "', '" & Val_Cliente51 & "',"
            Todos_os_valores &= "?, ?, '" & CodigoDeBarrasDaVenda51 & "', ?,"
            ' In order these fill MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria and
            ' FormasDePagamento.
            Todos_os_valores &= "'" & CodigoIva51 & "', '" & Username51 & "', '" & DataVenda51 & "', ?,"
            Todos_os_valores &= "'" & DataOrigem051 & "', ?, ?, ?,"
            Todos_os_valores &= "?, ?, '" & TaxaCambio51 & "', ?,"
            ' The origin's DataVenda fills DataDocumentoOrigem and the VendaPadrao flag is
            ' concatenated as True or False.
            Todos_os_valores &= "?, ?, ?, ?, ?, ?, '" & Classe_venda10.DataVenda & "', " & DestaNotaFoiRegistadaAssinatura & ", ?, ?"


            Dim InstrucaoSqlTemp641 As String = "INSERT INTO tb03ContraVendasMercadoria (" & Todos_os_campos & ") VALUES (" & Todos_os_valores & ")"
            'Escrever os dados na tabela
            Comand.CommandText = InstrucaoSqlTemp641
            Comand.CommandType = CommandType.Text
            Comand.Connection = Conn
            ' These 23 calls must follow the "?" order: caixa, client code, client name, User50
            ' twice, NIF, phone, full user name, payment forms, three address XMLs, origin flag,
            ' currency, agreements, origin codes, reason, both reference XMLs, note type,
            ' UsuarioMemo50 and individual caixa.
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoCaixa50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoCliente51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, Classe_venda10.Nome_Cliente)
            ADICIONAR_PARAMETRO_TEXTO(Comand, User50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, User50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoFiscal51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, TelefoneDoCliente51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, NomeCompletoDoUsuario50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, FormaPagmto50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, EnderecoDeCargaXML51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, EnderecoDeDescargaXML51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, MoradaDoClienteXML51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, Origem_P_ou_M_ou_I50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoMoeda51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, AcordoXML50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoVendaOrigem50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoVendaOrigemAGT51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, MotivoDaEmissao50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, OrderReferencesXML51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, ReferenciasXML51)
            ADICIONAR_PARAMETRO_TEXTO(Comand, Tipo_de_Nota50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, UsuarioMemo50)
            ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoCaixaInd50)
            ' ExecuteReader runs the INSERT; the returned reader is not read.
            Dim Sms6 = Comand.ExecuteReader
            Conn.Close()
            'Adicionar todos os itens
            Dim Classe_venda_para_o_saft51 = New ContraVendaVendasAGT(String_de_Conexao)
            ' Item lines are added only after the note row exists, keyed by the new internal code
            ' and the origin code.
            ContraVendasDetalhes.ADICIONAR_TODOS_ITENS1(CodigoActividade50, CodigoVenda51, CodigoVendaOrigem50, UsuarioMemo50)


            ' Converts the payment-form text into the form ADICIONAR_VENDA expects, using the note
            ' date.
            Dim ModoPgmto = Lanrobex.ModoPgmtoConverter.DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT(FormaPagmto50, DataOrigem051)
            'Assinar
            Dim CodigoDoDocumentoParaOCliente51 As String = CodigoVenda51
            If DestaNotaFoiRegistadaAssinatura = False Then

                Dim DataDeEmissao = Now
                ' The returned PreAssinatura carries the document code and four characters that
                ' replace the placeholders written by the insert.
                Dim Pre_assinante51 As Lanrobex.PreAssinatura = Classe_venda_para_o_saft51.ADICIONAR_VENDA(User50, UsuarioMemo50, Ano_Economico50, MesVenda, OrigemDoDocumento_P_ou_M51, PrazoEmDias51, SerieAutomatica50, SerieManual50, Cae50, CodigoVenda51, DataOrigem051, DataDeEmissao, CodigoCliente51, EnderecoDeCargaXML51, EnderecoDeDescargaXML51, Valor50, Desc_Comercial50, IVA50, Debito50, Credito50, DataOrigem051, ModoPgmto, Origem_P_ou_M_ou_I50, Quatro_digitos_da_Assinatura51, HoraVenda51, User50, ControlarVendaRetalho51, TipoEmissao51, AcordoXML50, Usar_assinatura_Digital50, ReferenciasXML51, OrderReferencesXML51, Nsabi_Yeto80)
                'Enjectar o novo codigo do documento e 4 digitos
                ACTUALIZAR_CODIGO_E_4_DIGITOS(CodigoVenda51, Pre_assinante51.Codigo_do_documentoAgt, Pre_assinante51.Quatro_caracteres)

                CodigoDoDocumentoParaOCliente51 = Pre_assinante51.Codigo_do_documentoAgt

            Else
                Dim Novo_Codigo_do_documento As String

                ' Builds "NC " followed by the current year and "/0", so every note in the same
                ' year gets the same code.
                Novo_Codigo_do_documento = "NC " & Now.Year & "/" & "0"
                'Enjectar o zero
                ACTUALIZAR_CODIGO_E_4_DIGITOS(CodigoVenda51, Novo_Codigo_do_documento, "1234")


                ' The client-facing code stays "0" for these notes.
                CodigoDoDocumentoParaOCliente51 = CodigoVenda51
            End If

            'As movimentacoes do crédito
            Dim MOVIMENTO_DO_CREDITOImovimento = New Lanrobex.MovimentoDoCliente(String_de_Conexao, "tb01Clientes")
            Dim TYYY_DESTE_NIVEL_Operador1 = "Emissão de Nota de Crédito"
            Dim TYYY_DESTE_NIVEL_Caminho1 As String
            Dim ValorDaVenda51 As Double = 0

            ' Records the credit note on the client account in tb01Clientes with the document code
            ' and Valor50; ValorDaVenda51 is passed as 0 and the returned text is not used.
            TYYY_DESTE_NIVEL_Caminho1 = MOVIMENTO_DO_CREDITOImovimento.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(String_de_Conexao, CodigoCliente51, TYYY_DESTE_NIVEL_Operador1, "NC", CodigoDoDocumentoParaOCliente51, Valor50, ValorDaVenda51, EU2.USER_NAME)
            'A dívida - Conta a Receber
            Dim KilapiRecebido0101 As New Lanrobex.KilapiRecebido222(String_de_Conexao)

            Dim TipoDeContaCorrente As String = "NC"
            Dim Codigo_do_movimento51 As Integer = 0
            Dim Observacao60 As String = "Pela emissão de nota de crédito [Nº " & CodigoDoDocumentoParaOCliente51 & "]"
            ' Registers the receivable with type "NC", the individual caixa, the note amount and
            ' today's date as both dates; the observation embeds the client-facing code.
            Dim DividaFoiRegistada51 As Boolean = KilapiRecebido0101.ADICIONAR122(CodigoCaixaInd50, Observacao60, TipoDeContaCorrente, CodigoCliente51, Valor50, ValorLiquidoEntregue51, Codigo_do_movimento51, DataOrigem051, DataOrigem051, CodigoDoDocumentoParaOCliente51, Ano_Economico50, User50, User50)

            ' A False result only shows a message; the note, its items and its signing stay
            ' recorded.
            If DividaFoiRegistada51 = True Then
                'Muito bem
            Else
                MessageBox.Show("A dívida contraída não foi registada!")
            End If

            Dim Classe_contra_venda_vendas_detalhes11 As New Lanrobex.VendasDetalhes(String_de_Conexao)

            Dim ExisteItensParaANota1 As Boolean
            Dim CodigoDoEstado As String = "P"
            ' Asks whether the origin sale still has items for notes; the state becomes "P" when
            ' it does and "T" when it does not.
            ExisteItensParaANota1 = Classe_contra_venda_vendas_detalhes11.EXISTEM_ITENS_PARA_A_NOTA(CodigoVendaOrigem50)
            If ExisteItensParaANota1 = True Then
                CodigoDoEstado = "P"
            Else
                CodigoDoEstado = "T"
            End If

            Dim QuemActualizouOEstaddddoDeRectificacao As Boolean
            ' The same state code is passed for both state arguments.
            QuemActualizouOEstaddddoDeRectificacao = classe_vendaCompartilhada10.ACTUALIZAR_ESTADO_DE_RECTIFICACAO(CodigoVendaOrigem50, CodigoDoEstado, CodigoDoEstado)

            ' A successful update shows a message only when EstamosEmTeste50 is True; a failed one
            ' always shows a warning, and both paths return the note code.
            If QuemActualizouOEstaddddoDeRectificacao = True Then
                If EstamosEmTeste50 = True Then
                    Dim MensagemDeSucesso As String = "DOCUMENTO REGISTADO COM SUCESSO" + vbNewLine + ""
                    MessageBox.Show(MensagemDeSucesso, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                Dim MensagemDeAviso As String = "DOCUMENTO REGISTADO COM SUCESSO" + vbNewLine + "Mas o estado de rectificação da venda não foi actualizado"
                MessageBox.Show(MensagemDeAviso, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Returns the internal code, not the signed code kept in CodigoDoDocumentoNoSaft.
            Return CodigoVenda51
        Else

            MessageBox.Show("A actividade é incorrecta. deve ser: VENDA ou PS")
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Overwrites the signed document code and its four characters on the row with the given
    ''' internal code; returns True only when exactly one row was updated, so False covers both a
    ''' missing code and a code shared by several rows.
    ''' </summary>
    Public Shared Function ACTUALIZAR_CODIGO_E_4_DIGITOS(ByVal CodigoContraVenda50 As String,
                                         ByVal CodigoContraVendaAGT50 As String,
                                         ByVal QuatroDigito50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim campos As String
        campos = "CodigoDoDocumentoNoSaft = ?, QuatroDigitosDoHash = ?"
        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & campos & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ' The two SET values come first and the key last, following the "?" order of the
        ' statement.
        ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoContraVendaAGT50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, QuatroDigito50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoContraVenda50)
        Dim Sms6 = Comand.ExecuteReader
        ' RecordsAffected is read before the connection closes, while the reader is still usable.
        Dim NumeroLinhas6 As Integer = Sms6.RecordsAffected
        Conn.Close()

        If NumeroLinhas6 = 1 Then
            Return True

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns True when at least one note with internal code "0" exists, which ADICIONAR creates
    ''' whenever the origin code is "0".
    ''' </summary>
    Public Shared Function EXISTE_CONTRA_VENDA_PADRAO() As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim InstrucaoSql As String

        Dim csw3 As String = " WHERE CodigoContraVenda = '0'"
        InstrucaoSql = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria" & csw3 & ""

        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader
        Leitor.Read()

        Dim QquantasVendaConcluidas = Leitor.GetInt32(0)
        Conn.Close()

        If QquantasVendaConcluidas > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Finalises an existing row identified by Codigo_Venda50: it rewrites client, amounts, dates,
    ''' codes and payment data, sets Confirmada to True and EstadoDoDocumento to "Normal", then,
    ''' when asked, posts the cash and bank part to treasury. Returns True when exactly one row was
    ''' updated, whatever the treasury call does.
    ''' </summary>
    Public Shared Function CONFIRMAR_VENDA_ACTUALIZANDO_A1(ByVal Codigo_Caixa50 As String,
                                                           ByVal CodigoCaixaInd50 As String,
                                                           ByVal Codigo_do_no_saft50 As String,
                                                           ByVal Codigo_Venda50 As String,
                                                            ByVal Novo_codigo_do_Cliente50 As String,
                                                           ByVal Apelido_do_Cliente50 As String,
                                                           ByVal Valor_da_Venda50 As Double,
                                                           ByVal Imposto_de_consumo50 As Double,
                                                           ByVal Prazo_Pagamento50 As Integer,
                                                           ByVal Valor_pago_no_Banco50 As Double,
                                                           ByVal Valor_pago_na_Caixa50 As Double,
                                                           ByVal Valor_a_pagar_a_Prazo50 As Double,
                                                           ByVal Valor_Entregue50 As Double,
                                                           ByVal Taxa_de_Juros50 As Double,
                                                           ByVal Numero_de_prestacoes50 As Integer,
                                                           ByVal CMV50 As Double,
                                                           ByVal Desconto_Comercial50 As Double,
                                                           ByVal Desconto_financeiro50 As Double,
                                                           ByVal Tipo_de_Documento50 As String,
                                                           ByVal Nif_Cli50 As String,
                                                           ByVal Telef_Cli5 As String,
                                                           ByVal Valor_Tributavel50 As Double,
                                                           ByVal Quatro_digitos_da_Assinatura50 As String,
                                                           ByVal Data_Envio50 As Date,
                                                           ByVal Formas_de_pagamento50 As String,
                                                           ByVal EnderecoDoClienteXML50 As String,
                                                           ByVal OrigemDoDocumento_P_ou_M50 As String,
                                                           ByVal Username50 As String,
                                                           ByVal UsuarioMesmo50 As String,
                                                           ByVal LancarTodaVenda50 As Boolean,
                                                           ByVal CodigoMoeda50 As String,
                                                           ByVal TaxaCambio50 As Double) As Boolean
        'Muda o estado de quem nao foi confirmado para confirmado
        Dim DataConfirmacao50 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        ' These fixed texts fill EstadoDoDocumento, MotivoDaAlteracaoDoEstado and MotivoDaIsencao.
        Dim EstadoSaft50 As String = "Normal"
        Dim Motventodito24 As String = "Finalização da venda"
        Dim Motdaintercao24 As String = "Nenhum"

        ' Hour, minute and second are read separately from Now, alongside the timestamp built
        ' above for DataDaUltimaModificacao.
        Dim Hora50 As Integer = Now.Hour
        Dim Minuto50 As Integer = Now.Minute
        Dim Segundo50 As Integer = Now.Second

        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()

        Dim SECAO01 As String
        ' The SET list is built in pieces; text values use "?" while numbers and dates are
        ' concatenated, so the parameter calls below must follow the "?" marks in this order.
        SECAO01 = "CodigoCliente = ?, NomeCliente = ?, ValorVenda = '" & Valor_da_Venda50 & "', ValorTributaval = '" & Valor_Tributavel50 & "', PrazoEmDias = " & Prazo_Pagamento50 & ","
        Dim seCAO02 As String
        ' The amount to be paid later fills ValorCliente here and ValorAindaNaoLiquidado further
        ' on, so the open balance restarts at that amount.
        seCAO02 = "ValorCliente = '" & Valor_a_pagar_a_Prazo50 & "', ValorCaixa = '" & Valor_pago_na_Caixa50 & "',"
        Dim seCAO03 As String
        seCAO03 = "ValorBanco = '" & Valor_pago_no_Banco50 & "', DescontoComercial = '" & Desconto_Comercial50 & "', DescontoFinanceiro = '" & Desconto_financeiro50 & "', ValorLiquidoEntregue = '" & Valor_Entregue50 & "',"
        Dim seCAO04 As String
        seCAO04 = "TaxaJuros = '" & Taxa_de_Juros50 & "', NumeroDePrestacoes = " & Numero_de_prestacoes50 & ", "
        Dim seCAO05 As String
        seCAO05 = "Confirmada = True, CMV = '" & CMV50 & "', ImpostoDeConsumo = '" & Imposto_de_consumo50 & "', Hora = " & Hora50 & ","
        Dim seCAO06 As String
        seCAO06 = "Minuto = " & Minuto50 & ", EstadoDoDocumento = '" & EstadoSaft50 & "', DataDaUltimaModificacao = '" & DataConfirmacao50 & "',"
        Dim seCAO07 As String
        seCAO07 = "MotivoDaAlteracaoDoEstado = '" & Motventodito24 & "', UsernameDoModificador = ?,"
        Dim seCAO08 As String
        seCAO08 = "Segundo = " & Segundo50 & ", TipoDeEmissao = ?, ValorAindaNaoLiquidado = '" & Valor_a_pagar_a_Prazo50 & "',"
        Dim seCAO09 As String
        seCAO09 = "NifDoCliente = ?, TelefoneDoCliente = ?,"
        Dim seCAO10 As String
        ' Data_Envio50 fills both DataEnvioDaMercadoria and DataDaEntrega.
        seCAO10 = "CodigoDoDocumentoNoSaft = ?, MotivoDaIsencao = '" & Motdaintercao24 & "', QuatroDigitosDoHash = ?, DataEnvioDaMercadoria = '" & Data_Envio50 & "', DataDaEntrega = '" & Data_Envio50 & "', FormasDePagamento = ?, EnderecoDeDescargaXML = ?, MoradaDoCliente = ?, OrigemDoDocumento = ?, CodigoMoeda = ?, TaxaDeCambio = '" & TaxaCambio50 & "'"
        Dim sEcaoTodas As String
        sEcaoTodas = SECAO01 & seCAO02 & seCAO03 & seCAO04 & seCAO05 & seCAO06 & seCAO07 & seCAO08 & seCAO09 & seCAO10
        'Instrucao SQL
        Dim InstrucaoSql As String = "UPDATE tb03ContraVendasMercadoria SET " & sEcaoTodas & " WHERE CodigoContraVenda = ?"
        'Executar a instrucao
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ' Fourteen parameters for fourteen "?" marks; EnderecoDoClienteXML50 is bound twice, for
        ' EnderecoDeDescargaXML and MoradaDoCliente, and the sale code comes last for the WHERE.
        ADICIONAR_PARAMETRO_TEXTO(Comand, Novo_codigo_do_Cliente50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Apelido_do_Cliente50)
        ' UsuarioMesmo50 fills UsernameDoModificador, while Username50 is used only for the
        ' treasury entry.
        ADICIONAR_PARAMETRO_TEXTO(Comand, UsuarioMesmo50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Tipo_de_Documento50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Nif_Cli50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Telef_Cli5)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_do_no_saft50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Quatro_digitos_da_Assinatura50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Formas_de_pagamento50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, EnderecoDoClienteXML50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, EnderecoDoClienteXML50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, OrigemDoDocumento_P_ou_M50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoMoeda50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        'Enviar os dados
        Dim Mvto As OleDb.OleDbDataReader = Comand.ExecuteReader

        Dim NumeroLinhasActualizada As Integer = Mvto.RecordsAffected
        Conn.Close()
        ' Treasury is touched only after the row update hit exactly one row; otherwise the method
        ' returns False without posting anything.
        If NumeroLinhasActualizada = 1 Then

            Dim NatTop = "Venda"
            Dim CodigoDoDocumentoDaMovimentacao1 As String = Codigo_Venda50
            Dim NetTop = Novo_codigo_do_Cliente50
            Dim DataDoDocumento51 As Date = Now.Date.Date
            Dim operador As String = "Venda de mercadoria"
            ' Only cash and bank count toward treasury; for example 300 in cash and 200 by bank
            ' give 500, while the amount due later is left out.
            Dim ValorSoLAncamentoDeVendaEmTesoiraria As Double = Valor_pago_na_Caixa50 + Valor_pago_no_Banco50

            ' Both conditions are required, so a sale paid entirely on credit, where cash plus
            ' bank is 0, posts nothing even when LancarTodaVenda50 is True.
            If LancarTodaVenda50 = True And ValorSoLAncamentoDeVendaEmTesoiraria > 0 Then
                'Os meios de venda a registar em tesouraria
                Dim meio1 As String = "0"
                Dim Meio4 As String = "0"
                Dim NatrasonangtemNattop As String = "Venda"
                Dim NatTrop As String = "Receita"
                Dim rs_eur As Double = ValorSoLAncamentoDeVendaEmTesoiraria

                Dim ClasseGasto = New Lanrobex.Gastos(String_de_Conexao)
                Dim VendaFoiAnulada = False
                ' Passes the combined amount plus the bank and cash parts separately, with meio
                ' "0" and the anulled flag False; the call's result is not checked.
                ClasseGasto.ADICIONAR(Codigo_Caixa50, CodigoCaixaInd50, meio1, Codigo_Venda50, rs_eur, DataDoDocumento51, Username50, Valor_pago_no_Banco50, Valor_pago_na_Caixa50, operador, NatrasonangtemNattop, NatTrop, False, VendaFoiAnulada, Meio4)
            End If


            ' Returned even if the treasury call did not post.
            Return True

        Else

            Return False

        End If

    End Function
    ''' <summary>
    ''' Stores the global discount in DescontoFinanceiro and the agreements XML for the row with
    ''' this code; True only when exactly one row changed.
    ''' </summary>
    Public Shared Function ACTUALIZAR_ACORDOS_XML(ByVal CodigoVenda50 As String,
                                                 ByVal DescontoGlobal50 As Double,
                                                 ByVal AcordosXML50 As String) As Boolean

        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim campos As String
        ' The discount is concatenated as quoted text while the XML is bound as a parameter, so
        ' the parameter order is XML then code.
        campos = "DescontoFinanceiro = '" & DescontoGlobal50 & "', AcordosXML = ?"

        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & campos & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, AcordosXML50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, CodigoVenda50)
        Dim Resultado As OleDb.OleDbDataReader = Comand.ExecuteReader
        Dim LinhasAfectadas As Integer = Resultado.RecordsAffected
        Conn.Close()
        If LinhasAfectadas = 1 Then
            Return True

        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns the AcordosXML column of the row with this code as an Object; the result of Read is
    ''' not checked, so the code is expected to exist.
    ''' </summary>
    Public Shared Function BUSCAR_OS_ACORDOS_XML(ByVal Codigo_Venda50 As String)
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        InstrucaoSql = "SELECT " & "AcordosXML" & " FROM tb03ContraVendasMercadoria WHERE CodigoContraVenda = ?"

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader


        Leitor.Read()
        Dim Valor = Leitor.Item(0)
        Conn.Close()
        Return Valor

    End Function
    ''' <summary>
    ''' Lowers ValorAindaNaoLiquidado by the amount just paid, computed in SQL; for example 1000
    ''' minus 250 leaves 750. Returns True only when exactly one row changed.
    ''' </summary>
    Public Shared Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_Venda0 As String,
                                                   ByVal Valor_pago_agora50 As Double) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim campos As String
        ' The subtraction happens in the database against the stored value, so two payments
        ' applied one after the other both reduce it.
        campos = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" & Valor_pago_agora50 & "'"
        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & campos & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda0)
        Dim Sms6 = Comand.ExecuteReader
        Dim NumeroLinhas6 As Integer = Sms6.RecordsAffected
        Conn.Close()

        If NumeroLinhas6 = 1 Then
            Return True

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Marks the row with this code as annulled, state "A", and stores the reason; True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Shared Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal Codigo_Venda50 As String,
                                                                       ByVal Motivo50 As String) As Boolean
        Dim TodosOsCampos81 As String
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim CamposATratar() As String
        ReDim CamposATratar(0)
        CamposATratar(0) = "EstadoDoDocumento = 'A', MotivoDaAlteracaoDoEstado = ?"

        TodosOsCampos81 = CamposATratar(0)

        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & TodosOsCampos81 & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Motivo50)
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        Dim Sms6 = Comand.ExecuteReader
        Dim NumeroLinhas6 As Integer = Sms6.RecordsAffected
        Conn.Close()

        If NumeroLinhas6 = 1 Then
            Return True

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Annuls a credit note in four steps: every item line is returned to stock, the row is flagged
    ''' "A", the receivable tied to the AGT code is annulled, and the SAF-T record is marked
    ''' annulled. Returns False only when flagging the row fails, and in that case the stock returns
    ''' already made stay in place.
    ''' </summary>
    Public Shared Function ANULAR_COMPLETAMENTA_A_NOTA_DE_CREDITO(ByVal Codigo_Venda50 As String,
                                                                  ByVal CodigoAGT50 As String,
                                                                  ByVal Motivo50 As String,
                                                                  ByVal Username50 As String,
                                                                  ByVal UsuarioMesmo50 As String,
                                                                  ByVal Controlar_venda50 As String) As Boolean

        Dim ClasseItemDetalhe = New Lanrobex.ItemDetalhe(String_de_Conexao)
        Dim ClasseDetalheItem = New List(Of ContraVendasDetalhes)
        ' The item list is read by note code and drives one stock return per line.
        ClasseDetalheItem = ContraVendasDetalhes.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)

        Dim AConnfectada As Boolean
        'For cada detalhe da venda retorne o item 
        For Each Venda88 In ClasseDetalheItem
            ' The stock-return reason names the note code and EU2.USER_NAME.
            Dim Motivo As String = "Cancelamento da Nota de Crédito nº " & Codigo_Venda50 & "], pelo utilizador [" & EU2.USER_NAME & "]"
            ClasseItemDetalhe.DEVOLVER_UM_ITEM_NO_ESTOQUE(Venda88.CodigoProduto, Venda88.CodigoItem, Username50, UsuarioMesmo50, Controlar_venda50, Motivo)
        Next
        'Assinalar a nota como anulada
        AConnfectada = ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(Codigo_Venda50, Motivo50)
        If AConnfectada Then
            'Anular a conta a receber
            Dim KilapiRecebido07 As New Lanrobex.KilapiRecebido222(String_de_Conexao)
            ' The receivable is searched by the AGT code, not by the internal note code.
            Dim IdeDoKilapi07 As Boolean = KilapiRecebido07.EXISTE_UM_KILAPI_ORIINADO_POR_ESTE_DOCUMENTO_AGT(CodigoAGT50)
            If IdeDoKilapi07 = True Then
                Dim ObservacaoParaAnulacao As String = "Anulação da Nota de Crédito [" & CodigoAGT50 & "] que a gerou."
                Dim DataDaAnalacao As String = "Na data:" & DateTime.Now
                Dim ObservacaoDeSeguranca As String = ObservacaoParaAnulacao & vbNewLine & DataDaAnalacao
                Dim Foi As Boolean = KilapiRecebido07.ANULAR_POR_CODIGO_AGT(CodigoAGT50, ObservacaoDeSeguranca)
                ' A failed annulment of the receivable only shows a message.
                If Foi = False Then MessageBox.Show("A dívida, nas contas à receber não foi anulada!")
            Else
                MessageBox.Show("Não existe conta à receber relacionada a essa Nota de Crédito!")
            End If

            ' The SAF-T annulment result is not checked; True is returned once the row was
            ' flagged.
            Dim Quanto00 = ContraVendaVendasAGT.ANULAR_VENDA_NO_SAFT(CodigoAGT50, "A", Motivo50, Username50)

            Return True
        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' Sets Desconto and ImpostoDeConsumo on the row with this code, both values concatenated as
    ''' quoted text; True only when exactly one row changed.
    ''' </summary>
    Public Shared Function ACTUALIZAR_SO_O_DESCONTO_e_o_Imposto_de_Consumo(ByVal Codigo_Venda50 As String,
                                                                           ByVal Desconto50 As Double,
                                                                           ByVal Imposto_de_consumo50 As Double) As Boolean
        Dim TodosOsCampos81 As String
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim CamposATratar() As String
        ReDim CamposATratar(0)
        CamposATratar(0) = "Desconto = '" & Desconto50 & "', ImpostoDeConsumo = '" & Imposto_de_consumo50 & "'"

        TodosOsCampos81 = CamposATratar(0)

        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & TodosOsCampos81 & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        Dim Sms6 = Comand.ExecuteReader
        Dim NumeroLinhas6 As Integer = Sms6.RecordsAffected
        Conn.Close()

        If NumeroLinhas6 = 1 Then
            Return True

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets only DescontoFinanceiro on the row with this code; True only when exactly one row
    ''' changed.
    ''' </summary>
    Public Shared Function ACTUALIZAR_SO_O_DESCONTO_FINANCEIRO(ByVal Codigo_Venda50 As String,
                                                                           ByVal Desconto50 As Double) As Boolean
        Dim TodosOsCampos81 As String
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim CamposATratar() As String
        ReDim CamposATratar(0)
        CamposATratar(0) = "DescontoFinanceiro = '" & Desconto50 & "'"

        TodosOsCampos81 = CamposATratar(0)

        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & TodosOsCampos81 & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        Dim Sms6 = Comand.ExecuteReader
        Dim NumeroLinhas6 As Integer = Sms6.RecordsAffected
        Conn.Close()

        If NumeroLinhas6 = 1 Then
            Return True

        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Writes one text column, named by NomeDoCampo50, on the row with this code; the name is
    ''' concatenated into the SQL, so it must be an existing column such as EnderecoDeCargaXML. True
    ''' only when exactly one row changed.
    ''' </summary>
    Public Shared Function ACTUALIZAR_UM_ENDERECO_XML(ByVal NomeDoCampo50 As String,
                                                      ByVal IdVenda50 As String,
                                                      ByVal Endereco_do_Cliente0 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim campos As String
        campos = "" & NomeDoCampo50 & " = ?"


        Dim InstrucaoSql As String
        InstrucaoSql = "UPDATE tb03ContraVendasMercadoria SET " & campos & " WHERE CodigoContraVenda = ?"

        'Escrever os dados na tabela
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Endereco_do_Cliente0)
        ADICIONAR_PARAMETRO_TEXTO(Comand, IdVenda50)
        Dim Sms6 = Comand.ExecuteReader
        Dim NumeroLinhas6 As Integer = Sms6.RecordsAffected
        Conn.Close()

        If NumeroLinhas6 = 1 Then
            Return True

        Else
            Return False
        End If

    End Function
#End Region

#Region "Apagar uma venda"
    ''' <summary>
    ''' Deletes the row with this code only while ValorVenda is 0, so a row that already holds an
    ''' amount is kept and the method returns False.
    ''' </summary>
    Public Shared Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal Codigo_Venda50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim InstrucaoSql As String
        InstrucaoSql = "DELETE FROM tb03ContraVendasMercadoria WHERE CodigoContraVenda = ? and ValorVenda = 0"
        'Executar a instrucao
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        'Enviar os dados
        Dim AfectadoPeloComando As OleDb.OleDbDataReader = Comand.ExecuteReader
        Dim NumAfectados As Integer = AfectadoPeloComando.RecordsAffected
        Conn.Close()

        If NumAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "Buscar uma venda"
    ''' <summary>
    ''' Reads the row with this code into a new ContraVenda; Read's result is not checked, so the
    ''' code must exist and every selected column must hold a value convertible to its target
    ''' property.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA1(ByVal Codigo_da_Venda50 As String) As ContraVenda
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim o1 As String = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Dim o2 As String = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        Dim O3 As String = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Dim O4 As String = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Dim O5 As String = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Dim O6 As String = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        Dim O7 As String = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Dim O8 As String = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, MotivoDaEmissao, OrderReferencesAGT, ReferencesAGT, TipoDeNota, DataDocumentoOrigem"
        ' 46 columns, indexes 0 to 45; the assignments below depend on this exact order.
        Dim Todos81 As String = o1 & o2 & O3 & O4 & O5 & O6 & O7 & O8

        Dim DoAnd24 As String = " WHERE CodigoContraVenda = ?"

        'COMANDO SQL
        Dim InstrucaoSql As String = "SELECT " & Todos81 & " FROM tb03ContraVendasMercadoria" & DoAnd24 & ""

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_da_Venda50)
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader


        Leitor.Read()
        'Criar um registo
        Dim Venda1 = New ContraVenda

        Venda1.Numero_venda = 1
        Venda1.Codigo_Venda = Leitor.Item(0)
        Venda1.Codigo_Cliente = Leitor.Item(1)
        Venda1.Nome_Cliente = Leitor.Item(2)
        ' ValorVenda becomes the total with tax, ValorCliente below becomes Valor_a_prazo, and
        ' ValorLiquidoEntregue becomes Valor_Entregue.
        Venda1.Valor_Total_Com_imposto = Leitor.Item(3)
        Venda1.ValorTributavel = Leitor.Item(4)
        Venda1.DataVenda = Leitor.Item(5)
        Venda1.Prazo_em_dias = Leitor.Item(6)
        Venda1.Username = Leitor.Item(7)
        Venda1.Valor_a_prazo = Leitor.Item(8)
        Venda1.Valor_a_caixa = Leitor.Item(9)
        Venda1.Valor_a_banco = Leitor.Item(10)
        Venda1.Valor_Desconto_Comercial = Leitor.Item(11)
        Venda1.Valor_Desconto_Financeiro = Leitor.Item(12)
        Venda1.AnoEconomico = Leitor.Item(13)
        Venda1.Valor_Entregue = Leitor.Item(14)
        Venda1.Taxa_de_Juros = Leitor.Item(15)
        Venda1.Numero_de_prestacoes = Leitor.Item(16)
        Venda1.Foi_Confirmada = Leitor.Item(17)
        Venda1.CMV = Leitor.Item(18)
        Venda1.Valor_Total_IVA = Leitor.Item(19)
        Venda1.Hora_Venda = Leitor.Item(20)
        Venda1.Minuto_Venda = Leitor.Item(21)
        Venda1.Estado_do_documento = Leitor.Item(22)
        Venda1.Lancado_na_tesouraria = Leitor.Item(23)
        Venda1.Lancado_na_Contabilidade = Leitor.Item(24)
        Venda1.Codigo_Encomenda = Leitor.Item(25)
        Venda1.Valor_adiantado = Leitor.Item(26)
        Venda1.DataUltimaModificacao = Leitor.Item(27)
        Venda1.Motivo_da_modificacao = Leitor.Item(28)
        Venda1.UsernameUltimaModificacao = Leitor.Item(29)
        Venda1.Codigo_de_barras = Leitor.Item(30)
        Venda1.segundo = Leitor.Item(31)
        ' TipoDeEmissao goes to Tipo_de_documento and ValorAindaNaoLiquidado to Valor_Residual.
        Venda1.Tipo_de_documento = Leitor.Item(32)
        Venda1.Valor_Residual = Leitor.Item(33)
        Venda1.NifDoCliente = Leitor.Item(34)
        Venda1.TelefoneDoCliente = Leitor.Item(35)
        ' CodigoDoDocumentoNoSaft becomes NumeroDaFacturaAGT, the code shown to the client.
        Venda1.NumeroDaFacturaAGT = Leitor.Item(36)
        Venda1.Data_de_entrega_da_mercadoria = Leitor.Item(37)
        Venda1.OrigemDoDocumento = Leitor.Item(38)
        Venda1.CodigoMoeda = Leitor.Item(39)
        Venda1.TaxaMoeda = Leitor.Item(40)
        Venda1.MotivoDaEmissao = Leitor.Item(41)
        ' Index 42 is OrderReferencesAGT and index 43 is ReferencesAGT.
        Venda1.ReferenciasAoDocumentoAGT1 = Leitor.Item(42)
        Venda1.ReferenciasAGT1 = Leitor.Item(43)
        Venda1.TipoDeNota = Leitor.Item(44)
        Venda1.DataDocOrigem = Leitor.Item(45)
        Venda1.Valor_Troco = Venda1.Valor_Entregue - Venda1.Valor_Liquido

        Dim NumeroPorExtenso57 As New Torvalor.NumeroPorExtenso
        Venda1.Valor_Liquido_Extenso = NumeroPorExtenso57.CONVERTER_PARA_EXTENSO_AOA(Venda1.Valor_Total_Com_imposto)
        ' The connection closes only after every field has been copied, because the reader depends
        ' on it.
        Conn.Close()
        Return Venda1
    End Function
    ''' <summary>
    ''' Returns the first row with Confirmada False; with no ORDER BY, which one comes first is up
    ''' to the database, and with no such row Read returns False and the field reads fail.
    ''' </summary>
    Public Shared Function BUSCAR_VENDA_QUE_ESTA_ABERTA() As ContraVenda
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim o1 As String = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Dim o2 As String = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        Dim O3 As String = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Dim O4 As String = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Dim O5 As String = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Dim O6 As String = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        Dim O7 As String = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Dim O8 As String = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, MotivoDaEmissao, OrderReferencesAGT, ReferencesAGT, TipoDeNota, DataDocumentoOrigem"
        Dim Todos81 As String = o1 & o2 & O3 & O4 & O5 & O6 & O7 & O8

        Dim DoAnd24 As String = " WHERE Confirmada = False"

        'COMANDO SQL
        Dim InstrucaoSql As String = "SELECT " & Todos81 & " FROM tb03ContraVendasMercadoria" & DoAnd24 & ""

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader


        Leitor.Read()
        'Criar um registo
        Dim Venda1 = New ContraVenda

        Venda1.Numero_venda = 1
        ' Uses the same column order and index mapping as BUSCAR_UMA_VENDA1.
        Venda1.Codigo_Venda = Leitor.Item(0)
        Venda1.Codigo_Cliente = Leitor.Item(1)
        Venda1.Nome_Cliente = Leitor.Item(2)
        Venda1.Valor_Total_Com_imposto = Leitor.Item(3)
        Venda1.ValorTributavel = Leitor.Item(4)
        Venda1.DataVenda = Leitor.Item(5)
        Venda1.Prazo_em_dias = Leitor.Item(6)
        Venda1.Username = Leitor.Item(7)
        Venda1.Valor_a_prazo = Leitor.Item(8)
        Venda1.Valor_a_caixa = Leitor.Item(9)
        Venda1.Valor_a_banco = Leitor.Item(10)
        Venda1.Valor_Desconto_Comercial = Leitor.Item(11)
        Venda1.Valor_Desconto_Financeiro = Leitor.Item(12)
        Venda1.AnoEconomico = Leitor.Item(13)
        Venda1.Valor_Entregue = Leitor.Item(14)
        Venda1.Taxa_de_Juros = Leitor.Item(15)
        Venda1.Numero_de_prestacoes = Leitor.Item(16)
        Venda1.Foi_Confirmada = Leitor.Item(17)
        Venda1.CMV = Leitor.Item(18)
        Venda1.Valor_Total_IVA = Leitor.Item(19)
        Venda1.Hora_Venda = Leitor.Item(20)
        Venda1.Minuto_Venda = Leitor.Item(21)
        Venda1.Estado_do_documento = Leitor.Item(22)
        Venda1.Lancado_na_tesouraria = Leitor.Item(23)
        Venda1.Lancado_na_Contabilidade = Leitor.Item(24)
        Venda1.Codigo_Encomenda = Leitor.Item(25)
        Venda1.Valor_adiantado = Leitor.Item(26)
        Venda1.DataUltimaModificacao = Leitor.Item(27)
        Venda1.Motivo_da_modificacao = Leitor.Item(28)
        Venda1.UsernameUltimaModificacao = Leitor.Item(29)
        Venda1.Codigo_de_barras = Leitor.Item(30)
        Venda1.segundo = Leitor.Item(31)
        Venda1.Tipo_de_documento = Leitor.Item(32)
        Venda1.Valor_Residual = Leitor.Item(33)
        Venda1.NifDoCliente = Leitor.Item(34)
        Venda1.TelefoneDoCliente = Leitor.Item(35)
        Venda1.NumeroDaFacturaAGT = Leitor.Item(36)
        Venda1.Data_de_entrega_da_mercadoria = Leitor.Item(37)
        Venda1.OrigemDoDocumento = Leitor.Item(38)
        Venda1.CodigoMoeda = Leitor.Item(39)
        Venda1.TaxaMoeda = Leitor.Item(40)
        Venda1.MotivoDaEmissao = Leitor.Item(41)
        Venda1.ReferenciasAoDocumentoAGT1 = Leitor.Item(42)
        Venda1.ReferenciasAGT1 = Leitor.Item(43)
        Venda1.TipoDeNota = Leitor.Item(44)
        Venda1.DataDocOrigem = Leitor.Item(45)
        Venda1.Valor_Troco = Venda1.Valor_Entregue - Venda1.Valor_Liquido

        Dim NumeroPorExtenso57 As New Torvalor.NumeroPorExtenso
        Venda1.Valor_Liquido_Extenso = NumeroPorExtenso57.CONVERTER_PARA_EXTENSO_AOA(Venda1.Valor_Total_Com_imposto)
        Conn.Close()
        Return Venda1
    End Function
    ''' <summary>
    ''' Checks existence first, so an unknown order code returns a new empty ContraVenda instead of
    ''' reading an empty result; with several rows for the order only the first is returned.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA(ByVal Codigo_eNCOMENDA50 As String) As ContraVenda
        Dim ExisteVenda As Boolean = EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(Codigo_eNCOMENDA50)
        If ExisteVenda = True Then
            Dim Conn As New OleDb.OleDbConnection
            Dim Comand As New OleDb.OleDbCommand
            Conn.ConnectionString = String_de_Conexao
            Conn.Open()
            Dim o1 As String = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
            Dim o2 As String = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
            Dim O3 As String = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
            Dim O4 As String = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
            Dim O5 As String = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
            Dim O6 As String = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
            Dim O7 As String = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
            Dim O8 As String = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, MotivoDaEmissao, OrderReferencesAGT, ReferencesAGT, TipoDeNota, DataDocumentoOrigem"
            Dim Todos81 As String = o1 & o2 & O3 & O4 & O5 & O6 & O7 & O8

            Dim DoAnd24 As String = " WHERE CodigoEncomenda = ?"

            'COMANDO SQL
            Dim InstrucaoSql As String = "SELECT " & Todos81 & " FROM tb03ContraVendasMercadoria" & DoAnd24 & ""

            'Enviar o comando ao objecto comando
            Comand.CommandText = InstrucaoSql
            'Dizer que é um comando de sql
            Comand.CommandType = CommandType.Text
            'Tornar o comando activo para esta conexao
            Comand.Connection = Conn
            ' The order code is bound both here and in the existence check, which runs on its own
            ' connection.
            ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_eNCOMENDA50)
            'A variavel Leitor vai receber as respostas
            Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader


            Leitor.Read()
            'Criar um registo
            Dim Venda1 = New ContraVenda

            Venda1.Numero_venda = 1
            Venda1.Codigo_Venda = Leitor.Item(0)
            Venda1.Codigo_Cliente = Leitor.Item(1)
            Venda1.Nome_Cliente = Leitor.Item(2)
            Venda1.Valor_Total_Com_imposto = Leitor.Item(3)
            Venda1.ValorTributavel = Leitor.Item(4)
            Venda1.DataVenda = Leitor.Item(5)
            Venda1.Prazo_em_dias = Leitor.Item(6)
            Venda1.Username = Leitor.Item(7)
            Venda1.Valor_a_prazo = Leitor.Item(8)
            Venda1.Valor_a_caixa = Leitor.Item(9)
            Venda1.Valor_a_banco = Leitor.Item(10)
            Venda1.Valor_Desconto_Comercial = Leitor.Item(11)
            Venda1.Valor_Desconto_Financeiro = Leitor.Item(12)
            Venda1.AnoEconomico = Leitor.Item(13)
            Venda1.Valor_Entregue = Leitor.Item(14)
            Venda1.Taxa_de_Juros = Leitor.Item(15)
            Venda1.Numero_de_prestacoes = Leitor.Item(16)
            Venda1.Foi_Confirmada = Leitor.Item(17)
            Venda1.CMV = Leitor.Item(18)
            Venda1.Valor_Total_IVA = Leitor.Item(19)
            Venda1.Hora_Venda = Leitor.Item(20)
            Venda1.Minuto_Venda = Leitor.Item(21)
            Venda1.Estado_do_documento = Leitor.Item(22)
            Venda1.Lancado_na_tesouraria = Leitor.Item(23)
            Venda1.Lancado_na_Contabilidade = Leitor.Item(24)
            Venda1.Codigo_Encomenda = Leitor.Item(25)
            Venda1.Valor_adiantado = Leitor.Item(26)
            Venda1.DataUltimaModificacao = Leitor.Item(27)
            Venda1.Motivo_da_modificacao = Leitor.Item(28)
            Venda1.UsernameUltimaModificacao = Leitor.Item(29)
            Venda1.Codigo_de_barras = Leitor.Item(30)
            Venda1.segundo = Leitor.Item(31)
            Venda1.Tipo_de_documento = Leitor.Item(32)
            Venda1.Valor_Residual = Leitor.Item(33)
            Venda1.NifDoCliente = Leitor.Item(34)
            Venda1.TelefoneDoCliente = Leitor.Item(35)
            Venda1.NumeroDaFacturaAGT = Leitor.Item(36)
            Venda1.Data_de_entrega_da_mercadoria = Leitor.Item(37)
            Venda1.OrigemDoDocumento = Leitor.Item(38)
            Venda1.CodigoMoeda = Leitor.Item(39)
            Venda1.TaxaMoeda = Leitor.Item(40)
            Venda1.MotivoDaEmissao = Leitor.Item(41)
            Venda1.ReferenciasAoDocumentoAGT1 = Leitor.Item(42)
            Venda1.ReferenciasAGT1 = Leitor.Item(43)
            Venda1.TipoDeNota = Leitor.Item(44)
            Venda1.DataDocOrigem = Leitor.Item(45)
            Venda1.Valor_Troco = Venda1.Valor_Entregue - Venda1.Valor_Liquido

            Dim NumeroPorExtenso57 As New Torvalor.NumeroPorExtenso
            Venda1.Valor_Liquido_Extenso = NumeroPorExtenso57.CONVERTER_PARA_EXTENSO_AOA(Venda1.Valor_Total_Com_imposto)
            Conn.Close()
            Return Venda1
        Else
            ' The empty object keeps only the defaults, such as 0 for Valor_JaLiquidado and
            ' Valor_a_prazo and Nothing for the strings.
            Dim VendaVazia1 As New ContraVenda
            Return VendaVazia1

        End If
    End Function
    ''' <summary>
    ''' Returns every row whose DataRegistoDiario falls between the two dates, both ends included,
    ''' mapped like BUSCAR_UMA_VENDA1; no match gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of ContraVenda)
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()

        Dim o1 As String = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Dim o2 As String = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        Dim O3 As String = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Dim O4 As String = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Dim O5 As String = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Dim O6 As String = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        Dim O7 As String = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Dim O8 As String = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, MotivoDaEmissao, OrderReferencesAGT, ReferencesAGT, TipoDeNota, DataDocumentoOrigem"
        Dim Todos81 As String = o1 & o2 & O3 & O4 & O5 & O6 & O7 & O8

        ' The dates are concatenated as text inside CDATE, so their text form must be one the
        ' database can parse; the stored column is converted with CDATE before comparing.
        Dim DoAnd24 As String = " WHERE CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"

        'COMANDO SQL
        Dim InstrucaoSql As String = "SELECT " & Todos81 & " FROM tb03ContraVendasMercadoria" & DoAnd24 & ""

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader

        Dim ListaDevendas As New List(Of ContraVenda)

        ' One ContraVenda is built per row, each with its own amount-in-words conversion.
        While Leitor.Read
            'Criar um registo
            Dim Venda1 As New ContraVenda

            Venda1.Numero_venda = 1
            Venda1.Codigo_Venda = Leitor.Item(0)
            Venda1.Codigo_Cliente = Leitor.Item(1)
            Venda1.Nome_Cliente = Leitor.Item(2)
            Venda1.Valor_Total_Com_imposto = Leitor.Item(3)
            Venda1.ValorTributavel = Leitor.Item(4)
            Venda1.DataVenda = Leitor.Item(5)
            Venda1.Prazo_em_dias = Leitor.Item(6)
            Venda1.Username = Leitor.Item(7)
            Venda1.Valor_a_prazo = Leitor.Item(8)
            Venda1.Valor_a_caixa = Leitor.Item(9)
            Venda1.Valor_a_banco = Leitor.Item(10)
            Venda1.Valor_Desconto_Comercial = Leitor.Item(11)
            Venda1.Valor_Desconto_Financeiro = Leitor.Item(12)
            Venda1.AnoEconomico = Leitor.Item(13)
            Venda1.Valor_Entregue = Leitor.Item(14)
            Venda1.Taxa_de_Juros = Leitor.Item(15)
            Venda1.Numero_de_prestacoes = Leitor.Item(16)
            Venda1.Foi_Confirmada = Leitor.Item(17)
            Venda1.CMV = Leitor.Item(18)
            Venda1.Valor_Total_IVA = Leitor.Item(19)
            Venda1.Hora_Venda = Leitor.Item(20)
            Venda1.Minuto_Venda = Leitor.Item(21)
            Venda1.Estado_do_documento = Leitor.Item(22)
            Venda1.Lancado_na_tesouraria = Leitor.Item(23)
            Venda1.Lancado_na_Contabilidade = Leitor.Item(24)
            Venda1.Codigo_Encomenda = Leitor.Item(25)
            Venda1.Valor_adiantado = Leitor.Item(26)
            Venda1.DataUltimaModificacao = Leitor.Item(27)
            Venda1.Motivo_da_modificacao = Leitor.Item(28)
            Venda1.UsernameUltimaModificacao = Leitor.Item(29)
            Venda1.Codigo_de_barras = Leitor.Item(30)
            Venda1.segundo = Leitor.Item(31)
            Venda1.Tipo_de_documento = Leitor.Item(32)
            Venda1.Valor_Residual = Leitor.Item(33)
            Venda1.NifDoCliente = Leitor.Item(34)
            Venda1.TelefoneDoCliente = Leitor.Item(35)
            Venda1.NumeroDaFacturaAGT = Leitor.Item(36)
            Venda1.Data_de_entrega_da_mercadoria = Leitor.Item(37)
            Venda1.OrigemDoDocumento = Leitor.Item(38)
            Venda1.CodigoMoeda = Leitor.Item(39)
            Venda1.TaxaMoeda = Leitor.Item(40)
            Venda1.MotivoDaEmissao = Leitor.Item(41)
            Venda1.ReferenciasAoDocumentoAGT1 = Leitor.Item(42)
            Venda1.ReferenciasAGT1 = Leitor.Item(43)
            Venda1.TipoDeNota = Leitor.Item(44)
            Venda1.DataDocOrigem = Leitor.Item(45)
            Venda1.Valor_Troco = Venda1.Valor_Entregue - Venda1.Valor_Liquido

            Dim NumeroPorExtenso57 As New Torvalor.NumeroPorExtenso
            Venda1.Valor_Liquido_Extenso = NumeroPorExtenso57.CONVERTER_PARA_EXTENSO_AOA(Venda1.Valor_Total_Com_imposto)
            'Adicionar o registo a lista
            ListaDevendas.Add(Venda1)
        End While
        Conn.Close()
        Return ListaDevendas
    End Function

    ''' <summary>
    ''' Returns the highest Numeracao for this economic year plus one; with no rows MAX gives NULL,
    ''' GetInt32 throws, the catch sets 0, and the result is 1. For example a maximum of 41 returns
    ''' 42.
    ''' </summary>
    Public Shared Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Integer) As Integer
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()

        Dim InstrucaoSql As String = "SELECT MAX(Numeracao) FROM tb03ContraVendasMercadoria WHERE AnoEconomico = " & Ano_Economico50 & ""
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader

        Leitor.Read()

        Dim NumeroDaFacturaDesteANO As Integer
        Try
            NumeroDaFacturaDesteANO = Leitor.GetInt32(0)
        Catch
            NumeroDaFacturaDesteANO = 0
        End Try

        Conn.Close()
        Return NumeroDaFacturaDesteANO + 1


    End Function

    ''' <summary>
    ''' Reads one text column, named by NomeDoCampo50, of the row with this code; the name is
    ''' concatenated into the SQL, and GetString requires a non-null text value.
    ''' </summary>
    Public Shared Function BUSCAR_UM_ENDERECO_XML_DESTA_VENDA(ByVal NomeDoCampo50 As String,
                                                              ByVal Codigo_Venda50 As String) As String
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        'Enviar o comando ao objecto comando
        InstrucaoSql = "SELECT " & NomeDoCampo50 & " FROM tb03ContraVendasMercadoria WHERE CodigoContraVenda = ?"

        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda50)
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader
        Leitor.Read()
        Dim Lista6 = Leitor.GetString(0)

        Conn.Close()
        Return Lista6
    End Function
    ''' <summary>
    ''' Returns the code of the first row with Confirmada False; with none, Read returns False and
    ''' GetString fails.
    ''' </summary>
    Public Shared Function buscar_codigo_da_venda_aberta() As String
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String = "SELECT CodigoContraVenda FROM tb03ContraVendasMercadoria WHERE Confirmada = False"

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader

        Leitor.Read()
        Dim Lista6 = Leitor.GetString(0)

        Conn.Close()
        Return Lista6
    End Function
#End Region

#Region "Iniciar uma venda"
    ''' <summary>
    ''' Sums one numeric column over every note whose CodigoVendaOrigem is the given origin, for
    ''' example the notes already issued against a sale; the column name is concatenated into the
    ''' SQL.
    ''' </summary>
    Public Shared Function BUSCAR_SOMA_DE_UM_CAMPO_DOUBLE(ByVal IdVendaOrigem50 As String,
                                                          ByVal Campo50 As String) As Double
        'busca a soma deste campo nas notas desta venda de origem
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        InstrucaoSql = "SELECT " & "sum(" & Campo50 & ")" & " FROM tb03ContraVendasMercadoria WHERE CodigoVendaOrigem = ?"

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, IdVendaOrigem50)
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader


        Leitor.Read()


        ' GetDouble has no null check, so at least one matching row with a value is needed; with
        ' none the SUM is NULL.
        Dim Lista6 = Leitor.GetDouble(0)

        Conn.Close()
        Return Lista6
    End Function

    ''' <summary>
    ''' Returns ValorLiquidoEntregue of the row with this code; ADICIONAR stores the note total
    ''' there.
    ''' </summary>
    Public Shared Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda_de_Origem50 As String) As Double

        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim InstrucaoSql As String
        InstrucaoSql = "SELECT ValorLiquidoEntregue FROM tb03ContraVendasMercadoria WHERE CodigoContraVenda = ?"

        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda_de_Origem50)
        Dim Venda As OleDb.OleDbDataReader = Comand.ExecuteReader
        Venda.Read()

        Dim Valor28 As Double = Venda.GetDouble(0)

        Conn.Close()

        Return Valor28

    End Function
    ''' <summary>
    ''' Counts notes pointing at this origin; the declared return type is Integer, so the Boolean is
    ''' converted and the caller gets -1 when at least one exists and 0 otherwise.
    ''' </summary>
    Public Shared Function EXISTE_ALGUMA_NOTA_DE_CREDITO_DESTA_VENDA(ByVal Codigo_Venda_de_Origem50 As String) As Integer

        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        Dim TExt24(0) As String
        TExt24(0) = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria WHERE CodigoVendaOrigem = ?"
        'Enviar o comando ao objecto comando
        InstrucaoSql = TExt24(0)

        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Venda_de_Origem50)
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader

        Leitor.Read()

        Dim IdV = Leitor.GetInt32(0)

        Conn.Close()
        If IdV > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts every row registered under this CodigoCaixa, whatever its state.
    ''' </summary>
    Public Shared Function QUANTAR_VENDAS_REALIZADAS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        Dim TExt24(0) As String
        TExt24(0) = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria WHERE CodigoCaixa = ?"
        'Enviar o comando ao objecto comando
        InstrucaoSql = TExt24(0)

        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_Caixa50)
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader

        Leitor.Read()

        Dim ListaDeItensRemovidos = Leitor.GetInt32(0)


        Conn.Close()
        Return ListaDeItensRemovidos

    End Function
    ''' <summary>
    ''' Counts every row in the table, including annulled rows and rows coded "0".
    ''' </summary>
    Public Shared Function QUANTAR_VENDAS_REALIZADAS() As Integer
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        Dim TExt24(0) As String
        TExt24(0) = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria"
        'Enviar o comando ao objecto comando
        InstrucaoSql = TExt24(0)

        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader

        Leitor.Read()
        Dim ListaDeItensRemovidos = Leitor.GetInt32(0)
        Conn.Close()
        Return ListaDeItensRemovidos

    End Function
    ''' <summary>
    ''' True when any row still has Confirmada False; rows created by ADICIONAR are inserted with
    ''' True and do not count.
    ''' </summary>
    Public Shared Function EXISTE_UMA_VENDA_NAO_CONCLUIDA() As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim InstrucaoSql As String
        Dim odj As String = " WHERE Confirmada = False"
        InstrucaoSql = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria" & odj & ""
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        Dim Venda As OleDb.OleDbDataReader = Comand.ExecuteReader
        Venda.Read()
        Dim Num28 = Venda.GetInt32(0)
        Conn.Close()


        If Num28 > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' True when any row carries this CodigoEncomenda; ADICIONAR stores '0' there, so only rows
    ''' written elsewhere with an order code match a real order.
    ''' </summary>
    Public Shared Function EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(ByVal Codigo_eNCOMENDA50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        Dim InstrucaoSql As String
        Dim odj As String = " WHERE CodigoEncomenda = ?"
        InstrucaoSql = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria" & odj & ""
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        ADICIONAR_PARAMETRO_TEXTO(Comand, Codigo_eNCOMENDA50)
        Dim Venda As OleDb.OleDbDataReader = Comand.ExecuteReader
        Venda.Read()
        Dim Num28 = Venda.GetInt32(0)
        Conn.Close()


        If Num28 > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' True as soon as the table holds any row.
    ''' </summary>
    Public Shared Function EXISTE_VENDA_REALIZADA() As Boolean

        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String

        InstrucaoSql = "SELECT COUNT(CodigoContraVenda) FROM tb03ContraVendasMercadoria"
        Comand.CommandText = InstrucaoSql
        Comand.CommandType = CommandType.Text
        Comand.Connection = Conn
        Dim Venda As OleDb.OleDbDataReader = Comand.ExecuteReader
        Venda.Read()
        Dim Num28 = Venda.GetInt32(0)
        Conn.Close()


        If Num28 > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns DataRegistoDiario of the row with the lowest Numeracao; the table must not be empty,
    ''' since Read's result is not checked.
    ''' </summary>
    Public Shared Function BUSCAR_DATA_DA_PRIMEIRA_VENDA() As Date
        Dim DataExistente As Date

        Dim Conn As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_Conexao
        Conn.Open()
        'COMANDO SQL
        Dim InstrucaoSql As String
        InstrucaoSql = "SELECT DataRegistoDiario FROM tb03ContraVendasMercadoria ORDER BY Numeracao ASC"

        'Enviar o comando ao objecto comando
        Comand.CommandText = InstrucaoSql
        'Dizer que é um comando de sql
        Comand.CommandType = CommandType.Text
        'Tornar o comando activo para esta conexao
        Comand.Connection = Conn
        'A variavel Leitor vai receber as respostas
        Dim Leitor As OleDb.OleDbDataReader = Comand.ExecuteReader


        Leitor.Read()
        'Criar um registo
        DataExistente = Leitor.Item(0)
        Conn.Close()
        Return DataExistente

    End Function

#End Region

    'Acrescenta um valor de texto como parametro posicional do comando
    Private Shared Sub ADICIONAR_PARAMETRO_TEXTO(ByVal Comand As OleDb.OleDbCommand, ByVal Valor As Object)
        ' Nothing and DBNull become an empty string and any other value is turned into text with
        ' CStr, so numbers follow the current culture; every parameter is named "?", and OleDb
        ' binds them by the order they are added.
        If Valor Is Nothing OrElse IsDBNull(Valor) Then
            Comand.Parameters.AddWithValue("?", "")
        Else
            Comand.Parameters.AddWithValue("?", CStr(Valor))
        End If
    End Sub

End Class
