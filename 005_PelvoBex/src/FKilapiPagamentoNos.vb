' Records payment of one supplier installment. On load, BUSCAR_E_ESCREVER fetches the installment
' by the id in rodapeIdPrestacao and fills the labels. Each edit of the bank or cash amount runs
' VALIDAR, which shows the save button only when the two amounts add up to the debt. Saving runs
' EFECTUAR_PAGAMENTO, which marks the installment paid and, only if that succeeds, posts the
' cash/bank split through dd.
Imports Lanrobex


Public Class FKilapiPagamentoNos
    ''' <summary>
    ''' Built with the form and reused by EFECTUAR_PAGAMENTO to post the split once the installment
    ''' is marked paid.
    ''' </summary>
    Private dd As New LancamentoDeEntregaDeDivida(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub EFECTUAR_PAGAMENTO()
        Dim id As String = rodapeIdPrestacao.Text
        Dim nextDate As Date = DateAndTime.Now.Date.Date
        Dim utilizador As String = USER_NAME
        Dim kil As String = rodapeIdKilapi.Text
        Dim prs As New PrestacoesDePagamentosNossosKilapi(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' Marks the installment received with today's date and the current user; the posting below
        ' runs only when this returns True.
        Dim resultado As Boolean = prs.EFECTUAR_RECEBIMENTO_DE_PRESTACAO(id, nextDate, utilizador)

        If resultado = True Then
            '*** INICIO DO BLOCO DE LANCAMENTO DA A/D FUTURAS

            Dim valordesconto As Double = 0
            Dim valorcaixa As Double = 0
            Dim valor As Double = rodapeDivida.Text

            ' An empty field counts as zero, so a payment can be all bank or all cash.
            If textoValorBanco.Text <> "" Then
                valordesconto = CDbl(textoValorBanco.Text)
            End If


            If textoValorCaixa.Text <> "" Then
                valorcaixa = CDbl(textoValorCaixa.Text)
            End If


            Dim descricao As String = "Senh histórico"
            Dim kilapi As String = rodapeActividade.Text
            Dim mostrarBalancete As Boolean = selectorShowBalancete.Checked

            dd.RECEBER_UM_DIREITO_DO_CLIENTE(kilapi, descricao, valor, valorcaixa, valordesconto, mostrarBalancete, USER_NAME)

            '*** FIM DO BLOCO DE LANCAMENTO DA A/D FUTURAS


        Else
            MessageBox.Show("FALAHA AO TENTAR REGISTAR O PAGAMENTO", "NORTEVIA GESTAO/Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


        ' The form closes whether the payment succeeded or failed.
        Me.Close()


    End Sub
    Private Sub BUSCAR_E_ESCREVER()

        Dim id As String = rodapeIdPrestacao.Text

        Dim pr As New PrestacoesDePagamentosNossosKilapi(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim prs As New PrestacoesDePagamentosNossosKilapi(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        prs = pr.BUSCAR_UMA_PRESTACAO(id)

        textoCliente.Text = prs.Nome_Fornecedor
        rodapeCodigoCliente.Text = prs.Codigo_Fornecedor
        textoValor.Text = prs.ValorDaPrestacao.ToString("#,###.00, Kz") ' textoValor do formato especifico da moeda.
        ' Holds the raw number, unlike the formatted textoValor, so VALIDAR and EFECTUAR_PAGAMENTO
        ' can convert it back to Double.
        rodapeDivida.Text = prs.ValorDaPrestacao
        rodapeActividade.Text = prs.Actividade
    End Sub

    Private Sub FKilapiPagamentoNos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        BUSCAR_E_ESCREVER()
    End Sub
    Private Sub VALIDAR()
        Dim resultado As Boolean
        Dim valordesconto As Double = 0
        Dim valorcaixa As Double = 0
        Dim valor As Double = rodapeDivida.Text
        Dim total As Double

        Try
            If textoValorBanco.Text <> "" Then
                valordesconto = CDbl(textoValorBanco.Text)
            End If


            If textoValorCaixa.Text <> "" Then
                valorcaixa = CDbl(textoValorCaixa.Text)
            End If
        Catch ex As InvalidCastException
            legendaValidacao.Visible = True
            botaoGravar.Visible = False
            Exit Sub
        End Try

        total = valorcaixa + valordesconto
        ' Both sides are compared as Decimal so Double sums such as 0.1 + 0.2 match 0.3. Example:
        ' debt 1000, cash 600, bank 400 gives 1000, so the button appears.
        resultado = CDec(total) = CDec(valor) ' COMPARACAO DOS DOIS VALORES

        If resultado = True Then
            legendaValidacao.Visible = False
            botaoGravar.Visible = True
        Else
            legendaValidacao.Visible = True
            botaoGravar.Visible = False
        End If

    End Sub

    Private Sub textovalorDesconto_TextChanged_1(sender As Object, e As System.EventArgs)
        VALIDAR()
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged
        VALIDAR()
    End Sub

    Private Sub textoValorBanco_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorBanco.TextChanged
        VALIDAR()

    End Sub


    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click

        EFECTUAR_PAGAMENTO()

    End Sub
   
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
End Class
