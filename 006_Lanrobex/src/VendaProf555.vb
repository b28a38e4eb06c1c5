' Stores and reads sales in the table tb03VendasMercadoriaProf through OleDb, and each instance
' also serves as the in-memory form of one row. A sale is first inserted as a zero-valued,
' unconfirmed placeholder by ADICIONAR_VENDA_INICIALIZADA, or by CHAMAR_VENDA_PADRAO for the row
' coded "0". CONFIRMAR_VENDA_ACTUALIZANDO_A2 then fills it in and marks it Confirmada, and the
' single-purpose updates adjust, cancel or delete it later. Every method opens its own connection
' from the string given to the constructor and closes it before returning, so calls share no open
' state. Positional "?" parameters must be added in the same order they appear in the assembled
' SQL.
Imports Torvalor
Imports Torvalor.Buscas
Imports System.Data.OleDb
''' <summary>
''' The loaders BUSCAR_UMA_VENDA, BUSCAR_VENDA_QUE_ESTA_ABERTA,
''' BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA and LISTAR_VENDAS_DE_UM_PERIODO fill most of these
''' properties from columns of the table. Every object they create receives the same connection
''' string as the instance that made it, so a loaded sale can run further queries against the same
''' database.
''' </summary>
Public Class VendaProf555
    ''' <summary>
    ''' Each loader sets this to the constant 1 instead of reading the Numeracao column, so it does
    ''' not identify a row. Codigo_Venda is the value that every update, delete and single-row
    ''' lookup filters on.
    ''' </summary>
    Public Property Numero_venda As Integer
    ''' <summary>
    ''' Holds the CodigoVenda column. A new sale gets "00" followed by its Numeracao, so 57 gives
    ''' "0057", and the default sale gets "0". That code is the key that all the WHERE clauses of
    ''' this class match against.
    ''' </summary>
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property DataVenda As Date
    Public Property DataUltimaModificacao As Date
    Public Property Username As String
    Public Property UsernameUltimaModificacao As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' This is not a column. The loaders compute it as ValorVenda plus ImpostoDeConsumo, so 10000
    ''' plus 1400 gives 11400, and the amount-in-words text is built from this sum.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Liquido As Double
    ''' <summary>
    ''' Filled by NumeroPorExtenso.CONVERTER_PARA_EXTENSO_AOA from Valor_Total_Com_imposto, the
    ''' tax-inclusive total computed on load.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Entregue As Double

    Public Property Valor_Troco As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    Public Property Valor_JaLiquidado As Double = 0
    ''' <summary>
    ''' Loaded from ValorCliente. Confirmation writes the amount left to pay on credit into that
    ''' column, and the same amount goes into ValorAindaNaoLiquidado, which later payments reduce.
    ''' </summary>
    Public Property Valor_a_prazo As Double = 0
    Public Property Valor_a_caixa As Double
    Public Property Valor_a_banco As Double

    Public Property Data_de_entrega_da_mercadoria As Date
    ''' <summary>
    ''' Loaded from Confirmada. The insert writes False, and only the confirmation UPDATE sets it
    ''' True, which is what removes a sale from the "open" queries.
    ''' </summary>
    Public Property Foi_Confirmada As Boolean
    ''' <summary>
    ''' Never read directly from a column here. Each loader derives it by comparing the upper-cased
    ''' EstadoDeRectificacaoPorNC with "T".
    ''' </summary>
    Public Property Foi_Rectificada As Boolean
    ''' <summary>
    ''' Loaded from ValorVenda. The insert writes 0 there, and
    ''' EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA deletes a row only while this column is still 0.
    ''' </summary>
    Public Property Valor_Total_sem_imposto As Double

    Public Property Valor_Adiantado_na_encomenda As Double
    ''' <summary>
    ''' Loaded from the ImpostoDeConsumo column, which is set at confirmation and by
    ''' ACTUALIZAR_SO_O_DESCONTO_e_o_Imposto_de_Consumo.
    ''' </summary>
    Public Property Valor_Total_IVA As Double

    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property Taxa_de_Juros As Double
    Public Property Valor_adiantado As Double
    ''' <summary>
    ''' Hora, Minuto and Segundo are stamped from the clock at insert and stamped again at
    ''' confirmation. For a confirmed sale they therefore give the time of confirmation, not the
    ''' time of creation.
    ''' </summary>
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property CMV As Double
    ''' <summary>
    ''' Loaded from CodigoDoDocumentoNoSaft. The insert sets that column to the text 'Vazio', and
    ''' confirmation replaces it with the document code passed by the caller.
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
    ''' Loaded from TipoDeEmissao. It is "0" for the default sale created by CHAMAR_VENDA_PADRAO,
    ''' and becomes the document type passed to CONFIRMAR_VENDA_ACTUALIZANDO_A2 once a sale is
    ''' confirmed.
    ''' </summary>
    Public Property Tipo_de_documento As String
    ''' <summary>
    ''' Loaded from ValorAindaNaoLiquidado. The insert sets it to 0, confirmation sets it to the
    ''' credit amount, and DIMINUIR_VALOR_RESIDUAL subtracts each later payment from it inside the
    ''' database.
    ''' </summary>
    Public Property Valor_Residual As Double
    Public Property Quatro_digitos_da_assinatura As String
    Public Property OrigemDoDocumento As String
    Public Property CodigoMoeda As String
    ''' <summary>
    ''' Loaded from TaxaDeCambio. That column is not in the insert's column list; confirmation
    ''' writes it together with CodigoMoeda.
    ''' </summary>
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    Public Property AcordoXML
    ''' <summary>
    ''' Loaded from CodigoActividadeEconomicaAGT, which both the insert and the confirmation write
    ''' from their caller's argument.
    ''' </summary>
    Public Property CodigoCAE As String
    Public Property EnderecoDeCargaXML As String
    Public Property EnderecoDeDescargaXML As String
    Public Property MoradaDoClienteXML As String
    Public Property ReferenciasAoDocumentoAGT1
    Public Property ReferenciasAGT1
    ''' <summary>
    ''' Every inserted row starts with 'N' here. Among the methods of this class, only
    ''' ACTUALIZAR_ESTADO_DE_RECTIFICACAO changes the stored value.
    ''' </summary>
    Public Property EstadoDeRectificacao As String

    ''' <summary>
    ''' This is the only state the data methods use. Each call builds a fresh OleDbConnection from
    ''' it, and every VendaProf555, Gastos, ProformaDetalhes555 or VendasProfAGT555 created inside a
    ''' method gets the same string, so all of them reach the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' No connection is opened here; the string is only stored. An invalid string therefore shows
    ''' up as an exception at the Open of the first method that is called.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a placeholder sale and returns its code, which the caller then passes to confirm,
    ''' update or delete that row. Every amount starts at 0, Confirmada at False and
    ''' EstadoDoDocumento at 'N'. The code is "00" plus the number from BUSCAR_NOVA_NUMERACAO; a
    ''' Tipo_de_Emissao50 of "0" gives code "0" instead and sets VendaPadrao True. Most values are
    ''' written into the SQL text, and seventeen caller-supplied strings are bound as positional
    ''' parameters.
    ''' </summary>
    Public Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal IdCaixaInd50 As String, ByVal Ano_Economico50 As Integer, ByVal CodigoCliente50 As String, ByVal Nome_Cliente50 As String, ByVal DataVenda50 As Date,
                                                 ByVal Tipo_de_Emissao50 As String, ByVal Nif_Cli50 As String, ByVal Telefone_Cli50 As String, ByVal Origem_P_ou_M_ou_I50 As String, ByVal NossoEnderecoXML50 As String, ByVal EnderecoXMLDoCliente50 As String,
                                                 ByVal User50 As String, ByVal UserAcess50 As String, ByVal NomeCompletoDoUsuario50 As String, ByVal CAEdaActividade50 As String, ByVal LocalDeEntregaDosProdutos50 As String) As String

        Dim ADICIONAR As String
        Dim DEF_COMANDO As String
        Dim String_de_Conexao As String
        Dim EnderecoAGT As New EnderecoAGT
        Dim Data_Inicial_de_Registo_Diario_em_string As String
        Dim DataSaft As String
        Dim User As String
        Dim irRegistar As String
        Dim Numeracao As String
        Dim BaseDeDados As OleDbConnection
        Dim CampoParametro As OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim metade_comando_de_ADD_Colunas_1_string As String
        Dim metade_comando_de_ADD_Colunas_2_string As String
        Dim metade_comando_de_ADD_Colunas_3_string As String
        Dim metade_comando_de_ADD_Colunas_4_string As String
        Dim metade_comando_de_ADD_Colunas_5_string As String
        Dim metade_comando_de_ADD_Colunas_6_string As String
        Dim metade_comando_de_ADD_Colunas_7_string As String
        Dim metade_comando_de_ADD_Colunas_8_string As String
        Dim metade_comando_de_ADD_valores_1_string As String
        Dim metade_comando_de_ADD_valores_2_string As String
        Dim metade_comando_de_ADD_valores_3_string As String
        Dim metade_comando_de_ADD_valores_4_string As String
        Dim metade_comando_de_ADD_valores_5_string As String
        Dim metade_comando_de_ADD_valores_6_string As String
        Dim metade_comando_de_ADD_valores_7_string As String
        Dim metade_comando_de_ADD_valores_8_string As String
        Dim vazio As String
        Dim VazioNum As Double = 0
        Dim irTodosNull As Double = 0
        ' This text goes into MotivoDaIsencao at insert. Confirmation later replaces it with
        ' 'Nenhum'.
        Dim Elemento_as_vezes_omitido_do_saft As String = "IVA"
        ' This empty text is written into QuatroDigitosDoHash at insert. Confirmation later stores
        ' the four signature digits given by its caller.
        Dim irVencimento As String = ""
        Dim rectificacao_vinda_de_nota_de_credito50 As Boolean

        Dim irZero As Double = 0
        Dim irUm_Double As Double = 0
        ' 'Vazio' is the filler text stored in CodigoDoDocumentoNoSaft, FormasDePagamento,
        ' AcordosXML, both reference columns and the invoice and observation columns of the new
        ' row.
        vazio = "Vazio"
        ' Assigning today's Date to a String produces the current culture's short date with no
        ' time part, because the time is midnight. This text fills DataRegistoDiario,
        ' DataDaUltimaModificacao, DataEnvioDaMercadoria and DataDaEntrega, and
        ' LISTAR_VENDAS_DE_UM_PERIODO later parses DataRegistoDiario back with CDATE.
        Data_Inicial_de_Registo_Diario_em_string = Now.Date.Date
        DataSaft = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        User = User50
        ' The 'N' goes into EstadoDoDocumento. ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A is the
        ' method that later changes it to 'A'.
        irRegistar = "N"
        ' This text is stored in MotivoDaAlteracaoDoEstado. Confirmation overwrites it with
        ' "Finalização da venda", and cancellation overwrites it with the reason for cancelling.
        Numeracao = "Inicialização da venda"

        ' The returned integer goes into the Numeracao column as a bare number and also forms the
        ' sale code. BUSCA_NUMERO_DA_FACTURA_DESTE_ANO and BUSCAR_DATA_DA_PRIMEIRA_VENDA later
        ' read Numeracao back.
        Dim Int_numeracao As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03VendasMercadoriaProf", "Numeracao")
        ' String concatenation keeps the "00" prefix in front of every number, whatever its size.
        ' For example, 7 gives "007" and 123 gives "00123"; the result is not padded to a fixed
        ' width.
        Dim Novo_Numero_venda As String = "00" & Int_numeracao
        rectificacao_vinda_de_nota_de_credito50 = False
        ' Tipo "0" marks the default sale. CHAMAR_VENDA_PADRAO passes it, EXISTE_VENDA_PADRAO
        ' looks for code '0', and LISTAR_VENDAS_DE_UM_PERIODO leaves that code out. The Numeracao
        ' column still receives Int_numeracao for this row.
        If Tipo_de_Emissao50 = "0" Then
            Novo_Numero_venda = "0"
            rectificacao_vinda_de_nota_de_credito50 = True
        End If
        BaseDeDados = New OleDb.OleDbConnection
        CampoParametro = New OleDb.OleDbCommand
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ' The "0" is stored as CodigoEncomenda. No method in this class changes that column
        ' afterwards, so every row inserted here keeps '0' there.
        Dim IdVenda As String = "0"
        Dim ValorAdiantadoInicial As Double = 0
        ' The eight column fragments and the eight value fragments are joined in the same order.
        ' Value fragment n must therefore hold as many items as column fragment n: 5, 5, 5, 5, 5,
        ' 6, 5 and 28, which makes 64 columns. Adding a column means adding a value in the
        ' matching fragment at the same position.
        metade_comando_de_ADD_Colunas_1_string = "Numeracao, CodigoVenda, CodigoCaixa, CodigoCliente, NomeCliente,"
        metade_comando_de_ADD_Colunas_2_string = "ValorVenda, ValorTributaval, DataRegistoDiario, PrazoEmDias, Username,"
        metade_comando_de_ADD_Colunas_3_string = "ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro,"
        metade_comando_de_ADD_Colunas_4_string = "AnoEconomico, ValorLiquidoEntregue, TaxaJuros, NumeroDePrestacoes, Confirmada,"
        metade_comando_de_ADD_Colunas_5_string = "CMV, ImpostoDeConsumo, Hora, Minuto, EstadoDoDocumento,"
        metade_comando_de_ADD_Colunas_6_string = "LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado,"
        metade_comando_de_ADD_Colunas_7_string = "UsernameDoModificador, CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
        metade_comando_de_ADD_Colunas_8_string = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, AcordosXML, OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, LocalDeEntregaDosprodutos, EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, FoiEfectivada, CodigoFacturaAGT, CodigoFacturaSige, Observaca1, Observaca2, CodigoCaixaIndividual, NotificarVencimento"

        ' Numeracao is inlined as a bare number and the code as quoted text. The three ?
        ' placeholders are CodigoCaixa, CodigoCliente and NomeCliente, bound by the first three
        ' AddWithValue calls.
        metade_comando_de_ADD_valores_1_string = "" & Int_numeracao & ", '" &
                        Novo_Numero_venda & "', ?, ?, ?,"

        ' irUm_Double holds 0, so PrazoEmDias starts at 0 days. Amounts are written as quoted
        ' text, and the only ? in this fragment is Username.
        metade_comando_de_ADD_valores_2_string = "'" & irZero & "', '" &
                                                irZero & "', '" &
                                                Data_Inicial_de_Registo_Diario_em_string & "', '" &
                                                irUm_Double & "', ?,"

        metade_comando_de_ADD_valores_3_string = "'" & irZero & "', '" &
                                               irZero & "', '" &
                                               irZero & "', '" &
                                               irZero & "', '" &
                                               irZero & "',"

        ' AnoEconomico goes in as a bare number from Ano_Economico50. NumeroDePrestacoes also
        ' receives irUm_Double, that is 0. Confirmada False is the flag that
        ' BUSCAR_VENDA_QUE_ESTA_ABERTA, buscar_codigo_da_venda_aberta and
        ' EXISTE_UMA_VENDA_NAO_CONCLUIDA select on.
        metade_comando_de_ADD_valores_4_string = "" & Ano_Economico50 & ", '" &
                                                irZero & "', '" &
                                                irZero & "', '" &
                                                irUm_Double & "', False,"

        ' CMV and ImpostoDeConsumo start at 0, Hora and Minuto come from the clock as bare
        ' integers, and EstadoDoDocumento gets 'N'.
        metade_comando_de_ADD_valores_5_string = "'" & irZero & "', '" &
                                                irZero & "', " &
                                                Now.Hour & ", " &
                                                Now.Minute & ", '" &
                                                irRegistar & "',"

        ' Both posting flags start False. CodigoEncomenda gets '0', ValorAdiantado gets 0, the
        ' modification date gets today's text, and the reason gets the initialisation text.
        metade_comando_de_ADD_valores_6_string = "False, False, '" &
                                                IdVenda & "', '" &
                                                irZero & "', '" &
                                                Data_Inicial_de_Registo_Diario_em_string & "', '" &
                                                Numeracao & "',"

        ' UsernameDoModificador is a ?, and CodigoDeBarrasDaVenda repeats the sale code. Segundo
        ' is the current second, TipoDeEmissao is a ? bound to Tipo_de_Emissao50, and
        ' ValorAindaNaoLiquidado starts at 0.
        metade_comando_de_ADD_valores_7_string = "?, '" &
                                                Novo_Numero_venda & "', " &
                                                Now.Second & ", ?, '" &
                                                irZero & "',"

        ' The placeholders here, in order, are NifDoCliente, TelefoneDoCliente,
        ' NomeCompletoDoUtilizador, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,
        ' OrigemDoDocumento, CodigoActividadeEconomicaAGT, LocalDeEntregaDosprodutos, UsuarioMesmo
        ' and CodigoCaixaIndividual. The Boolean is concatenated as True or False into
        ' VendaPadrao, and NotificarVencimento is written as True on every insert.
        metade_comando_de_ADD_valores_8_string = "?, ?, '" &
                                                 vazio & "', ?, '" &
                                                 Elemento_as_vezes_omitido_do_saft & "', '" &
                                                 irVencimento & "', '" &
                                                 Data_Inicial_de_Registo_Diario_em_string & "', 'Vazio', '" &
                                                 Data_Inicial_de_Registo_Diario_em_string & "', ?, ?, ?, ?, 'Vazio', 'Vazio', 'Vazio', ?, ?, 'N', " &
                                                 rectificacao_vinda_de_nota_de_credito50 & ", ?, False, 'Vazio', 'Vazio', 'Vazio', 'Vazio', ?, True"

        DEF_COMANDO = metade_comando_de_ADD_Colunas_1_string &
                                         metade_comando_de_ADD_Colunas_2_string &
                                         metade_comando_de_ADD_Colunas_3_string &
                                         metade_comando_de_ADD_Colunas_4_string &
                                         metade_comando_de_ADD_Colunas_5_string &
                                         metade_comando_de_ADD_Colunas_6_string &
                                         metade_comando_de_ADD_Colunas_7_string &
                                         metade_comando_de_ADD_Colunas_8_string
        ADICIONAR = metade_comando_de_ADD_valores_1_string &
                                                    metade_comando_de_ADD_valores_2_string &
                                                    metade_comando_de_ADD_valores_3_string &
                                                    metade_comando_de_ADD_valores_4_string &
                                                    metade_comando_de_ADD_valores_5_string &
                                                    metade_comando_de_ADD_valores_6_string &
                                                    metade_comando_de_ADD_valores_7_string &
                                                    metade_comando_de_ADD_valores_8_string

        ' The statement carries exactly 17 ? placeholders. Every other value is already text
        ' inside the statement, so only those 17 are bound.
        Dim Comando_Sql_tb00_Parametros As String = "INSERT INTO tb03VendasMercadoriaProf (" & DEF_COMANDO & ") VALUES (" & ADICIONAR & ")"
        CampoParametro.CommandText = Comando_Sql_tb00_Parametros
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        ' OleDb binds ? by position, not by name, so these 17 calls must follow the ? order of the
        ' assembled VALUES list. Adding a bound column anywhere means adding its AddWithValue at
        ' the matching position. Appending "" turns a Nothing argument into an empty string.
        CampoParametro.Parameters.AddWithValue("?", CodigoCaixa50 & "")
        CampoParametro.Parameters.AddWithValue("?", CodigoCliente50 & "")
        CampoParametro.Parameters.AddWithValue("?", Nome_Cliente50 & "")
        ' User is bound twice, first for Username and then for UsernameDoModificador, so at insert
        ' both columns hold the same person.
        CampoParametro.Parameters.AddWithValue("?", User & "")
        CampoParametro.Parameters.AddWithValue("?", User & "")
        CampoParametro.Parameters.AddWithValue("?", Tipo_de_Emissao50 & "")
        CampoParametro.Parameters.AddWithValue("?", Nif_Cli50 & "")
        CampoParametro.Parameters.AddWithValue("?", Telefone_Cli50 & "")
        CampoParametro.Parameters.AddWithValue("?", NomeCompletoDoUsuario50 & "")
        ' Our own address fills both EnderecoDeCargaXML and EnderecoDeDescargaXML at insert.
        ' Confirmation or ACTUALIZAR_ENDERECO_DE_DESCARGA_XML later replaces the unloading
        ' address, while the loading address stays.
        CampoParametro.Parameters.AddWithValue("?", NossoEnderecoXML50 & "")
        CampoParametro.Parameters.AddWithValue("?", NossoEnderecoXML50 & "")
        ' The client's address goes into MoradaDoCliente, followed by the origin letter, the
        ' activity code and the delivery location.
        CampoParametro.Parameters.AddWithValue("?", EnderecoXMLDoCliente50 & "")
        CampoParametro.Parameters.AddWithValue("?", Origem_P_ou_M_ou_I50 & "")
        CampoParametro.Parameters.AddWithValue("?", CAEdaActividade50 & "")
        CampoParametro.Parameters.AddWithValue("?", LocalDeEntregaDosProdutos50 & "")
        ' UserAcess50 fills UsuarioMesmo and IdCaixaInd50 fills CodigoCaixaIndividual, the last
        ' two placeholders of the list.
        CampoParametro.Parameters.AddWithValue("?", UserAcess50 & "")
        CampoParametro.Parameters.AddWithValue("?", IdCaixaInd50 & "")
        ' ExecuteReader runs the INSERT, and the reader is not read afterwards. Any database error
        ' surfaces as an exception from this call before the connection is closed.
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        BaseDeDados.Close()
        ' This code is the key for every later call on the sale. For the default sale it is "0".
        Return Novo_Numero_venda

    End Function

    ''' <summary>
    ''' Creates the default sale by calling ADICIONAR_VENDA_INICIALIZADA on a new instance with
    ''' Tipo_de_Emissao50 "0", so the returned code is always "0". The client code is "0", the
    ''' origin is "P", and NomeFunc50 serves as both client name and full user name. EnderecoXML80
    ''' fills our address and the client's address, and Ano50 becomes AnoEconomico. Nothing here
    ''' checks EXISTE_VENDA_PADRAO first.
    ''' </summary>
    Public Function CHAMAR_VENDA_PADRAO(ByVal Ano50 As Integer, ByVal IdCx50 As String, ByVal CodigoCaixaInd50 As String, ByVal EnderecoXML80 As String, ByVal Username50 As String, ByVal NomeFunc50 As String) As String
        Dim Venda As New VendaProf555(String_de_conexao_local80)
        Dim CodigoZero As String = "0"
        Dim Teste1 As String
        Dim Numero_Elemento As String = "FR"
        Dim IdCliente As String
        Dim Numeracao2 As Integer
        Dim date50 As Date
        Dim ZZ
        Dim NIF_CLIENTEvazio As String
        Dim TelefoneVazio As String
        Dim irZero As String
        Dim X2, X3
        Dim Y1, IdNossoEnderecoXML As String

        IdCliente = CodigoZero
        Numeracao2 = Ano50
        date50 = Now
        ' These are fixed literal strings, stored as the client NIF and phone of the default sale.
        NIF_CLIENTEvazio = "999999999"
        TelefoneVazio = "9xxxxxxxx"
        irZero = "0"
        ZZ = EnderecoXML80
        X2 = EnderecoXML80
        ' This value is passed as the last argument, so the text 'Aqui' lands in
        ' LocalDeEntregaDosprodutos.
        IdNossoEnderecoXML = "Aqui"
        ' Y1's text 'xxxx' is passed as CAEdaActividade50 and stored in
        ' CodigoActividadeEconomicaAGT. Username50 is given both as the user and as UserAcess50.
        Y1 = "xxxx"
        '----------------------------------------------------
        Teste1 = Venda.ADICIONAR_VENDA_INICIALIZADA(IdCx50, CodigoCaixaInd50, Numeracao2, IdCliente, NomeFunc50, date50,
                                                    irZero, NIF_CLIENTEvazio, TelefoneVazio, "P", ZZ, X2, Username50,
                                                    Username50, NomeFunc50, Y1, IdNossoEnderecoXML)

        ' Returns the code produced by the insert, which for this call is "0".
        Return Teste1
    End Function

    ''' <summary>
    ''' Turns a placeholder row into a finished sale with one UPDATE, matched on Codigo_Venda50. It
    ''' writes the client, amounts, payment split, document data and Confirmada True, and stamps
    ''' Hora, Minuto, Segundo and DataDaUltimaModificacao again with the current time. Only when
    ''' exactly one row changes does it go on to the treasury step and return True; otherwise it
    ''' returns False.
    ''' </summary>
    Public Function CONFIRMAR_VENDA_ACTUALIZANDO_A2(ByVal Codigo_Caixa50 As String, ByVal CodigoCaixaInd50 As String, ByVal Codigo_do_no_saft50 As String, ByVal Codigo_Venda50 As String, ByVal Novo_codigo_do_Cliente50 As String,
                                                    ByVal Apelido_do_Cliente50 As String, ByVal Valor_da_Venda50 As Double, ByVal Imposto_de_consumo50 As Double, ByVal Prazo_Pagamento50 As Integer, ByVal Valor_pago_no_Banco50 As Double,
                                                    ByVal Valor_pago_na_Caixa50 As Double, ByVal Valor_a_pagar_a_Prazo50 As Double, ByVal Valor_Entregue50 As Double, ByVal Taxa_de_Juros50 As Double, ByVal Numero_de_prestacoes50 As Integer,
                                                    ByVal CMV50 As Double, ByVal Desconto_Comercial50 As Double, ByVal Desconto_financeiro50 As Double, ByVal Tipo_de_Documento50 As String, ByVal Nif_Cli50 As String, ByVal Telef_Cli5 As String,
                                                    ByVal Valor_Tributavel50 As Double, ByVal Quatro_digitos_da_Assinatura50 As String, ByVal Data_Envio50 As Date, ByVal Formas_de_pagamento50 As String, ByVal Endereco_de_DescargaXML51 As String,
                                                    ByVal Morada_do_ClienteXML52 As String, ByVal OrigemDoDocumento_P_ou_M50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String,
                                                    ByVal LancarTodaVenda50 As Boolean, ByVal CodigoMoeda50 As String, ByVal TaxaCambio50 As Double,
                                                    ByVal OrderReferencesXML50 As String, ByVal ReferencesXML50 As String, ByVal CodigoDaActividadeEconomica50 As String, ByVal LocalDeEntregaDosProdutos50 As String) As Boolean
        Dim VAR_CONFIRMAR As String
        Dim String_de_Conexao As String
        Dim DataCorrenteGeral As Date
        Dim Usuario As String
        ' This date text, built by Converter from today's date and the current hour, minute and
        ' second, is what DataDaUltimaModificacao receives. It replaces the plain date written at
        ' insert.
        Dim DataSaft As String = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim Caixa As String
        Dim BaseDeDados As OleDbConnection
        Dim CampoParametro As OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim metade_Comando_de_confirmacao_2 As String
        Dim metade_Comando_de_confirmacao_3 As String
        Dim metade_Comando_de_confirmacao_7 As String
        Dim metade_Comando_de_confirmacao_1 As String
        Dim metade_Comando_de_confirmacao_10 As String
        Dim metade_Comando_de_confirmacao_4 As String
        Dim metade_Comando_de_confirmacao_5 As String
        Dim metade_Comando_de_confirmacao_6 As String
        Dim metade_Comando_de_confirmacao_8 As String
        Dim metade_Comando_de_confirmacao_9 As String
        Dim Minutos As Integer
        Dim Tempo As String
        Dim estado_actual As String

        Dim Foi_Feita_Com_Sucesso As Boolean
        Dim Hora As Integer
        Dim segundo As Integer

        Usuario = Username50
        ' Stored as MotivoDaAlteracaoDoEstado. It replaces the initialisation text left by
        ' ADICIONAR_VENDA_INICIALIZADA.
        Tempo = "Finalização da venda"
        ' Written into MotivoDaIsencao as 'Nenhum', replacing the 'IVA' placed there at insert.
        estado_actual = "Nenhum"
        Hora = Now.Hour
        Minutos = Now.Minute
        segundo = Now.Second
        BaseDeDados = New OleDb.OleDbConnection
        CampoParametro = New OleDb.OleDbCommand
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        Foi_Feita_Com_Sucesso = True
        ' Amounts go into the SQL as quoted text made from Double, and their decimal separator
        ' follows the current culture. For example, 1234.5 becomes '1234,5' under a comma culture.
        ' PrazoEmDias is written as a bare integer, and the client code and name are the first two
        ' ? placeholders.
        metade_Comando_de_confirmacao_1 = "CodigoCliente = ?, NomeCliente = ?, ValorVenda = '" & Valor_da_Venda50 & "', ValorTributaval = '" & Valor_Tributavel50 & "', PrazoEmDias = " & Prazo_Pagamento50 & ","
        ' ValorCliente receives the credit amount, which is the same number later written into
        ' ValorAindaNaoLiquidado. Later payments through DIMINUIR_VALOR_RESIDUAL reduce only the
        ' latter, so ValorCliente keeps the original credit.
        metade_Comando_de_confirmacao_2 = "ValorCliente = '" & Valor_a_pagar_a_Prazo50 & "', ValorCaixa = '" & Valor_pago_na_Caixa50 & "',"
        metade_Comando_de_confirmacao_3 = "ValorBanco = '" & Valor_pago_no_Banco50 & "', DescontoComercial = '" & Desconto_Comercial50 & "', DescontoFinanceiro = '" & Desconto_financeiro50 & "', ValorLiquidoEntregue = '" & Valor_Entregue50 & "',"
        metade_Comando_de_confirmacao_7 = "TaxaJuros = '" & Taxa_de_Juros50 & "', NumeroDePrestacoes = " & Numero_de_prestacoes50 & ", "
        ' Setting Confirmada True ends the open state. From then on BUSCAR_VENDA_QUE_ESTA_ABERTA,
        ' buscar_codigo_da_venda_aberta and EXISTE_UMA_VENDA_NAO_CONCLUIDA no longer see this row.
        metade_Comando_de_confirmacao_10 = "Confirmada = True, CMV = '" & CMV50 & "', ImpostoDeConsumo = '" & Imposto_de_consumo50 & "', Hora = " & Hora & ","
        metade_Comando_de_confirmacao_4 = "Minuto = " & Minutos & ", DataDaUltimaModificacao = '" & DataSaft & "',"
        metade_Comando_de_confirmacao_5 = "MotivoDaAlteracaoDoEstado = '" & Tempo & "', UsernameDoModificador = ?,"
        ' TipoDeEmissao is bound to Tipo_de_Documento50. For the default sale this overwrites the
        ' "0" set at insert, although the code "0" and VendaPadrao stay as they were.
        metade_Comando_de_confirmacao_6 = "Segundo = " & segundo & ", TipoDeEmissao = ?, ValorAindaNaoLiquidado = '" & Valor_a_pagar_a_Prazo50 & "',"
        metade_Comando_de_confirmacao_8 = "NifDoCliente = ?, TelefoneDoCliente = ?,"
        ' Data_Envio50 fills both DataEnvioDaMercadoria and DataDaEntrega, and TaxaCambio50 is
        ' inlined. The eleven ? placeholders are, in order, document code, hash digits, payment
        ' forms, unloading address, client address, origin, currency, both reference fields,
        ' activity code and delivery location.
        metade_Comando_de_confirmacao_9 = "CodigoDoDocumentoNoSaft = ?, MotivoDaIsencao = '" & estado_actual & "', QuatroDigitosDoHash = ?, DataEnvioDaMercadoria = '" & Data_Envio50 & "', DataDaEntrega = '" & Data_Envio50 & "', FormasDePagamento = ?, EnderecoDeDescargaXML = ?, MoradaDoCliente = ?, OrigemDoDocumento = ?, CodigoMoeda = ?, TaxaDeCambio = '" & TaxaCambio50 & "', OrderReferencesAGT = ?, ReferencesAGT = ?, CodigoActividadeEconomicaAGT = ?, LocalDeEntregaDosprodutos = ?"
        ' The fragments are joined as 1, 2, 3, 7, 10, 4, 5, 6, 8, 9, not in numeric order. The
        ' AddWithValue sequence below follows this joined order, so moving a fragment also means
        ' moving its parameters.
        VAR_CONFIRMAR = metade_Comando_de_confirmacao_1 & metade_Comando_de_confirmacao_2 & metade_Comando_de_confirmacao_3 & metade_Comando_de_confirmacao_7 & metade_Comando_de_confirmacao_10 & metade_Comando_de_confirmacao_4 & metade_Comando_de_confirmacao_5 & metade_Comando_de_confirmacao_6 & metade_Comando_de_confirmacao_8 & metade_Comando_de_confirmacao_9

        ' The WHERE ? is the last placeholder of the statement, so the sale code must be the last
        ' parameter added.
        Dim Comando_Sql_tb00_Parametros As String = "UPDATE tb03VendasMercadoriaProf SET " & VAR_CONFIRMAR & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = Comando_Sql_tb00_Parametros
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        ' 18 parameters in total: 17 for the SET placeholders in joined order, then Codigo_Venda50
        ' for the WHERE.
        CampoParametro.Parameters.AddWithValue("?", Novo_codigo_do_Cliente50 & "")
        CampoParametro.Parameters.AddWithValue("?", Apelido_do_Cliente50 & "")
        CampoParametro.Parameters.AddWithValue("?", Usuario & "")
        CampoParametro.Parameters.AddWithValue("?", Tipo_de_Documento50 & "")
        CampoParametro.Parameters.AddWithValue("?", Nif_Cli50 & "")
        CampoParametro.Parameters.AddWithValue("?", Telef_Cli5 & "")
        CampoParametro.Parameters.AddWithValue("?", Codigo_do_no_saft50 & "")
        CampoParametro.Parameters.AddWithValue("?", Quatro_digitos_da_Assinatura50 & "")
        CampoParametro.Parameters.AddWithValue("?", Formas_de_pagamento50 & "")
        CampoParametro.Parameters.AddWithValue("?", Endereco_de_DescargaXML51 & "")
        CampoParametro.Parameters.AddWithValue("?", Morada_do_ClienteXML52 & "")
        CampoParametro.Parameters.AddWithValue("?", OrigemDoDocumento_P_ou_M50 & "")
        CampoParametro.Parameters.AddWithValue("?", CodigoMoeda50 & "")
        CampoParametro.Parameters.AddWithValue("?", OrderReferencesXML50 & "")
        CampoParametro.Parameters.AddWithValue("?", ReferencesXML50 & "")
        CampoParametro.Parameters.AddWithValue("?", CodigoDaActividadeEconomica50 & "")
        CampoParametro.Parameters.AddWithValue("?", LocalDeEntregaDosProdutos50 & "")
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of changed
        ' rows. It is 0 for an unknown code and more than 1 if several rows share the code.
        Dim RegistosActualizados As Integer = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        '------------------------------------------DAQUI PARA BAIXO
        If RegistosActualizados = 1 Then
            ' Exactly one matched row is required. With 0 or several the method returns False and
            ' skips the treasury step, although with several rows all of them have already been
            ' updated.
            Dim Tipo_de_elemento As String = "Venda"
            Dim ReferenciaDoLancamento As String = Codigo_Venda50
            Dim Nif_do_cliente As String = Novo_codigo_do_Cliente50
            Dim Data_do_elemento As Date = Now.Date.Date
            Dim Descricao As String = "Venda de mercadoria"
            ' Only money received now counts, for example cash 3000 plus bank 2000 gives 5000. The
            ' credit part is left out of this amount.
            Dim valor_do_lancamento As Double = Valor_pago_na_Caixa50 + Valor_pago_no_Banco50
            ' Skipped when LancarTodaVenda50 is False or when nothing was paid in cash or through
            ' the bank, for example a sale made entirely on credit.
            If LancarTodaVenda50 And valor_do_lancamento > 0 Then
                Dim IdPlanoDeContas As String = "0"
                Dim Tipo_de_Contraparte As String = "Venda"
                Dim ClienteEmpresa As String = "Receita"
                Dim Valor_a_adicionar_Que_Vem_Alguns_Gastos As Double = valor_do_lancamento
                ' The Gastos instance is built with the same connection string, so its write goes
                ' to the same database as the sale.
                Dim Rapaz_Estas_A_Brincadeira As New Gastos(String_de_conexao_local80)
                Dim IrConfirmado As Boolean = False
                Dim IdCaixaInd As String = "0"
                ' Arguments in order are the till code, individual till code, plan account "0",
                ' the sale code as reference, the received total, today, the user, the bank amount
                ' and the cash amount. They are followed by the description, "Venda", "Receita",
                ' False, IrConfirmado False and "0". The result is not checked, and the call runs
                ' after this method's own connection is closed.
                Rapaz_Estas_A_Brincadeira.ADICIONAR(Codigo_Caixa50, CodigoCaixaInd50, IdPlanoDeContas, ReferenciaDoLancamento, Valor_a_adicionar_Que_Vem_Alguns_Gastos, Data_do_elemento, Usuario, Valor_pago_no_Banco50,
                                                Valor_pago_na_Caixa50, Descricao, Tipo_de_Contraparte, ClienteEmpresa, False, IrConfirmado, IdCaixaInd)
            End If

            ' True reflects the sale UPDATE alone; it does not depend on the Gastos call.
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Stores the agreements XML text for one sale and writes DescontoGlobal50 into
    ''' DescontoFinanceiro. It returns True only if exactly one row matched. The discount is inlined
    ''' as quoted text, and the XML and the code are bound in that order.
    ''' </summary>
    Public Function ACTUALIZAR_ACORDOS_XML(ByVal CodigoVenda50 As String, ByVal DescontoGlobal50 As Double, ByVal AcordosXML50 As String) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ACTUALIZAR_como_string = "DescontoFinanceiro = '" & DescontoGlobal50 & "', AcordosXML = ?"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        ' The bound order follows the SQL: the AcordosXML value first, then the sale code for the
        ' WHERE.
        CampoParametro.Parameters.AddWithValue("?", AcordosXML50 & "")
        CampoParametro.Parameters.AddWithValue("?", CodigoVenda50 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Marks a sale as carried out by setting FoiEfectivada True, storing two invoice codes and
    ''' setting NotificarVencimento. The WHERE compares CodigoVenda with CodigoEncomendaSige50, the
    ''' first argument, so that argument must hold the sale code. CodigoVendaSige50 goes to
    ''' CodigoFacturaSige and CodigoVendaAGT50 goes to CodigoFacturaAGT.
    ''' </summary>
    Public Function ACTUALIZAR_EFECTIVACAO(ByVal CodigoEncomendaSige50 As String, ByVal CodigoVendaSige50 As String, ByVal CodigoVendaAGT50 As String) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer
        Dim NotificarVencimento As Boolean = True

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ' The Boolean is concatenated, so the SQL receives the quoted text 'True' for
        ' NotificarVencimento.
        ACTUALIZAR_como_string = "FoiEfectivada = True, CodigoFacturaSige = ?, CodigoFacturaAGT = ?, NotificarVencimento = '" & NotificarVencimento & "'"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        ' The bound order follows the ? order: CodigoFacturaSige, then CodigoFacturaAGT, then the
        ' WHERE value taken from the first argument.
        CampoParametro.Parameters.AddWithValue("?", CodigoVendaSige50 & "")
        CampoParametro.Parameters.AddWithValue("?", CodigoVendaAGT50 & "")
        CampoParametro.Parameters.AddWithValue("?", CodigoEncomendaSige50 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the raw AcordosXML value of one sale as Object, so a NULL column comes back as
    ''' DBNull rather than a string. The insert puts 'Vazio' there until ACTUALIZAR_ACORDOS_XML
    ''' runs. An unknown code leaves the reader without a row, so Item(0) throws, and the Finally
    ''' still closes the connection.
    ''' </summary>
    Public Function BUSCAR_OS_ACORDOS_XML(ByVal Codigo_Venda50 As String)
        Dim B_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim ID_Entidade_AGT As Object
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        B_ACT_O_COMANDO = "SELECT AcordosXML FROM tb03VendasMercadoriaProf WHERE CodigoVenda = ?"
        CampoParametro.CommandText = B_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")
        Try
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        leitor_de_ParametroAGT.Read()
        ID_Entidade_AGT = leitor_de_ParametroAGT.Item(0)
        Return ID_Entidade_AGT
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads one column of one sale as a Double. Coluna50 is pasted into the SQL text as the column
    ''' name, so it must be an exact column of tb03VendasMercadoriaProf; only the code is bound.
    ''' Numeric values convert implicitly, while NULL or a missing row throws, and the connection is
    ''' closed either way.
    ''' </summary>
    Public Function buscar_valor_double_de_uma_venda(ByVal CodigoVenda50 As String, ByVal Coluna50 As String) As Double
        Dim B_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim ID_Entidade_AGT As Double
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        B_ACT_O_COMANDO = "SELECT " & Coluna50 & " FROM tb03VendasMercadoriaProf WHERE CodigoVenda = ?"
        CampoParametro.CommandText = B_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", CodigoVenda50 & "")
        Try
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        leitor_de_ParametroAGT.Read()
        ID_Entidade_AGT = leitor_de_ParametroAGT.Item(0)
        Return ID_Entidade_AGT
        Finally
            BaseDeDados.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lowers ValorAindaNaoLiquidado inside the database itself, so successive calls accumulate.
    ''' For example, 5000 owed, then payments of 1200 and 800, leaves 3000. Nothing stops the value
    ''' going below zero: paying 6000 on 5000 leaves -1000. Returns True only when exactly one row
    ''' matched.
    ''' </summary>
    Public Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_Venda0 As String, ByVal Valor_pago_agora50 As Double) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ' The payment is inlined as quoted text and subtracted from the stored value by the
        ' database engine. The current value is never read into this method.
        ACTUALIZAR_como_string = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" & Valor_pago_agora50 & "'"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda0 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets EstadoDoDocumento to 'A' and stores the reason in MotivoDaAlteracaoDoEstado. The
    ''' current state is not checked, so cancelling twice only rewrites the reason.
    ''' ANULAR_COMPLETAMENTE_A_VENDA depends on its True to continue.
    ''' </summary>
    Public Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal Codigo_Venda50 As String, ByVal Motivo50 As String) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ACTUALIZAR_como_string = "EstadoDoDocumento = 'A', MotivoDaAlteracaoDoEstado = ?"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        ' The reason is bound first and the sale code second, matching the SET ? and then the
        ' WHERE ?.
        CampoParametro.Parameters.AddWithValue("?", Motivo50 & "")
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Cancels a sale in two steps. First the local row is marked through
    ''' ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A. Only if that matched exactly one row does it
    ''' call VendasProfAGT555.ANULAR_VENDA_NO_SAFT with CodigoAGT50, state "A", the reason and the
    ''' user. The second call's result is not checked, so True means only that the local row was
    ''' marked.
    ''' </summary>
    Public Function ANULAR_COMPLETAMENTE_A_VENDA(ByVal Codigo_Venda50 As String, ByVal CodigoAGT50 As String, ByVal Motivo50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_Data_Expiracao50 As Boolean) As Boolean
        Dim DEVOLVER As New ProformaDetalhes555(String_de_conexao_local80)
        Dim VENDABACALHAU As New VendaProf555(String_de_conexao_local80)
        Dim ANULAR As New VendasProfAGT555(String_de_conexao_local80)
        Dim Anulou_A_venda_no_sige As Boolean
        Dim Lista_dos_artigos_desta_venda As New List(Of ProformaDetalhes555)()
        Lista_dos_artigos_desta_venda = DEVOLVER.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
        For Each ITEM In Lista_dos_artigos_desta_venda

        Next

        ' The local mark comes first, so an unknown Codigo_Venda50 returns False before anything
        ' reaches VendasProfAGT555.
        Anulou_A_venda_no_sige = VENDABACALHAU.ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(Codigo_Venda50, Motivo50)

        If Anulou_A_venda_no_sige = True Then
            ANULAR.ANULAR_VENDA_NO_SAFT(CodigoAGT50, "A", Motivo50, Username50)
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes a Desconto column and ImpostoDeConsumo for one sale, both inlined as quoted numbers;
    ''' the sale code is the only bound parameter. Returns True only if exactly one row matched. A
    ''' new ImpostoDeConsumo changes the Valor_Total_Com_imposto that loaders compute.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO_e_o_Imposto_de_Consumo(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double, ByVal Imposto_de_consumo50 As Double) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ACTUALIZAR_como_string = "Desconto = '" & Desconto50 & "', ImpostoDeConsumo = '" & Imposto_de_consumo50 & "'"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets EstadoDeRectificacaoPorNC. The lookups upper-case this value and treat only "T" as True
    ''' when filling Foi_Rectificada.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADO_DE_RECTIFICACAO(ByVal Codigo_Venda50 As String, ByVal Estado50 As String) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ACTUALIZAR_como_string = "EstadoDeRectificacaoPorNC = ?"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        ' Estado50 is bound first and the sale code second, matching SET then WHERE.
        ' buscar_estado_de_rectificacao_string reads the same column back.
        CampoParametro.Parameters.AddWithValue("?", Estado50 & "")
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Overwrites DescontoFinanceiro, the same column that ACTUALIZAR_ACORDOS_XML writes its global
    ''' discount to, so whichever of the two runs last decides the stored value. Returns True only
    ''' for exactly one matched row.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO_FINANCEIRO(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ACTUALIZAR_como_string = "DescontoFinanceiro = '" & Desconto50 & "'"
        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")

        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Replaces the unloading address and also sets LocalDeEntregaDosprodutos to the fixed text
    ''' 'Ali', overwriting the location stored at insert or confirmation. The Object argument is
    ''' concatenated with "", so Nothing becomes an empty string. IdVenda50 is matched against
    ''' CodigoVenda.
    ''' </summary>
    Public Function ACTUALIZAR_ENDERECO_DE_DESCARGA_XML(ByVal IdVenda50 As String, ByVal EnderecoDeDescargaxML50 As Object) As Boolean
        Dim ACTUALIZAR_como_string As String
        Dim AC_ACT_O_COMANDO As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ACTUALIZAR_como_string = "EnderecoDeDescargaXML = ?, LocalDeEntregaDosprodutos = 'Ali'"

        AC_ACT_O_COMANDO = "UPDATE tb03VendasMercadoriaProf SET " & ACTUALIZAR_como_string & " WHERE CodigoVenda = ?"
        CampoParametro.CommandText = AC_ACT_O_COMANDO
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", EnderecoDeDescargaxML50 & "")
        CampoParametro.Parameters.AddWithValue("?", IdVenda50 & "")
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a sale only while its ValorVenda is still 0, which is the value the insert writes
    ''' and confirmation replaces. A confirmed sale with a non-zero amount stays in place and the
    ''' method returns False. A confirmed sale whose amount was 0 would still match and be deleted.
    ''' </summary>
    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal Codigo_Venda50 As String) As Boolean
        Dim String_de_Conexao As String
        Dim COMANDO_Ali As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim Registos_actualizados As Integer

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        COMANDO_Ali = "DELETE FROM tb03VendasMercadoriaProf WHERE CodigoVenda = ? and ValorVenda = 0"

        CampoParametro.CommandText = COMANDO_Ali
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        Registos_actualizados = leitor_de_ParametroAGT.RecordsAffected
        BaseDeDados.Close()
        If Registos_actualizados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads one sale by code into a new VendaProf555. Fields are taken by ordinal, so index n in
    ''' the mapping must stay the n-th column of the SELECT list; adding a column in the middle
    ''' shifts every later index. Read's result is not checked, so an unknown code makes the first
    ''' ordinal access throw, and the Finally still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As VendaProf555
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim ADICIONAR As String
        Dim CAMPO_De_COMANDOSql_tb00_Parametros As String
        Dim Comando_Sql_tb00_Parametros As String
        Dim Vendar As VendaProf555

        Dim metade_comando_de_ADD_Colunas_1_string As String
        Dim metade_comando_de_ADD_Colunas_2_string As String
        Dim metade_comando_de_ADD_Colunas_3_string As String
        Dim metade_comando_de_ADD_Colunas_4_string As String
        Dim metade_comando_de_ADD_valores_1_string As String
        Dim metade_comando_de_ADD_valores_2_string As String
        Dim metade_comando_de_ADD_valores_3_string As String
        Dim metade_comando_de_ADD_valores_4_string As String
        Dim Parte_de_cima_da_condicao As String
        Dim parte_de_baixo_da_condicao As String

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        ' The fragments' order is the ordinal order the mapping relies on. For example, ValorVenda
        ' is index 3, ImpostoDeConsumo index 19, ValorAindaNaoLiquidado index 33 and
        ' EstadoDeRectificacaoPorNC index 45.
        metade_comando_de_ADD_Colunas_1_string = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        metade_comando_de_ADD_Colunas_2_string = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        metade_comando_de_ADD_Colunas_3_string = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        metade_comando_de_ADD_Colunas_4_string = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        metade_comando_de_ADD_valores_1_string = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        metade_comando_de_ADD_valores_2_string = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        metade_comando_de_ADD_valores_3_string = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        metade_comando_de_ADD_valores_4_string = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC, FoiRectificada"

        ADICIONAR = metade_comando_de_ADD_Colunas_1_string & metade_comando_de_ADD_Colunas_2_string & metade_comando_de_ADD_Colunas_3_string & metade_comando_de_ADD_Colunas_4_string & metade_comando_de_ADD_valores_1_string & metade_comando_de_ADD_valores_2_string & metade_comando_de_ADD_valores_3_string & metade_comando_de_ADD_valores_4_string
        parte_de_baixo_da_condicao = ""
        CAMPO_De_COMANDOSql_tb00_Parametros = " WHERE CodigoVenda = ?"

        Comando_Sql_tb00_Parametros = "SELECT " & ADICIONAR & " FROM tb03VendasMercadoriaProf" & CAMPO_De_COMANDOSql_tb00_Parametros & ""
        CampoParametro.CommandText = Comando_Sql_tb00_Parametros
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_da_Venda50 & "")
        Try
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        leitor_de_ParametroAGT.Read()
        Vendar = New VendaProf555(String_de_conexao_local80)
        Vendar.Numero_venda = 1
        ' Each assignment converts the column value implicitly to the property's type. A NULL
        ' column arrives as DBNull and the conversion throws, so every mapped column must hold a
        ' value for the load to succeed.
        Vendar.Codigo_Venda = leitor_de_ParametroAGT(0)
        Vendar.Codigo_Cliente = leitor_de_ParametroAGT(1)
        Vendar.Nome_Cliente = leitor_de_ParametroAGT(2)
        Vendar.Valor_Total_sem_imposto = leitor_de_ParametroAGT(3)
        Vendar.ValorTributavel = leitor_de_ParametroAGT(4)
        Vendar.DataVenda = leitor_de_ParametroAGT(5)
        Vendar.Prazo_em_dias = leitor_de_ParametroAGT(6)
        Vendar.Username = leitor_de_ParametroAGT(7)
        ' ValorCliente, the credit part written at confirmation, is loaded as Valor_a_prazo.
        Vendar.Valor_a_prazo = leitor_de_ParametroAGT(8)
        Vendar.Valor_a_caixa = leitor_de_ParametroAGT(9)
        Vendar.Valor_a_banco = leitor_de_ParametroAGT(10)
        Vendar.Valor_Desconto_Comercial = leitor_de_ParametroAGT(11)
        Vendar.Valor_Desconto_Financeiro = leitor_de_ParametroAGT(12)
        Vendar.AnoEconomico = leitor_de_ParametroAGT(13)
        Vendar.Valor_Entregue = leitor_de_ParametroAGT(14)
        Vendar.Taxa_de_Juros = leitor_de_ParametroAGT(15)
        Vendar.Numero_de_prestacoes = leitor_de_ParametroAGT(16)
        Vendar.Foi_Confirmada = leitor_de_ParametroAGT(17)
        Vendar.CMV = leitor_de_ParametroAGT(18)
        Vendar.Valor_Total_IVA = leitor_de_ParametroAGT(19)
        ' The total is computed right after both parts are read, and the amount-in-words text at
        ' the end of the load is built from this sum.
        Vendar.Valor_Total_Com_imposto = Vendar.Valor_Total_sem_imposto + Vendar.Valor_Total_IVA
        Vendar.Hora_Venda = leitor_de_ParametroAGT(20)
        Vendar.Minuto_Venda = leitor_de_ParametroAGT(21)
        Vendar.Estado_do_documento = leitor_de_ParametroAGT(22)
        Vendar.Lancado_na_tesouraria = leitor_de_ParametroAGT(23)
        Vendar.Lancado_na_Contabilidade = leitor_de_ParametroAGT(24)
        Vendar.Codigo_Encomenda = leitor_de_ParametroAGT(25)
        Vendar.Valor_adiantado = leitor_de_ParametroAGT(26)
        Vendar.DataUltimaModificacao = leitor_de_ParametroAGT(27)
        Vendar.Motivo_da_modificacao = leitor_de_ParametroAGT(28)
        Vendar.UsernameUltimaModificacao = leitor_de_ParametroAGT(29)
        Vendar.Codigo_de_barras = leitor_de_ParametroAGT(30)
        Vendar.segundo = leitor_de_ParametroAGT(31)
        Vendar.Tipo_de_documento = leitor_de_ParametroAGT(32)
        Vendar.Valor_Residual = leitor_de_ParametroAGT(33)
        Vendar.NifDoCliente = leitor_de_ParametroAGT(34)
        Vendar.TelefoneDoCliente = leitor_de_ParametroAGT(35)
        Vendar.NumeroDaFacturaAGT = leitor_de_ParametroAGT(36)
        Vendar.Data_de_entrega_da_mercadoria = leitor_de_ParametroAGT(37)
        Vendar.EnderecoDeCargaXML = leitor_de_ParametroAGT(38)
        Vendar.EnderecoDeDescargaXML = leitor_de_ParametroAGT(39)
        Vendar.MoradaDoClienteXML = leitor_de_ParametroAGT(40)
        Vendar.OrigemDoDocumento = leitor_de_ParametroAGT(41)
        Vendar.CodigoMoeda = leitor_de_ParametroAGT(42)
        Vendar.TaxaMoeda = leitor_de_ParametroAGT(43)
        Vendar.CodigoCAE = leitor_de_ParametroAGT(44)
        ' Upper-casing here makes the comparison on the next line accept a stored "t" as well as
        ' "T". Rows straight from the insert hold "N" and give False.
        Vendar.EstadoDeRectificacao = UCase(leitor_de_ParametroAGT(45))
        Vendar.Foi_Rectificada = If(UCase(Vendar.EstadoDeRectificacao) = "T", True, False)
        Vendar.Valor_Troco = Vendar.Valor_Entregue - Vendar.Valor_Liquido
        ' A new NumeroPorExtenso is created for each loaded sale and used only to produce the
        ' words text.
        Dim String_extenso As New NumeroPorExtenso
        Vendar.Valor_Liquido_Extenso = String_extenso.CONVERTER_PARA_EXTENSO_AOA(Vendar.Valor_Total_Com_imposto)
        Return Vendar
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads the first row whose Confirmada is False, using the same column list and ordinal
    ''' mapping as the other loaders. There is no ORDER BY, so with several open rows the database
    ''' decides which comes back; the default sale coded "0" also starts unconfirmed. With no open
    ''' row, the first ordinal read throws.
    ''' </summary>
    Public Function BUSCAR_VENDA_QUE_ESTA_ABERTA() As VendaProf555
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim ADICIONAR As String
        Dim CAMPO_De_COMANDOSql_tb00_Parametros As String
        Dim Comando_Sql_tb00_Parametros As String
        Dim Vendar As VendaProf555

        Dim metade_comando_de_ADD_Colunas_1_string As String
        Dim metade_comando_de_ADD_Colunas_2_string As String
        Dim metade_comando_de_ADD_Colunas_3_string As String
        Dim metade_comando_de_ADD_Colunas_4_string As String
        Dim metade_comando_de_ADD_valores_1_string As String
        Dim metade_comando_de_ADD_valores_2_string As String
        Dim metade_comando_de_ADD_valores_3_string As String
        Dim metade_comando_de_ADD_valores_4_string As String
        Dim Parte_de_cima_da_condicao As String
        Dim parte_de_baixo_da_condicao As String

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        metade_comando_de_ADD_Colunas_1_string = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        metade_comando_de_ADD_Colunas_2_string = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        metade_comando_de_ADD_Colunas_3_string = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        metade_comando_de_ADD_Colunas_4_string = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        metade_comando_de_ADD_valores_1_string = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        metade_comando_de_ADD_valores_2_string = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        metade_comando_de_ADD_valores_3_string = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        metade_comando_de_ADD_valores_4_string = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC"

        ADICIONAR = metade_comando_de_ADD_Colunas_1_string & metade_comando_de_ADD_Colunas_2_string & metade_comando_de_ADD_Colunas_3_string & metade_comando_de_ADD_Colunas_4_string & metade_comando_de_ADD_valores_1_string & metade_comando_de_ADD_valores_2_string & metade_comando_de_ADD_valores_3_string & metade_comando_de_ADD_valores_4_string
        parte_de_baixo_da_condicao = ""
        ' This condition is the only difference from BUSCAR_UMA_VENDA's query, and no parameter is
        ' bound.
        CAMPO_De_COMANDOSql_tb00_Parametros = " WHERE Confirmada = False"

        Comando_Sql_tb00_Parametros = "SELECT " & ADICIONAR & " FROM tb03VendasMercadoriaProf" & CAMPO_De_COMANDOSql_tb00_Parametros & ""
        CampoParametro.CommandText = Comando_Sql_tb00_Parametros
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Try
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        leitor_de_ParametroAGT.Read()
        Vendar = New VendaProf555(String_de_conexao_local80)
        Vendar.Numero_venda = 1
        ' The mapping matches BUSCAR_UMA_VENDA index for index, so a column change has to be made
        ' in every loader the same way.
        Vendar.Codigo_Venda = leitor_de_ParametroAGT(0)
        Vendar.Codigo_Cliente = leitor_de_ParametroAGT(1)
        Vendar.Nome_Cliente = leitor_de_ParametroAGT(2)
        Vendar.Valor_Total_sem_imposto = leitor_de_ParametroAGT(3)
        Vendar.ValorTributavel = leitor_de_ParametroAGT(4)
        Vendar.DataVenda = leitor_de_ParametroAGT(5)
        Vendar.Prazo_em_dias = leitor_de_ParametroAGT(6)
        Vendar.Username = leitor_de_ParametroAGT(7)
        Vendar.Valor_a_prazo = leitor_de_ParametroAGT(8)
        Vendar.Valor_a_caixa = leitor_de_ParametroAGT(9)
        Vendar.Valor_a_banco = leitor_de_ParametroAGT(10)
        Vendar.Valor_Desconto_Comercial = leitor_de_ParametroAGT(11)
        Vendar.Valor_Desconto_Financeiro = leitor_de_ParametroAGT(12)
        Vendar.AnoEconomico = leitor_de_ParametroAGT(13)
        Vendar.Valor_Entregue = leitor_de_ParametroAGT(14)
        Vendar.Taxa_de_Juros = leitor_de_ParametroAGT(15)
        Vendar.Numero_de_prestacoes = leitor_de_ParametroAGT(16)
        Vendar.Foi_Confirmada = leitor_de_ParametroAGT(17)
        Vendar.CMV = leitor_de_ParametroAGT(18)
        Vendar.Valor_Total_IVA = leitor_de_ParametroAGT(19)
        Vendar.Valor_Total_Com_imposto = Vendar.Valor_Total_sem_imposto + Vendar.Valor_Total_IVA
        Vendar.Hora_Venda = leitor_de_ParametroAGT(20)
        Vendar.Minuto_Venda = leitor_de_ParametroAGT(21)
        Vendar.Estado_do_documento = leitor_de_ParametroAGT(22)
        Vendar.Lancado_na_tesouraria = leitor_de_ParametroAGT(23)
        Vendar.Lancado_na_Contabilidade = leitor_de_ParametroAGT(24)
        Vendar.Codigo_Encomenda = leitor_de_ParametroAGT(25)
        Vendar.Valor_adiantado = leitor_de_ParametroAGT(26)
        Vendar.DataUltimaModificacao = leitor_de_ParametroAGT(27)
        Vendar.Motivo_da_modificacao = leitor_de_ParametroAGT(28)
        Vendar.UsernameUltimaModificacao = leitor_de_ParametroAGT(29)
        Vendar.Codigo_de_barras = leitor_de_ParametroAGT(30)
        Vendar.segundo = leitor_de_ParametroAGT(31)
        Vendar.Tipo_de_documento = leitor_de_ParametroAGT(32)
        Vendar.Valor_Residual = leitor_de_ParametroAGT(33)
        Vendar.NifDoCliente = leitor_de_ParametroAGT(34)
        Vendar.TelefoneDoCliente = leitor_de_ParametroAGT(35)
        Vendar.NumeroDaFacturaAGT = leitor_de_ParametroAGT(36)
        Vendar.Data_de_entrega_da_mercadoria = leitor_de_ParametroAGT(37)
        Vendar.EnderecoDeCargaXML = leitor_de_ParametroAGT(38)
        Vendar.EnderecoDeDescargaXML = leitor_de_ParametroAGT(39)
        Vendar.MoradaDoClienteXML = leitor_de_ParametroAGT(40)
        Vendar.OrigemDoDocumento = leitor_de_ParametroAGT(41)
        Vendar.CodigoMoeda = leitor_de_ParametroAGT(42)
        Vendar.TaxaMoeda = leitor_de_ParametroAGT(43)
        Vendar.CodigoCAE = leitor_de_ParametroAGT(44)
        Vendar.EstadoDeRectificacao = UCase(leitor_de_ParametroAGT(45))
        Vendar.Foi_Rectificada = If(UCase(Vendar.EstadoDeRectificacao) = "T", True, False)
        Vendar.Valor_Troco = Vendar.Valor_Entregue - Vendar.Valor_Liquido
        Dim String_extenso As New NumeroPorExtenso
        Vendar.Valor_Liquido_Extenso = String_extenso.CONVERTER_PARA_EXTENSO_AOA(Vendar.Valor_Total_Com_imposto)
        Return Vendar
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the sale whose CodigoEncomenda matches, after checking with
    ''' EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA on its own connection. When none exists it returns an
    ''' object built only by the constructor, with Codigo_Venda Nothing, numbers 0 and Booleans
    ''' False, so callers can test for that instead of catching an exception. Inserted rows carry
    ''' CodigoEncomenda '0', so "0" matches all of them.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA(ByVal Codigo_eNCOMENDA50 As String) As VendaProf555
        Dim DeuVenda As New VendaProf555(String_de_conexao_local80)
        Dim TesteDeExistenciaDeEncomendaNaTabela As Boolean = DeuVenda.EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(Codigo_eNCOMENDA50)

        If TesteDeExistenciaDeEncomendaNaTabela = True Then

            Dim String_de_Conexao As String
            Dim BaseDeDados As New OleDbConnection
            Dim CampoParametro As New OleDbCommand
            Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
            Dim ADICIONAR As String
            Dim CAMPO_De_COMANDOSql_tb00_Parametros As String
            Dim Comando_Sql_tb00_Parametros As String
            Dim Vendar As VendaProf555

            Dim metade_comando_de_ADD_Colunas_1_string As String
            Dim metade_comando_de_ADD_Colunas_2_string As String
            Dim metade_comando_de_ADD_Colunas_3_string As String
            Dim metade_comando_de_ADD_Colunas_4_string As String
            Dim metade_comando_de_ADD_valores_1_string As String
            Dim metade_comando_de_ADD_valores_2_string As String
            Dim metade_comando_de_ADD_valores_3_string As String
            Dim metade_comando_de_ADD_valores_4_string As String
            Dim Parte_de_cima_da_condicao As String
            Dim parte_de_baixo_da_condicao As String

            String_de_Conexao = String_de_conexao_local80
            BaseDeDados.ConnectionString = String_de_Conexao
            BaseDeDados.Open()
            metade_comando_de_ADD_Colunas_1_string = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
            metade_comando_de_ADD_Colunas_2_string = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
            metade_comando_de_ADD_Colunas_3_string = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
            metade_comando_de_ADD_Colunas_4_string = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
            metade_comando_de_ADD_valores_1_string = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
            metade_comando_de_ADD_valores_2_string = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
            metade_comando_de_ADD_valores_3_string = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
            metade_comando_de_ADD_valores_4_string = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC"

            ADICIONAR = metade_comando_de_ADD_Colunas_1_string & metade_comando_de_ADD_Colunas_2_string & metade_comando_de_ADD_Colunas_3_string & metade_comando_de_ADD_Colunas_4_string & metade_comando_de_ADD_valores_1_string & metade_comando_de_ADD_valores_2_string & metade_comando_de_ADD_valores_3_string & metade_comando_de_ADD_valores_4_string
            parte_de_baixo_da_condicao = ""
            ' The order code is bound. With several matching rows, the first one the reader
            ' returns is the one loaded.
            CAMPO_De_COMANDOSql_tb00_Parametros = " WHERE CodigoEncomenda = ?"

            Comando_Sql_tb00_Parametros = "SELECT " & ADICIONAR & " FROM tb03VendasMercadoriaProf" & CAMPO_De_COMANDOSql_tb00_Parametros & ""
            CampoParametro.CommandText = Comando_Sql_tb00_Parametros
            CampoParametro.CommandType = CommandType.Text
            CampoParametro.Connection = BaseDeDados
            CampoParametro.Parameters.AddWithValue("?", Codigo_eNCOMENDA50 & "")
            Try
            leitor_de_ParametroAGT = CampoParametro.ExecuteReader
            leitor_de_ParametroAGT.Read()
            Vendar = New VendaProf555(String_de_conexao_local80)
            Vendar.Numero_venda = 1
            Vendar.Codigo_Venda = leitor_de_ParametroAGT(0)
            Vendar.Codigo_Cliente = leitor_de_ParametroAGT(1)
            Vendar.Nome_Cliente = leitor_de_ParametroAGT(2)
            Vendar.Valor_Total_sem_imposto = leitor_de_ParametroAGT(3)
            Vendar.ValorTributavel = leitor_de_ParametroAGT(4)
            Vendar.DataVenda = leitor_de_ParametroAGT(5)
            Vendar.Prazo_em_dias = leitor_de_ParametroAGT(6)
            Vendar.Username = leitor_de_ParametroAGT(7)
            Vendar.Valor_a_prazo = leitor_de_ParametroAGT(8)
            Vendar.Valor_a_caixa = leitor_de_ParametroAGT(9)
            Vendar.Valor_a_banco = leitor_de_ParametroAGT(10)
            Vendar.Valor_Desconto_Comercial = leitor_de_ParametroAGT(11)
            Vendar.Valor_Desconto_Financeiro = leitor_de_ParametroAGT(12)
            Vendar.AnoEconomico = leitor_de_ParametroAGT(13)
            Vendar.Valor_Entregue = leitor_de_ParametroAGT(14)
            Vendar.Taxa_de_Juros = leitor_de_ParametroAGT(15)
            Vendar.Numero_de_prestacoes = leitor_de_ParametroAGT(16)
            Vendar.Foi_Confirmada = leitor_de_ParametroAGT(17)
            Vendar.CMV = leitor_de_ParametroAGT(18)
            Vendar.Valor_Total_IVA = leitor_de_ParametroAGT(19)
            Vendar.Valor_Total_Com_imposto = Vendar.Valor_Total_sem_imposto + Vendar.Valor_Total_IVA
            Vendar.Hora_Venda = leitor_de_ParametroAGT(20)
            Vendar.Minuto_Venda = leitor_de_ParametroAGT(21)
            Vendar.Estado_do_documento = leitor_de_ParametroAGT(22)
            Vendar.Lancado_na_tesouraria = leitor_de_ParametroAGT(23)
            Vendar.Lancado_na_Contabilidade = leitor_de_ParametroAGT(24)
            Vendar.Codigo_Encomenda = leitor_de_ParametroAGT(25)
            Vendar.Valor_adiantado = leitor_de_ParametroAGT(26)
            Vendar.DataUltimaModificacao = leitor_de_ParametroAGT(27)
            Vendar.Motivo_da_modificacao = leitor_de_ParametroAGT(28)
            Vendar.UsernameUltimaModificacao = leitor_de_ParametroAGT(29)
            Vendar.Codigo_de_barras = leitor_de_ParametroAGT(30)
            Vendar.segundo = leitor_de_ParametroAGT(31)
            Vendar.Tipo_de_documento = leitor_de_ParametroAGT(32)
            Vendar.Valor_Residual = leitor_de_ParametroAGT(33)
            Vendar.NifDoCliente = leitor_de_ParametroAGT(34)
            Vendar.TelefoneDoCliente = leitor_de_ParametroAGT(35)
            Vendar.NumeroDaFacturaAGT = leitor_de_ParametroAGT(36)
            Vendar.Data_de_entrega_da_mercadoria = leitor_de_ParametroAGT(37)
            Vendar.EnderecoDeCargaXML = leitor_de_ParametroAGT(38)
            Vendar.EnderecoDeDescargaXML = leitor_de_ParametroAGT(39)
            Vendar.MoradaDoClienteXML = leitor_de_ParametroAGT(40)
            Vendar.OrigemDoDocumento = leitor_de_ParametroAGT(41)
            Vendar.CodigoMoeda = leitor_de_ParametroAGT(42)
            Vendar.TaxaMoeda = leitor_de_ParametroAGT(43)
            Vendar.CodigoCAE = leitor_de_ParametroAGT(44)
            Vendar.EstadoDeRectificacao = UCase(leitor_de_ParametroAGT(45))
            Vendar.Foi_Rectificada = If(UCase(Vendar.EstadoDeRectificacao) = "T", True, False)
            Vendar.Valor_Troco = Vendar.Valor_Entregue - Vendar.Valor_Liquido
            Dim String_extenso As New NumeroPorExtenso
            Vendar.Valor_Liquido_Extenso = String_extenso.CONVERTER_PARA_EXTENSO_AOA(Vendar.Valor_Total_Com_imposto)
            Return Vendar
            Finally
                BaseDeDados.Close()
            End Try
        Else
            '---ESTE OBJECTO VAI SER ASSIGNADO QUANDO NAO EXISTIR VENDA POR ESTE CODIFO
            Dim venda_inesistente As New VendaProf555(String_de_conexao_local80)
            ' Only the connection string is set on this object; every other property keeps its
            ' type default or initializer.
            Return venda_inesistente

        End If
    End Function
    ''' <summary>
    ''' Does no database access and always returns a sale filled with fixed values, whatever code is
    ''' passed. Its Valor_Total_Com_imposto is 0 plus 2, that is 2, and the words text is built from
    ''' that number.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA_TESTE(ByVal Codigo_eNCOMENDA50 As String) As VendaProf555
        Dim DeuVenda As New VendaProf555(String_de_conexao_local80)
        '---ESTE OBJECTO VAI SER ASSIGNADO QUANDO NAO EXISTIR VENDA POR ESTE CODIFO
        Dim venda_inesistente_anualdo As New VendaProf555(String_de_conexao_local80)
        venda_inesistente_anualdo.Numero_venda = 1
        venda_inesistente_anualdo.Codigo_Venda = "0"
        venda_inesistente_anualdo.Codigo_Cliente = "0"
        venda_inesistente_anualdo.Nome_Cliente = "Cliente Teste"
        venda_inesistente_anualdo.Valor_Total_sem_imposto = 0
        venda_inesistente_anualdo.ValorTributavel = 0
        venda_inesistente_anualdo.DataVenda = Now.Date.Date
        venda_inesistente_anualdo.Prazo_em_dias = 1
        venda_inesistente_anualdo.Username = "0"
        venda_inesistente_anualdo.Valor_a_prazo = 2
        venda_inesistente_anualdo.Valor_a_caixa = 2
        venda_inesistente_anualdo.Valor_a_banco = 2
        venda_inesistente_anualdo.Valor_Desconto_Comercial = 2
        venda_inesistente_anualdo.Valor_Desconto_Financeiro = 2
        venda_inesistente_anualdo.AnoEconomico = Now.Year
        venda_inesistente_anualdo.Valor_Entregue = 2
        venda_inesistente_anualdo.Taxa_de_Juros = 2
        venda_inesistente_anualdo.Numero_de_prestacoes = 2
        ' The integer 0 converts implicitly to False here and for the two posting flags below.
        venda_inesistente_anualdo.Foi_Confirmada = 0
        venda_inesistente_anualdo.CMV = 2
        venda_inesistente_anualdo.Valor_Total_IVA = 2
        venda_inesistente_anualdo.Valor_Total_Com_imposto = venda_inesistente_anualdo.Valor_Total_sem_imposto + venda_inesistente_anualdo.Valor_Total_IVA
        venda_inesistente_anualdo.Hora_Venda = 2
        venda_inesistente_anualdo.Minuto_Venda = 2
        venda_inesistente_anualdo.Estado_do_documento = "N"
        venda_inesistente_anualdo.Lancado_na_tesouraria = 0
        venda_inesistente_anualdo.Lancado_na_Contabilidade = 0
        venda_inesistente_anualdo.Codigo_Encomenda = "0"
        venda_inesistente_anualdo.Valor_adiantado = 3
        venda_inesistente_anualdo.DataUltimaModificacao = Now.Date
        ' The number 3 assigned to these String properties converts to the text "3".
        venda_inesistente_anualdo.Motivo_da_modificacao = 3
        venda_inesistente_anualdo.UsernameUltimaModificacao = 3
        venda_inesistente_anualdo.Codigo_de_barras = "0"
        venda_inesistente_anualdo.segundo = 0
        venda_inesistente_anualdo.Tipo_de_documento = "EC"
        venda_inesistente_anualdo.Valor_Residual = 0
        venda_inesistente_anualdo.NifDoCliente = "999999999"
        venda_inesistente_anualdo.TelefoneDoCliente = "900000000"
        venda_inesistente_anualdo.NumeroDaFacturaAGT = "EC 2022/001"
        venda_inesistente_anualdo.Data_de_entrega_da_mercadoria = Now.Date
        venda_inesistente_anualdo.EnderecoDeCargaXML = "Vazio"
        venda_inesistente_anualdo.EnderecoDeDescargaXML = "Vazio"
        venda_inesistente_anualdo.MoradaDoClienteXML = "Vazio"
        venda_inesistente_anualdo.OrigemDoDocumento = "M"
        venda_inesistente_anualdo.CodigoMoeda = "AOA"
        venda_inesistente_anualdo.TaxaMoeda = 1
        venda_inesistente_anualdo.CodigoCAE = "0"
        venda_inesistente_anualdo.EstadoDeRectificacao = "N"
        venda_inesistente_anualdo.Foi_Rectificada = If(UCase(venda_inesistente_anualdo.EstadoDeRectificacao) = "T", True, False)
        venda_inesistente_anualdo.Valor_Troco = venda_inesistente_anualdo.Valor_Entregue - venda_inesistente_anualdo.Valor_Liquido

        Dim String_extenso As New NumeroPorExtenso
        venda_inesistente_anualdo.Valor_Liquido_Extenso = String_extenso.CONVERTER_PARA_EXTENSO_AOA(venda_inesistente_anualdo.Valor_Total_Com_imposto)
        Return venda_inesistente_anualdo

    End Function

    ''' <summary>
    ''' Returns every sale except the default one whose DataRegistoDiario falls in the range, with
    ''' both ends included. It builds one object per row using the same mapping as the other
    ''' loaders. With no matching rows it returns an empty list, not Nothing.
    ''' </summary>
    Public Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaProf555)
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim leitor_de_ParametroAGT As OleDb.OleDbDataReader
        Dim ADICIONAR As String
        Dim CAMPO_De_COMANDOSql_tb00_Parametros As String
        Dim Comando_Sql_tb00_Parametros As String
        Dim ListaSal As List(Of VendaProf555)
        Dim Vendar As VendaProf555

        Dim metade_comando_de_ADD_Colunas_1_string As String
        Dim metade_comando_de_ADD_Colunas_2_string As String
        Dim metade_comando_de_ADD_Colunas_3_string As String
        Dim metade_comando_de_ADD_Colunas_4_string As String
        Dim metade_comando_de_ADD_valores_1_string As String
        Dim metade_comando_de_ADD_valores_2_string As String
        Dim metade_comando_de_ADD_valores_3_string As String
        Dim metade_comando_de_ADD_valores_4_string As String
        Dim Parte_de_cima_da_condicao As String
        Dim parte_de_baixo_da_condicao As String

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        metade_comando_de_ADD_Colunas_1_string = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        metade_comando_de_ADD_Colunas_2_string = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        metade_comando_de_ADD_Colunas_3_string = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        metade_comando_de_ADD_Colunas_4_string = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        metade_comando_de_ADD_valores_1_string = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        metade_comando_de_ADD_valores_2_string = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        metade_comando_de_ADD_valores_3_string = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        metade_comando_de_ADD_valores_4_string = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC"

        ADICIONAR = metade_comando_de_ADD_Colunas_1_string & metade_comando_de_ADD_Colunas_2_string & metade_comando_de_ADD_Colunas_3_string & metade_comando_de_ADD_Colunas_4_string & metade_comando_de_ADD_valores_1_string & metade_comando_de_ADD_valores_2_string & metade_comando_de_ADD_valores_3_string & metade_comando_de_ADD_valores_4_string
        ' The bounds are inlined as the current culture's text for each Date and converted by
        ' CDATE in the database, as is the stored text, so both must parse the same way. Stored
        ' dates carry no time, so a sale on the 10th is included in a range ending on the 10th,
        ' whatever hour Data_Fim50 holds.
        CAMPO_De_COMANDOSql_tb00_Parametros = " WHERE CodigoVenda <> '0'" & " and " &
                                             "(CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))"

        Comando_Sql_tb00_Parametros = "SELECT " & ADICIONAR & " FROM tb03VendasMercadoriaProf" & CAMPO_De_COMANDOSql_tb00_Parametros & ""
        CampoParametro.CommandText = Comando_Sql_tb00_Parametros
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Try
        leitor_de_ParametroAGT = CampoParametro.ExecuteReader
        ListaSal = New List(Of VendaProf555)
        ' Each Read moves to the next row, and the loop ends when Read returns False. A row that
        ' fails conversion stops the whole listing with an exception.
        While leitor_de_ParametroAGT.Read = True
            Vendar = New VendaProf555(String_de_conexao_local80)
            Vendar.Numero_venda = 1
            Vendar.Codigo_Venda = leitor_de_ParametroAGT(0)
            Vendar.Codigo_Cliente = leitor_de_ParametroAGT(1)
            Vendar.Nome_Cliente = leitor_de_ParametroAGT(2)
            Vendar.Valor_Total_sem_imposto = leitor_de_ParametroAGT(3)
            Vendar.ValorTributavel = leitor_de_ParametroAGT(4)
            Vendar.DataVenda = leitor_de_ParametroAGT(5)
            Vendar.Prazo_em_dias = leitor_de_ParametroAGT(6)
            Vendar.Username = leitor_de_ParametroAGT(7)
            Vendar.Valor_a_prazo = leitor_de_ParametroAGT(8)
            Vendar.Valor_a_caixa = leitor_de_ParametroAGT(9)
            Vendar.Valor_a_banco = leitor_de_ParametroAGT(10)
            Vendar.Valor_Desconto_Comercial = leitor_de_ParametroAGT(11)
            Vendar.Valor_Desconto_Financeiro = leitor_de_ParametroAGT(12)
            Vendar.AnoEconomico = leitor_de_ParametroAGT(13)
            Vendar.Valor_Entregue = leitor_de_ParametroAGT(14)
            Vendar.Taxa_de_Juros = leitor_de_ParametroAGT(15)
            Vendar.Numero_de_prestacoes = leitor_de_ParametroAGT(16)
            Vendar.Foi_Confirmada = leitor_de_ParametroAGT(17)
            Vendar.CMV = leitor_de_ParametroAGT(18)
            Vendar.Valor_Total_IVA = leitor_de_ParametroAGT(19)
            Vendar.Valor_Total_Com_imposto = Vendar.Valor_Total_sem_imposto + Vendar.Valor_Total_IVA
            Vendar.Hora_Venda = leitor_de_ParametroAGT(20)
            Vendar.Minuto_Venda = leitor_de_ParametroAGT(21)
            Vendar.Estado_do_documento = leitor_de_ParametroAGT(22)
            Vendar.Lancado_na_tesouraria = leitor_de_ParametroAGT(23)
            Vendar.Lancado_na_Contabilidade = leitor_de_ParametroAGT(24)
            Vendar.Codigo_Encomenda = leitor_de_ParametroAGT(25)
            Vendar.Valor_adiantado = leitor_de_ParametroAGT(26)
            Vendar.DataUltimaModificacao = leitor_de_ParametroAGT(27)
            Vendar.Motivo_da_modificacao = leitor_de_ParametroAGT(28)
            Vendar.UsernameUltimaModificacao = leitor_de_ParametroAGT(29)
            Vendar.Codigo_de_barras = leitor_de_ParametroAGT(30)
            Vendar.segundo = leitor_de_ParametroAGT(31)
            Vendar.Tipo_de_documento = leitor_de_ParametroAGT(32)
            Vendar.Valor_Residual = leitor_de_ParametroAGT(33)
            Vendar.NifDoCliente = leitor_de_ParametroAGT(34)
            Vendar.TelefoneDoCliente = leitor_de_ParametroAGT(35)
            Vendar.NumeroDaFacturaAGT = leitor_de_ParametroAGT(36)
            Vendar.Data_de_entrega_da_mercadoria = leitor_de_ParametroAGT(37)
            Vendar.EnderecoDeCargaXML = leitor_de_ParametroAGT(38)
            Vendar.EnderecoDeDescargaXML = leitor_de_ParametroAGT(39)
            Vendar.MoradaDoClienteXML = leitor_de_ParametroAGT(40)
            Vendar.OrigemDoDocumento = leitor_de_ParametroAGT(41)
            Vendar.CodigoMoeda = leitor_de_ParametroAGT(42)
            Vendar.TaxaMoeda = leitor_de_ParametroAGT(43)
            Vendar.CodigoCAE = leitor_de_ParametroAGT(44)
            Vendar.EstadoDeRectificacao = UCase(leitor_de_ParametroAGT(45))
            Vendar.Foi_Rectificada = If(UCase(Vendar.EstadoDeRectificacao) = "T", True, False)
            Vendar.Valor_Troco = Vendar.Valor_Entregue - Vendar.Valor_Liquido
            ' A new converter is made for every row, so the words text for each sale is produced
            ' independently.
            Dim String_extenso As New NumeroPorExtenso
            Vendar.Valor_Liquido_Extenso = String_extenso.CONVERTER_PARA_EXTENSO_AOA(Vendar.Valor_Total_Com_imposto)
            ListaSal.Add(Vendar)
        End While
        Return ListaSal
        Finally
            BaseDeDados.Close()
        End Try
    End Function

    ''' <summary>
    ''' Gives the next number for a year as MAX(Numeracao) of that AnoEconomico plus 1, so 41 gives
    ''' 42. A year with no rows makes MAX return NULL, GetInt32 throws, the Catch sets 0 and the
    ''' result is 1. Any other read failure, such as a column that is not Int32, also ends in 1.
    ''' </summary>
    Public Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Integer) As Integer
        Dim String_de_Conexao As String
        Dim COMANDO As String
        Dim NumeroDaFacturaDesteAno As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametroAGT As New OleDbCommand
        Dim Existe_uma_Venda_Com_codigoCliente_Pendente As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()

        ' The year is inlined as a bare number; no parameter is bound.
        COMANDO = "SELECT MAX(Numeracao) FROM tb03VendasMercadoriaProf" & " " & "WHERE" & " " & "AnoEconomico = " & Ano_Economico50 & ""

        CampoParametroAGT.CommandText = COMANDO
        CampoParametroAGT.CommandType = CommandType.Text
        CampoParametroAGT.Connection = BaseDeDados
        Existe_uma_Venda_Com_codigoCliente_Pendente = CampoParametroAGT.ExecuteReader
        Existe_uma_Venda_Com_codigoCliente_Pendente.Read()
        Dim Resultado As Integer

        Try
            Resultado = Existe_uma_Venda_Com_codigoCliente_Pendente.GetInt32(0)

        Catch ex As Exception

            Resultado = 0

        End Try
        BaseDeDados.Close()
        Return Resultado + 1
    End Function
    ''' <summary>
    ''' Reads one text column of a sale, with its name pasted into the SQL. GetString needs a row
    ''' and a non-NULL string value, otherwise it throws, and the Finally closes the connection. The
    ''' insert fills all three XML address columns, so they hold text from the start.
    ''' </summary>
    Public Function BUSCAR_UM_ENDERECO_XML_DESTA_VENDA(ByVal NomeDoCampo50 As String, ByVal Codigo_Venda50 As String) As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_da_Tabela_Tbn01_Tributos_para_NC As OleDbDataReader

        Dim COMANDO_De_seleccao As String

        Dim Valor_resultante_do_EnderecoXML As String
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()

        COMANDO_De_seleccao = "SELECT " & NomeDoCampo50 & " FROM tb03VendasMercadoriaProf WHERE CodigoVenda = ?"

        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")
        Try
        Leitor_da_Tabela_Tbn01_Tributos_para_NC = CampoParametro.ExecuteReader

        Leitor_da_Tabela_Tbn01_Tributos_para_NC.Read()
        Valor_resultante_do_EnderecoXML = Leitor_da_Tabela_Tbn01_Tributos_para_NC.GetString(0)
        Return Valor_resultante_do_EnderecoXML
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the code of the first unconfirmed row in database order, which is the same selection
    ''' as BUSCAR_VENDA_QUE_ESTA_ABERTA but reads only CodigoVenda. With no open row, GetString
    ''' throws.
    ''' </summary>
    Public Function buscar_codigo_da_venda_aberta() As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_da_Tabela_Tbn01_Tributos_para_NC As OleDbDataReader
        Dim Codigo_da_venda_Que_acaba_de_ser_aberta As String


        Dim COMANDO_De_seleccao As String

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()

        COMANDO_De_seleccao = "SELECT CodigoVenda FROM tb03VendasMercadoriaProf WHERE Confirmada = False"

        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Try
        Leitor_da_Tabela_Tbn01_Tributos_para_NC = CampoParametro.ExecuteReader

        Leitor_da_Tabela_Tbn01_Tributos_para_NC.Read()
        Codigo_da_venda_Que_acaba_de_ser_aberta = Leitor_da_Tabela_Tbn01_Tributos_para_NC.GetString(0)
        Return Codigo_da_venda_Que_acaba_de_ser_aberta
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the EstadoDeRectificacaoPorNC column of the sale, upper-cased. GetString throws on NULL or when
    ''' the code is unknown.
    ''' </summary>
    Public Function buscar_estado_de_rectificacao_string(ByVal CodigoVenda50 As String) As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_da_Tabela_Tbn01_Tributos_para_NC As OleDbDataReader


        Dim COMANDO_De_seleccao As String

        Dim Valor_resultante As String
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()

        COMANDO_De_seleccao = "SELECT EstadoDeRectificacaoPorNC FROM tb03VendasMercadoriaProf WHERE CodigoVenda = ?"

        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", CodigoVenda50 & "")
        Try
        Leitor_da_Tabela_Tbn01_Tributos_para_NC = CampoParametro.ExecuteReader

        Leitor_da_Tabela_Tbn01_Tributos_para_NC.Read()
        Valor_resultante = UCase(Leitor_da_Tabela_Tbn01_Tributos_para_NC.GetString(0))
        Return Valor_resultante
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads ValorLiquidoEntregue as a Double and returns it as text, formatted by the current
    ''' culture during the implicit conversion. GetDouble throws unless the column holds a
    ''' double-precision value.
    ''' </summary>
    Public Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda50 As String) As String
        Dim String_de_Conexao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_da_Tabela_Tbn01_Tributos_para_NC As OleDbDataReader


        Dim COMANDO_De_seleccao As String

        Dim Valor_resultante_do_EnderecoXML As Double
        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()

        COMANDO_De_seleccao = "SELECT ValorLiquidoEntregue FROM tb03VendasMercadoriaProf WHERE CodigoVenda = ?"

        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Venda50 & "")
        Try
        Leitor_da_Tabela_Tbn01_Tributos_para_NC = CampoParametro.ExecuteReader

        Leitor_da_Tabela_Tbn01_Tributos_para_NC.Read()
        Valor_resultante_do_EnderecoXML = Leitor_da_Tabela_Tbn01_Tributos_para_NC.GetDouble(0)
        Return Valor_resultante_do_EnderecoXML
        Finally
            BaseDeDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Counts the rows of one till, confirmed or not, including the default sale if it was created
    ''' with this till code. COUNT always returns one row, so Read finds it and an unmatched till
    ''' yields 0.
    ''' </summary>
    Public Function QUANTAR_VENDAS_REALIZADAS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer
        Dim String_de_Conexao As String
        Dim COMANDO_De_seleccao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_de_Codigo_de_vendas_desta_caixa As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()

        COMANDO_De_seleccao = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoriaProf WHERE CodigoCaixa = ?"

        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_Caixa50 & "")
        Leitor_de_Codigo_de_vendas_desta_caixa = CampoParametro.ExecuteReader
        Dim Variavel_Return_Int As Integer
        Leitor_de_Codigo_de_vendas_desta_caixa.Read()
        Variavel_Return_Int = Leitor_de_Codigo_de_vendas_desta_caixa.GetInt32(0)

        BaseDeDados.Close()
        Return Variavel_Return_Int
    End Function


    ''' <summary>
    ''' Counts every row, including the default sale and unconfirmed placeholders.
    ''' EXISTE_VENDA_REALIZADA runs the same query and only compares the result with zero.
    ''' </summary>
    Public Function QUANTAR_VENDAS_EXISTEM() As Integer
        Dim String_de_Conexao As String
        Dim COMANDO_De_seleccao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_de_Codigo_de_vendas_desta_caixa As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        COMANDO_De_seleccao = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoriaProf"
        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Leitor_de_Codigo_de_vendas_desta_caixa = CampoParametro.ExecuteReader
        Dim Variavel_Return_Int As Integer
        Leitor_de_Codigo_de_vendas_desta_caixa.Read()
        Variavel_Return_Int = Leitor_de_Codigo_de_vendas_desta_caixa.GetInt32(0)

        BaseDeDados.Close()
        Return Variavel_Return_Int
    End Function

    ''' <summary>
    ''' True while any row has Confirmada False. The default sale counts until it is confirmed, and
    ''' every placeholder counts until it is confirmed or deleted.
    ''' </summary>
    Public Function EXISTE_UMA_VENDA_NAO_CONCLUIDA() As Boolean
        Dim String_de_Conexao As String
        Dim COMANDO_De_seleccao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_de_Codigo_de_vendas_desta_caixa As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        Dim Parte_de_cima_da_condicao As String
        Dim parte_de_baixo_da_condicao As String
        Parte_de_cima_da_condicao = " WHERE Confirmada = False"
        COMANDO_De_seleccao = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoriaProf" & Parte_de_cima_da_condicao & ""
        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Leitor_de_Codigo_de_vendas_desta_caixa = CampoParametro.ExecuteReader
        Dim Variavel_Return_Int As Integer
        Leitor_de_Codigo_de_vendas_desta_caixa.Read()
        Variavel_Return_Int = Leitor_de_Codigo_de_vendas_desta_caixa.GetInt32(0)

        BaseDeDados.Close()
        Return Variavel_Return_Int > 0
    End Function
    ''' <summary>
    ''' True when a row with code '0' exists, which is the row CHAMAR_VENDA_PADRAO inserts.
    ''' </summary>
    Public Function EXISTE_VENDA_PADRAO() As Boolean
        Dim String_de_Conexao As String
        Dim COMANDO_De_seleccao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_de_Codigo_de_vendas_desta_caixa As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        Dim Parte_de_cima_da_condicao As String
        Dim parte_de_baixo_da_condicao As String
        Parte_de_cima_da_condicao = " WHERE CodigoVenda = '0'"
        COMANDO_De_seleccao = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoriaProf" & Parte_de_cima_da_condicao & ""

        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Leitor_de_Codigo_de_vendas_desta_caixa = CampoParametro.ExecuteReader
        Dim Variavel_Return_Int As Integer
        Leitor_de_Codigo_de_vendas_desta_caixa.Read()
        Variavel_Return_Int = Leitor_de_Codigo_de_vendas_desta_caixa.GetInt32(0)

        BaseDeDados.Close()
        Return Variavel_Return_Int > 0
    End Function
    ''' <summary>
    ''' Counts the rows carrying the given order code. BUSCAR_UMA_VENDA_POR_CODIGO_DA_ENCOMENDA uses
    ''' it as a guard before its own SELECT.
    ''' </summary>
    Public Function EXISTE_UMA_VENDA_QUE_VEIO_DA_ENCOMENDA(ByVal Codigo_eNCOMENDA50 As String) As Boolean
        Dim String_de_Conexao As String
        Dim COMANDO_De_seleccao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_de_Codigo_de_vendas_desta_caixa As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        Dim Parte_de_cima_da_condicao As String
        Parte_de_cima_da_condicao = " WHERE CodigoEncomenda = ?"

        COMANDO_De_seleccao = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoriaProf" & Parte_de_cima_da_condicao & ""
        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        CampoParametro.Parameters.AddWithValue("?", Codigo_eNCOMENDA50 & "")
        Leitor_de_Codigo_de_vendas_desta_caixa = CampoParametro.ExecuteReader
        Dim Variavel_Return_Int As Integer
        Leitor_de_Codigo_de_vendas_desta_caixa.Read()
        Variavel_Return_Int = Leitor_de_Codigo_de_vendas_desta_caixa.GetInt32(0)

        BaseDeDados.Close()
        Return Variavel_Return_Int > 0
    End Function
    ''' <summary>
    ''' True as soon as the table has any row at all, including the default sale and unconfirmed
    ''' placeholders.
    ''' </summary>
    Public Function EXISTE_VENDA_REALIZADA() As Boolean
        Dim String_de_Conexao As String
        Dim COMANDO_De_seleccao As String
        Dim BaseDeDados As New OleDbConnection
        Dim CampoParametro As New OleDbCommand
        Dim Leitor_de_Codigo_de_vendas_desta_caixa As OleDbDataReader

        String_de_Conexao = String_de_conexao_local80
        BaseDeDados.ConnectionString = String_de_Conexao
        BaseDeDados.Open()
        COMANDO_De_seleccao = "SELECT COUNT(CodigoVenda) FROM tb03VendasMercadoriaProf"
        CampoParametro.CommandText = COMANDO_De_seleccao
        CampoParametro.CommandType = CommandType.Text
        CampoParametro.Connection = BaseDeDados
        Leitor_de_Codigo_de_vendas_desta_caixa = CampoParametro.ExecuteReader
        Dim Variavel_Return_Int As Integer
        Leitor_de_Codigo_de_vendas_desta_caixa.Read()
        Variavel_Return_Int = Leitor_de_Codigo_de_vendas_desta_caixa.GetInt32(0)

        BaseDeDados.Close()
        Return Variavel_Return_Int > 0
    End Function
    ''' <summary>
    ''' Returns DataRegistoDiario of the row with the lowest Numeracao, which may be the default
    ''' sale. The stored text converts implicitly to a Date, and an empty table makes the read throw
    ''' before the Finally closes the connection.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_PRIMEIRA_VENDA() As Date
        Dim BaseDeDados As New OleDbConnection
        Dim CampoContaOPrimeiro As New OleDbCommand
        Dim COMANDO_DE_SELECCAO_SQL As String
        Dim leitor_da_Data_da_Primeira_Venda As OleDb.OleDbDataReader
        Dim DataDaPrimeiraVenda As Date

        BaseDeDados.ConnectionString = String_de_conexao_local80
        BaseDeDados.Open()
        COMANDO_DE_SELECCAO_SQL = "SELECT DataRegistoDiario FROM tb03VendasMercadoriaProf ORDER BY Numeracao ASC"

        CampoContaOPrimeiro.CommandText = COMANDO_DE_SELECCAO_SQL
        CampoContaOPrimeiro.CommandType = CommandType.Text

        CampoContaOPrimeiro.Connection = BaseDeDados
        Try
        leitor_da_Data_da_Primeira_Venda = CampoContaOPrimeiro.ExecuteReader

        leitor_da_Data_da_Primeira_Venda.Read()
        DataDaPrimeiraVenda = leitor_da_Data_da_Primeira_Venda(0)
        Return DataDaPrimeiraVenda
        Finally
            BaseDeDados.Close()
        End Try

    End Function

End Class
