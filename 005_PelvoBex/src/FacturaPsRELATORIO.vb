''' <summary>
''' One printed line of the large service invoice (FrmFacturaGrandePS, FrmFtPsA4b): a sale's or a
''' pro-forma's service lines with the titles of the three comment zones.
''' </summary>
Public Class FacturaPsRELATORIO
    Inherits FactVenServRELATORIO013

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA23(EhProforma50 As Boolean, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Modelo_da_factura50 As String, TituloZona1_50 As String, TituloZona2_50 As String, TituloZona3_50 As String) As List(Of FacturaPsRELATORIO)
        Return LISTAR_COM_TITULOS(Of FacturaPsRELATORIO)(EhProforma50, Codigo_da_Venda50, Via50, Numero_da_via50, Modelo_da_factura50, TituloZona1_50, TituloZona2_50, TituloZona3_50)
    End Function

End Class
