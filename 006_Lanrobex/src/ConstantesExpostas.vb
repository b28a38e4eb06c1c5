' Loads and saves screen-level settings covering sales options, credit limit, due periods, client
' contact interval, panel theme, guarantee and footer texts, mission and vision, and notification
' switches. BUSCAR_VARIAVEIS_DE_ECRA reads each key from ProcuradorDePreferencias into a fresh
' instance. ACTUALIZAR_VARIAVEIS_DE_ECRA writes the same keys back, apart from mission and vision,
' which ACTUALIZAR_VARIAVEIS_DE_MAPA_ESTRATEGICO writes. The key strings pair the reads with the
' writes, so a key renamed on one side only stops that value from round-tripping. Every call opens
' its preference helper from the connection string stored at construction.
Imports System
Imports System.Data.OleDb
Public Class ConstantesExpostas
    Public M1_Comentar_Produtos_no_cadastro As Boolean
    Public M1_Metodo_de_Custeio_Padrão As String
    Public Onservacao_de_proformidade As String
    Public Limite_De_credito_da_empresa As Double
    Public ModoDeUsoDoJALNEVAN As String
    Public Tempo_de_Vencimendo_da_factura As Integer
    Public Tempo_de_Vencimendo_da_Proforma As Integer
    Public Tempo_ContactoAoCliente As Integer
    Public ModeloDoPainel As String
    Public Impor_limite_de_credito As Boolean
    Public Gerir_troco_na_tela_de_venda As Boolean
    Public MostrarLogo_nafactura_pequena As Boolean
    Public Property NotaDeGarantia As String
    Public Property ComentarioRodapeFactura As String
    ''' <summary>
    ''' Set only in the constructor, and copied into the instance that BUSCAR_VARIAVEIS_DE_ECRA
    ''' returns, so that instance can also save.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Property MissaoDaEmpresa As String
    Public Property VisaoDaEmpresa As String
    'NOTIFICACOES
    Public NotificacoesVENDAS As Boolean
    Public NotificacoesRH As Boolean
    Public NotificacoesGERAL As Boolean

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Calling this on an instance does not fill that instance; callers must use the returned
    ''' object.
    ''' </summary>
    Public Function BUSCAR_VARIAVEIS_DE_ECRA() As ConstantesExpostas
        'ESTA FUNCAO SERVE Para buscar as variaveis de venda
        Dim _ProcuradorDePreferencias As New ProcuradorDePreferencias(String_de_conexao_local80)

        ' The new object shares this instance's connection string, so it can be saved straight
        ' back through ACTUALIZAR_VARIAVEIS_DE_ECRA.
        Dim Objecto As New ConstantesExpostas(String_de_conexao_local80)
        With Objecto

            .M1_Comentar_Produtos_no_cadastro = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_MostrarComentarioDeProduto")
            .M1_Metodo_de_Custeio_Padrão = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_MetCusteioPadrao")
            .Onservacao_de_proformidade = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("GERAL_ObsDeFacturaProforma")
            ' Read as a Double to match the ACTUALIZAR_PREFERENCIA_double write of the same key.
            .Limite_De_credito_da_empresa = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("LimiteDeCreditoDaEP")
            .ModoDeUsoDoJALNEVAN = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("GERAL_ModoDeUsoDoJALNEVAN")
            .Tempo_de_Vencimendo_da_factura = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("GERAL_TempoDeVencimentoDaFactura")
            .Tempo_de_Vencimendo_da_Proforma = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("GERAL_TempoDeVencimentoDaProforma")
            .Tempo_ContactoAoCliente = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("MarketingIntervaloDeContactoAoCliente")
            .ModeloDoPainel = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("TemaModeloDoPainelDeControlo")
            ' Long texts are read through the _OBJECTO lookup, and the result is converted
            ' implicitly to String. They are written through ACTUALIZAR_PREFERENCIA_STRING_BIG, so
            ' any new long-text setting should use the same pair.
            .MissaoDaEmpresa = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("EpNossaMissao")
            .VisaoDaEmpresa = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("EpNossaVisao")

            ' Guarantee note and invoice footer use the same long-text pairing as mission and
            ' vision.
            .NotaDeGarantia = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("GERAL_NotaDeGarantiaGeral")
            .ComentarioRodapeFactura = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("GERAL_NotaDeRodapeNaFactura1")


            .Impor_limite_de_credito = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_ImporLimCredito")
            .MostrarLogo_nafactura_pequena = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GRL_MostrarLogoFacturaPequena")

            .Gerir_troco_na_tela_de_venda = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GRL_GerirTrocoNaTelaDeVenda")
            'Notificacoes
            .NotificacoesVENDAS = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("Geral_NotificacoesDeVenda")
            .NotificacoesRH = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("Geral_NotificacoesDeRH")
            .NotificacoesGERAL = _ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("Geral_NotificacoesGerais")
        End With

        Return Objecto
    End Function

    ''' <summary>
    ''' Takes 17 values and writes each to the key that BUSCAR_VARIAVEIS_DE_ECRA reads for the
    ''' matching field. The writes run one after another with no early exit, so a failed write
    ''' leaves the earlier and later ones in place. The return value is True only if all 17 succeed.
    ''' </summary>
    Public Function ACTUALIZAR_VARIAVEIS_DE_ECRA(ByVal Mostrar_Comentario_No_produto50 As Boolean,
                                        ByVal Met_Custeio_Padrao50 As String, ByVal Obs_de_proforma50 As String,
                                         ByVal Limite_Credito_EP50 As Double, ByVal Modo_de_Uso50 As String,
                                         ByVal Tempo_de_VencimentoFactura50 As Integer, ByVal Tempo_de_VencimentoPP50 As Integer,
                                         ByVal TextoGarantia50 As Object, ByVal NotaRodape50_1 As Object,
                                         ByVal Lim_Credito50 As Boolean, ByVal MostrarLogo50 As Boolean, ByVal GerirTrocos50 As Boolean,
                                         ByVal ModeloPainel50 As String, ByVal NotificaVendas50 As Boolean, ByVal NotificaRH50 As Boolean,
                                         ByVal NotificaGeral50 As Boolean, ByVal TempoContacto50 As Integer) As Boolean
        Dim _ProcuradorDePreferencias As New ProcuradorDePreferencias(String_de_conexao_local80)

        Dim resultado1, resultado2, resultado3, resultado4, resultado5 As Boolean
        Dim resultado6, resultado7, resultado8, resultado9, resultado10 As Boolean
        Dim resultado11, Resultado12, resultado13 As Boolean
        Dim resultado14, resultado15, resultado16, resultado17 As Boolean
        Dim resultado_geral As Boolean
        resultado1 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("VENDA_MostrarComentarioDeProduto", Mostrar_Comentario_No_produto50)
        resultado2 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("VENDA_MetCusteioPadrao", Met_Custeio_Padrao50)
        resultado3 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("GERAL_ObsDeFacturaProforma", Obs_de_proforma50)
        ' Written with the double writer, so the stored value keeps its fraction, for example
        ' 1500.75.
        resultado4 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_double("LimiteDeCreditoDaEP", Limite_Credito_EP50)
        ' ConstantesDoBrisalor writes this same key, so the last screen saved decides the stored
        ' mode.
        resultado5 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("GERAL_ModoDeUsoDoJALNEVAN", Modo_de_Uso50)
        ' Due periods and the contact interval go through the integer writer, matching the
        ' INTEIRAS reads in BUSCAR_VARIAVEIS_DE_ECRA.
        resultado6 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("GERAL_TempoDeVencimentoDaFactura", Tempo_de_VencimentoFactura50)
        resultado7 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("GERAL_TempoDeVencimentoDaProforma", Tempo_de_VencimentoPP50)
        resultado13 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("MarketingIntervaloDeContactoAoCliente", TempoContacto50)
        ' The guarantee and footer texts arrive as Object and are passed unchanged to the
        ' long-text writer.
        resultado8 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING_BIG("GERAL_NotaDeGarantiaGeral", TextoGarantia50)
        resultado9 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING_BIG("GERAL_NotaDeRodapeNaFactura1", NotaRodape50_1)
        resultado10 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("TemaModeloDoPainelDeControlo", ModeloPainel50)

        resultado11 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("GERAL_ImporLimCredito", Lim_Credito50)
        Resultado12 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("GRL_MostrarLogoFacturaPequena", MostrarLogo50)
        resultado14 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("GRL_GerirTrocoNaTelaDeVenda", GerirTrocos50)
        'NOTIFICACOES
        resultado15 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("Geral_NotificacoesDeVenda", NotificaVendas50)
        resultado16 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("Geral_NotificacoesDeRH", NotificaRH50)
        resultado17 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("Geral_NotificacoesGerais", NotificaGeral50)

        ' Includes every result from resultado1 to resultado17, so a single False makes the whole
        ' save report failure.
        resultado_geral = resultado9 And resultado8 And resultado1 And resultado2 And resultado3 And resultado4 And resultado5 And resultado6 And resultado7 And _
                resultado11 And Resultado12 And resultado14 And resultado10 And resultado15 And resultado16 And resultado17 And resultado13

        Return resultado_geral
    End Function


    ''' <summary>
    ''' Kept separate from the screen save, so mission and vision are written only when this method
    ''' is called. It returns True only if both long-text writes succeed.
    ''' </summary>
    Public Function ACTUALIZAR_VARIAVEIS_DE_MAPA_ESTRATEGICO(ByVal Missao50 As String, ByVal Visao50 As String) As Boolean

        Dim _ProcuradorDePreferencias As New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim resultado1, resultado2, resultado_geral As Boolean

        resultado1 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING_BIG("EpNossaMissao", Missao50)
        resultado2 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING_BIG("EpNossaVisao", Visao50)

        resultado_geral = resultado1 And resultado2

        Return resultado_geral
    End Function


End Class
