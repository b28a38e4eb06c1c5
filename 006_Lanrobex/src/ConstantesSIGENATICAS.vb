''' <summary>
''' Holds program-wide settings kept in a preference store reached through the connection string.
''' BUSCAR_VARIAVEIS_DO_PROGRAMADOR reads them by key through ProcuradorDePreferencias into a new
''' instance. ACTUALIZAR_PARTE1 and ACTUALIZAR_PARTE2 each write one group of settings back under
''' the same keys. Each write method returns True only when every individual write reports success.
''' Each value type has its own reader and writer: text, Boolean, integer, and a _BIG/_OBJECTO pair
''' for large values.
''' </summary>
Public Class ConstantesSIGENATICAS

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Starts at 60 and the loader sets 60 again. Neither write method stores it.
    ''' </summary>
    Public Tempo_do_Trial As Integer = 60

    Public SIGE_Estamos_em_teste As Boolean

    Public NifDoCompradorEhoDoConsumidorFinal As Boolean
    Public MostrarCodigoMotivoIsencao As Boolean
    Public UsarSerieManual As Boolean
    Public UsarSerieIntegrada As Boolean
    Public CambiarFacturaTempoReal As Boolean
    Public SIGE_NumeroCertificadoAGT As String
    ''' <summary>
    ''' These fields are untyped and therefore Object. They are loaded with the _OBJECTO reader and
    ''' written by ACTUALIZAR_PARTE1 with the _STRING_BIG writer.
    ''' </summary>
    Public Chave_privadaXML
    Public Chave_publicaXML


    Public SIGE_NomeApp As String
    Public SIGE_Versao_do_APP As String
    Public CaminhoServidor As String

    Public SIGE_InfoRodapeSIGE As String
    Public SIGE_InfoRodapeAGT As String

    Public SIGE_Lema As String
    Public SIGE_Versao_da_chave As String

    Public SIGE_NomeDaEmpresa As String
    Public SIGE_NIF_da_empresa As String
    Public SIGE_EmailDaEmpresa As String
    Public SIGE_TelefoneDaEmpresa As String
    Public SIGE_AnoDeValidacao As Integer
    Public SIGE_EnderecoDaEmpresa As String
    ''' <summary>
    ''' Also Object, loaded and written under JALNEVAN_InfoBancaria in the same way as the XML
    ''' fields.
    ''' </summary>
    Public SIGE_InformacaoBancaria

    Public SIGE_TituloDaMessageBoxPadrao As String
    Public SIGE_TituloDaMessageBoxValidacao As String

    Public SIGE_Modulo_padrao As String

    Public NIF_ConsumidorFinalFacturas As String
    Public NIF_ConsumidorFinalSAFT As String

    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Returns a new instance filled from the store and leaves Me unchanged. Each key is read with
    ''' the reader for its type, for example _Booleana for JALNEVAN_WeAreTesting.
    ''' </summary>
    Public Function BUSCAR_VARIAVEIS_DO_PROGRAMADOR() As ConstantesSIGENATICAS
        Dim CP As New ProcuradorDePreferencias(String_de_conexao_local80)

        Dim Q As New ConstantesSIGENATICAS(String_de_conexao_local80)
        Q.Tempo_do_Trial = 60

        Q.SIGE_Versao_da_chave = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_VersaoDaChave")
        Q.SIGE_NomeDaEmpresa = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_NomeEmpresaProdutora")
        Q.SIGE_NIF_da_empresa = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_Nif")
        Q.SIGE_EmailDaEmpresa = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_Email")
        Q.SIGE_TelefoneDaEmpresa = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_Tel")
        Q.SIGE_EnderecoDaEmpresa = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_EnderecoEp")
        Q.SIGE_InformacaoBancaria = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("JALNEVAN_InfoBancaria")

        ' ACTUALIZAR_PARTE2 writes this key with the integer writer, and it is read back here with
        ' the integer reader.
        Q.SIGE_AnoDeValidacao = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("JALNEVAN_AnoDeValidacao")

        Q.SIGE_TituloDaMessageBoxPadrao = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_TituloMsgBoxPadrao")
        Q.SIGE_TituloDaMessageBoxValidacao = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_TituloMsgBoxValidacao")

        Q.CambiarFacturaTempoReal = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PodeCambiarModeloDaFacturaEmRealTime")
        Q.SIGE_Estamos_em_teste = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("JALNEVAN_WeAreTesting")

        Q.NifDoCompradorEhoDoConsumidorFinal = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("IgualarNifCompradorAoConsumidorFinal")
        Q.MostrarCodigoMotivoIsencao = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("ShowMotivoIsencaoCode")
        Q.SIGE_NumeroCertificadoAGT = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_NumCertificado")

        '' The application name and version of the application.
        Q.SIGE_NomeApp = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_NomeApp")
        ' Version and both footers come from programador rather than the preference store. Values
        ' saved under JALNEVAN_Versao, JALNEVAN_InfoRodapeSIGE and JALNEVAN_InfoRodapeAGT are
        ' therefore not what this method loads.
        Q.SIGE_Versao_do_APP = programador.VersaoDoAplicativoTEXTO

        '' O programador define o seu proprio rodape.
        Q.SIGE_InfoRodapeSIGE = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN
        Q.SIGE_InfoRodapeAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")

        Q.SIGE_Lema = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_Lema")
        Q.SIGE_Modulo_padrao = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_ModuloStartup")

        ' Uses the same key names that ACTUALIZAR_PARTE1 writes with the _STRING_BIG writer.
        Q.Chave_privadaXML = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("QuebraPrivadaXML")
        Q.Chave_publicaXML = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("QuebraPublicaXML")

        ' Two separate consumer NIF values are kept, one for invoices and one for SAFT, and
        ' ACTUALIZAR_PARTE1 saves both.
        Q.NIF_ConsumidorFinalFacturas = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("AGT_NifConsumidorFinalFactura")
        Q.NIF_ConsumidorFinalSAFT = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("AGT_NifConsumidorFinalSaft")

        Q.UsarSerieManual = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AGT_UsarSerieManual")
        Q.UsarSerieIntegrada = CP.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AGT_UsarSerieIntegrada")

        Return Q
    End Function

    ''' <summary>
    ''' Saves 16 settings, one preference write per argument, in the order shown. Every write runs
    ''' even if an earlier one fails, and no write is undone.
    ''' </summary>
    Function ACTUALIZAR_PARTE1(Em_teste50 As Boolean, Nume_Certificado50 As String, PrivadaXML50 As Object, PublicaXML50 As Object, Nome50 As String, Versao50 As String, InfoRodapePublicidade50 As String, InfoRodapeAGT50 As String, Lema50 As String, NifCompradorFactura50 As String, NifompradorSaft50 As String, IgualarNifCompradorConsumidorFinal50 As Boolean, MostrarMotivoIsencao50 As Boolean, CambiarFactura50 As Boolean, DocManual50 As Boolean, DocIntegrado50 As Boolean) As Boolean
        Dim PP As New ProcuradorDePreferencias(String_de_conexao_local80)

        ' Each of these variables holds the Boolean success of one write, whatever its Str or OBJ
        ' suffix suggests.
        Dim Em_testeBOOL, Num_CertificadoStr, PrivadaXMLOBJ, PublicaXMLOBJ, NomeStr, VersaoSTR, RodapePublicidadStr, RodapeAGTStr, LemaSTR, NifCompradorFactura, NifCompradorSaft As Boolean
        Dim IgualarNifCompradorCOnsumidorFinal, MostrarMotivoIsencao, CambiarFactura, DocManual, DocIntegrado As Boolean
        Dim Total As Boolean

        Em_testeBOOL = PP.ACTUALIZAR_PREFERENCIA_booleana("JALNEVAN_WeAreTesting", Em_teste50)
        IgualarNifCompradorCOnsumidorFinal = PP.ACTUALIZAR_PREFERENCIA_booleana("IgualarNifCompradorAoConsumidorFinal", IgualarNifCompradorConsumidorFinal50)

        MostrarMotivoIsencao = PP.ACTUALIZAR_PREFERENCIA_booleana("ShowMotivoIsencaoCode", MostrarMotivoIsencao50)
        CambiarFactura = PP.ACTUALIZAR_PREFERENCIA_booleana("PodeCambiarModeloDaFacturaEmRealTime", CambiarFactura50)

        Num_CertificadoStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_NumCertificado", Nume_Certificado50)

        NomeStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_NomeApp", Nome50)
        VersaoSTR = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Versao", Versao50)
        RodapePublicidadStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_InfoRodapeSIGE", InfoRodapePublicidade50)
        RodapeAGTStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_InfoRodapeAGT", InfoRodapeAGT50)
        LemaSTR = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Lema", Lema50)

        ' Written with the _BIG method, as JALNEVAN_InfoBancaria is in ACTUALIZAR_PARTE2.
        PrivadaXMLOBJ = PP.ACTUALIZAR_PREFERENCIA_STRING_BIG("QuebraPrivadaXML", PrivadaXML50)
        PublicaXMLOBJ = PP.ACTUALIZAR_PREFERENCIA_STRING_BIG("QuebraPublicaXML", PublicaXML50)

        NifCompradorFactura = PP.ACTUALIZAR_PREFERENCIA_STRING("AGT_NifConsumidorFinalFactura", NifCompradorFactura50)
        NifCompradorSaft = PP.ACTUALIZAR_PREFERENCIA_STRING("AGT_NifConsumidorFinalSaft", NifompradorSaft50)

        DocManual = PP.ACTUALIZAR_PREFERENCIA_booleana("AGT_UsarSerieManual", DocManual50)
        DocIntegrado = PP.ACTUALIZAR_PREFERENCIA_booleana("AGT_UsarSerieIntegrada", DocIntegrado50)

        '' Total
        Total = Em_testeBOOL And Num_CertificadoStr And
            PrivadaXMLOBJ And PublicaXMLOBJ And NomeStr And
            VersaoSTR And RodapePublicidadStr And RodapeAGTStr And LemaSTR And NifCompradorFactura And NifCompradorSaft And
            IgualarNifCompradorCOnsumidorFinal And MostrarMotivoIsencao And CambiarFactura And DocManual And DocIntegrado

        ' True only if all 16 writes returned True. For example, if only the JALNEVAN_Lema write
        ' fails, the result is False while the other 15 values stay saved.
        Return Total
    End Function

    ''' <summary>
    ''' Saves the 11 company and message-box settings under the keys that
    ''' BUSCAR_VARIAVEIS_DO_PROGRAMADOR reads back. Each write runs regardless of earlier failures.
    ''' </summary>
    Function ACTUALIZAR_PARTE2(VersaoChave50 As String, NomeEP50 As String, NifEP50 As String, EmailEp50 As String, Tel50 As String, AnoValid50 As Integer, Enderc50 As String, InfoBancaria50 As Object, MsgBoxPadrao50 As String, MsgBoxValidacao50 As String, ModuloPadrao50 As String) As Boolean
        Dim PP As New ProcuradorDePreferencias(String_de_conexao_local80)

        ' AnoValidInt and InfoBancariaOBJ are Booleans like the rest, and each holds one write's
        ' success.
        Dim VersaoChaveStr, NomeEpStr, NifEpStr, EmailEpStr, TelStr, AnoValidInt, EndercoStr, InfoBancariaOBJ, MsgBoxPadraoStr, MsgBoxValidacaoStr, ModuloPadraoStr As Boolean
        Dim Total As Boolean

        VersaoChaveStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_VersaoDaChave", VersaoChave50)
        NomeEpStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_NomeEmpresaProdutora", NomeEP50)

        NifEpStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Nif", NifEP50)
        EmailEpStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Email", EmailEp50)
        TelStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Tel", Tel50)
        AnoValidInt = PP.ACTUALIZAR_PREFERENCIA_Inteiras("JALNEVAN_AnoDeValidacao", AnoValid50)
        EndercoStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_EnderecoEp", Enderc50)
        ' The bank information uses the _STRING_BIG writer, like the XML fields in
        ' ACTUALIZAR_PARTE1.
        InfoBancariaOBJ = PP.ACTUALIZAR_PREFERENCIA_STRING_BIG("JALNEVAN_InfoBancaria", InfoBancaria50)
        MsgBoxPadraoStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_TituloMsgBoxPadrao", MsgBoxPadrao50)
        MsgBoxValidacaoStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_TituloMsgBoxValidacao", MsgBoxValidacao50)

        ModuloPadraoStr = PP.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_ModuloStartup", ModuloPadrao50)

        ''Total
        Total =
             VersaoChaveStr And NomeEpStr And
            NifEpStr And EmailEpStr And TelStr And AnoValidInt And EndercoStr And InfoBancariaOBJ And MsgBoxPadraoStr And MsgBoxValidacaoStr And ModuloPadraoStr

        ' True only when all 11 writes succeeded; writes that succeeded before a failure are kept.
        Return Total
    End Function

End Class
