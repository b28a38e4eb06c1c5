''' <summary>
''' Maps a two-letter document type code to its Portuguese display name, such as "FT" to "Factura".
''' Both "RC" and "RE" give "Recibo de Pagamento", and any code not listed falls to "Documento
''' Geral", which is also the starting value.
''' </summary>
Module Ajuda
    Public Function DEFINIR_TIPO_DE_DOCUMENTO(ByVal CodigoTipoDocumento50 As String) As String
        Dim RETORNAR = "Documento Geral"
        If CodigoTipoDocumento50 = "FR" Then
            RETORNAR = "Factura Recibo"
        ElseIf CodigoTipoDocumento50 = "FT" Then
            RETORNAR = "Factura"
        ElseIf CodigoTipoDocumento50 = "RC" Or CodigoTipoDocumento50 = "RE" Then
            RETORNAR = "Recibo de Pagamento"
        ElseIf CodigoTipoDocumento50 = "NC" Then
            RETORNAR = "Nota de Crédito"
        ElseIf CodigoTipoDocumento50 = "ND" Then
            RETORNAR = "Nota de Débito"
        ElseIf CodigoTipoDocumento50 = "PP" Then
            RETORNAR = "Pró-Forma"
        ElseIf CodigoTipoDocumento50 = "OR" Then
            RETORNAR = "Orçamento"
        Else
            RETORNAR = "Documento Geral"
        End If
        Return RETORNAR
    End Function
End Module
