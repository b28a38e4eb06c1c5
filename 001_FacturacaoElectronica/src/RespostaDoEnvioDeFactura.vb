' Holds the reply to an invoice submission: a request identifier and one error record with error
' id, document number and description.
Imports System

Public Class RespostaDoEnvioDeFactura
    Public Property requestID As String
    Public Property errorList As RespostaDoEnvioDeFacturaListaDeErros
End Class

Public Class RespostaDoEnvioDeFacturaListaDeErros
    Public Property idError As String
    Public Property documentNo As String
    Public Property descriptionError As String
End Class
