''' <summary>
''' The server folder that "LOCAL" stands for (dalbenia.INICIAR1222222) and that the start screen
''' probes for the database (InicializacaoLocal).
''' </summary>
Module modulo
    Public PastaDoServidorLocal As String = "C:\Wimdows\System32"
End Module
