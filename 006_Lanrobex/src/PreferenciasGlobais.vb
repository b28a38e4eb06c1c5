' Loads program-wide settings into a new PreferenciasGlobais: the current fiscal year plus the
' multiple-cash-register, default country and default province preferences. It also saves the
' multiple-cash-register flag back. Both methods reach storage only through AnoEconomico and
' ProcuradorDePreferencias, using the connection string given to the constructor.
Imports System.Data.OleDb
Public Class PreferenciasGlobais

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Private Property String_de_conexao_local80 As String

    Public Property Ano_Economico_Actual As Int32
    Public Property Multiplos_Caixas As Boolean
    Public Property NOME_PAIS_PADRAO As String
    Public Property NOME_PROVINCIA_PADRAO As String

    ''' <summary>
    ''' Builds and returns a new instance instead of filling this one; the fiscal year comes from
    ''' AnoEconomico.BUSCAR_ANO_PADRAO and the other three values from preference keys.
    ''' </summary>
    Public Function CRIA_PREFERENCIAS_GLOBAIS() As PreferenciasGlobais

        Dim Procurador = New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim Ano_Economico = New AnoEconomico(String_de_conexao_local80)
        Dim Constantes As ConstantesDoEstado

        Dim Preferencias_globais = New PreferenciasGlobais(String_de_conexao_local80)
        Preferencias_globais.Ano_Economico_Actual = Ano_Economico.BUSCAR_ANO_PADRAO
        Constantes = New ConstantesDoEstado(String_de_conexao_local80)

        Preferencias_globais.Multiplos_Caixas = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GRL_SistemaMultiplosCaixas")
        Preferencias_globais.NOME_PAIS_PADRAO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("NomePaisPadrao")
        Preferencias_globais.NOME_PROVINCIA_PADRAO = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("NomeProvinciaPadrao")

        CRIA_PREFERENCIAS_GLOBAIS = Preferencias_globais
    End Function

    ''' <summary>
    ''' Saves only the GRL_SistemaMultiplosCaixas key and returns that single write's Boolean
    ''' result.
    ''' </summary>
    Public Function ACTUALIZAR_todas(ByVal Usar_Multiplos_Caixas50 As Boolean) As Boolean
        Dim procurador As New ProcuradorDePreferencias(String_de_conexao_local80)
        Dim MultiploCaxia = procurador.ACTUALIZAR_PREFERENCIA_booleana("GRL_SistemaMultiplosCaixas", Usar_Multiplos_Caixas50)
        Dim DADOS_GUADADOS As Boolean = MultiploCaxia
        '----------------------
        ACTUALIZAR_todas = DADOS_GUADADOS
    End Function

End Class
