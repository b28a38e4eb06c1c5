' Holds the application's shared identity values (names, versions, certificate numbers, contact
' and bank details) and builds the strings that are signed or printed from them.
' DEFINIR_ASSINATURA_DO_SOFTWARE_NA_FE joins the FE name, FE version and FE certificate number and
' hands that text, with the caller's key, to AssinaturaDIgital. The other two functions build the
' certificate wording, and one of them can put hash digits in front of it.
Imports System.Drawing.Printing
Imports System.Management
Imports System.Security.Cryptography
Imports Torvalor


Public Class programador


    Public Shared VersaoDoAplicativoINTEIRO As Integer = 8
    Public Shared VersaoDaApiDaFE As String = "1.0"
    Public Shared VersaoDoAplicativoTEXTO As String = "8.1.2"
    Public Shared VersaoDoAplicativoTEXTOFE As String = "8.5"
    Public Shared DataDeExpiracao As Date = "31-12-2026"

    Public Shared Property Nome_do_Aplicativo As String = "Angogestão"
    Public Shared Property Nome_do_AplicativoFE As String = "Angogestão"

    Public Shared Property Versão_da_chave_privada As String = "1"

    Public Shared Property Nome_da_empresa_produtora As String = "EMPRESA MODELO-SERVICOS LDA"

    Public Shared Property NIF_Desenvolvedor As String = "0000000000"
    Public Shared Property Correio_Electronico As String = "contacto@empresa-modelo.example"
    Public Shared Property Cont_Telefonicos As String = "900000000/900000001"

    Public Shared Property NumCertificadoAGT As String = "378/AGT/2022"
    Public Shared Property NumCertificadoFE As String = "378/AGT/2022"

    Public Shared Property AnoDeValidacao As Integer = 2022

    Public Shared Property Endereco As String = "Rua Exemplo-Bairro Modelo"
    Public Shared Property Informacao_bancaria As String = "Conta: 000000000     IBAM: 0000.0000.0000.0000.0000"


    Public Shared Property Mensagem_de_Modo_de_uso As String = "Documento emitido para fins de formação"


    ''' <summary>
    ''' Shared initializers run in declaration order, so this reads Nome_do_Aplicativo after it is
    ''' set above. Assigning a new name later does not change either title.
    ''' </summary>
    Public Shared Property TituloDoMessageBoxPadrao As String = Nome_do_Aplicativo & "/" & "Notificacao"
    Public Shared Property TituloDoMessageBoxValidacao As String = Nome_do_Aplicativo & "/" & "Notificacao"

    Public Shared Function DEFINIR_ASSINATURA_DO_SOFTWARE_NA_FE(ChavePrivadaXML50 As String) As String

        ' With the shown values the text passed for signing is "Angogestão;8.5;378/AGT/2022", with
        ' semicolons between the three fields.
        Dim CampoDeAssinatura As String = Nome_do_AplicativoFE & ";" & VersaoDoAplicativoTEXTOFE & ";" & NumCertificadoFE
        Dim Resultado As String = AssinaturaDIgital.ASSINAT_ESTE_TEXTO_SHA_256(ChavePrivadaXML50, CampoDeAssinatura)

        Return Resultado



    End Function

    Public Shared Function DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN() As String


        ' The returned text is this description alone, for example "Processado por programa
        ' validado nº 378/AGT/2022  Angogestão".
        Dim Descricao As String = "Processado por programa validado nº" & " " & NumCertificadoAGT & "  " & Nome_do_Aplicativo
        Dim Parte_Um As String = ""
        Dim Resultado As String = ""


        If Parte_Um <> "" Then
            Resultado = Parte_Um & "-"
        End If

        Resultado = Resultado & Descricao

        Return Resultado

    End Function

    ''' <summary>
    ''' Returns the certificate wording, with the given hash digits and a dash in front of it when
    ''' digits are supplied.
    ''' </summary>
    Public Shared Function DEFINIR_INFO_CERTIFICADO_AGT(Quatro_Digitos_do_Hash50 As String) As String

        ' This wording, including the double space, matches
        ' DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN.
        Dim Descricao As String = "Processado por programa validado nº" & " " & NumCertificadoAGT & "  " & Nome_do_Aplicativo
        Dim Resultado As String = ""


        ' VB's <> treats Nothing like an empty string, so both return the plain description.
        ' "AbCd" returns "AbCd-Processado por programa validado nº …".
        If Quatro_Digitos_do_Hash50 <> "" Then
            Resultado = Quatro_Digitos_do_Hash50 & "-"
        End If

        Resultado = Resultado & Descricao

        Return Resultado

    End Function

End Class
