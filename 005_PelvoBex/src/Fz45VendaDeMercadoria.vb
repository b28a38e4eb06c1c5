''' <summary>
''' Accounting's view of the sales of goods: the documents issued in a period (this month at first)
''' and their total. Fz45VendaDeServicos is the same view of the sales of services.
''' </summary>
Public Class Fz45VendaDeMercadoria

    Protected Overridable Function VENDAS(ByVal Inicio50 As Date, ByVal Fim50 As Date) As List(Of VendaUniversalOK)
        Return VendaOK.LISTAR_VENDAS_DE_UM_PERIODO(Inicio50, Fim50)
    End Function

    Private Sub LISTAR()
        rodapeTotal.Text = frm013RelatorioDoCaixa.MOSTRAR_VENDAS(tabela, VENDAS(dataInicio.Value.Date, dataFim.Value.Date)).ToString("N2")
    End Sub

    Private Sub Fz45VendaDeMercadoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dataInicio.Value = New Date(Now.Year, Now.Month, 1)
        dataFim.Value = Now.Date
        LISTAR()
    End Sub

    Private Sub botaoListar_Click(sender As Object, e As EventArgs) Handles botaoListar.Click
        LISTAR()
    End Sub
End Class
