' Loads and saves two accounting preference flags through ProcuradorDePreferencias, using the keys
' C1_TodaVendaTemLancamento and PS_TodasSeraoLancadaNaContabilidade. Reading fills a new instance
' rather than the caller. Writing updates both keys and reports success only when both writes
' succeed.
Imports System.Data.OleDb
Public Class ConstantesDaContabilidade

    Public Property C_Toda_venda_sera_lancada As Boolean
    Public Property PS_Toda_Ps_sera_Registada_na_Contabilidade As Boolean
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Builds and returns a separate instance with the same connection string; the object this is
    ''' called on keeps its own property values.
    ''' </summary>
    Public Function BUSCAR_TODAS_CONSTANTES() As ConstantesDaContabilidade

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)
        Dim Constantes As New ConstantesDaContabilidade(Me.String_de_conexao_local80)

        Constantes.C_Toda_venda_sera_lancada = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("C1_TodaVendaTemLancamento")

        Constantes.PS_Toda_Ps_sera_Registada_na_Contabilidade = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_TodasSeraoLancadaNaContabilidade")

        Return Constantes

    End Function

    Public Function ACTUALIZAR_CONSTANTES_DE_CONTABILIDADE(Lancamento_a_Cada_venda50 As Boolean, LancarCadaPS50 As Boolean) As Boolean


        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim Aquisicao3 As Boolean
        ' The PS key is written before the sales key, and both calls always run because each
        ' result is stored before the two are combined.
        Aquisicao3 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("PS_TodasSeraoLancadaNaContabilidade", LancarCadaPS50)


        Dim Actualizacao As Boolean
        Actualizacao = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("C1_TodaVendaTemLancamento", Lancamento_a_Cada_venda50)


        Dim Sequencia_Correcta As Boolean


        ' And on two already computed Booleans gives True only when both updates return True; one
        ' False does not undo the other write.
        Sequencia_Correcta = Aquisicao3 And Actualizacao

        Return Sequencia_Correcta

    End Function


End Class
