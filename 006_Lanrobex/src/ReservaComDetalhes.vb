' Holds a reservation's time span, client identity, and current occupancy flag with its message.
Imports System

Public Class ReservaComDetalhes
    Property DataHoraInicio As DateTime
    Property DataHoraFim As DateTime
    Property CodigoCliente As String
    Property NomeCliente As String
    Property EstaOcupadoNesteMomento As Boolean
    Property MensagemDeOcupacao As String
End Class
