''' <summary>
''' One means of payment of a goods sale (FrmFacturaBig2023), as stored on the sale.
''' </summary>
Public Class FacVendaFormPagmtoRELATORIO
    Inherits PgmtoMeiosPgmtoRELAT

    Public Shared Shadows Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_da_Venda50 As String) As List(Of FacVendaFormPagmtoRELATORIO)
        Return LISTAR_MEIOS(Of FacVendaFormPagmtoRELATORIO)("tb03VendasMercadoria", "CodigoVenda", Codigo_da_Venda50)
    End Function
End Class
