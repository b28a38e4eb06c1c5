' Reads signing settings from preferences once, at construction. It loads two stored private key
' values, kept as Object as the preference reader returns them, and the WeAreSafting flag into
' UsarAssinaturaDigital. The fields are public and are not refreshed, so later preference changes
' need a new instance.
Imports System.Data.OleDb

Public Class ConstantesDeRSA
    Public Chave_privada_PEM As Object
    Public Chave_privada_XML As Object


    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50


        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)
        Me.Chave_privada_PEM = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("QuebraPrivadaPEM")

        Me.Chave_privada_XML = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("QuebraPrivadaXML")

        Me.UsarAssinaturaDigital = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("WeAreSafting")


    End Sub

    Public UsarAssinaturaDigital As Boolean


End Class
