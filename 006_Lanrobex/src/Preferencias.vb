
''' <summary>
''' Gathers the application's settings groups into one object and fills them once in the
''' constructor. Each helper loader except PreferenciasModulares is built with the same connection
''' string. Each load method's result is stored in the matching public property. An exception from
''' any loader propagates out of New, so the caller never receives a partly loaded instance. The
''' properties are read-write, so later code can replace one group without reloading the others.
''' </summary>
Public Class Preferencias
    Property DE_FACTURAS() As PreferenciasDeFacturas
    Property DE_FACTURAS_de_PS() As PreferenciasDePS
    Property DE_VENDAS() As ConstantesDeVendaNovo
    Property DE_ECRAM() As ConstantesDeResolucaoDeEcram
    Property DE_ESTADO() As ConstantesDoEstado
    Property DE_TESOURARIA() As ConstantesDeTesouraria
    Property DE_CONTABILISTA() As ConstantesDaContabilidade
    Property DE_GLOBAIS() As PreferenciasGlobais
    Property DE_BANCOS() As ContaBancariaINF
    ''' <summary>
    ''' Holds a list of accounts, while DE_BANCOS holds the single result of buscar; both come from
    ''' the same ContaBancariaINF instance.
    ''' </summary>
    Property LISTA_DE_BANCOS() As List(Of ContaBancariaINF)
    Property DE_PROGRAMADOR() As ConstantesSIGENATICAS
    Property DE_AGT() As PreferenciasDocAGT
    Property DE_LICENCAS_MODULARES() As PreferenciasModulares
    Property DE_EMPRESA2() As ConstantesDaEmpresaParte2
    Property DE_EXPOSICAO() As ConstantesExpostas
    Property DE_VENDAS_DO_BRISALOR() As ConstantesDoBrisalor
    ''' <summary>
    ''' Set only in New and used to build every loader below except PreferenciasModulares.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        ' Most loaders are created before any data is read; the bank, state and screen loaders are
        ' created just before their own load call.
        Dim cd As New ConstantesDeVendaNovo(String_de_conexao_local80)
        Dim cd2 As New ConstantesDaContabilidade(String_de_conexao_local80)
        Dim cdTesouraria As New ConstantesDeTesouraria(String_de_conexao_local80)
        Dim ConstantesPd As New PreferenciasDePS(String_de_conexao_local80)
        Dim ConstantesSigenaticas As New ConstantesSIGENATICAS(String_de_conexao_local80)
        Dim cc As New PreferenciasDeFacturas(String_de_conexao_local80)
        Dim Def_Globais As New PreferenciasGlobais(String_de_conexao_local80)
        Dim AGT As New PreferenciasDocAGT(String_de_conexao_local80)
        ' This is the one loader built without the connection string.
        Dim Licensa_Globais As New PreferenciasModulares
        Dim Constantes_Expostas As New ConstantesExpostas(String_de_conexao_local80)
        Dim Constantes_Da_EmpresaSegunda_Parte As New ConstantesDaEmpresaParte2(String_de_conexao_local80)

#Region "CARREGAR OS DADOS DA EMPRESA"
        DE_FACTURAS = cc.BUSCAR_TODAS()

        '---------------------------------------------------  Carrregando Preferencias de Licensas Globais
        DE_LICENCAS_MODULARES = Licensa_Globais.CRIA_PREFERENCIAS_GLOBAIS()


        DE_FACTURAS_de_PS = ConstantesPd.BUSCAR_PREFERENCIAS_da_factura

        '----------------------------------------------------CARREGAR CONSTANTES DE VENDAS 
        DE_VENDAS = cd.BUSCAR_TODAS_CONSTANTES

        '----------------------------------------------------CARREGAR OS DADOS BANCARIOS
        Dim cb As New ContaBancariaINF(String_de_conexao_local80)
        ' Both bank properties are filled from cb, with buscar called before LISTAR_BANCOS.
        DE_BANCOS = cb.buscar

        LISTA_DE_BANCOS = cb.LISTAR_BANCOS()
        Dim nn As New ConstantesDoEstado(String_de_conexao_local80)
        DE_ESTADO = nn.BUSCAR_TODAS_CONSTANTES

        DE_TESOURARIA = cdTesouraria.BUSCAR_TODAS_CONSTANTES()
        DE_CONTABILISTA = cd2.BUSCAR_TODAS_CONSTANTES()
        DE_GLOBAIS = Def_Globais.CRIA_PREFERENCIAS_GLOBAIS()
        '---------------------------------------------------  Carrregando as variaveis de resolucao de ecra
        Dim FCR As New ConstantesDeResolucaoDeEcram(String_de_conexao_local80)
        DE_ECRAM = FCR.BUSCAR_VARIAVEIS_DE_ECRA()
        '---------------------------------------------------  Carrregando Constantes Expostas
        DE_EXPOSICAO = Constantes_Expostas.BUSCAR_VARIAVEIS_DE_ECRA()


        DE_PROGRAMADOR = ConstantesSigenaticas.BUSCAR_VARIAVEIS_DO_PROGRAMADOR
        DE_AGT = AGT.BUSCAR_TODAS()

        '---------------------------------------------------  Carrregando Constantes da segunda parte da empresa
        DE_EMPRESA2 = Constantes_Da_EmpresaSegunda_Parte.BUSCAR_TODAS_CONSTANTES
#End Region

    End Sub


End Class
