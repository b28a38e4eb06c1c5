''' <summary>
''' Holds the default login's full name and password as public fields.
''' </summary>
Module SucessoKkkkkk

    ''' <summary>
    ''' Palavra-passe do login padrão
    ''' </summary>
    Public PalavraPasse As String = "<PALAVRA_PASSE_PADRAO>"


    ''' <summary>
    ''' Nome do login padrão
    ''' </summary>
    Public NomeCompleto As String = "Joana Exemplo"

End Module
