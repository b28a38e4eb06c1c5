Module ModuloProgramador
    ''' <summary>
    ''' As a module property, this one value is shared by the whole application.
    ''' </summary>
    Public Property CheveChaveChave As String = "CHAVE_DO_PROGRAMADOR_PLACEHOLDER"
End Module
