''' <summary>
''' Holds one module-wide NossoEmail value and a MensagemElectronica class of four plain string
''' properties.
''' </summary>
Module MensagemDeEmail
    Property NossoEmail As String


End Module
Public Class MensagemElectronica
    Property Mensagem As String
    Property Titulo As String
    Property ListaDeFicheiroaAnexos As String
    Property RemailDeDestino As String
End Class
