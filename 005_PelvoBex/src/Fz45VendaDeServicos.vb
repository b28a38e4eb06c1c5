''' <summary>
''' Accounting's view of the sales of services: Fz45VendaDeMercadoria's panel on the service
''' documents.
''' </summary>
Public Class Fz45VendaDeServicos
    Inherits Fz45VendaDeMercadoria

    Protected Overrides Function VENDAS(ByVal Inicio50 As Date, ByVal Fim50 As Date) As List(Of VendaUniversalOK)
        Return VendaServicoOK.LISTAR_VENDAS_DE_UM_PERIODO(Inicio50, Fim50)
    End Function
End Class
