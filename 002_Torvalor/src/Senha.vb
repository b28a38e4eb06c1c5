' Rates a password's strength from its length and the kinds of characters it contains, and exposes
' the result through public properties that are all set once in the constructor. Non-empty input
' that passes NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA is scanned one character at a time, and
' each category present adds a fixed weight to a diversity figure. That figure is multiplied by
' the length to give a score, and the score picks a label and a colour from a ladder of
' thresholds. Empty input, or input that fails the check, is marked "Inválida" with every figure
' zero.
Imports Torvalor.Validar
Public Class Senha

    ''' <summary>
    ''' Set to False only on the two "Inválida" paths. Every scored band, "Vazio" included, sets it
    ''' to True.
    ''' </summary>
    Public Property E_SENHA_ACCEITAVEL As Boolean
    Public Property Texto_se_eh_forte_ou_nao As String
    Public Property Comprimento As Integer
    Public Property Diversidade As Integer
    Public Property Totalidade As Integer
    Public Property Cor_da_Senha As System.Drawing.Color


    ''' <summary>
    ''' Senha50 must not be Nothing, because its Length is read before any other check.
    ''' </summary>
    Public Sub New(ByVal Senha50 As String)
        Dim Letras As Integer
        Dim Números As Integer
        Dim Quantidade_Espacos As Integer
        Dim Quantidade_Pontos As Integer
        Dim Outros_Chars As Integer
        Dim Espacos As Integer
        Dim PontosOuOutros_Chars As Integer
        Dim Min_Maj_Nrums As Integer
        Dim Total_de_itens_não_repetidos_na_senha As Integer
        Dim Comprimento_Da_Senha As Integer
        Dim Pontuação_Final_da_senha_do_funcionario As Integer

        If Senha50.Length > 0 Then
            If NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA(Senha50) Then
                Quantidade_Pontos = 0
                Letras = 0
                Números = 0
                Quantidade_Espacos = 0
                Total_de_itens_não_repetidos_na_senha = 0
                ' Letras is still 0 here, so each comparison yields False, which converts to 0.
                ' All four category weights therefore start at zero.
                Min_Maj_Nrums = Letras > 0
                Outros_Chars = Letras > 0
                Espacos = Letras > 0
                PontosOuOutros_Chars = Letras > 0

                ' Each branch assigns a fixed weight instead of adding to it, so repeated
                ' characters of one kind do not raise it: letters 1, digits 1, whitespace 2,
                ' hyphen or underscore 2. Characters that fit none of these categories leave every
                ' weight unchanged.
                For Each letra In Senha50
                    If Char.IsLetter(letra) Then
                        Letras += 1
                        Min_Maj_Nrums = 1
                    ElseIf Char.IsNumber(letra) Then
                        Números += 1
                        Outros_Chars = 1
                    ElseIf Char.IsWhiteSpace(letra) Then
                        Quantidade_Espacos += 1
                        Espacos = 2
                    ElseIf letra = "-" Or letra = "_" Then
                        Quantidade_Pontos += 1
                        PontosOuOutros_Chars = 2
                    End If
                Next

                ' Diversity ranges from 0 to 6. For example, "abc-1234" has letters, digits and a
                ' hyphen, which gives 1 + 1 + 2 = 4.
                Total_de_itens_não_repetidos_na_senha = Min_Maj_Nrums + Outros_Chars + Espacos + PontosOuOutros_Chars

                Comprimento_Da_Senha = Senha50.Length

                ' The score is diversity times length. "abc-1234" scores 4 × 8 = 32, "abcdef"
                ' scores 1 × 6 = 6, and "abcd" scores 1 × 4 = 4.
                Pontuação_Final_da_senha_do_funcionario = Total_de_itens_não_repetidos_na_senha * Comprimento_Da_Senha

                Me.Diversidade = Total_de_itens_não_repetidos_na_senha
                Me.Comprimento = Comprimento_Da_Senha
                Me.Totalidade = Pontuação_Final_da_senha_do_funcionario

                ' Bands are tested from the top down, and the first match wins: above 20 is Muito
                ' Forte, 15–20 Forte, 10–14 Média, 6–9 Fraca and 1–5 Muito Fraca. The example
                ' scores 32, 6 and 4 fall in Muito Forte, Fraca and Muito Fraca.
                If Pontuação_Final_da_senha_do_funcionario > 20 Then
                    Me.E_SENHA_ACCEITAVEL = True
                    Me.Texto_se_eh_forte_ou_nao = "Muito Forte"
                    Me.Cor_da_Senha = Color.Purple
                ElseIf Pontuação_Final_da_senha_do_funcionario > 14 Then
                    Me.E_SENHA_ACCEITAVEL = True
                    Me.Texto_se_eh_forte_ou_nao = "Forte"
                    Me.Cor_da_Senha = Color.Blue
                ElseIf Pontuação_Final_da_senha_do_funcionario > 9 Then
                    Me.E_SENHA_ACCEITAVEL = True
                    Me.Texto_se_eh_forte_ou_nao = "Média"
                    Me.Cor_da_Senha = Color.Green
                ElseIf Pontuação_Final_da_senha_do_funcionario > 5 Then
                    Me.E_SENHA_ACCEITAVEL = True
                    Me.Texto_se_eh_forte_ou_nao = "Fraca"
                    Me.Cor_da_Senha = Color.Red
                ElseIf Pontuação_Final_da_senha_do_funcionario >= 1 Then
                    Me.E_SENHA_ACCEITAVEL = True
                    Me.Texto_se_eh_forte_ou_nao = "Muito Fraca"
                    Me.Cor_da_Senha = Color.Red
                Else
                    Me.E_SENHA_ACCEITAVEL = True
                    Me.Texto_se_eh_forte_ou_nao = "Vazio"
                    Me.Cor_da_Senha = Color.Red
                End If
            Else
                Me.Diversidade = 0
                Me.Comprimento = 0
                Me.Totalidade = 0
                Me.E_SENHA_ACCEITAVEL = False
                Me.Texto_se_eh_forte_ou_nao = "Inválida"
                Me.Cor_da_Senha = Color.Red
            End If
        Else
            Me.Diversidade = 0
            Me.Comprimento = 0
            Me.Totalidade = 0
            Me.E_SENHA_ACCEITAVEL = False
            Me.Texto_se_eh_forte_ou_nao = "Inválida"
            Me.Cor_da_Senha = Color.Red
        End If
    End Sub
End Class
