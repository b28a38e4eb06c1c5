Imports System.Globalization

''' <summary>
''' Formats amounts and dates in the forms the suite shows and sends: the client form
''' (1.234,50, dates dd-MM-yyyy), the AGT/SAF-T form (1234.50, dates yyyy-MM-ddTHH:mm:ss) and a few
''' lookups used beside them. Lanrobex.ConversaoPARAELIMINAR passes its calls here.
''' </summary>
Public Module Converter

    Private ReadOnly FormatoCliente As New NumberFormatInfo With {.NumberDecimalSeparator = ",", .NumberGroupSeparator = "."}

    ''' <summary>
    ''' Dots between thousands, a comma before the decimals, CasasDecimais places: (1234.5, False,
    ''' "AOA", 4) gives "1.234,5000". With ModoDuplo the code follows after a space: "1.234,5000 AOA".
    ''' </summary>
    Public Function COLOCAR_NO_FORMATO_CLIENTE(ByVal Valor50 As Object, Optional ByVal ModoDuplo As Boolean = False, Optional ByVal CodigoDaMoeda50 As String = "", Optional ByVal CasasDecimais50 As Integer = 2) As String
        Dim Valor As Double = 0
        If IsNumeric(Valor50) Then Valor = CDbl(Valor50)
        Dim Texto As String = Valor.ToString("N" & CasasDecimais50, FormatoCliente)
        If ModoDuplo And CodigoDaMoeda50 <> "" Then Texto = Texto & " " & CodigoDaMoeda50
        Return Texto
    End Function

    ''' <summary>
    ''' Rounds to CasasDecimais places, halves away from zero: (2.345, 2) gives 2.35.
    ''' </summary>
    Public Function DEFINIR_PRECISAO_DECIMAL(ByVal Valor50 As Object, Optional ByVal CasasDecimais50 As Integer = 2) As Double
        Return Math.Round(CDbl(Valor50), CasasDecimais50, MidpointRounding.AwayFromZero)
    End Function

    Public Function Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ByVal Numero50 As Integer, ByVal Comprimento50 As Integer) As String
        Return Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero50, Comprimento50)
    End Function

    ''' <summary>
    ''' The amount as AGT and SAF-T take it: point decimal, two places, no grouping. 1234.5 gives
    ''' "1234.50".
    ''' </summary>
    Public Function COLOCAR_NO_FORMATO_AGT(ByVal Valor50 As Double) As String
        Return Math.Round(Valor50, 2, MidpointRounding.AwayFromZero).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    Public Function FORMATAR_DATA_AAAA_MM_DD(ByVal Data50 As Date) As String
        Return Data50.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    Public Function FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(ByVal Data50 As Date) As String
        Return Data50.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The day of Data50 at the given time, in SAF-T form: "2024-03-25T14:05:09".
    ''' </summary>
    Public Function COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(ByVal Data50 As Date, Optional ByVal Hora50 As Integer = 0, Optional ByVal Minuto50 As Integer = 0, Optional ByVal Segundo50 As Integer = 0) As String
        Dim Tempo As Date = Data50.Date.AddHours(Hora50).AddMinutes(Minuto50).AddSeconds(Segundo50)
        Return Tempo.ToString("yyyy-MM-dd\THH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The electronic invoice takes the same local time, with no time zone suffix.
    ''' </summary>
    Public Function COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As String
        Return COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Data50, Hora50, Minuto50, Segundo50)
    End Function

    ''' <summary>
    ''' "2024-03-25T14:05:09" gives "25-03-2024 14:05:09". Text that is no SAF-T date comes back
    ''' unchanged.
    ''' </summary>
    Public Function DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA(ByVal DataSaft50 As String) As String
        Dim Data As Date
        If Date.TryParseExact(DataSaft50, {"yyyy-MM-dd\THH:mm:ss", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, Data) Then
            Return Data.ToString("dd-MM-yyyy HH:mm:ss", CultureInfo.InvariantCulture)
        End If
        Return DataSaft50
    End Function

    ''' <summary>
    ''' "True" gives "SIM", "False" gives "NÃO"; any other text comes back unchanged.
    ''' </summary>
    Public Function BOLEANO_para_PORTUGUES(ByVal Boleano50 As String) As String
        Select Case UCase(Trim(Boleano50))
            Case "TRUE", "VERDADEIRO" : Return "SIM"
            Case "FALSE", "FALSO" : Return "NÃO"
        End Select
        Return Boleano50
    End Function

    ''' <summary>
    ''' 1 gives "A", 2 "B", 26 "Z", 27 "AA", as spreadsheet columns are named.
    ''' </summary>
    Public Function DE_NUMERO_PARA_LETRA(ByVal Numero50 As Integer) As String
        Dim Letras As String = ""
        While Numero50 > 0
            Letras = Chr(Asc("A") + (Numero50 - 1) Mod 26) & Letras
            Numero50 = (Numero50 - 1) \ 26
        End While
        Return Letras
    End Function

    Public Function DATA_APARA_NOME_DO_DIA_DE_SEMANA(ByVal Data50 As Date) As String
        Dim Dias() As String = {"Domingo", "Segunda-feira", "Terça-feira", "Quarta-feira", "Quinta-feira", "Sexta-feira", "Sábado"}
        Return Dias(Data50.DayOfWeek)
    End Function

    Private ReadOnly Paises(,) As String = {
        {"AO", "Angola"}, {"PT", "Portugal"}, {"BR", "Brasil"}, {"MZ", "Moçambique"}, {"CV", "Cabo Verde"},
        {"GW", "Guiné-Bissau"}, {"ST", "São Tomé e Príncipe"}, {"TL", "Timor-Leste"}, {"NA", "Namíbia"},
        {"ZA", "África do Sul"}, {"CD", "República Democrática do Congo"}, {"CG", "Congo"}, {"ZM", "Zâmbia"},
        {"ES", "Espanha"}, {"FR", "França"}, {"DE", "Alemanha"}, {"IT", "Itália"}, {"GB", "Reino Unido"},
        {"US", "Estados Unidos"}, {"CN", "China"}, {"IN", "Índia"}, {"AE", "Emirados Árabes Unidos"}}

    ''' <summary>
    ''' "Angola" gives "AO" (case ignored). An unknown name gives "Desconhecido", the SAF-T word
    ''' for an unknown country.
    ''' </summary>
    Public Function BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(ByVal NomeDoPais50 As String) As String
        For i = 0 To Paises.GetUpperBound(0)
            If UCase(Paises(i, 1)) = UCase(Trim(NomeDoPais50)) Then Return Paises(i, 0)
        Next
        Return "Desconhecido"
    End Function

    ''' <summary>
    ''' "AO" gives "Angola"; an unknown code comes back unchanged.
    ''' </summary>
    Public Function BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(ByVal CodigoIso50 As String) As String
        For i = 0 To Paises.GetUpperBound(0)
            If Paises(i, 0) = UCase(Trim(CodigoIso50)) Then Return Paises(i, 1)
        Next
        Return CodigoIso50
    End Function

    ''' <summary>
    ''' The SAF-T document type code in words: "FT" gives "Factura". An unknown code comes back
    ''' unchanged.
    ''' </summary>
    Public Function DE_CODIGO_PARA_NOME_DO_TIPO_DE_DOCUMENTO(ByVal Codigo50 As String) As String
        Select Case UCase(Trim(Codigo50))
            Case "FT" : Return "Factura"
            Case "FR" : Return "Factura/Recibo"
            Case "GF" : Return "Factura Genérica"
            Case "FG" : Return "Factura Global"
            Case "AC" : Return "Aviso de Cobrança"
            Case "AR" : Return "Aviso de Cobrança/Recibo"
            Case "TV" : Return "Talão de Venda"
            Case "ND" : Return "Nota de Débito"
            Case "NC" : Return "Nota de Crédito"
            Case "AF" : Return "Factura/Recibo (Autofacturação)"
            Case "RC", "RE" : Return "Recibo"
            Case "PP" : Return "Factura Pró-Forma"
            Case "OR" : Return "Orçamento"
        End Select
        Return Codigo50
    End Function

    ''' <summary>
    ''' The four characters a printed document shows of its signature: those at positions 1, 11,
    ''' 21 and 31. A shorter signature gives what it has of them.
    ''' </summary>
    Public Function Assinatura_para_4_digitos(ByVal Assinatura50 As String) As String
        Dim Resultado As String = ""
        If Assinatura50 Is Nothing Then Return Resultado
        For Each Posicao In {0, 10, 20, 30}
            If Posicao < Assinatura50.Length Then Resultado &= Assinatura50(Posicao)
        Next
        Return Resultado
    End Function

End Module
