''' <summary>
''' Holds the invoice settings for the PS area and moves them to and from stored preferences, each
''' addressed by a text key through ProcuradorDePreferencias. BUSCAR_PREFERENCIAS_da_factura builds
''' a fresh object filled from those keys, and ACTUALIZAR_PREFERENCIA_DA_FACTURA writes six of them
''' back and reports whether every write succeeded. Both rely on the connection string given to the
''' constructor, which is passed on to each helper and to the returned object.
''' </summary>
Public Class PreferenciasDePS

    Public Property FACTURA_Numero_De_Copias As Integer
    Public Property Usar_modo_simplificado As Boolean

    Public Property PS_Toda_Ps_Tem_Preco_Estatico As Boolean
    Public Property PS_AddDestalhesDeTalhados As Boolean

    Public Property Prefixo_Factura_proforma As String
    Public Property Prefixo_Factura_Normal As String
    Public Property OrientacaoDaFolha As String

    Public Property Area_de_Actuacao As String
    Public Property NomeDaProforma As String
    '------------------------------------------------
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Keeps the connection string that every preference lookup or write from this instance uses.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns a new PreferenciasDePS rather than filling this one, so the caller's instance is
    ''' left unchanged; the new object gets the same connection string so it can call these methods
    ''' too.
    ''' </summary>
    Public Function BUSCAR_PREFERENCIAS_da_factura() As PreferenciasDePS
        '----------------------------------------
        Dim Preferencias = New ProcuradorDePreferencias(String_de_conexao_local80)
        '-------------------------------------------
        Dim Preferencia_Nova = New PreferenciasDePS(String_de_conexao_local80)

        Dim NOME_DA_PROFORMA_DePS As String = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PS_TamanhoDaFactura")
        Dim MODELO_DA_Factura As String = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PS_ModeloDaFactura")
        Dim mostrar_valor_EM_DOLARES As Boolean = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_MostrarValorEmDolar")
        Dim MOSTRAR_PO_EXTENSO As Boolean = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_MostrarValorPorExtenso")
        Dim USAR_BAR_CODE As Boolean = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_UsarBarCode")

        Dim USAR_MODO_SIMPLIFICADO As Boolean = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_UsarModoSimplificado")
        ' The copy count is read as an integer preference and stored on the result further down,
        ' together with the simplified-mode flag.
        Dim NUMEROS_DE_COPIAS As Integer = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("PS_NumeroDeCopias")


        ' Key names here must match the ones used by ACTUALIZAR_PREFERENCIA_DA_FACTURA, or a saved
        ' value will not be read back; for example the flag saved under
        ' AddDescricaoAoAddServicoNoCexto lands in PS_AddDestalhesDeTalhados.
        Preferencia_Nova.PS_Toda_Ps_Tem_Preco_Estatico = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_CadaServicoTemPrecoEstatico")
        Preferencia_Nova.PS_AddDestalhesDeTalhados = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AddDescricaoAoAddServicoNoCexto")
        Preferencia_Nova.OrientacaoDaFolha = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PS_FacturaOrientacao")
        Preferencia_Nova.Area_de_Actuacao = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PS_AreaActuacao")
        Preferencia_Nova.NomeDaProforma = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("NomeDaProformaDePS")
        Preferencia_Nova.Prefixo_Factura_Normal = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PS_PrefixoFacturaNormal")
        Preferencia_Nova.Prefixo_Factura_proforma = Preferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PS_PrefixoFacturaProforma")

        Preferencia_Nova.FACTURA_Numero_De_Copias = NUMEROS_DE_COPIAS
        Preferencia_Nova.Usar_modo_simplificado = USAR_MODO_SIMPLIFICADO
        '------------------------------------------------------------
        BUSCAR_PREFERENCIAS_da_factura = Preferencia_Nova
    End Function

    ''' <summary>
    ''' Writes only the six settings in its parameters; copy count, simplified mode and sheet
    ''' orientation are not written here. Each write is its own statement, so all six are attempted
    ''' even when an earlier one fails.
    ''' </summary>
    Public Function ACTUALIZAR_PREFERENCIA_DA_FACTURA(ByVal Cada_servico_tem_Preco_Estarico50 As Boolean, ByVal Pref_Fact_Normal50 As String,
                                                          ByVal Pref_Fact_Proforma50 As String, ByVal Area_Actuacao50 As String, ByVal NomeDaProformaPS50 As String, ByVal AddDetalheDetalhado80 As Boolean) As Boolean
        Dim procurador As New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim actualizar_prefer6encia_actua_act = procurador.ACTUALIZAR_PREFERENCIA_STRING("PS_AreaActuacao", Area_Actuacao50)
        Dim actualizar_preferencia_nome_da_proforma_ = procurador.ACTUALIZAR_PREFERENCIA_STRING("NomeDaProformaDePS", NomeDaProformaPS50)

        Dim atualizar_preferencia_cada_servico_tem_preco_estatiso = procurador.ACTUALIZAR_PREFERENCIA_booleana("PS_CadaServicoTemPrecoEstatico", Cada_servico_tem_Preco_Estarico50)
        Dim DETALHAR_SERVICO = procurador.ACTUALIZAR_PREFERENCIA_booleana("AddDescricaoAoAddServicoNoCexto", AddDetalheDetalhado80)

        Dim Actualizar_preferencia_prefio_fact_normal = procurador.ACTUALIZAR_PREFERENCIA_STRING("PS_PrefixoFacturaNormal", Pref_Fact_Normal50)
        Dim Actualizar_preferencia_prefio_fact_proforma = procurador.ACTUALIZAR_PREFERENCIA_STRING("PS_PrefixoFacturaProforma", Pref_Fact_Proforma50)
        '----------------------

        Dim DADOS_GUADADOS As Boolean = atualizar_preferencia_cada_servico_tem_preco_estatiso And
                                       Actualizar_preferencia_prefio_fact_normal And
                                       Actualizar_preferencia_prefio_fact_proforma And
                                       actualizar_prefer6encia_actua_act And
                                       actualizar_preferencia_nome_da_proforma_ And
                                       DETALHAR_SERVICO
        ' The result is True only when all six writes returned True; if just the proforma prefix
        ' write returns False, the other five values are still saved and the method returns False.
        ACTUALIZAR_PREFERENCIA_DA_FACTURA = DADOS_GUADADOS
    End Function
End Class
