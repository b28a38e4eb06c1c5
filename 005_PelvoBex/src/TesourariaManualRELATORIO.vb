' Builds the rows for a manual cash-out register report. Each row is numbered and carries the same
' company header, signature-date lines, logo path, user names and footer text. LISTAR is the only
' entry point. It reads company data from NÓS_SOMOS, the user from EU2 and the clock through Now.
' Valor, Descricao, Beneficiario and the other entry fields are never set, so they stay Nothing.
Option Strict Off
Option Explicit On
Imports Torvalor

Public Class TesourariaManualRELATORIO

    Public Property NumeroOrdem As String

    Public Property CodigoRegisto As String

    Public Property Valor As String

    Public Property Descricao As String

    Public Property Beneficiario As String

    Public Property DataRegisto As String

    Public Property AssinaturaBenficiario As String

    Public Property PeriodoDoRelatorio As String
    Public Property Hora As String
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String


    Public Property DataAssinatura As String
    Public Property DataAssinaturaManual As String

    Public Property NomeDaEmpresa As String

    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property USERNAME As String
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String


    Public Property CaminhoLogo1 As String
    Public Property Foto As String

    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Returns one row per pass while the counter is below the Double argument. For example, 2.5
    ''' gives three rows (counter 0, 1 and 2 all pass), while zero or a negative value gives an
    ''' empty list.
    ''' </summary>
    Public Shared Function LISTAR(ByVal QUantidadeDeLinhas50 As Double) As System.Collections.Generic.List(Of TesourariaManualRELATORIO)
        Dim MinhaLista As New System.Collections.Generic.List(Of TesourariaManualRELATORIO)
        Dim ContadorSimples As Integer

        ContadorSimples = 0
        Do While ContadorSimples < QUantidadeDeLinhas50
            ContadorSimples = ContadorSimples + 1

            Dim Linha As New TesourariaManualRELATORIO

            ' Row numbers run 1, 2, 3 and so on, formatted with width 2 through Converter.
            Linha.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContadorSimples, 2)

            Linha.PeriodoDoRelatorio = ""
            ' The day and month are read inside the loop, so each row takes the clock value at the
            ' moment it is built.
            Dim Dia As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            Linha.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & Dia & " DE " &
                Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            ' Only the city and year are filled in; the underscores leave room to write the day
            ' and month by hand.
            Linha.DataAssinaturaManual = UCase(NÓS_SOMOS.City) & ", AOS _____ DE ____________________ DE " & Now.Year

            Linha.Foto = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Linha.Foto = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Linha.CaminhoLogo1 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Dim Tt1 As String = NÓS_SOMOS.Designacao & vbNewLine
            Dim Tt2 As String = NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NÓS_SOMOS.Contribuinte & vbNewLine
            Dim Tt3 As String = "Tel: " & NÓS_SOMOS.Telefones & vbNewLine & NÓS_SOMOS.Provincia & "-" & "Angola"
            ' Joins the three parts into a three-line company block and uppercases the whole
            ' block.
            Linha.CabecalhoDoRelatorio = UCase(Tt1 + Tt2 + Tt3)

            Linha.NIF = NÓS_SOMOS.Contribuinte
            Linha.EMAIL = NÓS_SOMOS.Email
            Linha.TELEFONE = NÓS_SOMOS.Telefones
            Linha.ENDERECO = NÓS_SOMOS.Sede

            Linha.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Linha.USERNAME = EU2.USER_NAME

            Dim t1 As String = "NIF: " & Linha.NIF & vbNewLine
            Dim t2 As String = "ENDEREÇO: " & Linha.ENDERECO & vbNewLine
            Dim t3 As String = "EMAIL: " & Linha.EMAIL & vbNewLine
            Dim t4 As String = "TELEFONE: " & Linha.TELEFONE
            ' Gives four labelled lines, not uppercased, built from the values just copied into
            ' the row.
            Linha.DadosDoCabecalho = t1 & t2 & t3 & t4

            Linha.NomeDaEmpresa = NÓS_SOMOS.Designacao

            Linha.TituloDoRelatorio = "MAPA DE REGISTO MANUAL DE SAÍDA DE VALORES"

            Linha.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            MinhaLista.Add(Linha)
        Loop
        ' Every row holds identical header data; only NumeroOrdem differs.
        Return MinhaLista

    End Function

End Class
