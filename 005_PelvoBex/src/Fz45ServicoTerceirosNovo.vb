Imports Lanrobex

''' <summary>
''' Accounting's entry of a service bought from others (LancamentoDeCompra): a sub-account of 75.2,
''' the cost and its tax against what the cash, the bank and the supplier paid or owe; posted as
''' one movement once both sides match.
''' </summary>
Public Class Fz45ServicoTerceirosNovo

    Private Sub Fz45ServicoTerceirosNovo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboSubConta.DropDownStyle = ComboBoxStyle.DropDownList
        comboSubConta.DisplayMember = "Designacao"
        comboSubConta.ValueMember = "Sub_Conta_Filho"
        comboSubConta.DataSource = New SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODAS_SUS_CONTAS_FILHO_DE_UMA_SUB_CONTA_PAI("75.2")
    End Sub

    Private Sub botaoLancar_Click(sender As Object, e As EventArgs) Handles botaoLancar.Click
        If comboSubConta.SelectedValue Is Nothing Then Exit Sub
        If numeroCusto.Value + numeroImposto.Value <> numeroCaixa.Value + numeroBanco.Value + numeroFornecedor.Value Then
            MessageBox.Show("O custo e o imposto não batem com o que foi pago e devido.", "Serviços de terceiros", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Compra As New LancamentoDeCompra(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Compra.LANCAR_UM_UM_SERVICO_DE_TERCEIROS(CStr(comboSubConta.SelectedValue), textoHistorico.Text, numeroCaixa.Value, numeroBanco.Value, numeroFornecedor.Value, numeroCusto.Value, numeroImposto.Value, 0, False, USER_NAME)
        MessageBox.Show("Serviço lançado.", "Serviços de terceiros", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
