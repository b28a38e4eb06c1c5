Module ModuloInstalacao

    ''' <summary>
    ''' Returns True only if at least one module was initialised. Needs Dalbenia, so INICIALIZAR
    ''' must run first.
    ''' </summary>
    Public Function Iniciar_todas_tabelas1() As Boolean


        Dim GestorACC As New Torvalor.LicencaControladorACC

        GestorACC = Torvalor.LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(Dalbenia.String_de_Conexao, "VD", Dalbenia.NsabiYamePrivada)

        Dim resp As Boolean = False

        Dim Conta80 As Integer = Torvalor.LicencaControladorACC.INICIALIZAR_TODOS_MODULOS(Dalbenia.String_de_Conexao, Now.Date)

        If Conta80 > 0 Then resp = True

        'todos definidos
        Return resp

    End Function


End Module
