''' <summary>
''' Checks the shared NAVEGANDO.NÓS_A_MINHA_CAIXA session: while it is open, closing today's shift
''' returns silently; otherwise an error box reports that the shift is already closed.
''' </summary>
Module ModuloCAIXASuper17

    Public Sub IR_FECHAR_A_CAIXA_DE_HOJE()

        'SE FOR A MINHA CAIXA(TRANSACCÃO) DE HOJE
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True Then
            Return

        End If

        Dim PP00, PP01 As String
        PP00 = _
"Notamos que este turno já foi encerrado!"
        PP01 =
       String.Concat(
           PP00)
        MessageBox.Show(String.Concat(
            PP01), "Caro programador!", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub
    Public Sub IR_FECHAR_A_CAIXA_DE_ONTEM(ByVal USERNAME50 As String)


    End Sub

End Module
