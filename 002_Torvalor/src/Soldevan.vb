''' <summary>
''' Translates between month numbers 1 to 12 and their upper-case Portuguese names in both
''' directions, and derives a capitalised name from the upper-case one.
''' </summary>
Public Class Soldevan
    ''' <summary>
    ''' The parameter is Object, so each = comparison uses late-bound VB conversion: the string "3"
    ''' matches like 3, and any value outside 1 to 12 falls through to "Indefinido".
    ''' </summary>
    Public Shared Function BUSCAR_NOME_APARTIR_DO_NUMERO(NumeroDiaMes50 As Object) As String
        If NumeroDiaMes50 = 1 Then Return "JANEIRO"
        If NumeroDiaMes50 = 2 Then Return "FEVEREIRO"
        If NumeroDiaMes50 = 3 Then Return "MARÇO"
        If NumeroDiaMes50 = 4 Then Return "ABRIL"
        If NumeroDiaMes50 = 5 Then Return "MAIO"
        If NumeroDiaMes50 = 6 Then Return "JUNHO"
        If NumeroDiaMes50 = 7 Then Return "JULHO"
        If NumeroDiaMes50 = 8 Then Return "AGOSTO"
        If NumeroDiaMes50 = 9 Then Return "SETEMBRO"
        If NumeroDiaMes50 = 10 Then Return "OUTUBRO"
        If NumeroDiaMes50 = 11 Then Return "NOVEMBRO"
        If NumeroDiaMes50 = 12 Then Return "DEZEMBRO"
        Return "Indefinido"
    End Function

    ''' <summary>
    ''' UCase makes the match case-insensitive, so "março" gives 3; any other text, including
    ''' "MARCO" without the cedilla or Nothing, returns 0.
    ''' </summary>
    Public Shared Function BUSCAR_NUMERO_APARTIR_DO_NOME(NomeMes50 As String) As Integer
        If UCase(NomeMes50) = "JANEIRO" Then Return 1
        If UCase(NomeMes50) = "FEVEREIRO" Then Return 2
        If UCase(NomeMes50) = "MARÇO" Then Return 3
        If UCase(NomeMes50) = "ABRIL" Then Return 4
        If UCase(NomeMes50) = "MAIO" Then Return 5
        If UCase(NomeMes50) = "JUNHO" Then Return 6
        If UCase(NomeMes50) = "JULHO" Then Return 7
        If UCase(NomeMes50) = "AGOSTO" Then Return 8
        If UCase(NomeMes50) = "SETEMBRO" Then Return 9
        If UCase(NomeMes50) = "OUTUBRO" Then Return 10
        If UCase(NomeMes50) = "NOVEMBRO" Then Return 11
        If UCase(NomeMes50) = "DEZEMBRO" Then Return 12
        Return 0
    End Function

    ''' <summary>
    ''' The month name with only its first letter in upper case: 3 gives "Março".
    ''' </summary>
    Public Shared Function BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(NumeroDiaMes50 As Object) As String
        ' An out-of-range number gives "Indefinido" unchanged, since splitting it as "I" plus
        ' lower-cased "ndefinido" rebuilds the same text.
        Dim Nome As String = BUSCAR_NOME_APARTIR_DO_NUMERO(NumeroDiaMes50)
        Return Nome.Substring(0, 1) & LCase(Nome.Substring(1))
    End Function

End Class
