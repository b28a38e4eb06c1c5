''' <summary>
''' The instalments of one debt received from a supplier (rodapeCodigoKilapi), as a grid: each with
''' its state and payment date, and the debt's value, paid and residual amounts.
''' </summary>
Public Class FrDetalheDeUmKilapiRecebido

    Private Sub FrDetalheDeUmKilapiRecebido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each P In KilapiRecebidoDetalheRELATORIO01.LISTAR_TODOS_KILAPI_DADOS(rodapeCodigoKilapi.Text)
            tabela.Rows.Add(P.Numero, P.NomeDoFornecedor, P.ValorDaPrestacao.ToString("N2"), P.EstadoDaPrestacao, P.DataPagamento, P.ValorDoKilapi.ToString("N2"), P.TotalJaPago.ToString("N2"), P.ValorResidual.ToString("N2"))
        Next
    End Sub
End Class
