''' <summary>
''' The service invoices issued in a period (the last month at first), or the pro-forma ones when
''' rodapeEhProforma is "True", with their total. The menus open it with the activity in rodapeActividade.
''' </summary>
Public Class frm013RelatorioDoCaixa

    Private Sub LISTAR()
        Dim Vendas As List(Of VendaUniversalOK)
        If rodapeEhProforma.Text = "True" Then
            Vendas = VendaServicoProformaOK.LISTAR_VENDAS_DE_UM_PERIODO(dataInicio.Value.Date, dataFim.Value.Date)
        Else
            Vendas = VendaServicoOK.LISTAR_VENDAS_DE_UM_PERIODO(dataInicio.Value.Date, dataFim.Value.Date)
        End If
        rodapeTotal.Text = MOSTRAR_VENDAS(tabela, Vendas).ToString("N2")
    End Sub

    ''' <summary>
    ''' Fills a grid of this form's seven columns (document, date, client, net value, user, state,
    ''' cancelled) with the sales and returns the total of those not cancelled. The accounting
    ''' panels of sales (Fz45VendaDeMercadoria, Fz45VendaDeServicos) list theirs through it too.
    ''' </summary>
    Friend Shared Function MOSTRAR_VENDAS(ByVal Tabela50 As DataGridView, ByVal Vendas50 As List(Of VendaUniversalOK)) As Double
        Tabela50.Rows.Clear()
        Dim Total As Double = 0
        For Each V In Vendas50
            Tabela50.Rows.Add(V.CodigoVendaAGT, V.DataVenda.ToShortDateString(), V.NomeCliente, V.ValorLiquido.ToString("N2"), V.Username, V.EstadoAGT, V.FoiAnulada)
            If Not V.FoiAnulada Then Total += V.ValorLiquido
        Next
        Return Total
    End Function

    Private Sub frm013RelatorioDoCaixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dataInicio.Value = Now.Date.AddMonths(-1)
        dataFim.Value = Now.Date
        LISTAR()
    End Sub

    Private Sub botaoListar_Click(sender As Object, e As EventArgs) Handles botaoListar.Click
        LISTAR()
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
