''' <summary>
''' One printed line of a project's service note (FrmNotasView2026): the service invoice lines.
''' </summary>
Public Class FactServNotaProjectoRELATORIO
    Inherits FactServicoRELATORIO

    ''' <summary>
    ''' Shadows hides every inherited member of this name when called through this class. The
    ''' caller's flags pass unchanged to the base query, whose lines COPIAR_LINHAS returns as this
    ''' type, and the warranty text stays off unless requested.
    ''' </summary>
    Public Shared Shadows Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma50 As Boolean, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Optional Mostrar_texto_de_garantia50 As Boolean = False) As List(Of FactServNotaProjectoRELATORIO)
        Return COPIAR_LINHAS(Of FactServicoRELATORIO, FactServNotaProjectoRELATORIO)(FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma50, Codigo_da_Venda50, Via50, Numero_da_via50, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50))
    End Function
End Class
