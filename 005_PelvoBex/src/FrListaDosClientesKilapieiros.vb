Public Class FrListaDosClientesKilapieiros

    Private Sub IR_PARA_CONTAS_A_RECEBER_RELATORIO()

        Dim balcao As New FrtContasReceberAndPagar
        balcao.rodapeNomeRelatorio.Text = "CORE"
        balcao.rodapeEhProforma.Text = "False"
        balcao.rodapeUsername.Text = "Todos"
        balcao.ShowDialog()


    End Sub


    Private Sub IR_PARA_CONTAS_A_PAGAR_RELATORIO()

        Dim balcao As New FrtContasReceberAndPagar
        ' The proforma flag is left unset here, unlike the receivables report.
        balcao.rodapeNomeRelatorio.Text = "COPA"
        balcao.rodapeUsername.Text = "Todos"
        balcao.ShowDialog()

    End Sub

    Private Sub FrListaDosClientesKilapieiros_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The footer with report name and username is shown only in test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
    End Sub
End Class
