''' <summary>
''' Returns a fixed four-line customer header (addressee, NIF, telephone, address), with the lines
''' joined by newlines; ModeloCabecalho is a public module-level string initialised to "A".
''' </summary>
Module ParanadaMesmo
    Public ModeloCabecalho As String = "A"
    Public Function CRIAR_CABECALHO_DO_CLIENTE() As String
        CRIAR_CABECALHO_DO_CLIENTE = "EXMO. SR. JOÃO PEDRO SILVA" _
                                     + ControlChars.NewLine _
                                     + "NIF: 000000000XX000" _
                                     + ControlChars.NewLine _
                                     + "TELEFONE: 900000000" _
                                     + ControlChars.NewLine _
                                     + "Endereço: Cidade Exemplo, Rua Exemplo, 001"
    End Function
End Module
