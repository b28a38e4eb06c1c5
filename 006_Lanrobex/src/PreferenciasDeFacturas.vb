''' <summary>
''' Holds the invoicing and sales preferences as plain properties and moves them between this object
''' and a preference store reached through ProcuradorDePreferencias, plus a default payment method
''' read through FormasDePagamentoBD. The constructor keeps a connection string that each method
''' passes to the helper objects it creates, so an instance must be built with that string before
''' any call. BUSCAR_TODAS reads every preference key into a new instance and returns it. The
''' ACTUALIZAR_ methods take their values as arguments, write them key by key, and report True only
''' when each write returned True. Reading and writing are separate paths: the update methods never
''' read these properties, and BUSCAR_TODAS never changes the instance it is called on.
''' </summary>
Public Class PreferenciasDeFacturas


    ''' <summary>
    ''' Document model names, each loaded by BUSCAR_TODAS from a DocModel_ key; MODELO_DE_CB and
    ''' MODELO_DE_AC_GERAL, further down, are both read from DocModel_Geral_AR, so after a load they
    ''' carry the value of that one key.
    ''' </summary>
    Public Property MODELO_DE_FT_MERCADORIA As String
    Public Property MODELO_DE_FR_MERCADORIA As String
    Public Property MODELO_DE_FT_SERVICO As String
    Public Property MODELO_DE_FR_SERVICO As String
    Public Property MODELO_DE_PP_MERCADORIA As String
    Public Property MODELO_DE_PP_SERVICO As String
    Public Property MODELO_DE_NE_MERCADORIA As String
    Public Property MODELO_DE_CB As String
    Public Property MODELO_DE_NC As String
    Public Property MODELO_DE_ND As String
    Public Property MODELO_DE_RC As String 'Recibos
    Public Property MODELO_DE_RE As String 'Recibos


    ''' <summary>
    ''' Sizes are kept as strings exactly as stored under the Tamanho keys; nothing in this class
    ''' parses, converts or validates them.
    ''' </summary>
    Public Property TAMANHO_FT_MERCADORIA As String
    Public Property TAMANHO_FR_MERCADORIA As String
    Public Property TAMANHO_FT_SERVICO As String
    Public Property TAMANHO_FR_SERVICO As String
    Public Property TAMANHO_DE_NE_MERCADORIA As String
    Public Property TAMANHO_PP_MERCADORIA As String
    Public Property TAMANHO_PP_SERVICO As String
    Public Property TAMANHO_NC As String
    Public Property TAMANHO_ND As String
    Public Property TAMANHO_RE As String
    Public Property TAMANHO_RC As String


    ''' <summary>
    ''' Loaded with the boolean reader from VENDA_UsarLeitorDeBarras and written back by
    ''' ACTUALIZAR_BOOLEANOS through its UsarBarCode50 argument.
    ''' </summary>
    Public Property PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS As Boolean
    ''' <summary>
    ''' The six copy counts come from the integer reader, and ACTUALIZAR_INTEIROS writes all six
    ''' back, one key per property.
    ''' </summary>
    Public Property FACTURA_NumeroDeCopias As Int32
    Public Property ENCOMENDA_NumeroDeCopias As Int32
    Public Property NOTADECOBRANCA_NumeroDeCopias As Int32
    Public Property PROFORMAA_NumeroDeCopias As Int32
    Public Property NCND_NumeroDeCopias As Int32
    Public Property RECIBO_NumeroDeCopias As Int32

    Public Property PRODUTO_NumeroProdutos_no_menu As Int32
    Public Property VENDA_Numero_de_Vendas_no_menu As Int32
    ''' <summary>
    ''' Read from VENDA_AlertaVencimentoProduto, a different key from VENDAS_AlertaDeVencimento
    ''' behind PRODUTO_dias_de_alerta_de_vencimento; ACTUALIZAR_INTEIROS writes only the second of
    ''' these keys.
    ''' </summary>
    Public Property TempoDeAlertaVencimentoProdutoEXPOEXPO As Int32
    Public Property PRODUTO_dias_de_alerta_de_vencimento As Int32
    Public Property PRODUTO_Nivel_de_categorias As Int32
    Public Property PRODUTO_Usar_limite_minimo As Boolean
    Public Property PRODUTO_UsarCodigoManual As Boolean
    Public Property PRODUTO_usar_limite_maximo As Boolean
    Public Property ENCO_permitir_desconto_no_inicio As Boolean
    Public Property ENCO_perimitir_desconto_no_final As Boolean

    ''' <summary>
    ''' These four flags are loaded and saved as booleans through the same typed reader and writer
    ''' as the PRODUTO_ and ENCO_ flags above.
    ''' </summary>
    Public Property Venda_Previsualizar_facturas As Boolean
    Public Property Venda_Previsualizar_facturinhas As Boolean
    Public Property Permitir_o_caixa_fazer_desconto_comercial As Boolean
    Public Property MostrarValorEmDolarNasFacturas As Boolean

    ''' <summary>
    ''' Free text read from VENDA_SimplicidadeDoMenu; its allowed values are not checked anywhere in
    ''' this class.
    ''' </summary>
    Public Property GERAL_SimplicidadeDoMenu As String

    Public Property LADO_DO_PAINEL_NA_TELA_DE_VENDAS As String
    Public Property TIPO_DE_TELA_DE_VENDA As String
    ''' <summary>
    ''' Unlike the other properties, filled from FormasDePagamentoBD rather than from a preference
    ''' key, and no method in this class writes it back.
    ''' </summary>
    Public Property FORMA_DE_PAGAMENTO_PADRAO As String

    Public Property MODELO_DE_GR_MERCADORIA As String
    Public Property MODELO_DE_GR_SERVICO As String
    Public Property MODELO_DE_NG_MERCADORIA As String
    Public Property MODELO_DE_NG_SERVICO As String
    Public Property MODELO_DE_AC_GERAL As String
    ''' <summary>
    ''' Set once by the constructor and passed to every ProcuradorDePreferencias and
    ''' FormasDePagamentoBD this class creates; being private, it is reachable only through these
    ''' methods.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' Only stores the connection string; the helper objects that use it are created inside each
    ''' method, so nothing else happens at construction.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Builds a second PreferenciasDeFacturas with the same connection string, fills it from the
    ''' store and returns it, leaving the instance it is called on untouched, so callers must use
    ''' the returned object. A single ProcuradorDePreferencias serves every read in this method.
    ''' </summary>
    Function BUSCAR_TODAS() As PreferenciasDeFacturas
        Dim Procurador As ProcuradorDePreferencias
        Procurador = New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim FPDB As FormasDePagamentoBD

        Dim PreferenciasDeFactura As PreferenciasDeFacturas
        PreferenciasDeFactura = New PreferenciasDeFacturas(String_de_conexao_local80)

        
        ' Each line pairs a property with a store key given as a string literal; the compiler
        ' cannot check these keys, so they must match the literals the ACTUALIZAR_ methods write.
        PreferenciasDeFactura.TAMANHO_FT_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFactura")
        PreferenciasDeFactura.TAMANHO_FR_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFacturaRecibo")
        PreferenciasDeFactura.TAMANHO_FT_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFacturaPS")
        PreferenciasDeFactura.TAMANHO_FR_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFacturaReciboPS")
        PreferenciasDeFactura.TAMANHO_DE_NE_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFacturaEncomenda")
        PreferenciasDeFactura.TAMANHO_PP_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoPP")
        PreferenciasDeFactura.TAMANHO_PP_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoPPPS")

        PreferenciasDeFactura.TAMANHO_NC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoNC")
        PreferenciasDeFactura.TAMANHO_ND = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoND")
        PreferenciasDeFactura.TAMANHO_RE = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoRE")
        PreferenciasDeFactura.TAMANHO_RC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoRC")

        ' Properties ending in _MERCADORIA read DocModel_Venda_ keys and those ending in _SERVICO
        ' read DocModel_Servico_ keys; ACTUALIZAR_TEXTO_CURTO writes the same keys.
        PreferenciasDeFactura.MODELO_DE_FT_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_FT")
        PreferenciasDeFactura.MODELO_DE_FT_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Servico_FT")
        PreferenciasDeFactura.MODELO_DE_FR_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_FR")
        PreferenciasDeFactura.MODELO_DE_FR_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Servico_FR")
        PreferenciasDeFactura.MODELO_DE_PP_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_PP")
        PreferenciasDeFactura.MODELO_DE_PP_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Servico_PP")

        PreferenciasDeFactura.MODELO_DE_NE_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_NE")
        PreferenciasDeFactura.MODELO_DE_NC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_NC")
        PreferenciasDeFactura.MODELO_DE_ND = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_ND")
        ' MODELO_DE_CB reads DocModel_Geral_AR, the same key that MODELO_DE_AC_GERAL reads near
        ' the end of this method.
        PreferenciasDeFactura.MODELO_DE_CB = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_AR")

        PreferenciasDeFactura.MODELO_DE_RE = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_RE")
        PreferenciasDeFactura.MODELO_DE_RC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_RC")


        PreferenciasDeFactura.LADO_DO_PAINEL_NA_TELA_DE_VENDAS = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela")
        ' Boolean and integer preferences go through their own typed readers, matching the typed
        ' writers that ACTUALIZAR_BOOLEANOS and ACTUALIZAR_INTEIROS use for the same keys.
        PreferenciasDeFactura.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLeitorDeBarras")
        ' Copy counts and menu sizes arrive as Int32 and this class applies no range check, so
        ' whatever the reader returns, zero or negative included, reaches callers unchanged.
        PreferenciasDeFactura.FACTURA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaFactura")
        PreferenciasDeFactura.ENCOMENDA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaEncomenda")
        PreferenciasDeFactura.NCND_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaNcNd")
        PreferenciasDeFactura.RECIBO_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDoRecibo")
        PreferenciasDeFactura.PROFORMAA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaProforma")
        PreferenciasDeFactura.NOTADECOBRANCA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaNotaCobranca")
        PreferenciasDeFactura.PRODUTO_NumeroProdutos_no_menu = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_QtdProdNoMenu")
        PreferenciasDeFactura.VENDA_Numero_de_Vendas_no_menu = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_QtdVendaNoMenu")
        PreferenciasDeFactura.TempoDeAlertaVencimentoProdutoEXPOEXPO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_AlertaVencimentoProduto")
        PreferenciasDeFactura.PRODUTO_dias_de_alerta_de_vencimento = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDAS_AlertaDeVencimento")
        PreferenciasDeFactura.PRODUTO_Nivel_de_categorias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NiveisDeCategorias")
        PreferenciasDeFactura.PRODUTO_Usar_limite_minimo = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLimiteMinimo")
        PreferenciasDeFactura.PRODUTO_UsarCodigoManual = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarCodigoManual")
        PreferenciasDeFactura.PRODUTO_usar_limite_maximo = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLimiteMaximo")
        PreferenciasDeFactura.ENCO_permitir_desconto_no_inicio = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ENCO_PermitirDescontoInicial")
        PreferenciasDeFactura.ENCO_perimitir_desconto_no_final = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ENCO_PermitirDescontoFinal")
        PreferenciasDeFactura.Venda_Previsualizar_facturas = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_PrevisualizarFactura")
        PreferenciasDeFactura.Venda_Previsualizar_facturinhas = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_PrevisualizarFacturinha")
        PreferenciasDeFactura.Permitir_o_caixa_fazer_desconto_comercial = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("OCaixaPodeFazerDescCom")
        PreferenciasDeFactura.MostrarValorEmDolarNasFacturas = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_MostrarValorEmDolar")


        PreferenciasDeFactura.GERAL_SimplicidadeDoMenu = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_SimplicidadeDoMenu")
        PreferenciasDeFactura.MODELO_DE_GR_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_GR")
        PreferenciasDeFactura.MODELO_DE_GR_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Servico_GR")
        PreferenciasDeFactura.MODELO_DE_NG_MERCADORIA = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_NG")
        PreferenciasDeFactura.MODELO_DE_NG_SERVICO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Servico_NG")
        ' Second read of DocModel_Geral_AR, so this value and MODELO_DE_CB come from one stored
        ' entry.
        PreferenciasDeFactura.MODELO_DE_AC_GERAL = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_AR")
        'AQUI PEGAMOS A FORMA DE PAGAMENTO NO BD.
        FPDB = New FormasDePagamentoBD(String_de_conexao_local80)
        ' The default payment method is fetched last with its own helper on the same connection
        ' string; it is the only value in the result not taken from a preference key.
        PreferenciasDeFactura.FORMA_DE_PAGAMENTO_PADRAO = FPDB.BUSCAR_NOME_DA_FORMA_PADRAO()
        Return PreferenciasDeFactura

    End Function
    ''' <summary>
    ''' Writes ten boolean preferences, one call per argument; the write order below differs from
    ''' the parameter order (UsarBarCode50 is the eighth parameter but the ninth write), so callers
    ''' go by the parameter list, not by the sequence of writes.
    ''' </summary>
    Function ACTUALIZAR_BOOLEANOS(ByVal LimMin50 As Boolean, ByVal LimMax50 As Boolean, EncoDecInic50 As Boolean, EncoDecFinal50 As Boolean, PrevisualizarFactura50 As Boolean, PrevisualizarFacturinhaa50 As Boolean, CxFazDesconto50 As Boolean, UsarBarCode50 As Boolean, IdManual50 As Boolean, MostrarValorEmDolar50 As Boolean) As Boolean
        Dim resultado_LimMin As Boolean
        Dim resultado_LimMax As Boolean
        Dim resultadoEncoDecInic As Boolean
        Dim resultadoEncoDecFinal As Boolean
        Dim resultadoPrevisualizarFactura As Boolean
        Dim resultadoPrevisualizarFacturinha As Boolean
        Dim resultadoCxFazDesconto As Boolean
        Dim resultadoUsarBarCode As Boolean
        Dim resultadoIdManual As Boolean
        Dim resultado_MostrarValorEmDolar As Boolean

        Dim resultado_Geral As Boolean
        Dim Procurador As ProcuradorDePreferencias
        ' A new ProcuradorDePreferencias, built from the stored connection string, performs all
        ' ten writes of this call.
        Procurador = New ProcuradorDePreferencias(String_de_conexao_local80)

        ' Every write runs unconditionally, so a failure on one key does not stop the later ones,
        ' and the store can end up with some values saved and others not.
        resultado_LimMin = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMinimo", LimMin50)
        resultado_LimMax = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMaximo", LimMax50)
        resultadoIdManual = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarCodigoManual", IdManual50)
        resultadoEncoDecInic = Procurador.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoInicial", EncoDecInic50)
        resultadoEncoDecFinal = Procurador.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoFinal", EncoDecFinal50)
        resultadoPrevisualizarFactura = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_PrevisualizarFactura", PrevisualizarFactura50)
        resultadoPrevisualizarFacturinha = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_PrevisualizarFacturinha", PrevisualizarFacturinhaa50)
        resultadoCxFazDesconto = Procurador.ACTUALIZAR_PREFERENCIA_booleana("OCaixaPodeFazerDescCom", CxFazDesconto50)
        resultadoUsarBarCode = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLeitorDeBarras", UsarBarCode50)
        resultado_MostrarValorEmDolar = Procurador.ACTUALIZAR_PREFERENCIA_booleana("PS_MostrarValorEmDolar", MostrarValorEmDolar50)

        ' And, not AndAlso, over values already computed: the result is True only when all ten
        ' writes returned True. Example: if only PS_MostrarValorEmDolar fails, the other nine keys
        ' have still been written and the method returns False.
        resultado_Geral = resultado_MostrarValorEmDolar And resultado_LimMin And resultado_LimMax And resultadoEncoDecInic And resultadoEncoDecFinal And resultadoPrevisualizarFactura And resultadoPrevisualizarFacturinha And resultadoCxFazDesconto And resultadoIdManual And resultadoUsarBarCode


        Return resultado_Geral

    End Function
    ''' <summary>
    ''' Writes ten integer preferences; VenMenu50 arrives as a String and is converted with CInt
    ''' just before its own write, while the other nine arguments are already Integers.
    ''' </summary>
    Function ACTUALIZAR_INTEIROS(ByVal CopiaFactura50 As Integer, CopiasEnco50 As Integer, CopiasNcNd50 As Integer, CopiasRecibo50 As Integer, CopiasProforma50 As Integer, CopiasCobranca50 As Integer, ByVal ProdMenu50 As Integer, ByVal VenMenu50 As String, Vencimento50 As Integer, NivelCatpro50 As Integer) As Boolean
        Dim resultado_Fact As Boolean
        Dim resultado_Vencimento As Boolean
        Dim resultadoEnco, resultadoNcNd, resultadoRecibo, resultadoProforma, resultadoCobranca As Boolean
        Dim resultado_NivelCatpro As Boolean
        Dim resultado_Geral As Boolean
        Dim resultado_prod As Boolean
        Dim resultado_vendas As Boolean
        Dim Procurador As ProcuradorDePreferencias
        Procurador = New ProcuradorDePreferencias(String_de_conexao_local80)
        ' The six copy-count writes come first, each under its own key, and each runs whatever the
        ' previous results were.
        resultado_Fact = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaFactura", CopiaFactura50)
        resultadoEnco = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaEncomenda", CopiasEnco50)
        resultadoNcNd = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaNcNd", CopiasNcNd50)
        resultadoRecibo = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDoRecibo", CopiasRecibo50)
        resultadoProforma = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaProforma", CopiasProforma50)
        resultadoCobranca = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaNotaCobranca", CopiasCobranca50)

        resultado_prod = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdProdNoMenu", ProdMenu50)
        ' CInt takes numeric text and rounds halves to the even integer, so "12" gives 12, "12.5"
        ' gives 12 and "13.5" gives 14; empty or non-numeric text throws InvalidCastException
        ' here, after the seven earlier writes have run, so this write and the two after it never
        ' happen.
        resultado_vendas = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdVendaNoMenu", CInt(VenMenu50))
        resultado_Vencimento = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDAS_AlertaDeVencimento", Vencimento50)

        resultado_NivelCatpro = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NiveisDeCategorias", NivelCatpro50)

        ' Same all-or-nothing summary as ACTUALIZAR_BOOLEANOS: one False among the ten results
        ' makes the method return False, though every other key was still written.
        resultado_Geral = resultado_Fact And resultado_prod And resultado_vendas And resultado_Vencimento And resultado_NivelCatpro And resultadoEnco And resultadoNcNd And resultadoRecibo And resultadoProforma And resultadoCobranca

        Return resultado_Geral

    End Function
    ''' <summary>
    ''' Writes the string preferences (sizes, document models, sales-screen panel side and menu
    ''' simplicity) from 29 positional String parameters; swapping two adjacent arguments still
    ''' compiles and stores the values under the wrong keys.
    ''' </summary>
    Function ACTUALIZAR_TEXTO_CURTO(ByVal TamanhoFact_Mercadoria50 As String, TamanhoFactRECIBO_Mercadoria50 As String, TamanhoFT_Servico50 As String, TamanhoFR_Servico50 As String, TamanhoFactEnco50 As String, TamanhoNC50 As String, TamanhoND50 As String, TamanhoRE50 As String, ModFT_MERC50 As String, ModFT_PS50 As String, ModFR_MERC50 As String, ModFR_PSC50 As String, ModRE50 As String, ModRC50 As String, NC50 As String, ND50 As String, NCB50 As String, ModENCO50 As String, TamanhoPP_MERC50 As String, TamanhoPP_PS50 As String, ModPP_MERC50 As String, ModPP_PS50 As String, Painel50 As String, SimplicidadeMenu50 As String, _
                                    ModeloGRVD50 As String, ModeloGRPS50 As String, ModeloNGVD50 As String, ModeloNGPS50 As String, ModeloAC50 As String) As Boolean

        Dim Procurador As ProcuradorDePreferencias
        Procurador = New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim resultadoTamanhoEnco As Boolean
        Dim resultadoTamanhoNC, resultadoTamanhoND As Boolean
        Dim resultado_Fact_Mercadoria, resultadoTamanhoRECIBO_Mercadoria, resultado_Fact_Servico, resultado_FR_Servico, resultado_RE, resultado_RC As Boolean
        Dim resultado_TamanhoRE, resultado_TamanhoRC As Boolean
        Dim resultado_ModFT_Mercador, resultado_ModFT_Servico, resultado_ModFr_Mercador, resultado_ModFr_Servico, resultado_ModRE50, resultado_ModRC50, resulta_Modelo_de_nc, resultado_Modelo_de_nd, reulstado_Modelo_de_cb, resultado_ModEnco As Boolean
        Dim resultad_Modelo_de_pp_mercadoria, resultad_Modelo_de_pp_servico As Boolean
        Dim resultado_TamanhoPP_MERC, resultado_TamanhoPP_PS As Boolean

        Dim resultado As Boolean
        Dim resulta_Modelo_Venda_GR, resultado_Modelo_Servico_GR, resultado_Modelo_Venda_NG, resultado_Modelo_Servico_NG, resultado_Modelo_Geral_AC As Boolean

        Dim resultado_lado_do_painel, resultado_simplicidade_menu As Boolean

        ' Each write is attempted in sequence with no early exit; the individual results are only
        ' combined at the end.
        resultadoTamanhoEnco = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFacturaEncomenda", TamanhoFactEnco50)
        resultadoTamanhoNC = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoNC", TamanhoNC50)

        resultado_Fact_Mercadoria = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFactura", TamanhoFact_Mercadoria50)
        resultadoTamanhoRECIBO_Mercadoria = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFacturaRecibo", TamanhoFactRECIBO_Mercadoria50)
        resultado_Fact_Servico = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFacturaPS", TamanhoFT_Servico50)
        resultado_FR_Servico = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFacturaReciboPS", TamanhoFR_Servico50)
        resultado_TamanhoPP_MERC = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoPP", TamanhoPP_MERC50)
        resultado_TamanhoPP_PS = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoPPPS", TamanhoPP_PS50)
        resultado_ModFT_Mercador = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FT", ModFT_MERC50)
        resultado_ModFT_Servico = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Servico_FT", ModFT_PS50)
        resultado_ModFr_Mercador = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FR", ModFR_MERC50)
        resultado_ModFr_Servico = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Servico_FR", ModFR_PSC50)
        resultad_Modelo_de_pp_mercadoria = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_PP", ModPP_MERC50)
        resultad_Modelo_de_pp_servico = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Servico_PP", ModPP_PS50)
        resultadoTamanhoND = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoND", TamanhoND50)
        resultado_TamanhoRE = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoRE", TamanhoRE50)
        resultado_TamanhoRC = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoRC", TamanhoRE50)
        resultado_ModRE50 = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RE", ModRE50)
        resultado_ModRC50 = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RC", ModRC50)
        resulta_Modelo_de_nc = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_NC", NC50)
        resultado_Modelo_de_nd = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_ND", ND50)
        ' DocModel_Geral_AR is written here with NCB50 and again further down with ModeloAC50, so
        ' the later call decides the last value the store receives, and with it what BUSCAR_TODAS
        ' loads into both MODELO_DE_CB and MODELO_DE_AC_GERAL.
        reulstado_Modelo_de_cb = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_AR", NCB50)
        resultado_ModEnco = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_NE", ModENCO50)
        resulta_Modelo_Venda_GR = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_GR", ModeloGRVD50)
        resultado_Modelo_Servico_GR = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Servico_GR", ModeloGRPS50)
        resultado_Modelo_Venda_NG = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_NG", ModeloNGVD50)
        resultado_Modelo_Servico_NG = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Servico_NG", ModeloNGPS50)
        ' Second write to DocModel_Geral_AR, made after the one carrying NCB50.
        resultado_Modelo_Geral_AC = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_AR", ModeloAC50)

        ' The two sales-screen settings are stored as plain strings with no check on their
        ' content.
        resultado_lado_do_painel = Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela", Painel50)
        resultado_simplicidade_menu = Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_SimplicidadeDoMenu", SimplicidadeMenu50)

        ' All thirty write results joined with And: True only if every one succeeded, and a single
        ' False still leaves the other twenty-nine writes in place.
        resultado = resultado_Fact_Mercadoria And resultadoTamanhoRECIBO_Mercadoria And resultado_Fact_Servico And resultado_FR_Servico And reulstado_Modelo_de_cb And resulta_Modelo_de_nc And resultado_Modelo_de_nd And resultad_Modelo_de_pp_mercadoria And resultad_Modelo_de_pp_servico And resultadoTamanhoEnco And resultadoTamanhoNC And resultadoTamanhoND And resultado_TamanhoRE And resultado_TamanhoRC And _
                    resultado_ModFT_Mercador And resultado_ModFT_Servico And resultado_ModFr_Mercador And resultado_ModFr_Servico And resultado_ModRE50 And resultado_ModRC50 And resultado_ModEnco And resultado_lado_do_painel And resultado_simplicidade_menu And resultado_TamanhoPP_MERC And resultado_TamanhoPP_PS And _
                    resulta_Modelo_Venda_GR And resultado_Modelo_Servico_GR And resultado_Modelo_Venda_NG And resultado_Modelo_Servico_NG And resultado_Modelo_Geral_AC
        Return resultado

    End Function


    ''' <summary>
    ''' Touches no store and always returns True; it writes no property or preference key.
    ''' </summary>
    Function ACTUALIZAR_TEXTO_LONGO() As Boolean
        Dim resultado_text_longo As Boolean
        resultado_text_longo = True
        Return resultado_text_longo
    End Function
End Class
