''' <summary>
''' One printed line of the service invoice reports (FrmFtPs* forms): the lines FactServicoRELATORIO
''' builds for a sale that is not a pro-forma, first copy.
''' </summary>
Public Class FactPsRELATORIO013
    Inherits FactServicoRELATORIO

    Public Overloads Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Mostrar_Valor_por_Extenso50 As Boolean, Mostrar_Valor_Em_Dolar50 As Boolean, Motrar_Expressao_de_segunda_via50 As Boolean, Modelo_da_factura50 As String, CodigoDaMoedaPadrao50 As String, Mostrar_texto_de_garantia50 As Boolean) As List(Of FactPsRELATORIO013)
        Return COPIAR_LINHAS(Of FactServicoRELATORIO, FactPsRELATORIO013)(FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(False, Codigo_da_Venda50, Via50, 1, Mostrar_Valor_por_Extenso50, Mostrar_Valor_Em_Dolar50, Motrar_Expressao_de_segunda_via50, Modelo_da_factura50, CodigoDaMoedaPadrao50, Mostrar_texto_de_garantia50))
    End Function

End Class
