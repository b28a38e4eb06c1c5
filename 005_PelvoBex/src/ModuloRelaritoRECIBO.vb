Module ModuloRelaritoRECIBO

    Public Sub CARREGAR_RECIBO(ByVal IdRecibo50 As String, ByVal Tamanho50 As String, ByVal Modelo50 As String, ByVal Via50 As Integer, ByVal NumDuplicidade50 As Integer, ByVal EstamosEmTeste50 As Boolean)
        ' With the default Option Compare Binary only the exact text "A4" matches; "a4", Nothing
        ' or any other value gets the short receipt layout.
        If Tamanho50 = "A4" Then
            Dim RB50 As New FrtReciboBig
            With RB50
                .rodapeCodigoRecibo.Text = IdRecibo50
                .rodapeVia.Text = Via50
                .rodapeModelo.Text = Modelo50
                .rodapeTamanho.Text = Tamanho50
                .rodapeNumeroDaCopia.Text = NumDuplicidade50
                ' The Boolean is stored as the text "True" or "False".
                .rodapeEstouProgramando.Text = EstamosEmTeste50
                ' ShowDialog blocks, so this Sub returns only after the preview window closes.
                .ShowDialog()
            End With
        Else
            'Se for impresso no KORTO
            Dim RS50 As New FrtReciboShort
            With RS50
                'Passa as sub-variaveis para iniciar um recibo
                .rodapeCodigoRecibo.Text = IdRecibo50
                .rodapeVia.Text = Via50
                '3via ou normal
                .rodapeTamanho.Text = Tamanho50
                'Ensina se mudamos ou nao a impressora
                .rodapeModelo.Text = Modelo50
                'Tamanho do recibo simpatico ou nao
                .rodapeNumeroDaCopia.Text = NumDuplicidade50
                'sera igual a "2"
                .rodapeEstouProgramando.Text = EstamosEmTeste50
                'ShowDialog para ter controlo sobre ele!
                .ShowDialog()
            End With
        End If
    End Sub

End Module
