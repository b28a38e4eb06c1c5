' Reads and writes a single screen-layout flag, stored under the preference key
' RPG_ajustarTabelasAoEcra, through ProcuradorDePreferencias.
Imports System.Data.OleDb
Public Class ConstantesDeResolucaoDeEcram

    Public M1_A_tabela_Cexto_Nas_telas_de_Venda As Boolean

    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns a new instance that holds the flag; the instance this is called on is not changed,
    ''' so callers must use the returned object.
    ''' </summary>
    Public Function BUSCAR_VARIAVEIS_DE_ECRA() As ConstantesDeResolucaoDeEcram

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)
        Dim Constantes As New ConstantesDeResolucaoDeEcram(Me.String_de_conexao_local80)

        Constantes.M1_A_tabela_Cexto_Nas_telas_de_Venda = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RPG_ajustarTabelasAoEcra")


        Return Constantes

    End Function

    ''' <summary>
    ''' Writes the flag and passes the preference writer's Boolean result straight back as the
    ''' success indicator.
    ''' </summary>
    Public Function ACTUALIZAR_VARIAVEIS_DE_ECRA(Ajustar_Tabelas50 As Boolean) As Boolean

        Dim SEQUENCIA_CORECTA As Boolean
        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim p4 As Boolean
        p4 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("RPG_ajustarTabelasAoEcra", Ajustar_Tabelas50)


        SEQUENCIA_CORECTA = p4
        Return SEQUENCIA_CORECTA

    End Function

End Class
