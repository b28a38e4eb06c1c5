''' <summary>
''' One order line as built by EncomendaDetalheResumoGeral. Quantities are whole units.
''' </summary>
Public Class EncomendaDetalheResumo00
    Public Property Codigo_Item As String
    Public Property Nome_Prod As String
    Public Property Id_Prod As String
    Public Property Preco_Unitario_Com_imposto As Double
    Public Property Qtd_neces As Integer
    Public Property Total As Double
    Public Property Qtd_EFect As Integer
    ''' <summary>
    ''' Equals Qtd_neces minus Qtd_EFect, and is negative when over-delivered.
    ''' </summary>
    Public Property Qtd_Faltante As Integer
    Public Property Estoque_Existente As Integer
    Public Property Estado_de_completo1 As Boolean
    Public Property Estado_de_Produto_Disponivel As Boolean
End Class
