' Loads and saves company identification settings as string preferences under EMPRESA_ keys,
' through a ProcuradorDePreferencias built from the connection string given to the constructor.
' BUSCAR_TODAS_CONSTANTES fills a separate instance one key at a time. It then resolves the
' activity name through ActividadesEconomicas from the CAE code it has just read. ACTUALIZAR
' writes fifteen keys and zerrar_dados_da_empresa overwrites eleven of them, and each folds its
' per-key Boolean results into one. Each method creates its own accessor from the stored
' connection string, so the only state an instance keeps between calls is that string.
Imports System.Data.OleDb
''' <summary>
''' Company details stored as string preferences under EMPRESA_ keys, plus the activity name derived
''' from the stored CAE code.
''' </summary>
Public Class ConstantesDaEmpresaParte2

    ''' <summary>
    ''' These public fields are Nothing after New. Only BUSCAR_TODAS_CONSTANTES fills them, and only
    ''' on the instance it returns. Each holds the raw string stored under the EMPRESA_ key of
    ''' matching name, with no parsing or validation.
    ''' </summary>
    Public Registo_comercial As String
    Public Designacao_comercial As String
    Public Endereco_detalhado As String
    Public NomeDaCidade As String
    Public CodigoDoPais As String
    Public TelefoneDaEmpresa3 As String
    Public IdentificacaoDoEstabelecimento As String
    Public NumeroFax As String
    Public NumeroDaPorta As String
    Public NomeDaRua As String
    Public CodigoPostal As String
    Public Sistema_contabilistico As String
    Public Codigo_da_moeda As String
    Public Codigo_CAE As String
    ''' <summary>
    ''' Unlike the other fields, this one has no preference key of its own. It is derived from
    ''' Codigo_CAE through ActividadesEconomicas, and neither ACTUALIZAR nor zerrar_dados_da_empresa
    ''' writes it.
    ''' </summary>
    Public Nome_da_Actividade_economica As String
    Public Regime_do_IVA As String
    ''' <summary>
    ''' Connection string handed to every ProcuradorDePreferencias and ActividadesEconomicas this
    ''' class creates. It is set once in the constructor.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' Only stores the connection string. No database access happens until one of the methods below
    ''' is called.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns a new filled instance. The instance it is called on is left unchanged.
    ''' </summary>
    Public Function BUSCAR_TODAS_CONSTANTES() As ConstantesDaEmpresaParte2

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)
        ' The new instance gets the same connection string, so it can itself call ACTUALIZAR or
        ' BUSCAR_TODAS_CONSTANTES against the same store.
        Dim Constantes As New ConstantesDaEmpresaParte2(Me.String_de_conexao_local80)


        ' Each read maps one EMPRESA_ key to one field, and the spellings must match those written
        ' by ACTUALIZAR. For example, EMPRESA_CAE feeds Codigo_CAE, which the activity lookup
        ' below depends on.
        Constantes.Registo_comercial = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_RegistoComercial")

        Constantes.Designacao_comercial = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_DesignacaoComercial")

        Constantes.Endereco_detalhado = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_EnderecoDetalhado")

        Constantes.NomeDaCidade = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_NomeDaCidade")

        Constantes.CodigoDoPais = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_CodigoDoPais")

        Constantes.TelefoneDaEmpresa3 = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_TelefoneDaEmpresa3")

        Constantes.IdentificacaoDoEstabelecimento = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_IdentificacaoDoEstabelecimento")

        Constantes.NumeroFax = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_NumeroFax")

        Constantes.NumeroDaPorta = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_NumeroDaPorta")

        Constantes.NomeDaRua = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_NomeDaRua")

        Constantes.CodigoPostal = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_CodigoPostal")

        Constantes.Sistema_contabilistico = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_SistemaContabilistico")

        Constantes.Codigo_da_moeda = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_CodigoDaMoeda")

        Constantes.Codigo_CAE = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_CAE")

        Constantes.Regime_do_IVA = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_RegimeDoIVA")


        ' Must run after Codigo_CAE is read, because the activity name is looked up from that
        ' stored code.
        Dim PROCURADOR_DE_ACTIVIADES_ECONOMICA As New ActividadesEconomicas(Me.String_de_conexao_local80)
        Constantes.Nome_da_Actividade_economica = PROCURADOR_DE_ACTIVIADES_ECONOMICA.BUSCAR_NOME_DE_UMA_ACTIVIDADE11(Constantes.Codigo_CAE)

        Return Constantes

    End Function

    ''' <summary>
    ''' Arguments are positional, and their order differs from the field order: the phone number
    ''' comes last. Every key is written even when an earlier write fails. The result is True only
    ''' if all fifteen report success, and writes that succeeded are not rolled back.
    ''' </summary>
    Public Function ACTUALIZAR(registo_comercial50 As String, Designacao_comercial50 As String, Endereco_detalhado50 As String, Nome_cidade50 As String, Codigo_do_pais50 As String, Ident_estabelecimeto50 As String, FAX50 As String, Num_porta50 As String, Rua50 As String, Codigo_postal50 As String, Sistema_contabilistico50 As String, Codigo_da_moeda50 As String, Codigo_CAE50 As String, Regime_do_IVA50 As String, Telefone3 As String) As Boolean


        ' One accessor serves every write below, and the writes run in the order listed.
        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)


        Dim Actualizao_de_Registro_comercial As Boolean
        ' Write order follows the parameter list except for the telephone, which is the last
        ' argument and is written last.
        Actualizao_de_Registro_comercial = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_RegistoComercial", registo_comercial50)


        Dim Designacao_comercial8 As Boolean
        Designacao_comercial8 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_DesignacaoComercial", Designacao_comercial50)


        Dim Endereco_detalhado8 As Boolean
        Endereco_detalhado8 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_EnderecoDetalhado", Endereco_detalhado50)

        Dim Nome_cidade8 As Boolean
        Nome_cidade8 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NomeDaCidade", Nome_cidade50)

        Dim Codigo_de_pais5 As Boolean
        Codigo_de_pais5 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoDoPais", Codigo_do_pais50)

        Dim Ident_estabelecimeto5 As Boolean
        Ident_estabelecimeto5 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_IdentificacaoDoEstabelecimento", Ident_estabelecimeto50)

        Dim FAX5 As Boolean
        FAX5 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NumeroFax", FAX50)

        Dim Num_porta8 As Boolean
        Num_porta8 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NumeroDaPorta", Num_porta50)

        Dim Rua9 As Boolean
        Rua9 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NomeDaRua", Rua50)

        Dim Codigo_postal2 As Boolean
        Codigo_postal2 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoPostal", Codigo_postal50)

        Dim Sistema_contabilistico3 As Boolean
        Sistema_contabilistico3 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_SistemaContabilistico", Sistema_contabilistico50)

        Dim Codigo_da_moeda1 As Boolean
        Codigo_da_moeda1 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoDaMoeda", Codigo_da_moeda50)

        Dim Codigo_CAE_actualizado As Boolean
        ' Only the code is saved. The activity name is not stored and is recomputed from this key
        ' on the next BUSCAR_TODAS_CONSTANTES.
        Codigo_CAE_actualizado = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CAE", Codigo_CAE50)


        Dim Regime_de_iva8 As Boolean
        Regime_de_iva8 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_RegimeDoIVA", Regime_do_IVA50)

        Dim Actualizacaodotelefone As Boolean
        Actualizacaodotelefone = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_TelefoneDaEmpresa3", Telefone3)

        Dim Sequencia_Correcta As Boolean


        ' And evaluates every operand, so one False from any of the fifteen writes makes the whole
        ' result False.
        Sequencia_Correcta = Actualizacaodotelefone And Codigo_CAE_actualizado And Actualizao_de_Registro_comercial And Designacao_comercial8 And Endereco_detalhado8 And Nome_cidade8 And Codigo_de_pais5 And Ident_estabelecimeto5 And FAX5 And Num_porta8 And Rua9 And Codigo_postal2 And Sistema_contabilistico3 And Codigo_da_moeda1 And Regime_de_iva8

        Return Sequencia_Correcta

    End Function
    ''' <summary>
    ''' Clears eleven company keys and reports True only if all eleven writes succeed. Telephone,
    ''' establishment identification, accounting system and currency code are not touched and keep
    ''' their values.
    ''' </summary>
    Public Function zerrar_dados_da_empresa() As Boolean

        ' vazio clears the ten text keys below, and Zero is used only for EMPRESA_CAE.
        Dim vazio As String = ""
        Dim Zero As String = "0"
        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim Pref4 As Boolean
        Pref4 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_RegistoComercial", vazio)


        Dim Pref5 As Boolean
        Pref5 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_DesignacaoComercial", vazio)

        Dim Pref6 As Boolean
        Pref6 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_EnderecoDetalhado", vazio)


        Dim Pref7 As Boolean
        Pref7 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NomeDaCidade", vazio)

        Dim Pref8 As Boolean
        Pref8 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoDoPais", vazio)


        Dim Pref12 As Boolean
        Pref12 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NumeroFax", vazio)

        Dim Pref16 As Boolean
        Pref16 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NumeroDaPorta", vazio)


        Dim Pref19 As Boolean
        Pref19 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NomeDaRua", vazio)


        Dim Pref26 As Boolean
        Pref26 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoPostal", vazio)


        ' CAE is set to "0" rather than empty, so a later BUSCAR_TODAS_CONSTANTES looks up the
        ' activity name for code "0".
        Dim Pref28 As Boolean
        Pref28 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CAE", Zero)


        Dim Pref32 As Boolean
        Pref32 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_RegimeDoIVA", vazio)


        Dim Sequencia_Correcta As Boolean

        ' Same combination as in ACTUALIZAR, over eleven writes. For example, if only the postal
        ' code write fails, Pref26 is False and the method returns False even though the other ten
        ' keys were cleared.
        Sequencia_Correcta = Pref28 And Pref4 And Pref5 And Pref6 And Pref7 And Pref8 And Pref12 And Pref16 And Pref19 And Pref26 And Pref32

        Return Sequencia_Correcta
    End Function

End Class
