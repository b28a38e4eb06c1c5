' Shared auto-properties give every form one reachable instance of parameters, preferences,
' licence, cash registers, RSA constants, currency and notifications. Each stays Nothing until
' assigned.
Imports Lanrobex
Imports Torvalor
Module NAVEGANDO

    Public Property NÓS_SOMOS As Parametros
    Public Property NÓS_GOSTAMOS As Preferencias
    Public Property NÓS_REGISTAMOS_ As LicencaControladorACC
    Public Property NÓS_A_NOSA_CAIXA As Caixa
    Public Property NÓS_A_MINHA_CAIXA As CaixaIndividual
    Public Property NÓS_ENCRIPTAMOS As ConstantesDeRSA

    Public Property NÓS_MOEDAS As Moeda


    Public Property NÓS_NOTIFICACOES As NotificacaoFacturacao

    Public Property MinhaChave As String = "CHAVE_SECRETA_AQUI"

End Module
