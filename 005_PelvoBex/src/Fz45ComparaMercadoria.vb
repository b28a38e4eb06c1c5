Imports Lanrobex

''' <summary>
''' Accounting's entry of a purchase of goods (LancamentoDeCompra): the value and its tax against
''' what the cash, the bank and the supplier paid or owe, with the discount; posted as one movement
''' once both sides match.
''' </summary>
Public Class Fz45ComparaMercadoria

    Private Sub botaoLancar_Click(sender As Object, e As EventArgs) Handles botaoLancar.Click
        If numeroSemImposto.Value + numeroImposto.Value <> numeroCaixa.Value + numeroBanco.Value + numeroFornecedor.Value + numeroDesconto.Value Then
            MessageBox.Show("A compra e o imposto não batem com o que foi pago, devido e descontado.", "Compra de mercadorias", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Compra As New LancamentoDeCompra(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        rodapeMovimento.Text = Compra.LANCAR_UMA_COMPRA_DE_MERCADORIAS(numeroSemImposto.Value, numeroImposto.Value, numeroCaixa.Value, numeroBanco.Value, numeroFornecedor.Value, numeroDesconto.Value, False, USER_NAME)
        MessageBox.Show("Compra lançada no movimento " & rodapeMovimento.Text & ".", "Compra de mercadorias", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
