''' <summary>
''' Holds the sales and document settings as one flat object and moves them between that object and
''' a ProcuradorDePreferencias, using fixed preference key names. An instance is built with a
''' connection string that is kept privately and handed to a new ProcuradorDePreferencias in every
''' method, so all reads and writes go through the same connection string. BUSCAR_TODAS reads every
''' key into a fresh instance and returns it. The three update methods take plain values, write each
''' one under its key and report success as a single Boolean. The update methods neither read nor
''' change the properties of the instance they run on, so a caller that wants the stored state after
''' saving must call BUSCAR_TODAS again.
''' </summary>
Public Class PreferenciasDeFacturas555

    ''' <summary>
    ''' Document model names, filled by BUSCAR_TODAS from the DocModel_* keys and from
    ''' VENDA_ModeloFacturaENCO. FACTURA_ModelonCB comes from DocModel_Geral_AR, and the RE and RC
    ''' models come from the DocModel_Geral keys rather than the DocModel_Venda ones.
    ''' </summary>
    Property FACTURA_ModeloPP As String
    Property FACTURA_ModeloFR As String
    Property FACTURA_ModeloNC As String
    Property FACTURA_ModeloND As String
    Property FACTURA_ModeloRC As String
    Property FACTURA_ModeloRE As String
    Property FACTURA_ModelonCB As String
    Property FACTURA_modeloEnco As String
    ''' <summary>
    ''' Read from VENDA_LadoDoPaineldaTela and written back through the Painel50 argument of
    ''' ACTUALIZAR_TEXTO_CURTO. Key names differ from property names throughout, so trace a setting
    ''' by its key string.
    ''' </summary>
    Property GERAL_lado_do_painel As String
    Property VENDA_tipo_De_tela As String
    ''' <summary>
    ''' Size settings are read from TamanhoFactura, TamanhoFacturaEncomenda, TamanhoNC, TamanhoND,
    ''' TamanhoRE and TamanhoRC. They are kept as strings, and no parsing or range check is done in
    ''' this class.
    ''' </summary>
    Property FACTURA_Tamanho As String
    Property FACTURAenco_Tamanho As String
    Property TamanhoNC As String
    Property TamanhoND As String
    Property TamanhoRE As String
    Property TamanhoRC As String
    ''' <summary>
    ''' Boolean read from VENDA_UsarLeitorDeBarras and written through the UsarBarCode50 argument of
    ''' ACTUALIZAR_BOOLEANOS.
    ''' </summary>
    Property PRODUTO_Tipo_de_Leitor_de_Barras1 As Boolean
    ''' <summary>
    ''' Copy counts are read with the integer lookup, and a single key, VENDA_NumeroDeCopiasDaNcNd,
    ''' backs NCND_NumeroDeCopias. No lower bound is enforced here, so zero or negative values pass
    ''' through as stored.
    ''' </summary>
    Property FACTURA_NumeroDeCopias As Integer
    Property ENCOMENDA_NumeroDeCopias As Integer
    Property NOTADECOBRANCA_NumeroDeCopias As Integer
    Property PROFORMAA_NumeroDeCopias As Integer
    Property NCND_NumeroDeCopias As Integer
    Property RECIBO_NumeroDeCopias As Integer
    ''' <summary>
    ''' PRODUTO_dias_de_alerta_de_vencimento uses the key VENDAS_AlertaDeVencimento, with the plural
    ''' prefix, while its neighbours use VENDA_ keys.
    ''' </summary>
    Property PRODUTO_NumeroProdutos_no_menu As Integer
    Property VENDA_Numero_de_Vendas_no_menu As Integer
    Property PRODUTO_dias_de_alerta_de_vencimento As Integer
    Property PRODUTO_Nivel_de_categorias As Integer
    ''' <summary>
    ''' Boolean switches are read with the Boolean lookup and saved together by
    ''' ACTUALIZAR_BOOLEANOS, which must be given all of them at once.
    ''' </summary>
    Property PRODUTO_Usar_limite_minimo As Boolean
    Property PRODUTO_UsarCodigoManual As Boolean
    Property PRODUTO_usar_limite_maximo As Boolean
    Property ENCO_permitir_desconto_no_inicio As Boolean
    Property ENCO_perimitir_desconto_no_final As Boolean
    Property Venda_Previsualizar_facturas As Boolean
    Property Permitir_o_caixa_fazer_desconto_comercial As Boolean


    ''' <summary>
    ''' String read from and written to VENDA_SimplicidadeDoMenu. ACTUALIZAR_TEXTO_CURTO saves it
    ''' along with the model and size settings.
    ''' </summary>
    Property GERAL_SimplicidadeDoMenu As String
    ''' <summary>
    ''' Set only by the constructor and never exposed. Every method passes it to its own new
    ''' ProcuradorDePreferencias, and BUSCAR_TODAS copies it into the instance it returns, so that
    ''' instance can also read and save.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' No check is made on the argument; an empty or Nothing value is stored as given.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns a new, fully loaded instance rather than filling Me, so calling it leaves the
    ''' current object's properties untouched and the caller must use the returned object. Each
    ''' property gets exactly one lookup, using the string, integer or Boolean lookup that matches
    ''' the property type. Whatever the lookup returns for a key is stored unchanged.
    ''' </summary>
    Function BUSCAR_TODAS() As PreferenciasDeFacturas555

        ' One ProcuradorDePreferencias serves all lookups in this call.
        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim PREFERENCIAS_DE_FACTURAS As New PreferenciasDeFacturas555(String_de_conexao_local80)

        PREFERENCIAS_DE_FACTURAS.FACTURA_Tamanho = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFactura")
        PREFERENCIAS_DE_FACTURAS.FACTURAenco_Tamanho = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFacturaEncomenda")
        PREFERENCIAS_DE_FACTURAS.TamanhoNC = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoNC")
        PREFERENCIAS_DE_FACTURAS.TamanhoND = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoND")
        PREFERENCIAS_DE_FACTURAS.TamanhoRE = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoRE")
        PREFERENCIAS_DE_FACTURAS.TamanhoRC = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoRC")

        PREFERENCIAS_DE_FACTURAS.FACTURA_ModeloPP = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_PP")
        PREFERENCIAS_DE_FACTURAS.FACTURA_ModeloFR = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_FR")
        PREFERENCIAS_DE_FACTURAS.FACTURA_ModeloNC = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_NC")
        PREFERENCIAS_DE_FACTURAS.FACTURA_ModeloND = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_ND")
        PREFERENCIAS_DE_FACTURAS.FACTURA_ModelonCB = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_AR")
        PREFERENCIAS_DE_FACTURAS.FACTURA_ModeloRE = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_RE")
        PREFERENCIAS_DE_FACTURAS.FACTURA_ModeloRC = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_RC")

        PREFERENCIAS_DE_FACTURAS.FACTURA_modeloEnco = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_ModeloFacturaENCO")
        PREFERENCIAS_DE_FACTURAS.GERAL_lado_do_painel = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela")
        PREFERENCIAS_DE_FACTURAS.PRODUTO_Tipo_de_Leitor_de_Barras1 = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLeitorDeBarras")
        ' These keys must stay identical to the ones written in ACTUALIZAR_INTEIROS, or saved
        ' values will not be read back into these properties.
        PREFERENCIAS_DE_FACTURAS.FACTURA_NumeroDeCopias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaFactura")
        PREFERENCIAS_DE_FACTURAS.ENCOMENDA_NumeroDeCopias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaEncomenda")
        PREFERENCIAS_DE_FACTURAS.NCND_NumeroDeCopias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaNcNd")
        PREFERENCIAS_DE_FACTURAS.RECIBO_NumeroDeCopias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDoRecibo")
        PREFERENCIAS_DE_FACTURAS.PROFORMAA_NumeroDeCopias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaProforma")
        PREFERENCIAS_DE_FACTURAS.NOTADECOBRANCA_NumeroDeCopias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaNotaCobranca")


        PREFERENCIAS_DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_QtdProdNoMenu")
        PREFERENCIAS_DE_FACTURAS.VENDA_Numero_de_Vendas_no_menu = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_QtdVendaNoMenu")
        PREFERENCIAS_DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDAS_AlertaDeVencimento")
        PREFERENCIAS_DE_FACTURAS.PRODUTO_Nivel_de_categorias = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NiveisDeCategorias")

        ' These keys match those written by ACTUALIZAR_BOOLEANOS, together with
        ' VENDA_UsarLeitorDeBarras read above.
        PREFERENCIAS_DE_FACTURAS.PRODUTO_Usar_limite_minimo = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLimiteMinimo")
        PREFERENCIAS_DE_FACTURAS.PRODUTO_UsarCodigoManual = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarCodigoManual")
        PREFERENCIAS_DE_FACTURAS.PRODUTO_usar_limite_maximo = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLimiteMaximo")

        PREFERENCIAS_DE_FACTURAS.ENCO_permitir_desconto_no_inicio = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ENCO_PermitirDescontoInicial")
        PREFERENCIAS_DE_FACTURAS.ENCO_perimitir_desconto_no_final = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ENCO_PermitirDescontoFinal")
        PREFERENCIAS_DE_FACTURAS.Venda_Previsualizar_facturas = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_PrevisualizarFactura")
        PREFERENCIAS_DE_FACTURAS.Permitir_o_caixa_fazer_desconto_comercial = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("OCaixaPodeFazerDescCom")
        PREFERENCIAS_DE_FACTURAS.GERAL_SimplicidadeDoMenu = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_SimplicidadeDoMenu")
        ' The caller gets a separate object. Later edits to its properties are not stored until
        ' those values are passed to one of the ACTUALIZAR methods.
        Return PREFERENCIAS_DE_FACTURAS

    End Function

    'Funcao que recebe todos as valores dos booleanos da pagina
    'E actualiza  
    Function ACTUALIZAR_BOOLEANOS(LimMin50 As Boolean, LimMax50 As Boolean, EncoDecInic50 As Boolean, EncoDecFinal50 As Boolean, _
                                  Previsualizar50 As Boolean, CxFazDesconto50 As Boolean, UsarBarCode50 As Boolean, IdManual50 As Boolean) As Boolean

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(String_de_conexao_local80)
        ' Every write is made in this order before any result is checked, so a failure on one key
        ' does not stop the later keys from being written.
        Dim ComUsarLimiteMinimo50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMinimo", LimMin50)
        Dim ComUsarLimiteMaximo50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMaximo", LimMax50)
        Dim UsarCodigoManual445 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarCodigoManual", IdManual50)
        Dim ENCOPermitirDescontoInicial50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoInicial", EncoDecInic50)
        Dim ENCOPermitirDescontoFinal50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoFinal", EncoDecFinal50)
        Dim VENDAPrevisualizarFactura50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_PrevisualizarFactura", Previsualizar50)
        Dim OCaixaPodeFazerDescCom50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("OCaixaPodeFazerDescCom", CxFazDesconto50)
        Dim VENDAUsarLeitorDeBarras50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLeitorDeBarras", UsarBarCode50)

        ' True only when all eight writes reported True. For example, if only
        ' VENDA_PrevisualizarFactura returns False, the other seven keys have already been
        ' written, yet the method returns False, nothing here undoes them, and the caller cannot
        ' tell which key failed.
        Dim resultado As Boolean = ComUsarLimiteMinimo50 And ComUsarLimiteMaximo50 And ENCOPermitirDescontoInicial50 And ENCOPermitirDescontoFinal50 And _
        VENDAPrevisualizarFactura50 And OCaixaPodeFazerDescCom50 And UsarCodigoManual445 And VENDAUsarLeitorDeBarras50

        Return resultado

    End Function

    Function ACTUALIZAR_INTEIROS(CopiaFactura50 As Integer, CopiasEnco50 As Integer, CopiasNcNd50 As Integer, CopiasRecibo50 As Integer, _
                                 CopiasProforma50 As Integer, CopiasCobranca50 As Integer, _
                                 ProdMenu50 As Integer, VenMenu50 As String, _
                                 Vencimento50 As Integer, NivelCatpro50 As Integer) As Boolean

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(String_de_conexao_local80)
        ' Follows the same pattern as ACTUALIZAR_BOOLEANOS: each integer setting is written under
        ' its key in order, and every call runs regardless of earlier results.
        Dim VENDANumeroDeCopiasDaFactura50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaFactura", CopiaFactura50)
        Dim VENDANumeroDeCopiasDaEncomenda50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaEncomenda", CopiasEnco50)
        Dim VENDANumeroDeCopiasDaNcNd50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaNcNd", CopiasNcNd50)
        Dim VENDANumeroDeCopiasDoRecibo50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDoRecibo", CopiasRecibo50)
        Dim VENDANumeroDeCopiasDaProforma50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaProforma", CopiasProforma50)
        Dim VENDANumeroDeCopiasDaNotaCobranca50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaNotaCobranca", CopiasCobranca50)
        Dim VENDAQtdProdNoMenu50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdProdNoMenu", ProdMenu50)
        Dim VENDAQtdVendaNoMenu50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdVendaNoMenu", VenMenu50)
        Dim VENDASAlertaDeVencimento50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDAS_AlertaDeVencimento", Vencimento50)
        Dim VENDANiveisDeCategorias50 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NiveisDeCategorias", NivelCatpro50)

        ' All ten results are combined with And, so one False makes the whole call False even
        ' though the other values were written. For example, a failed write of
        ' VENDA_NiveisDeCategorias still leaves the other nine values saved.
        Dim resultado As Boolean = VENDANumeroDeCopiasDaFactura50 And VENDAQtdProdNoMenu50 And VENDAQtdVendaNoMenu50 And VENDASAlertaDeVencimento50 And VENDANiveisDeCategorias50 _
        And VENDANumeroDeCopiasDaEncomenda50 And VENDANumeroDeCopiasDaNcNd50 And VENDANumeroDeCopiasDoRecibo50 And VENDANumeroDeCopiasDaProforma50 And VENDANumeroDeCopiasDaNotaCobranca50
        Return resultado

    End Function

    ''' <summary>
    ''' Writes the text settings for sizes, document models, panel side and menu style, each under
    ''' its own key in the order listed. Returns True only if every write returned True.
    ''' </summary>
    Function ACTUALIZAR_TEXTO_CURTO(TamanhoFact50 As String, TamanhoFactEnco50 As String, TamanhoNC50 As String, TamanhoND50 As String, _
                                    TamanhoRE50 As String, ModFT50 As String, ModFR50 As String, ModRE50 As String, ModRC50 As String, _
                                    NC50 As String, ND50 As String, NCB50 As String, ModENCO50 As String, Painel50 As String, SimplicidadeMenu50 As String) As Boolean

        ' One ProcuradorDePreferencias handles every write in this call.
        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(String_de_conexao_local80)

        Dim TamanhoFactura As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFactura", TamanhoFact50)
        Dim TamanhoFacturaEncomenda As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFacturaEncomenda", TamanhoFactEnco50)
        Dim TamanhoNCr As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("TamanhoNC", TamanhoNC50)
        Dim TamanhoND0 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("TamanhoND", TamanhoND50)
        Dim TamanhoRE0 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("TamanhoRE", TamanhoRE50)
        Dim TamanhoRc0 As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("TamanhoRC", TamanhoRE50)
        Dim DocModelVendaFT As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FT", ModFT50)
        Dim DocModelVendaFR As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FR", ModFR50)
        Dim DocModelVendaRE As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RE", ModRE50)
        Dim DocModelVendaRC As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RC", ModRC50)
        Dim DocModelVendaNC As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_NC", NC50)
        Dim DocModelVendaND As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_ND", ND50)
        Dim VendaNCB As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_AR", NCB50)
        Dim VENDAModeloFacturaENCO As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_ModeloFacturaENCO", ModENCO50)
        Dim VENDALadoDoPaineldaTela As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela", Painel50)
        Dim VENDA_SimplicidadeDoMenu As Boolean = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_SimplicidadeDoMenu", SimplicidadeMenu50)

        ' Any single False, such as a failed VENDA_LadoDoPaineldaTela write, makes the method
        ' return False while the keys written before and after it remain written.
        Dim resultado = VendaNCB And DocModelVendaNC And DocModelVendaND And TamanhoFactura And TamanhoFacturaEncomenda And TamanhoNCr And TamanhoND0 And TamanhoRE0 _
        And TamanhoRc0 And DocModelVendaFT And DocModelVendaFR And DocModelVendaRE And DocModelVendaRC And VENDAModeloFacturaENCO And VENDALadoDoPaineldaTela _
        And VENDA_SimplicidadeDoMenu
        Return resultado
    End Function

    Function ACTUALIZAR_TEXTO_LONGO() As Boolean
        Return True
    End Function

End Class
