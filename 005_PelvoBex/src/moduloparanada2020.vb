''' <summary>
''' Holds program-wide settings with default values. As module members, each property is one shared
''' value that any code can read or overwrite at run time.
''' </summary>
Module moduloparanada2020

    Public Property O_Recibo_Multicaixa_eh_dinhairo As Boolean = True
    ''' <summary>
    ''' The default is training mode, and it pairs with the training-purpose notice in
    ''' Mensagem_de_Modo_de_uso.
    ''' </summary>
    Public Property Mode_de_uso As String = "Formação"
    Public Property Mensagem_de_Modo_de_uso As String = "Documento emitido para fins de formação."
    Public Property Motivo_da_Isencao As String = "NÃO ADERIRU"


    Public Property Codigo_da_Actividade_venda As String = "B"
    Public Property Codigo_da_Actividade_PS As String = "C"
    Public Property Documento_VD As Boolean = True
    Public Property NomeRelatorioVendaModeloPDFParaEMAIL01 As String = "RVPEM01"
End Module
