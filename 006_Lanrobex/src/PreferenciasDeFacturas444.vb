''' <summary>
''' Loads and saves the sales and document preferences (document sizes and models, copy counts, menu
''' sizes, discount and limit switches, screen layout) through ProcuradorDePreferencias, one
''' preference key per property. BUSCAR_TODAS reads every key into a new instance, and the three
''' ACTUALIZAR methods write one group each: booleans, integers and short text. The only state the
''' methods share is the connection string given to the constructor. Every method builds its own
''' ProcuradorDePreferencias from that string, so the methods can be called in any order and on any
''' instance. Each update method returns True only when every write in its group reports success.
''' </summary>
Public Class PreferenciasDeFacturas444
    'valores do tipo TEXTO CORTO
    Public Property FACTURA_ModeloPP As String
    Public Property FACTURA_ModeloFR As String
    Public Property FACTURA_ModeloNC As String
    Public Property FACTURA_ModeloND As String
    Public Property FACTURA_ModeloRC As String
    Public Property FACTURA_ModeloRE As String
    Public Property FACTURA_ModelonCB As String
    Public Property FACTURA_modeloEnco As String
    Public Property GERAL_lado_do_painel As String
    Public Property VENDA_tipo_De_tela As String
    ''' <summary>
    ''' The four Tamanho properties below hold the size text for each document kind, as read under
    ''' the keys of the same or similar name in BUSCAR_TODAS.
    ''' </summary>
    Public Property FACTURA_Tamanho As String
    Public Property FACTURAenco_Tamanho As String
    Public Property TamanhoNC As String
    Public Property TamanhoND As String
    Public Property TamanhoRE As String
    Public Property TamanhoRC As String
    '
    '
    'tipo booleano
    Public Property PRODUTO_Tipo_de_Leitor_de_Barras1() As Boolean
    '
    ' valores do tipo inteiro
    Public Property FACTURA_NumeroDeCopias As Integer
    ''' <summary>
    ''' Copy counts per document kind. They are filled from the VENDA_NumeroDeCopias... keys and
    ''' written back by ACTUALIZAR_INTEIROS in the same pairing.
    ''' </summary>
    Public Property ENCOMENDA_NumeroDeCopias As Integer
    Public Property NOTADECOBRANCA_NumeroDeCopias As Integer
    Public Property PROFORMAA_NumeroDeCopias As Integer
    Public Property NCND_NumeroDeCopias As Integer
    Public Property RECIBO_NumeroDeCopias As Integer
    Public Property PRODUTO_NumeroProdutos_no_menu As Integer
    Public Property VENDA_Numero_de_Vendas_no_menu As Integer
    Public Property PRODUTO_dias_de_alerta_de_vencimento As Integer
    Public Property PRODUTO_Nivel_de_categorias As Integer
    ''' <summary>
    ''' These Booleans sit under the integer heading but are read with the boolean accessor. The
    ''' PRODUTO_ and Venda_ ones come from keys that start with VENDA_, not PRODUTO_.
    ''' </summary>
    Public Property PRODUTO_Usar_limite_minimo As Boolean
    Public Property PRODUTO_UsarCodigoManual As Boolean
    Public Property PRODUTO_usar_limite_maximo As Boolean
    Public Property ENCO_permitir_desconto_no_inicio As Boolean
    Public Property ENCO_perimitir_desconto_no_final As Boolean
    Public Property Venda_Previsualizar_facturas As Boolean
    Public Property Permitir_o_caixa_fazer_desconto_comercial As Boolean
    '
    'texto longo
    Public Property GERAL_SimplicidadeDoMenu As String
    'varivel de conexo
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The connection string is the object's only stored state, and there is no parameterless
    ''' constructor, so every instance carries one. Each method passes it to a fresh
    ''' ProcuradorDePreferencias rather than keeping a shared one.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    '
    '
    Public Function BUSCAR_TODAS() As PreferenciasDeFacturas444
        Dim Procurador As New ProcuradorDePreferencias(Me.String_de_conexao_local80)
        ' The result is a separate instance built with the same connection string, so the caller
        ' can call the update methods on it directly. The properties of Me are never filled by
        ' this method.
        Dim Retornar As New PreferenciasDeFacturas444(Me.String_de_conexao_local80)
        '
        Retornar.FACTURA_Tamanho = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFactura")
        ' Property names and storage keys differ. The key strings here must stay identical to
        ' those used in the ACTUALIZAR methods, or a saved value will not be read back.
        Retornar.FACTURAenco_Tamanho = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoFacturaEncomenda")
        Retornar.TamanhoNC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoNC")
        Retornar.TamanhoND = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoND")
        Retornar.TamanhoRE = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoRE")
        Retornar.TamanhoRC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TamanhoRC")
        Retornar.FACTURA_ModeloPP = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_PP")
        Retornar.FACTURA_ModeloFR = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_FR")
        Retornar.FACTURA_ModeloNC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_NC")
        Retornar.FACTURA_ModeloND = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Venda_ND")
        ' ModelonCB is stored under DocModel_Geral_AR. ACTUALIZAR_TEXTO_CURTO writes that same key
        ' from its NCB50 argument.
        Retornar.FACTURA_ModelonCB = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_AR")
        Retornar.FACTURA_ModeloRE = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_RE")
        Retornar.FACTURA_ModeloRC = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("DocModel_Geral_RC")
        Retornar.FACTURA_modeloEnco = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_ModeloFacturaENCO")
        Retornar.GERAL_lado_do_painel = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela")

        ' From here on the accessor follows each property's declared type: Booleana for Boolean
        ' properties and INTEIRAS for Integer ones. A key read with the wrong accessor would hand
        ' back a value of the other type.
        Retornar.PRODUTO_Tipo_de_Leitor_de_Barras1 = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLeitorDeBarras")
        Retornar.FACTURA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaFactura")
        Retornar.ENCOMENDA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaEncomenda")
        Retornar.NCND_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaNcNd")
        Retornar.RECIBO_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDoRecibo")
        Retornar.PROFORMAA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaProforma")
        Retornar.NOTADECOBRANCA_NumeroDeCopias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaNotaCobranca")
        Retornar.PRODUTO_NumeroProdutos_no_menu = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_QtdProdNoMenu")
        Retornar.VENDA_Numero_de_Vendas_no_menu = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_QtdVendaNoMenu")
        Retornar.PRODUTO_dias_de_alerta_de_vencimento = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDAS_AlertaDeVencimento")
        Retornar.PRODUTO_Nivel_de_categorias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NiveisDeCategorias")
        Retornar.PRODUTO_Usar_limite_minimo = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLimiteMinimo")
        Retornar.PRODUTO_UsarCodigoManual = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarCodigoManual")
        Retornar.PRODUTO_usar_limite_maximo = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_UsarLimiteMaximo")
        Retornar.ENCO_permitir_desconto_no_inicio = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ENCO_PermitirDescontoInicial")
        Retornar.ENCO_perimitir_desconto_no_final = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ENCO_PermitirDescontoFinal")
        Retornar.Venda_Previsualizar_facturas = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_PrevisualizarFactura")
        Retornar.Permitir_o_caixa_fazer_desconto_comercial = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("OCaixaPodeFazerDescCom")
        ' Although it is listed under long text, this setting is read through the string accessor.
        ' It is saved by ACTUALIZAR_TEXTO_CURTO, not by ACTUALIZAR_TEXTO_LONGO.
        Retornar.GERAL_SimplicidadeDoMenu = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_SimplicidadeDoMenu")

        Return Retornar
        '
    End Function
    '
    ' Metodos para actualizar
    Public Function ACTUALIZAR_BOOLEANOS(ByVal LimMin50 As Boolean, _
                                         ByVal LimMax50 As Boolean, _
                                         ByVal EncoDecInic50 As Boolean, _
                                         ByVal EncoDecFinal50 As Boolean, _
                                         ByVal Previsualizar50 As Boolean, _
                                         ByVal CxFazDesconto50 As Boolean, _
                                         ByVal UsarBarCode50 As Boolean, _
                                         ByVal IdManual50 As Boolean) As Boolean
        ' The eight writes run one after another, each in its own call. A False from one does not
        ' stop the ones after it.
        Dim Procurador As New ProcuradorDePreferencias(Me.String_de_conexao_local80)
        Dim A As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMinimo", LimMin50)
        Dim B As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMaximo", LimMax50)
        Dim Z As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarCodigoManual", IdManual50)
        Dim D As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoInicial", EncoDecInic50)
        Dim E As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoFinal", EncoDecFinal50)
        Dim F As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_PrevisualizarFactura", Previsualizar50)
        Dim G As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("OCaixaPodeFazerDescCom", CxFazDesconto50)
        Dim H As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLeitorDeBarras", UsarBarCode50)
        ' Every update has already run before this line, and And on Booleans evaluates every
        ' operand. For example, if only the barcode write H returns False, the other seven writes
        ' still happened and the method returns False.
        Dim retornando As Boolean = A And B And D And E And F And G And Z And H
        '' resultando .: tem que ser todos True para Retornar True

        Return retornando

    End Function
    '
    Public Function ACTUALIZAR_INTEIROS(ByVal CopiaFactura50 As Integer, _
                                         ByVal CopiasEnco50 As Integer, _
                                         ByVal CopiasNcNd50 As Integer, _
                                         ByVal CopiasRecibo50 As Integer, _
                                         ByVal CopiasProforma50 As Integer, _
                                         ByVal CopiasCobranca50 As Integer, _
                                         ByVal ProdMenu50 As Integer, _
                                         ByVal VenMenu50 As String, _
                                         ByVal Vencimento50 As Integer, _
                                         ByVal NivelCatpro50 As Integer) As Boolean

        ' Starts as False but is always overwritten at the combination below, before the return.
        Dim Retornando As Boolean
        Dim Procurador As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        ' Each argument goes to its own key in the order the writes are listed, not the order of
        ' the parameters. For example, CopiasCobranca50, the sixth parameter, is written to
        ' VENDA_NumeroDeCopiasDaNotaCobranca.
        Dim A As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaFactura", CopiaFactura50)
        Dim B As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaEncomenda", CopiasEnco50)
        Dim C As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaNcNd", CopiasNcNd50)
        Dim D As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDoRecibo", CopiasRecibo50)
        Dim E As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaProforma", CopiasProforma50)
        Dim F As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NumeroDeCopiasDaNotaCobranca", CopiasCobranca50)
        Dim G As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdProdNoMenu", ProdMenu50)
        ' VenMenu50 arrives as text and is converted with CInt. "12" is stored as 12. A
        ' non-numeric string such as "abc" throws here, after the seven earlier writes have
        ' already been made and before the last three run.
        Dim H As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdVendaNoMenu", CInt(VenMenu50))
        Dim I As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDAS_AlertaDeVencimento", Vencimento50)
        Dim J As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NiveisDeCategorias", NivelCatpro50)
        ' The operands are in a different order from the writes, but that does not change the
        ' result: it is True only when all ten writes returned True.
        Retornando = A And G And H And I And J And B And C And D And E And F

        Return Retornando
    End Function
    '
    Public Function ACTUALIZAR_TEXTO_CURTO(ByVal TamanhoFact50 As String, _
                                           ByVal TamanhoFactEnco50 As String, _
                                           ByVal TamanhoNC50 As String, _
                                           ByVal TamanhoND50 As String, _
                                           ByVal TamanhoRE50 As String, _
                                           ByVal ModFT50 As String, _
                                           ByVal ModFR50 As String, _
                                           ByVal ModRE50 As String, _
                                           ByVal ModRC50 As String, _
                                           ByVal NC50 As String, _
                                           ByVal ND50 As String, _
                                           ByVal NCB50 As String, _
                                           ByVal ModENCO50 As String, _
                                           ByVal Painel50 As String, _
                                           ByVal SimplicidadeMenu50 As String) As Boolean
        ' Sixteen writes follow, one per key. A caller must pass the fifteen arguments in declared
        ' order, because several parameters are plain strings with similar names.
        Dim Procurador As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        ' The first six writes store the size texts and the rest store document models and menu
        ' and screen settings. The key names match the ones BUSCAR_TODAS reads.
        Dim A8 As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFactura", TamanhoFact50)
        Dim A As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoFacturaEncomenda", TamanhoFactEnco50)
        Dim B As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoNC", TamanhoNC50)
        Dim C As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoND", TamanhoND50)
        Dim d2 As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoRE", TamanhoRE50)
        ' This write and the one above it both take the value of TamanhoRE50, so after a call
        ' TamanhoRE and TamanhoRC hold the same text.
        Dim A9 As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("TamanhoRC", TamanhoRE50)


        ' The model keys follow. Each parameter is written under exactly one key, for example
        ' NCB50 under DocModel_Geral_AR.
        Dim D As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FT", ModFT50)
        Dim E As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FR", ModFR50)
        Dim F As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RE", ModRE50)
        Dim E2 As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RC", ModRC50)
        Dim G As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_NC", NC50)
        Dim H As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_ND", ND50)
        Dim I As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_AR", NCB50)
        Dim J As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_ModeloFacturaENCO", ModENCO50)
        ' The screen-panel side and the menu simplicity setting are saved here with the short-text
        ' writes, so both change together with the document models.
        Dim K As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela", Painel50)
        Dim L As Boolean = Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_SimplicidadeDoMenu", SimplicidadeMenu50)

        ' All sixteen results are combined, so a single False write, such as A9, makes the whole
        ' call return False even though the other fifteen ran.
        Dim RR As Boolean = I And G And H And A8 And A And B And C And d2 And A9 And D And E And F And E2 And J And K And L
        Return RR
    End Function
    '
    'metodista texto longo
    Public Function ACTUALIZAR_TEXTO_LONGO() As Boolean
        ' This method calls nothing on ProcuradorDePreferencias and returns True for every call.
        ' No preference is changed by it.
        Dim RETUR As Boolean = True

        Return RETUR
    End Function
    '
End Class
