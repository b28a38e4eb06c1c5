''' <summary>
''' The slip of a client's deposit (rodapeCodigoMovimento): the value, the balance before and after,
''' when and by whom it was registered (ClienteTalaoDepositoRELAT01).
''' </summary>
Public Class FrtTalaoDeDeposito

    Private Sub FrtTalaoDeDeposito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each M In ClienteTalaoDepositoRELAT01.LISTAR_PRODUTOS("Cliente", rodapeCodigoMovimento.Text)
            tabela.Rows.Add(M.CodigoMovimento, M.NomeCliente, M.ValorDoMovimento, M.SaldoInicial, M.SaldoFinal, M.DataHoraMovimento, M.NomeDeUsuarioRegistador)
        Next
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
