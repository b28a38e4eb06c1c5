''' <summary>
''' Module fields are shared process-wide, so every form sees the same values.
''' </summary>
Module Module1


    'ESTADO DO CONTROLADOR
    Public Estrada As String = "-------------------------------"

    'SE VAMOS CONTROLAR O TACTIL OU NAO
    Public ControlarStoque As Boolean = True

End Module
