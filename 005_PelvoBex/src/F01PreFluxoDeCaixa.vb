Imports Lanrobex

''' <summary>
''' The cash flow of a month, day by day: what was debited and credited on every account and the
''' balance of each day (FluxoCaixaResumoMensalDiarioRELATORIO01), and the month's balance.
''' </summary>
Public Class F01PreFluxoDeCaixa

    Private Sub LISTAR()
        Dim Resumo As New FluxoCaixaResumoMensalDiarioRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Saldo As Double = 0
        tabela.Rows.Clear()
        For Each D In Resumo.RESUMO_MENSAL_POR_DIAS(CInt(numeroAno.Value), comboMes.SelectedIndex + 1, USER_NAME, "", "", "")
            tabela.Rows.Add(D.Dia, D.Quinzena, D.ValorDebito, D.ValorCredito, D.ValorSaldo)
            tabela.Rows(tabela.Rows.Count - 1).Cells(colunaSaldo.Index).Style.ForeColor = Color.FromName(D.CorSaldo)
            Saldo += D.ValorSaldo
        Next
        rodapeSaldo.Text = Saldo.ToString("N2")
    End Sub

    Private Sub F01PreFluxoDeCaixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboMes.DropDownStyle = ComboBoxStyle.DropDownList
        For Mes As Integer = 1 To 12
            comboMes.Items.Add(Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes))
        Next
        numeroAno.Value = Now.Year
        comboMes.SelectedIndex = Now.Month - 1
        LISTAR()
    End Sub

    Private Sub botaoListar_Click(sender As Object, e As EventArgs) Handles botaoListar.Click
        LISTAR()
    End Sub
End Class
