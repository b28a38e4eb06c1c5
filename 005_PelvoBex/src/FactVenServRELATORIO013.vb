''' <summary>
''' One printed line of the car-workshop service invoice (frm013TelaDePagamento, FrmFtPsA4Horizontal,
''' FrmVerProformaPS, frmFtPsA4SoMecanica): the service invoice lines with the titles of the
''' three comment zones (vehicle, fault, other data).
''' </summary>
Public Class FactVenServRELATORIO013
    Inherits FactServicoRELATORIO

    Public Property TituloZona1 As String
    Public Property TituloZona2 As String
    Public Property TituloZona3 As String

    Public Overloads Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Modelo_da_factura50 As String, TituloZona1_50 As String, TituloZona2_50 As String, TituloZona3_50 As String) As List(Of FactVenServRELATORIO013)
        Return LISTAR_COM_TITULOS(Of FactVenServRELATORIO013)(False, Codigo_da_Venda50, Via50, Numero_da_via50, Modelo_da_factura50, TituloZona1_50, TituloZona2_50, TituloZona3_50)
    End Function

    ''' <summary>
    ''' The lines of a sale (or of a pro-forma), in the currency of the session, each with the three titles.
    ''' </summary>
    Friend Shared Function LISTAR_COM_TITULOS(Of T As {FactVenServRELATORIO013, New})(EhProforma50 As Boolean, Codigo_da_Venda50 As String, Via50 As String, Numero_da_via50 As Integer, Modelo_da_factura50 As String, TituloZona1_50 As String, TituloZona2_50 As String, TituloZona3_50 As String) As List(Of T)
        Dim Linhas As List(Of FactServicoRELATORIO) = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma50, Codigo_da_Venda50, Via50, Numero_da_via50, True, False, True, Modelo_da_factura50, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda)
        Dim Lista As List(Of T) = COPIAR_LINHAS(Of FactServicoRELATORIO, T)(Linhas)
        For Each Linha As T In Lista
            Linha.TituloZona1 = TituloZona1_50
            Linha.TituloZona2 = TituloZona2_50
            Linha.TituloZona3 = TituloZona3_50
        Next
        Return Lista
    End Function

End Class
