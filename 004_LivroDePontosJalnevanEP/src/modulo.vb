''' <summary>
''' Shared settings read by Funcoes for default entry times and holiday exit times.
''' </summary>
Module modulo
    Public Hora_de_entrada As Int32
    Public Hora_de_Saida As Integer
    Public Minuto_de_entrada As Int32
    Public Minuto_de_Saida As Integer
    Public Eu_posso_rubricar10 As Boolean
    Public PastaDoServidorLocal As String = "C:\Wimdows\System32"
End Module
