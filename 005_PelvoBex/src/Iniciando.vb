Imports Lanrobex

''' <summary>
''' Loads the session into NAVEGANDO from dalbenia's database: at login and after a setting is
''' saved. The argument is the user whose own till is read.
''' </summary>
Module Iniciando
    Public Sub Carregar_Valores(ByVal Username50 As String)
        Dim St As String = dalbenia.String_de_Conexao
        NÓS_SOMOS = New Parametros(St)
        NÓS_GOSTAMOS = New Preferencias(St)
        NÓS_ENCRIPTAMOS = New ConstantesDeRSA(St)
        NÓS_MOEDAS = New Moeda(St).BUSCAR_A_MOEDA_PADRAO()
        NÓS_A_NOSA_CAIXA = New Caixa(St).BUSCAR_CAIXA_POR_DATA(Now.Date)
        NÓS_A_MINHA_CAIXA = New CaixaIndividual(St).BUSCAR_ULTIMA_DE_HOJE_CAIXA_POR_USERNAME_E_DATA1(Username50, Now.Date)
        NÓS_NOTIFICACOES = NotificacaoFacturacao.BUSCAR_TODAS_NOTIFICACOES(St)
        ' The time clock's screens that the menus open read its own module on the same server.
        LivroDePontosJalnevanEP.dalbenia.INICIAR1222222(dalbenia.Servidor)
    End Sub
End Module
