''' <summary>
''' One row of the projects' financial map (F14RelatMapaFinanceiro): the user's project sales over a
''' period, as ProjectosCcRELATORIO01 lists them.
''' </summary>
Public Class ProjectosCcMapaFinanceiroRELATORIO01
    Inherits ProjectosCcRELATORIO01

    Public Sub New()
        MyBase.New("")
    End Sub

    Public Sub New(ByVal String_de_conexao_local50 As String)
        MyBase.New(String_de_conexao_local50)
    End Sub

    Public Shadows Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of ProjectosCcMapaFinanceiroRELATORIO01)
        Return COPIAR_LINHAS(Of ProjectosCcRELATORIO01, ProjectosCcMapaFinanceiroRELATORIO01)(MyBase.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(Data_Inicio50, Data_Fim50, Username50))
    End Function
End Class
