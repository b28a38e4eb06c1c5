''' <summary>
''' Writes an amount in Portuguese words, as invoices and receipts print it beside the figure:
''' 1234.5 in kwanzas gives "mil duzentos e trinta e quatro kwanzas e cinquenta cêntimos".
''' </summary>
Public Class NumeroPorExtenso

    Private Shared ReadOnly Unidades() As String = {"zero", "um", "dois", "três", "quatro", "cinco", "seis", "sete", "oito", "nove",
        "dez", "onze", "doze", "treze", "catorze", "quinze", "dezasseis", "dezassete", "dezoito", "dezanove"}
    Private Shared ReadOnly Dezenas() As String = {"", "", "vinte", "trinta", "quarenta", "cinquenta", "sessenta", "setenta", "oitenta", "noventa"}
    Private Shared ReadOnly Centenas() As String = {"", "cento", "duzentos", "trezentos", "quatrocentos", "quinhentos", "seiscentos", "setecentos", "oitocentos", "novecentos"}

    Public Function CONVERTER_PARA_EXTENSO(ByVal Valor50 As Decimal, ByVal CodigoDaMoeda50 As String) As String
        Return CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Valor50, CodigoDaMoeda50)
    End Function

    Public Function CONVERTER_PARA_EXTENSO_AOA(ByVal Valor50 As Decimal) As String
        Return CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Valor50, "AOA")
    End Function

    ''' <summary>
    ''' Kwanzas for "AOA", dólares for "USD", euros for "EUR", cêntimos for the cents. Any other
    ''' code follows the words as it is ("cem GBP").
    ''' </summary>
    Public Function CONVERTER_PARA_EXTENSO_AOA_USD_EUR(ByVal Valor50 As Decimal, ByVal CodigoDaMoeda50 As String) As String
        Dim Singular, Plural As String
        Select Case UCase(Trim(CodigoDaMoeda50))
            Case "AOA", "KZ" : Singular = "kwanza" : Plural = "kwanzas"
            Case "USD" : Singular = "dólar" : Plural = "dólares"
            Case "EUR" : Singular = "euro" : Plural = "euros"
            Case Else : Singular = CodigoDaMoeda50 : Plural = CodigoDaMoeda50
        End Select

        Dim Valor As Decimal = Math.Round(Math.Abs(Valor50), 2, MidpointRounding.AwayFromZero)
        Dim Inteiro As Long = CLng(Math.Truncate(Valor))
        Dim Centimos As Integer = CInt((Valor - Inteiro) * 100)

        Dim Texto As String = ""
        If Inteiro > 0 Or Centimos = 0 Then
            Texto = PALAVRAS(Inteiro)
            ' Whole millions take "de": "um milhão de kwanzas".
            If Inteiro >= 1000000 And Inteiro Mod 1000000 = 0 Then Texto &= " de"
            Texto &= " " & If(Inteiro = 1, Singular, Plural)
        End If
        If Centimos > 0 Then
            If Texto <> "" Then Texto &= " e "
            Texto &= PALAVRAS(Centimos) & If(Centimos = 1, " cêntimo", " cêntimos")
        End If
        If Valor50 < 0 Then Texto = "menos " & Texto
        Return Texto
    End Function

    ''' <summary>
    ''' A whole number in words; "e" joins the rest when it is under a hundred or said in one piece:
    ''' 1100 "mil e cem", 1234 "mil duzentos e trinta e quatro", 1200000 "um milhão e duzentos mil".
    ''' </summary>
    Private Shared Function PALAVRAS(ByVal Numero50 As Long) As String
        If Numero50 < 1000 Then Return ATE_MIL(CInt(Numero50))
        Dim Grupos() As Long = {1000000000000, 1000000, 1000}
        For Each Grupo In Grupos
            If Numero50 >= Grupo Then
                Dim Alto As Long = Numero50 \ Grupo
                Dim Resto As Long = Numero50 Mod Grupo
                Dim Texto As String
                If Grupo = 1000 Then
                    Texto = If(Alto = 1, "mil", PALAVRAS(Alto) & " mil")
                ElseIf Grupo = 1000000 Then
                    Texto = PALAVRAS(Alto) & If(Alto = 1, " milhão", " milhões")
                Else
                    Texto = PALAVRAS(Alto) & If(Alto = 1, " bilião", " biliões")
                End If
                If Resto = 0 Then Return Texto
                Dim TextoDoResto As String = PALAVRAS(Resto)
                If Resto < 100 Or Not TextoDoResto.Contains(" e ") Then Return Texto & " e " & TextoDoResto
                Return Texto & " " & TextoDoResto
            End If
        Next
        Return ""
    End Function

    Private Shared Function ATE_MIL(ByVal Numero50 As Integer) As String
        If Numero50 < 20 Then Return Unidades(Numero50)
        If Numero50 < 100 Then
            Return Dezenas(Numero50 \ 10) & If(Numero50 Mod 10 = 0, "", " e " & Unidades(Numero50 Mod 10))
        End If
        If Numero50 = 100 Then Return "cem"
        Return Centenas(Numero50 \ 100) & If(Numero50 Mod 100 = 0, "", " e " & ATE_MIL(Numero50 Mod 100))
    End Function

End Class

''' <summary>
''' The name the receipt reports use for NumeroPorExtenso.
''' </summary>
Public Class NumeroPorExtensoRELATORIO
    Inherits NumeroPorExtenso
End Class
