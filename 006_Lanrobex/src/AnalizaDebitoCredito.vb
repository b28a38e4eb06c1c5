''' <summary>
''' Works out the debit and credit a document posts, from its type code (compared in upper case),
''' the sale's final value and any advance. Receipt codes RE, RC, RG and GERAL, and NC, credit the
''' full value. ND and FT debit it with no credit, and FT does so whatever the advance is. PP, OR
''' and any code not listed, including an empty one, leave both at zero.
''' </summary>
Public Class AnalizaDebitoCredito
    Public Property ValorDebito() As Double
    Public Property ValorCrdito() As Double

    Public Sub New(CodigoTipoDocumento50 As String, ValorFinalDaVenda50 As Double, Adiantamento50 As Double)


        Select Case UCase(CodigoTipoDocumento50)
            Case "RE", "RC", "RG", "GERAL" 'Recibo de Entrega, Recibo, Recibo Geral e Depósito
                ValorDebito = 0
                ValorCrdito = ValorFinalDaVenda50

            Case "FR", "FR" 'Fatura Recibo
                ' An invoice-receipt debits the full value and credits what the advance leaves
                ' over. For example, value 100 with advance 30 gives debit 100 and credit 70. With
                ' no positive advance, both are 100.
                If Adiantamento50 > 0 Then
                    Dim Restante As Double = ValorFinalDaVenda50 - Adiantamento50
                    ValorDebito = ValorFinalDaVenda50
                    ValorCrdito = Restante
                Else
                    ValorDebito = ValorFinalDaVenda50
                    ValorCrdito = ValorFinalDaVenda50
                End If

            Case "ND", "ND" 'Nota de Debito
                ValorDebito = ValorFinalDaVenda50
                ValorCrdito = 0

            Case "FT", "FT" 'Fatura 
                If Adiantamento50 > 0 Then
                    ValorDebito = ValorFinalDaVenda50
                    ValorCrdito = 0
                Else
                    ValorDebito = ValorFinalDaVenda50
                    ValorCrdito = 0
                End If

            Case "NC", "NC"
                ValorDebito = 0
                ValorCrdito = ValorFinalDaVenda50

            Case "NE", "NE" 'Notas de Encomenda
                ValorDebito = 0
                ValorCrdito = ValorFinalDaVenda50
                ' The full-value credit set just above is always replaced. An order note credits
                ' only the advance, for example 40 for an advance of 40, and credits zero without
                ' one.
                If Adiantamento50 > 0 Then
                    ValorDebito = 0
                    ValorCrdito = Adiantamento50
                Else
                    ValorDebito = 0
                    ValorCrdito = 0
                End If

            Case "PP", "PP", "OR"
                ValorDebito = 0
                ValorCrdito = 0

            Case Else 'Documento solto
                ValorDebito = 0
                ValorCrdito = 0

        End Select

        
    End Sub
End Class
