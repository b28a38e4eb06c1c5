''' <summary>
''' The connection settings of this run: the start (F000021_Inicio, LIGACOES_LOCAL.INICIALIZAR)
''' puts here the ApppConfig that CRIAR_VARIAVEIS_DE_CONEXAO built, and every screen reads it as
''' dalbenia.* (or String_de_Conexao alone).
''' </summary>
Module VARIAVEIS_DE_CONEXAO
    Public dalbenia As New Lanrobex.ApppConfig

    Public ReadOnly Property String_de_Conexao As String
        Get
            Return dalbenia.String_de_Conexao
        End Get
    End Property
End Module
